Imports Bump_Hoster.My

Public Class DialogTests

    <Fact>
    Public Sub GameSettingsSavesAndAppliesOrCancels()
        Dim main = StartProgram()
        OnDialog = Sub(f)
                       Dim settings = CType(f, Form3)
                       Assert.Equal(25D, settings.NumericUpDownRounds.Value)
                       settings.NumericUpDownRounds.Value = 9
                       settings.ComboBoxAlwaysOnTop.Text = "Yes"
                       settings.btnSaveSettings.PerformClick()
                   End Sub
        Click(main.GameSettingsToolStripMenuItem)
        Assert.Equal(9, MySettings.Default.Rounds)
        Assert.Equal("9", main.lblRounds.Text)
        Assert.True(main.TopMost)
        OnDialog = Sub(f)
                       CType(f, Form3).NumericUpDownRounds.Value = 3
                       CType(f, Form3).btnCancelSettings.PerformClick()
                   End Sub
        Click(main.GameSettingsToolStripMenuItem)
        Assert.Equal(9, MySettings.Default.Rounds)
        Assert.Equal("9", main.lblRounds.Text)
    End Sub

    <Fact>
    Public Sub MacroSettingsSavesTheMacrosForTheButtonsOrCancels()
        Dim main = StartProgram()
        OnDialog = Sub(f)
                       CType(f, Form4).TextBoxMacro1.Text = "Welcome all" & vbCrLf & "Good luck"
                       CType(f, Form4).btnSaveMacros.PerformClick()
                   End Sub
        Click(main.MacroSettingsToolStripMenuItem)
        Dim since = Mark()
        Click(main.btnMacro1)
        AssertSpoken(since, "Welcome all", "Good luck")
        Assert.Equal("Welcome all" & vbCrLf & "Good luck", main.ToolTip1.GetToolTip(main.btnMacro1))
        Dim shown As String = Nothing
        OnDialog = Sub(f)
                       shown = CType(f, Form4).TextBoxMacro1.Text
                       CType(f, Form4).TextBoxMacro1.Text = "Changed"
                       CType(f, Form4).btnCancelMacros.PerformClick()
                   End Sub
        Click(main.MacroSettingsToolStripMenuItem)
        Assert.Equal("Welcome all" & vbCrLf & "Good luck", shown)
        Assert.Equal("Welcome all" & vbCrLf & "Good luck", MySettings.Default.MacroOne)
    End Sub

    <Fact>
    Public Sub JackpotReadsTokensAddsAndAnnounces()
        Dim main = StartGame()
        Click(main.JackpotToolStripMenuItem)
        Dim jackpot = MyProject.Forms.Form5
        Assert.True(jackpot.Visible)
        Say("12:01 <system>: You've received 7 tokens from Cy.")
        Click(jackpot.btnGetTokens)
        Assert.Equal({"Cy", "7"}, {jackpot.TextBoxAvieName.Text, jackpot.NumericUpDownAmountDonated.Value.ToString()})
        Say("<system>: You've received 5 tokens from Ann.", "<system>: You've received 25 tokens from Bob Smith.")
        Click(jackpot.btnGetTokens)
        Assert.Equal("Bob Smith", jackpot.TextBoxAvieName.Text)
        Assert.Equal(25D, jackpot.NumericUpDownAmountDonated.Value)
        Dim since = Mark()
        Click(jackpot.btnAddToJackpot)
        Click(jackpot.btnSayTotalJackpotAmount)
        Click(jackpot.btnListDonators)
        AssertSpoken(since, "Bob Smith donates 25 tokens to the Jackpot.", "Jackpot is now 25 tokens.", "Total Jackpot Amount is 25 tokens.",
                     "The Jackpot Donators are... ", "Bob Smith", "* End of List *")
        Assert.Equal(25, MySettings.Default.JackpotTotal)
        jackpot.Location = New Point(210, 220)
        Click(jackpot.btnExitJackpot)
        Assert.Equal(New Point(210, 220), MySettings.Default.JPWindowPosition)
    End Sub

    <Fact>
    Public Sub JackpotRemovalTakesTheDonatorOffAndLowersTheTotal()
        Dim main = StartGame()
        Click(main.JackpotToolStripMenuItem)
        Dim jackpot = MyProject.Forms.Form5
        jackpot.TextBoxAvieName.Text = "Ann"
        jackpot.NumericUpDownAmountDonated.Value = 30
        Click(jackpot.btnAddToJackpot)
        jackpot.TextBoxAvieName.Text = "Ann"
        jackpot.NumericUpDownAmountDonated.Value = -10
        Dim since = Mark()
        Click(jackpot.btnAddToJackpot)
        AssertSpoken(since, "Ann removes -10 tokens from the Jackpot.", "Jackpot is now 20 tokens.")
        Assert.Equal(20, MySettings.Default.JackpotTotal)
        Assert.Empty(MySettings.Default.JackpotDonators)
    End Sub

    <Fact>
    Public Sub TiebreakerShowsTheTiedPlayers()
        Dim main = ScoredGame()
        main.ListView1.Items(1).Selected = True
        Click(main.AddPlayerToTiebreakerToolStripMenuItem)
        Click(main.TiebreakerToolStripMenuItem)
        Dim tiebreaker = MyProject.Forms.Form6
        Assert.True(tiebreaker.Visible)
        Assert.Equal({"Players 1", "Points", "Tiebreak"}, tiebreaker.ListViewTiebreaker.Columns.Cast(Of ColumnHeader).Select(Function(c) c.Text))
        Assert.Equal({"Bob", "9", "0"}, tiebreaker.ListViewTiebreaker.Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(c) c.Text))
    End Sub

End Class
