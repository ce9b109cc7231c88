Imports System.IO

Public Class GridTests
    ''' <summary>
    ''' Writes one line ending in CRLF to a new temp file and returns its path, for the file dialog
    ''' to receive.
    ''' </summary>
    Private Shared Function PuzzleFile(ByVal line As String) As String
        Dim path As String = IO.Path.GetTempFileName()
        File.WriteAllText(path, line & vbCrLf)
        Return path
    End Function

    Private Shared Function Line(ByVal puzzle As String) As String
        ' Puts a space before each digit, so "530" becomes " 5 3 0", the layout that save writes
        ' and open reads.
        Return String.Concat(puzzle.Select(Function(c) " " & c))
    End Function

    <Fact>
    Public Sub OpenFillsTheGridAndLeavesEmptyCellsBlank()
        Dim form = Start()
        ' The driver types DialogPath into the open dialog when it appears.
        DialogPath = PuzzleFile(Line(Easy))
        form.mnu_open.PerformClick()
        Assert.Equal(Easy, Grid(form))
        Assert.Equal(" 5", form.TEXTBOXARRAY(1))
        Assert.Equal("", form.TEXTBOXARRAY(3))
        ' The given 5 must show the very Image object held in field b5, and empty cell 3 the one
        ' in b10.
        Assert.Same(Field(form, "b5"), form.box1.Image)
        Assert.Same(Field(form, "b10"), form.box3.Image)
        form.Close()
    End Sub

    <Fact>
    Public Sub OpenOfAShortLineSaysErrorOpeningFile()
        Dim form = Start()
        ' Three values are far too few for 81 cells.
        DialogPath = PuzzleFile(" 5 3 0")
        form.mnu_open.PerformClick()
        Assert.Equal("Error opening file", Messages.Last())
        form.Close()
    End Sub

    <Fact>
    Public Sub SaveThenOpenGivesTheSameGrid()
        Dim form = Start()
        Enter(form, Easy)
        ' A fresh name keeps runs from reading each other's files.
        DialogPath = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".txt")
        form.mnu_save.PerformClick()
        Assert.Equal(Line(Easy), File.ReadAllLines(DialogPath)(0))
        form.mnu_cleargrid.PerformClick()
        ' DialogPath still holds the saved file, so open reads it back.
        form.mnu_open.PerformClick()
        Assert.Equal(Easy, Grid(form))
        form.Close()
    End Sub

    <Fact>
    Public Sub SaveCancelledSaysErrorSavingFile()
        Dim form = Start()
        ' DialogPath is Nothing, so the dialog is cancelled.
        form.mnu_save.PerformClick()
        Assert.Equal("Error saving file", Messages.Last())
        form.Close()
    End Sub

    <Fact>
    Public Sub ClearGridBlanksEveryCell()
        Dim form = Start()
        Enter(form, Easy)
        form.mnu_cleargrid.PerformClick()
        Assert.All(form.TEXTBOXARRAY.Skip(1), Sub(cell) Assert.Equal("", cell))
        Assert.Same(Field(form, "b10"), form.box1.Image)
        form.Close()
    End Sub

    <Fact>
    Public Sub CopyClearPasteBringsTheGridBack()
        Dim form = Start()
        Enter(form, Easy)
        form.mnu_copy.PerformClick()
        form.mnu_cleargrid.PerformClick()
        form.mnu_paste.PerformClick()
        Assert.Equal(Easy, Grid(form))
        form.Close()
    End Sub

    <Fact>
    Public Sub RegisterRefusesAWrongKeyAndSavesTheEntry()
        Dim settings As String = "\Program Files\Sudoku Solver\settings.txt"
        ' The test overwrites the settings file; its contents are kept here and written back in
        ' Finally, even when an assertion fails.
        Dim kept As String = File.ReadAllText(settings)
        Try
            Dim form = Start()
            form.mnu_register.PerformClick()
            form.txt_register.Text = "12345"
            Tap(form.cmd_registerok)
            Assert.Equal("Please enter a valid code", Messages.Last())
            Assert.False(form.mnu_open.Enabled)
            Assert.False(form.mnu_solveit.Enabled)
            ' The entered text is stored as the file's first line even though it is refused.
            Assert.Equal("12345", File.ReadAllLines(settings)(0))
            form.Close()
        Finally
            File.WriteAllText(settings, kept)
        End Try
    End Sub
End Class
