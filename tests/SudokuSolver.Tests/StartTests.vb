Public Class StartTests
    <Fact>
    Public Sub StartShowsGridPadAndTrialMessageOnce()
        Dim form = Start()
        Assert.Equal({"Trial version installed. If you have purchased this software, please enter your registration key in Help > Register."}, Messages)
        Assert.NotNull(form.num_5.Image)
        Assert.NotNull(form.box81.Image)
        Assert.False(form.mnu_open.Enabled)
        form.Close()
    End Sub
End Class
