Imports System.Reflection
Imports Sudoku_Solver

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the real form as a user would: it opens it, lets its timers tick, clicks its controls
''' and menus, and answers the message boxes and file dialogs that open meanwhile.
''' </summary>
Friend Module Driver
    ''' <summary>The text of every message box answered, in order.</summary>
    Public Messages As New List(Of String)
    ''' <summary>The path typed into the next file dialog; Nothing cancels it.</summary>
    Public DialogPath As String
    Private WithEvents Answerer As Timer

    Public Const Easy As String = "530070000600195000098000060800060003400803001700020006060000280000419005000080079"
    Public Const EasySolved As String = "534678912672195348198342567859761423426853791713924856961537284287419635345286179"
    Public Const Medium As String = "000260701680070090190004500820100040004602900050003028009300074040050036703018000"
    Public Const MediumSolved As String = "435269781682571493197834562826195347374682915951743628519326874248957136763418259"

    ''' <summary>Opens the form and runs its start-up tick.</summary>
    Function Start() As Sudoku
        Messages.Clear()
        DialogPath = Nothing
        Answerer = New Timer With {.Interval = 50, .Enabled = True}
        Dim form As New Sudoku
        form.Show()
        Pump(Function() Not form.Timer2.Enabled)
        Return form
    End Function

    ''' <summary>Lets the form's messages and timers run until done is true.</summary>
    Sub Pump(ByVal done As Func(Of Boolean), Optional ByVal seconds As Integer = 60)
        Dim limit As Date = Now.AddSeconds(seconds)
        Do Until done() OrElse Now > limit
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop
        Assert.True(done(), "timed out")
    End Sub

    ''' <summary>Selects a menu item as the user does, and waits for the solve timer it starts.</summary>
    Sub Menu(ByVal form As Sudoku, ByVal item As MenuItem)
        item.PerformClick()
        Pump(Function() Not form.Timer4.Enabled)
    End Sub

    ''' <summary>Taps a control: raises its Click.</summary>
    Sub Tap(ByVal control As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(control, {EventArgs.Empty})
    End Sub

    ''' <summary>Reads one of the form's private fields.</summary>
    Function Field(ByVal target As Object, ByVal name As String) As Object
        Return target.GetType.GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(target)
    End Function

    ''' <summary>Puts a puzzle of 81 digits, 0 for empty, on the grid through Edit > Paste.</summary>
    Sub Enter(ByVal form As Sudoku, ByVal puzzle As String)
        Dim copy(100, 100) As Integer
        For n As Integer = 1 To 81
            copy((n - 1) \ 9 + 1, (n - 1) Mod 9 + 1) = Val(puzzle(n - 1))
        Next
        form.GetType.GetField("Tarray99", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(form, copy)
        form.mnu_paste.PerformClick()
    End Sub

    ''' <summary>The grid as 81 digits, 0 for an empty cell.</summary>
    Function Grid(ByVal form As Sudoku) As String
        Dim text As String = ""
        For n As Integer = 1 To 81
            text &= CStr(Val(form.TEXTBOXARRAY(n)))
        Next
        Return text
    End Function

    ''' <summary>True when every digit of the grid is the solution's.</summary>
    Function Fits(ByVal grid As String, ByVal solution As String) As Boolean
        For n As Integer = 0 To 80
            If grid(n) <> "0"c AndAlso grid(n) <> solution(n) Then Return False
        Next
        Return True
    End Function

    ''' <summary>True when the image shows the data file of that name, pixel for pixel.</summary>
    Function Shows(ByVal image As Image, ByVal name As String) As Boolean
        Dim shown As New Bitmap(image)
        Dim tile As New Bitmap("\Program Files\Sudoku Solver\" & name)
        For x As Integer = 0 To tile.Width - 1
            For y As Integer = 0 To tile.Height - 1
                If shown.GetPixel(x, y) <> tile.GetPixel(x, y) Then Return False
            Next
        Next
        Return True
    End Function

    Private Sub Answer(ByVal sender As Object, ByVal e As EventArgs) Handles Answerer.Tick
        For Each form As Form In Application.OpenForms.Cast(Of Form).ToList()
            If form.GetType.Name = "MessageBoxForm" Then
                Messages.Add(CStr(Field(form, "msgbox_text")))
                form.Close()
            Else
                Dim controls = All(form)
                Dim path = controls.OfType(Of ComboBox).FirstOrDefault(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                If path Is Nothing Then Continue For
                Dim labels As String() = If(DialogPath Is Nothing, {"Cancel"}, {"Open", "Save"})
                If DialogPath IsNot Nothing Then path.Text = DialogPath
                controls.OfType(Of Button).First(Function(b) labels.Contains(b.Text.Replace("&", ""))).PerformClick()
            End If
        Next
    End Sub

    Private Function All(ByVal parent As Control) As List(Of Control)
        Dim found As New List(Of Control)
        For Each child As Control In parent.Controls
            found.Add(child)
            found.AddRange(All(child))
        Next
        Return found
    End Function
End Module
