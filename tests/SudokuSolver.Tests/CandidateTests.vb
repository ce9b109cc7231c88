''' <summary>
''' Checks the form's candidate features (difficulty rating, hints, candidate label boxes, puzzle
''' generation and the full solve) by driving the real form through the shared Start, Enter, Tap and
''' Menu helpers. Results are read back from its cells, labels and the text of answered message
''' boxes. Each test opens its own form and closes it at the end. Difficulty and Valid are helpers
''' shared by the tests below.
''' </summary>
Public Class CandidateTests
    ''' <summary>
    ''' Puts the puzzle on the grid, rates it and reads the number from the last message box: the
    ''' first line must start "Rating: ", and the second has its "Puzzle difficulty:" label stripped
    ''' before Val turns the rest into an integer.
    ''' </summary>
    Private Shared Function Difficulty(ByVal form As Sudoku_Solver.Sudoku, ByVal puzzle As String) As Integer
        Enter(form, puzzle)
        form.mnu_ratedifficulty.PerformClick()
        Dim lines = Messages.Last().Split(Chr(10))
        Assert.StartsWith("Rating: ", lines(0))
        Return CInt(Val(lines(1).Replace("Puzzle difficulty:", "")))
    End Function

    Private Shared Function Valid(ByVal grid As String) As Boolean
        For unit As Integer = 0 To 8
            Dim row As New HashSet(Of Char), col As New HashSet(Of Char), box As New HashSet(Of Char)
            For k As Integer = 0 To 8
                Dim inRow = grid(unit * 9 + k), inCol = grid(k * 9 + unit)
                ' Unit doubles as a box index; for unit 4 and k 5 the cell is ((1 * 3 + 1) * 9) +
                ' 3 + 2 = 41, row 4 and column 5 counted from 0, inside the middle box.
                Dim inBox = grid(((unit \ 3) * 3 + k \ 3) * 9 + (unit Mod 3) * 3 + k Mod 3)
                ' Zeros are skipped; HashSet.Add returns False on a digit already seen, which
                ' marks the grid invalid.
                If (inRow <> "0"c AndAlso Not row.Add(inRow)) OrElse (inCol <> "0"c AndAlso Not col.Add(inCol)) OrElse (inBox <> "0"c AndAlso Not box.Add(inBox)) Then Return False
            Next
        Next
        Return True
    End Function

    <Fact>
    Public Sub RateDifficultyRatesSparserPuzzlesHarder()
        Dim form = Start()
        Dim easier = Difficulty(form, Easy)
        ' This puzzle has 17 givens against Easy's 30, and both are rated on the same form.
        Dim harder = Difficulty(form, "000000010400000000020000000000050407008000300001090000300400200050100000000806000")
        Assert.True(harder > easier, easier & " " & harder)
        form.Close()
    End Sub

    <Fact>
    Public Sub HintShowsTheCandidatesOfTheSelectedCell()
        Dim form = Start()
        Enter(form, Easy)
        ' Cell (1, 3): row 1 holds 5, 3, 7; column 3 holds 8; box 1 holds 6, 9. Left: 1, 2, 4.
        Tap(form.box3)
        form.mnu_hint.PerformClick()
        ' Candidates fill the option boxes in ascending order with Str's leading space, and an
        ' unused fourth slot reads "X".
        Assert.Equal({" 1", " 2", " 4", "X"}, {form.txt_option1.Text, form.txt_option2.Text, form.txt_option3.Text, form.txt_option4.Text})
        Assert.Equal(" 3", form.txt_choicesavailable.Text)
        ' Cell (1, 1) holds a given 5, so it has no choices to count.
        Tap(form.box1)
        form.mnu_hint.PerformClick()
        Assert.Equal("X", form.txt_choicesavailable.Text)
        form.Close()
    End Sub

    <Fact>
    Public Sub CandidateBoxesShowTwoThreeAndMoreCandidatesAndHide()
        Dim form = Start()
        Enter(form, Easy)
        ' Only cells with exactly two candidates get a label here, so three-candidate cell (1, 3)
        ' stays hidden until the triplet command.
        form.mnu_doubletpairs.PerformClick()
        ' Cell (3, 1) can take 1 or 2, cell (1, 3) 1, 2 or 4, cell (3, 7) 1, 3, 4, 5 or 7.
        Assert.Equal(" 1 2", form.lbl_19.Text)
        Assert.False(form.lbl_3.Visible)
        form.mnu_triplet.PerformClick()
        Assert.Equal(" 1 2 4", form.lbl_3.Text)
        form.mnu_hideboxes.PerformClick()
        form.mnu_showallboxes.PerformClick()
        Assert.True(form.lbl_19.Visible AndAlso form.lbl_3.Visible)
        ' The label shows only four of cell (3, 7)'s five candidates, as this assertion expects.
        Assert.Equal(" 1 3 4 5", form.lbl_25.Text)
        form.mnu_hideboxes.PerformClick()
        Assert.False(form.lbl_19.Visible OrElse form.lbl_3.Visible OrElse form.lbl_25.Visible)
        form.Close()
    End Sub

    <Fact>
    Public Sub CreateNewMakesAValidPuzzleFromACompletedGrid()
        Dim form = Start()
        Enter(form, Easy)
        ' An unfinished grid is refused with a message, so a completed grid must be entered first.
        Menu(form, form.mnu_createnew)
        Assert.Equal("To generate a new Sudoku puzzle, please load/enter a valid completed puzzle", Messages.Last())
        Enter(form, EasySolved)
        ' At a second ending in 0 the first pass swaps two pairs of digits that share none; the
        ' twenty passes must still leave the digits relabeled.
        Pump(Function() Date.Now.Second Mod 10 = 0 AndAlso Date.Now.Millisecond < 300, 15)
        Menu(form, form.mnu_createnew)
        Assert.StartsWith("Original Sudoku puzzle created.", Messages.Last())
        Dim grid = Driver.Grid(form)
        Assert.Contains("0", grid)
        Assert.True(Valid(grid), grid)
        ' Fits failing means at least one given differs from EasySolved, so the digits were
        ' relabeled.
        Assert.False(Fits(grid, EasySolved), grid)
        form.Close()
    End Sub

    <Fact>
    Public Sub SolvingLeavesCellsWhoseDigitIsNotCertain()
        Dim form = Start()
        ' Cells (2, 8), (2, 9), (7, 8) and (7, 9) take 4 and 8 either way round.
        Dim puzzle As String = EasySolved.Remove(61, 2).Insert(61, "00").Remove(16, 2).Insert(16, "00")
        Enter(form, puzzle)
        Menu(form, form.mnu_solveit)
        ' No cell may be filled, and completion must not be announced.
        Assert.Equal(puzzle, Grid(form))
        Assert.DoesNotContain("Sudoku completed", Messages)
        form.Close()
    End Sub
End Class
