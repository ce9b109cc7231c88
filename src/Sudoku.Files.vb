' Loads and saves the 81-cell grid as one line of text, and reads or writes a settings file whose
' first line is checked against a registration entry that turns the solver menus on or off.
' Loading runs in this order: file, then the first line (info1), then the 1-based 9x9 array99,
' then the flat TEXTBOXARRAY numbered 1 to 81 in row order. Saving reads TEXTBOXARRAY back into
' the same line format. TIMERc and VERSION are form-level state shared with the rest of the class.
' Most handlers use On Error GoTo, so a failure shows a message box instead of raising.
#Region " Imports "

Imports System.IO

#End Region


Partial Friend Class Sudoku
    
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reset to 0 by both cmd_open_Click and mnu_open2_Click before they load anything; nothing in
    ''' this file reads it.
    ''' </summary>
    Public TIMERc As Double
    ''' <summary>
    ''' Starts False like any Boolean field; mnu_open2_Click sets it True only when the settings
    ''' entry matches, never sets it back to False, and uses it to enable or disable the gated menu
    ''' items.
    ''' </summary>
    Public VERSION As Boolean

#Region " Windows Form Designer generated code "

#End Region

   
    ' ======================================================================================

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim sr As StreamReader
        Dim line As String

        Try
            ' The path is relative, so it is resolved against the process's current directory.
            sr = New StreamReader("MyFile.txt")

            ' Do...Loop While tests after each read, so the last pass writes the Nothing that ends
            ' the file, which shows as an empty console line.
            Do
                line = sr.ReadLine()
                Console.WriteLine(line)
            Loop While Not line Is Nothing
            sr.Close()

        Catch ex As Exception

            ' Failures are reported only to the console, not to the user.
            Console.WriteLine("The file could not be read:")
            Console.WriteLine(ex.Message)

        End Try
      
    End Sub

    Private Sub Button25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim sr As StreamReader
        Dim line As String
        Dim count As Integer

        ' The dialog result is not checked; on cancel the reader is built from whatever FileName
        ' holds, and any failure goes to the Catch below.
        OpenFileDialog1.ShowDialog()

        Try
            sr = New StreamReader(OpenFileDialog1.FileName)


            count = 0
            Do
                count += 1
                line = sr.ReadLine()
                ' count is 1 only on the first pass, so only the file's first line is shown,
                ' joined to the label with no space between.
                If count < 2 Then
                    MsgBox("file opened" & line)
                End If
            Loop While Not line Is Nothing
            sr.Close()
            ' After the loop line is always Nothing, so this box shows the label alone.
            MsgBox("file opened" & line)

        Catch ex As Exception
            Console.WriteLine("The file could not be read:")
            Console.WriteLine(ex.Message)
        End Try

    End Sub
    ' ======================================================================================
    ' ======================================================================================

    Private Sub cmd_open_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Any runtime error from here on jumps to Err_Handler, including an empty file name from a
        ' cancelled dialog or a first line shorter than 162 characters.
        On Error GoTo Err_Handler
        Dim ofd As New OpenFileDialog
        Dim sr As StreamReader
        Dim count As Integer
        Dim column As Object
        Dim info1 As String
        Dim myVal As String
        Dim filename As String
        Dim startcounter As Integer
        Dim line As String


        TIMERc = 0
        'Initialize the results textbox
        cmd_added.Text = "0 added"

        ' Runs before the dialog opens, so the board is cleared even if the user then cancels or
        ' the load fails.
        cmd_clear_Click(100, e)

        'Set the Filter property of the OpenFileDialog
        ofd.Filter = "txt files (*.txt)|*.txt|All files (*.*)|*.*"
        ofd.FilterIndex = 1


        '--------------------------------------------------------------------------------------

        ofd.ShowDialog()



        '--------------------------------------------------------------------------------------
        sr = New StreamReader(ofd.FileName)
        ' Only the first line is kept in info1; later lines are read and discarded. An empty file
        ' leaves info1 Nothing, and the first Substring call below then raises an error.
        count = 0
        Do
            count += 1
            line = sr.ReadLine()
            If count < 2 Then info1 = line
        Loop While Not line Is Nothing
        sr.Close()


        column = 0
        column = 0
        ' Reads the format cmd_save_Click writes, where each cell is Str of a digit: a space, then
        ' the digit. Cell k's digit therefore sits at index 2k-1. Row 1 reads indexes 1, 3, ...,
        ' 17; after 17 the counter becomes 19, and the Until test stops the loop with 9 columns
        ' filled.
        startcounter = 1
        Do
            column = column + 1
            ' Val returns 0 for a character that is not a digit, so such a character loads as a 0
            ' cell.
            myVal = info1.Substring(startcounter, 1)
            array99(1, column) = Val(myVal)
            startcounter = startcounter + 2
        Loop Until startcounter > 18
        column = 0
        ' Each row block starts 18 characters after the one before it: row r begins at 18(r-1)+1.
        ' So row 2 covers indexes 19 to 35, and row 9 ends at 161.
        startcounter = 19
        Do
            column = column + 1
            myVal = info1.Substring(startcounter, 1)
            array99(2, column) = Val(myVal)
            startcounter = startcounter + 2
        Loop Until startcounter > 36
        column = 0
        startcounter = 37
        Do
            column = column + 1
            myVal = info1.Substring(startcounter, 1)
            array99(3, column) = Val(myVal)
            startcounter = startcounter + 2
        Loop Until startcounter > 54

        column = 0
        startcounter = 55
        Do
            column = column + 1
            myVal = info1.Substring(startcounter, 1)
            array99(4, column) = Val(myVal)
            startcounter = startcounter + 2
        Loop Until startcounter > 72
        column = 0
        startcounter = 73
        Do
            column = column + 1
            myVal = info1.Substring(startcounter, 1)
            array99(5, column) = Val(myVal)
            startcounter = startcounter + 2
        Loop Until startcounter > 90
        column = 0
        startcounter = 91
        Do
            column = column + 1
            myVal = info1.Substring(startcounter, 1)
            array99(6, column) = Val(myVal)
            startcounter = startcounter + 2
        Loop Until startcounter > 108
        column = 0
        startcounter = 109
        Do
            column = column + 1
            myVal = info1.Substring(startcounter, 1)
            array99(7, column) = Val(myVal)
            startcounter = startcounter + 2
        Loop Until startcounter > 126
        column = 0
        startcounter = 127
        Do
            column = column + 1
            myVal = info1.Substring(startcounter, 1)
            array99(8, column) = Val(myVal)
            startcounter = startcounter + 2
        Loop Until startcounter > 144
        column = 0
        startcounter = 145
        Do
            column = column + 1
            myVal = info1.Substring(startcounter, 1)
            array99(9, column) = Val(myVal)
            startcounter = startcounter + 2
        Loop Until startcounter > 162

        ' Copies the grid into TEXTBOXARRAY in row order at index 9(r-1)+c; for example, row 3,
        ' column 4 lands in 22. Str puts a leading space before each digit, and Val in
        ' cmd_save_Click drops it again.
        TEXTBOXARRAY(1) = Str(array99(1, 1))
        TEXTBOXARRAY(2) = Str(array99(1, 2))
        TEXTBOXARRAY(3) = Str(array99(1, 3))
        TEXTBOXARRAY(4) = Str(array99(1, 4))
        TEXTBOXARRAY(5) = Str(array99(1, 5))
        TEXTBOXARRAY(6) = Str(array99(1, 6))
        TEXTBOXARRAY(7) = Str(array99(1, 7))
        TEXTBOXARRAY(8) = Str(array99(1, 8))
        TEXTBOXARRAY(9) = Str(array99(1, 9))
        TEXTBOXARRAY(10) = Str(array99(2, 1))
        TEXTBOXARRAY(11) = Str(array99(2, 2))
        TEXTBOXARRAY(12) = Str(array99(2, 3))
        TEXTBOXARRAY(13) = Str(array99(2, 4))
        TEXTBOXARRAY(14) = Str(array99(2, 5))
        TEXTBOXARRAY(15) = Str(array99(2, 6))
        TEXTBOXARRAY(16) = Str(array99(2, 7))
        TEXTBOXARRAY(17) = Str(array99(2, 8))
        TEXTBOXARRAY(18) = Str(array99(2, 9))
        TEXTBOXARRAY(19) = Str(array99(3, 1))
        TEXTBOXARRAY(20) = Str(array99(3, 2))
        TEXTBOXARRAY(21) = Str(array99(3, 3))
        TEXTBOXARRAY(22) = Str(array99(3, 4))
        TEXTBOXARRAY(23) = Str(array99(3, 5))
        TEXTBOXARRAY(24) = Str(array99(3, 6))
        TEXTBOXARRAY(25) = Str(array99(3, 7))
        TEXTBOXARRAY(26) = Str(array99(3, 8))
        TEXTBOXARRAY(27) = Str(array99(3, 9))
        TEXTBOXARRAY(28) = Str(array99(4, 1))
        TEXTBOXARRAY(29) = Str(array99(4, 2))
        TEXTBOXARRAY(30) = Str(array99(4, 3))
        TEXTBOXARRAY(31) = Str(array99(4, 4))
        TEXTBOXARRAY(32) = Str(array99(4, 5))
        TEXTBOXARRAY(33) = Str(array99(4, 6))
        TEXTBOXARRAY(34) = Str(array99(4, 7))
        TEXTBOXARRAY(35) = Str(array99(4, 8))
        TEXTBOXARRAY(36) = Str(array99(4, 9))
        TEXTBOXARRAY(37) = Str(array99(5, 1))
        TEXTBOXARRAY(38) = Str(array99(5, 2))
        TEXTBOXARRAY(39) = Str(array99(5, 3))
        TEXTBOXARRAY(40) = Str(array99(5, 4))
        TEXTBOXARRAY(41) = Str(array99(5, 5))
        TEXTBOXARRAY(42) = Str(array99(5, 6))
        TEXTBOXARRAY(43) = Str(array99(5, 7))
        TEXTBOXARRAY(44) = Str(array99(5, 8))
        TEXTBOXARRAY(45) = Str(array99(5, 9))
        TEXTBOXARRAY(46) = Str(array99(6, 1))
        TEXTBOXARRAY(47) = Str(array99(6, 2))
        TEXTBOXARRAY(48) = Str(array99(6, 3))
        TEXTBOXARRAY(49) = Str(array99(6, 4))
        TEXTBOXARRAY(50) = Str(array99(6, 5))
        TEXTBOXARRAY(51) = Str(array99(6, 6))
        TEXTBOXARRAY(52) = Str(array99(6, 7))
        TEXTBOXARRAY(53) = Str(array99(6, 8))
        TEXTBOXARRAY(54) = Str(array99(6, 9))
        TEXTBOXARRAY(55) = Str(array99(7, 1))
        TEXTBOXARRAY(56) = Str(array99(7, 2))
        TEXTBOXARRAY(57) = Str(array99(7, 3))
        TEXTBOXARRAY(58) = Str(array99(7, 4))
        TEXTBOXARRAY(59) = Str(array99(7, 5))
        TEXTBOXARRAY(60) = Str(array99(7, 6))
        TEXTBOXARRAY(61) = Str(array99(7, 7))
        TEXTBOXARRAY(62) = Str(array99(7, 8))
        TEXTBOXARRAY(63) = Str(array99(7, 9))
        TEXTBOXARRAY(64) = Str(array99(8, 1))
        TEXTBOXARRAY(65) = Str(array99(8, 2))
        TEXTBOXARRAY(66) = Str(array99(8, 3))
        TEXTBOXARRAY(67) = Str(array99(8, 4))
        TEXTBOXARRAY(68) = Str(array99(8, 5))
        TEXTBOXARRAY(69) = Str(array99(8, 6))
        TEXTBOXARRAY(70) = Str(array99(8, 7))
        TEXTBOXARRAY(71) = Str(array99(8, 8))
        TEXTBOXARRAY(72) = Str(array99(8, 9))
        TEXTBOXARRAY(73) = Str(array99(9, 1))
        TEXTBOXARRAY(74) = Str(array99(9, 2))
        TEXTBOXARRAY(75) = Str(array99(9, 3))
        TEXTBOXARRAY(76) = Str(array99(9, 4))
        TEXTBOXARRAY(77) = Str(array99(9, 5))
        TEXTBOXARRAY(78) = Str(array99(9, 6))
        TEXTBOXARRAY(79) = Str(array99(9, 7))
        TEXTBOXARRAY(80) = Str(array99(9, 8))
        TEXTBOXARRAY(81) = Str(array99(9, 9))


        ' Runs only after TEXTBOXARRAY is filled, so it works on the loaded values.
        cmd_remove_Click(100, e)
        'truncate display of the file name
        Dim c As Integer
        Dim d As String
        c = Len(ofd.FileName)
        ' In a one-line If, both statements after Then belong to it. Otherwise d stays Nothing,
        ' and & treats it as empty. A 45-character path shows as ... followed by its last 30
        ' characters.
        If c > 30 Then c = 30 : d = "..."
        lbl_info.Text = d & Microsoft.VisualBasic.Right(ofd.FileName, c)


        Exit Sub
Err_Handler:
        MsgBox("Error opening file", MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' Writes the grid in the form cmd_open_Click reads: one line of Str(n) for each cell, row by
    ''' row, 0 for an empty one. A cancelled dialog leaves FileName empty and lands in Err_Handler.
    ''' </summary>
    Private Sub cmd_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error GoTo Err_Handler
        Dim sfd As New SaveFileDialog
        Dim sw As StreamWriter
        Dim line As String = ""
        Dim n As Integer

        sfd.Filter = "txt files (*.txt)|*.txt|All files (*.*)|*.*"
        sfd.FilterIndex = 1
        sfd.ShowDialog()

        ' For a cell holding 0 to 9, each pass adds two characters, and Val turns a blank box into
        ' 0. That gives a 162-character line that matches the offsets cmd_open_Click reads.
        For n = 1 To 81
            line = line & Str(Val(TEXTBOXARRAY(n)))
        Next
        sw = New StreamWriter(sfd.FileName)
        sw.WriteLine(line)
        sw.Close()
        Exit Sub
Err_Handler:
        MsgBox("Error saving file", MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' Counterpart of mnu_open2_Click: writes the entry in txt_register as the first line of the
    ''' settings file that mnu_open2_Click reads.
    ''' </summary>
    Private Sub mnu_save2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error GoTo Err_Handler
        Dim sw As StreamWriter

        ' A path that starts with a backslash is rooted at the current drive, so where it lands
        ' depends on the drive the process runs from. StreamWriter replaces any existing file.
        sw = New StreamWriter("\Program Files\Sudoku Solver\settings.txt")
        sw.WriteLine(txt_register.Text)
        sw.Close()
        Exit Sub

Err_Handler:
        MsgBox("Error saving file", MsgBoxStyle.Information)
        ' Err().Description carries the message of the error that caused the jump, such as a
        ' missing folder or denied access.
        MsgBox(Err().Description)
    End Sub

    Private Sub mnu_open2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error GoTo Err_Handler
        
        Dim ofd As New OpenFileDialog
        Dim sr As StreamReader
        Dim count As Integer
        Dim i_cal_rows As Object
        Dim info1 As String
        Dim line As String
        Dim filename As String

        ' These reset steps match cmd_open_Click and run before the settings file is read, so they
        ' take effect even when reading fails.
        TIMERc = 0
        'Initialize the results textbox
        cmd_added.Text = "0 added"


        cmd_clear_Click(100, e)

        'Set the Filter property of the OpenFileDialog
        ofd.Filter = "txt files (*.txt)|*.txt|All files (*.*)|*.*"
        ofd.FilterIndex = 1


        'check for version

        filename = "\Program Files\Sudoku Solver\settings.txt"

        ' If the settings file is missing, this raises an error and Err_Handler runs, leaving
        ' VERSION and every menu item as they were.
        sr = New StreamReader(filename)
        count = 0

        ' Only the first line, stored in info1, is compared with the registration entry below.
        Do
            count += 1
            line = sr.ReadLine()
            If count < 2 Then info1 = line
        Loop While Not line Is Nothing


        sr.Close()
        '--------------------------------------------------------------------------------------
        '
        'read in the key in the settings.txt
        '
        If info1 = "REGISTRATION_KEY_PLACEHOLDER" Then txt_register.Text = "REGISTRATION_KEY_PLACEHOLDER" : VERSION = True Else MsgBox("Trial version installed. If you have purchased this software, please enter your registration key in Help > Register.")

        ' In the one-line If above, Then covers both assignments and Else covers only the MsgBox.
        ' A mismatch therefore leaves VERSION unchanged rather than setting it to False.
        If VERSION = False Then
            ' This block and the one below set the same fourteen menu items, some of them twice. A
            ' newly gated item has to be added to both blocks, or it keeps its previous state.
            mnu_save.Enabled = False
            mnu_open.Enabled = False
            mnu_hint.Enabled = False
            mnu_showallboxes.Enabled = False
            mnu_solveit.Enabled = False
            mnu_solve3by3.Enabled = False
            mnu_doubletpairs.Enabled = False

            mnu_save.Enabled = False
            mnu_open.Enabled = False
            mnu_hint.Enabled = False
            mnu_quad.Enabled = False
            mnu_showallboxes.Enabled = False
            mnu_solveit.Enabled = False
            mnu_solve3by3.Enabled = False
            mnu_minisliceanddice.Enabled = False
            mnu_doubletpairs.Enabled = False
            mnu_rotateandslice.Enabled = False
            mnu_solveeasy.Enabled = False
            mnu_solveintermediate.Enabled = False
            mnu_jackpot.Enabled = False
            mnu_triplet.Enabled = False

        End If

        If VERSION = True Then
            mnu_save.Enabled = True
            mnu_open.Enabled = True
            mnu_hint.Enabled = True
            mnu_quad.Enabled = True
            mnu_showallboxes.Enabled = True
            mnu_solveit.Enabled = True
            mnu_solve3by3.Enabled = True
            mnu_doubletpairs.Enabled = True
            mnu_triplet.Enabled = True
            mnu_solveit.Enabled = True
            mnu_solve3by3.Enabled = True
            mnu_minisliceanddice.Enabled = True
            mnu_doubletpairs.Enabled = True
            mnu_rotateandslice.Enabled = True
            mnu_solveeasy.Enabled = True
            mnu_solveintermediate.Enabled = True
            mnu_jackpot.Enabled = True
            mnu_triplet.Enabled = True
        End If


        i_cal_rows = 0
        Exit Sub

Err_Handler:
        MsgBox("Error opening file", MsgBoxStyle.Information)
        MsgBox(Err().Description)

    End Sub

End Class
