Public Class StartTests

    <Fact>
    Public Sub StartAppliesTheSettings()
        Bump_Hoster.My.MySettings.Default.Rounds = 7
        Dim main = StartProgram()
        Assert.True(main.Visible)
        Assert.Equal("7", main.lblRounds.Text)
        Assert.True(main.btnStartGame.Enabled)
        Assert.False(main.btnNextRound.Enabled)
        Bump_Hoster.My.MySettings.Default.Rounds = 25
    End Sub

    <Fact>
    Public Sub StartWithoutTheWorldClientWarnsAndCloses()
        Dim main = StartProgram(world:=False)
        Assert.Contains("World Client not found!", Captions)
        Assert.True(main.IsDisposed OrElse Not main.Visible)
    End Sub

End Class
