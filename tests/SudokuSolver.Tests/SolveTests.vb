Public Class SolveTests
    <Fact>
    Public Sub SolveEasyCompletesAnEasyPuzzle()
        Dim form = Start()
        For Each item In {form.mnu_solveit, form.mnu_solveeasy}
            Messages.Clear()
            Enter(form, Easy)
            Menu(form, item)
            Assert.Equal(EasySolved, Grid(form))
            Assert.Equal({"Sudoku completed"}, Messages)
        Next
        form.Close()
    End Sub

    <Fact>
    Public Sub SolveIntermediateAddsCorrectDigits()
        Dim form = Start()
        Enter(form, Medium)
        Menu(form, form.mnu_solveintermediate)
        Dim solved = Grid(form)
        Assert.True(solved.Count(Function(c) c = "0"c) < Medium.Count(Function(c) c = "0"c))
        Assert.True(Fits(solved, MediumSolved), solved)
        form.Close()
    End Sub
End Class

Public Class AlgorithmTests
    <Fact>
    Public Sub Algorithm1AddsCorrectDigits()
        Dim form = Start()
        ' In the second puzzle cell (3, 2) can take 2, 3, 5, 7 and 9. Its fifth candidate, 9, is
        ' open to one other cell of box 1, (1, 2), where 3 belongs.
        For Each puzzle In {Easy, "004678002600190348108040060800701020406850700713000850961507284280419035345286109"}
            Enter(form, puzzle)
            Menu(form, form.mnu_solve3by3)
            Dim grid = Driver.Grid(form)
            Assert.True(Fits(grid, EasySolved), grid)
            Assert.True(grid.Count(Function(c) c = "0"c) < puzzle.Count(Function(c) c = "0"c))
        Next
        form.Close()
    End Sub

    <Fact>
    Public Sub Algorithm1PlacesTheDigitOnlyOneCellOfBox1CanTake()
        Dim form = Start()
        ' Box 1 misses 5, 3, 6 and 8; with the rest of the grid full each cell can take one.
        Enter(form, "004678912072195348190342567" & EasySolved.Substring(27))
        Menu(form, form.mnu_solve3by3)
        Assert.Equal("034678912072195348190342567" & EasySolved.Substring(27), Grid(form))
        form.Close()
    End Sub

    <Fact>
    Public Sub Algorithm2FillsOnlyCellsThatSlicingDetermines()
        Dim form = Start()
        ' Row 3 lacks the 5 of box 3, which rows 1 and 2 hold in boxes 1 and 2. Row 6 lacks 8 and
        ' 5 in box 3, two empty cells that slicing cannot tell apart.
        Dim puzzle As String = EasySolved.Substring(0, 25) & "0" & EasySolved.Substring(26, 25) & "00" & EasySolved.Substring(53)
        Enter(form, puzzle)
        form.mnu_minisliceanddice.PerformClick()
        Assert.Equal(EasySolved.Substring(0, 51) & "00" & EasySolved.Substring(53), Grid(form))
        form.Close()
    End Sub

    <Fact>
    Public Sub Algorithm3AddsCorrectDigitsAndKeepsTheGridsOrientation()
        Dim form = Start()
        Enter(form, Medium)
        form.mnu_rotateandslice.PerformClick()
        Dim grid = Driver.Grid(form)
        Assert.True(Fits(grid, MediumSolved), grid)
        Assert.True(grid.Count(Function(c) c = "0"c) < Medium.Count(Function(c) c = "0"c))
        form.Close()
    End Sub
End Class
