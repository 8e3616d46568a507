Imports Bump_Hoster.My

Public Class StartTests

    <Fact>
    Public Sub StartAppliesTheSettings()
        Dim main = StartProgram(settings:=Sub()
                                              MySettings.Default.Rounds = 7
                                              MySettings.Default.AlwaysOnTop = "Yes"
                                              MySettings.Default.ShowHideWindow = "No"
                                              MySettings.Default.JackpotTotal = 12
                                              MySettings.Default.MacroOne = "Hello room"
                                          End Sub)
        Assert.True(main.Visible)
        Assert.Equal("7", main.lblRounds.Text)
        Assert.True(main.TopMost)
        Assert.True(main.LargeWindowToolStripMenuItem.Available)
        Assert.Equal("12", MyProject.Forms.Form5.TextBoxTotalJackpotAmount.Text)
        Assert.Equal("Hello room", main.ToolTip1.GetToolTip(main.btnMacro1))
        Assert.True(main.btnStartGame.Enabled)
        Assert.False(main.btnNextRound.Enabled)
    End Sub

    <Fact>
    Public Sub StartWithoutTheWorldClientWarnsAndCloses()
        Dim main = StartProgram(world:=False)
        Assert.Contains("World Client not found!", Captions)
        Assert.True(main.IsDisposed OrElse Not main.Visible)
    End Sub

End Class
