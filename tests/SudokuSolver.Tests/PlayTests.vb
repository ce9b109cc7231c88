''' <summary>
''' Checks play on the grid: selecting cells, entering digits from the pad, deleting, pencil marks,
''' start points and the row/column total check. Cells are tapped through the driver, which raises
''' Click, and the tile each picture box shows is compared pixel by pixel with data files. Cell
''' fetches cell controls by the private backing fields named "_" plus kind and number.
''' </summary>
Public Class PlayTests
    Private Shared Function Cell(ByVal form As Sudoku_Solver.Sudoku, ByVal kind As String, ByVal n As Integer) As Control
        ' For kind "box" and n 12 this reads field "_box12"; for "lbl_" it reads "_lbl_12".
        Return CType(Field(form, "_" & kind & n), Control)
    End Function

    <Fact>
    Public Sub TappingACellOrItsLabelSelectsAndHighlightsIt()
        Dim form = Start()
        For n As Integer = 1 To 81
            ' Odd n taps the label and even n the picture box, so both routes to selection are
            ' tried; n 12 gives row 2 and column 3.
            Tap(Cell(form, If(n Mod 2 = 0, "box", "lbl_"), n))
            Assert.Equal(CStr((n - 1) \ 9 + 1), form.txt_row.Text)
            Assert.Equal(CStr((n - 1) Mod 9 + 1), form.txt_col.Text)
            Assert.True(Shows(CType(Cell(form, "box", n), PictureBox).Image, "selected.bmp"))
        Next
        form.Close()
    End Sub

    <Fact>
    Public Sub ThePadEntersItsDigitInTheSelectedCell()
        Dim form = Start()
        ' The key for 3 is button3, not num_3.
        Dim pad() As Control = {form.num_1, form.num_2, form.button3, form.num_4, form.num_5, form.num_6, form.num_7, form.num_8, form.num_9}
        For n As Integer = 1 To 81
            ' Digits cycle 1 to 9 along each row, so every cell and every key is used; n 12 gets
            ' digit 3.
            Dim digit As Integer = (n - 1) Mod 9 + 1
            Tap(Cell(form, "box", n))
            Tap(pad(digit - 1))
            Assert.Equal(Str(digit), form.TEXTBOXARRAY(n))
            Assert.True(Shows(CType(Cell(form, "box", n), PictureBox).Image, "Image2" & digit & ".bmp"))
        Next
        form.Close()
    End Sub

    <Fact>
    Public Sub DeleteEmptiesTheSelectedCell()
        Dim form = Start()
        Enter(form, Easy)
        Tap(form.box2)
        Tap(form.cmd_delete1)
        Assert.Equal("", form.TEXTBOXARRAY(2))
        ' Only the selected cell is emptied; its neighbour keeps its given.
        Assert.Equal(" 5", form.TEXTBOXARRAY(1))
        form.Close()
    End Sub

    <Fact>
    Public Sub PencilMarksGoToTheLabelUntilSwitchedOff()
        Dim form = Start()
        ' Turns pencil marks on; digits then collect in the cell's label instead of the cell, and
        ' the second click below turns them off.
        form.mnu_pencilmarks.PerformClick()
        Tap(form.box12)
        Tap(form.num_4)
        Tap(form.num_7)
        Assert.Equal(" 4 7", form.lbl_12.Text)
        Assert.True(form.lbl_12.Visible)
        Assert.Equal("", form.TEXTBOXARRAY(12))
        form.mnu_pencilmarks.PerformClick()
        Tap(form.num_4)
        Assert.Equal(" 4", form.TEXTBOXARRAY(12))
        form.Close()
    End Sub

    <Fact>
    Public Sub SetStartPointMakesAddedDigitsGiven()
        Dim form = Start()
        Tap(form.box1)
        Tap(form.num_7)
        form.mnu_setstartpoint.PerformClick()
        Tap(form.box2)
        Tap(form.num_4)
        ' After the start point, the 7 shows the given tile Image7.bmp while the later 4 shows
        ' Image24.bmp.
        Assert.True(Shows(form.box1.Image, "Image7.bmp"))
        Assert.True(Shows(form.box2.Image, "Image24.bmp"))
        form.Close()
    End Sub

    <Fact>
    Public Sub TestForValidGridJudgesTheRowAndColumnTotals()
        Dim form = Start()
        ' The first row sums to 9 * 6 = 54, above 45; as the message says, duplicates alone would
        ' not be caught.
        Enter(form, "999999000" & Easy.Substring(9))
        form.mnu_ratedifficulty.PerformClick()
        form.mnu_gridvalid.PerformClick()
        Assert.Equal("Grid invalid, row / column total > 45", Messages.Last())
        Enter(form, Easy)
        form.mnu_ratedifficulty.PerformClick()
        form.mnu_gridvalid.PerformClick()
        Assert.Equal("Grid appears OK (duplicates not checked)", Messages.Last())
        form.Close()
    End Sub
End Class
