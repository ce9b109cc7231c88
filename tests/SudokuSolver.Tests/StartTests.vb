''' <summary>
''' Checks start-up state and the display modes: the trial message, the pad and grid tiles, the
''' disabled menus, the clock, help, letters mode, jackpot tiles and the return to number tiles.
''' Each test opens a form with the driver's Start, which waits for the start-up timer to finish.
''' </summary>
Public Class StartTests
    Private Const Trial As String = "Trial version installed. If you have purchased this software, please enter your registration key in Help > Register."

    <Fact>
    Public Sub StartShowsGridPadAndTrialMessageOnce()
        Dim form = Start()
        ' The trial message must appear exactly once at start-up.
        Assert.Equal({Trial}, Messages)
        Assert.True(Shows(form.num_5.Image, "Image25.bmp"))
        Assert.True(Shows(form.box81.Image, "Imageblank.bmp"))
        Assert.False(Shows(form.cmd_delete1.Image, "Imageblank.bmp"))
        ' In the trial, opening files and jackpot stay disabled.
        Assert.False(form.mnu_open.Enabled)
        Assert.False(form.mnu_jackpot.Enabled)
        form.Close()
    End Sub

    <Fact>
    Public Sub ClockShowsMinutesAndSeconds()
        Dim form = Start()
        ' Waits until the clock has left its starting text.
        Pump(Function() form.AdvLabel2.Text <> "00:00")
        Dim shown As String = form.AdvLabel2.Text
        Dim now As Date = Date.Now
        ' The clock may tick just before this reading, so the previous second is accepted too; Str
        ' gives the form " 5: 7".
        Assert.Contains(shown, {Str(now.Minute) & ":" & Str(now.Second), Str(now.AddSeconds(-1).Minute) & ":" & Str(now.AddSeconds(-1).Second)})
        form.Close()
    End Sub

    <Fact>
    Public Sub HelpShowsTheVersion()
        Dim form = Start()
        form.mnu_help.PerformClick()
        Assert.Equal("Version 3.2. For help and updates, visit www.puzzlesupport.example", Messages.Last())
        form.Close()
    End Sub

    <Fact>
    Public Sub LettersClearTheGridAndShowOnesAsLetters()
        Dim form = Start()
        Enter(form, Easy)
        form.mnu_lettersudoku.PerformClick()
        Assert.Equal({Trial, "Open a Sudoku file to start", Trial}, Messages)
        ' Letters mode empties the grid, so the entered puzzle is gone.
        Assert.Equal(New String("0"c, 81), Grid(form))
        Assert.True(Shows(form.num_1.Image, "ImageA.bmp"))
        Enter(form, EasySolved)
        ' Cell 8 of EasySolved holds 1, drawn as a letter tile; cell 9 holds 2 and keeps its
        ' number tile.
        Assert.True(Shows(form.box8.Image, "ImageA.bmp"))
        Assert.True(Shows(form.box9.Image, "Image2.bmp"))
        form.Close()
    End Sub

    <Fact>
    Public Sub JackpotPutsItsTilesOnThePad()
        Dim form = Start()
        form.mnu_jackpot.PerformClick()
        Assert.Equal("Open Sudoku File to start", Messages.Last())
        Assert.True(Shows(form.num_1.Image, "cherry1.bmp"))
        Assert.True(Shows(form.num_7.Image, "wheel7.bmp"))
        form.Close()
    End Sub

    <Fact>
    Public Sub ResetToNumbersBringsTheNumberTilesBack()
        Dim form = Start()
        form.mnu_jackpot.PerformClick()
        form.mnu_resettonumbers.PerformClick()
        ' Resetting reruns the start-up timer, which shows the trial message again.
        Pump(Function() Not form.Timer2.Enabled)
        Assert.Equal(Trial, Messages.Last())
        Assert.True(Shows(form.num_1.Image, "Image21.bmp"))
        Enter(form, Easy)
        ' Cell 2 of Easy holds a given 3, drawn with the number tile again.
        Assert.True(Shows(form.box2.Image, "Image3.bmp"))
        form.Close()
    End Sub
End Class
