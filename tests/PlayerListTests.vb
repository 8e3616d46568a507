Imports Bump_Hoster.My

Public Class PlayerListTests

    <Fact>
    Public Sub SelectingAPlayerShowsTheirMarblesAndHistory()
        Dim main = ScoredGame()
        main.ListView1.Items(2).Selected = True
        Application.DoEvents()
        Assert.Equal("Carol", main.txtPlayerName.Text)
        Dim images = {Form1.redMarble, Form1.yellowMarble, Form1.greenMarble, Form1.blueMarble, Form1.purpleMarble,
                      Form1.orangeMarble, Form1.blackMarble, Form1.rainbowMarble, Form1.bully}
        Dim marbles = Column(main, 2, 4)
        Assert.Equal(marbles.Select(Function(m) images(CInt(m.ToString()))), {main.pic0.Image, main.pic1.Image, main.pic2.Image, main.pic3.Image, main.pic4.Image})
        Assert.Same(Form1.yellowMarble, main.pic00.Image)
        Assert.Same(Form1.yellowMarble, main.pic44.Image)
    End Sub

    <Fact>
    Public Sub ClickingAHeaderSortsByThatColumnAndSaves()
        Dim main = StartGame("Alice", "Bob", "Carol")
        PlayRound(main, "Alice", {0, 9, 0, 0, 0}, "Bob", {0, 10, 0, 0, 0}, "Carol", {0, 2, 0, 0, 0})
        Raise(main.ListView1, "OnColumnClick", New ColumnClickEventArgs(2))
        Assert.Equal("< Points", main.ListView1.Columns(2).Text)
        Assert.Equal({"Bob", "Alice", "Carol"}, main.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
        Assert.Equal({"Bob", "Alice", "Carol"}, SavedGame().Select(Function(l) l.Split("|"c)(0)))
        Raise(main.ListView1, "OnColumnClick", New ColumnClickEventArgs(2))
        Assert.Equal("> Points", main.ListView1.Columns(2).Text)
        Assert.Equal({"Carol", "Alice", "Bob"}, main.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
    End Sub

    <Fact>
    Public Sub PlayerMenuWithoutASelectedPlayerWarns()
        Dim main = StartGame("Alice")
        For Each item In {main.DeletePlayerToolStripMenuItem, main.ReSendSpinToPlayerToolStripMenuItem, main.ESPPlayerToSendInResultsToolStripMenuItem,
                          main.OverrideSelectedPlayerToolStripMenuItem, main.AddPlayerToTiebreakerToolStripMenuItem}
            Captions.Clear()
            Click(item)
            Assert.Single(Captions)
            Assert.StartsWith("No Selected Player", Captions(0))
        Next
    End Sub

    <Fact>
    Public Sub PlayerMenuActsOnTheSelectedPlayer()
        Dim main = StartGame("Alice", "Bob")
        NewRound(main)
        main.ListView1.Items(1).Selected = True
        Dim since = Mark()
        Answers.Enqueue(DialogResult.Yes)
        Click(main.ReSendSpinToPlayerToolStripMenuItem)
        Click(main.ESPPlayerToSendInResultsToolStripMenuItem)
        Answers.Enqueue(DialogResult.No)
        Click(main.OverrideSelectedPlayerToolStripMenuItem)
        AssertSpoken(since, "ESP to Bob: " & Column(main, 1, 14), "ESP to Bob: ** Get Your Marbles for Round 1 and Send in Your Results **",
                     "ESP to Bob: Please Send in Your Results Now!")
        Assert.Equal("False", Column(main, 1, 8))
        Click(main.AddPlayerToTiebreakerToolStripMenuItem)
        Raise(main.ListView1, "OnDoubleClick", EventArgs.Empty)
        Assert.Equal("Players 2", MyProject.Forms.Form6.ListViewTiebreaker.Columns(0).Text)
        Assert.Equal("Bob", MyProject.Forms.Form6.ListViewTiebreaker.Items(1).Text)
        since = Mark()
        Answers.Enqueue(DialogResult.Yes)
        Click(main.ReSendSpinsToAllPlayersToolStripMenuItem)
        AssertSpoken(since, "ESP to Alice: " & Column(main, 0, 14), "ESP to Bob: " & Column(main, 1, 14),
                     "** Get Your Marbles for Round 1 and Send in Your Results **")
        Answers.Enqueue(DialogResult.Yes)
        Answers.Enqueue(DialogResult.Yes)
        Click(main.OverrideSelectedPlayerToolStripMenuItem)
        Assert.Equal({"True", "True"}, {Column(main, 0, 8), Column(main, 1, 8)})
        main.ListView1.Items(0).Selected = False
        Answers.Enqueue(DialogResult.Yes)
        Click(main.DeletePlayerToolStripMenuItem)
        Assert.Equal({"Alice"}, main.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
        Assert.EndsWith("Host: x Bob has been deleted from the game x" & vbLf, Chat())
        Assert.Equal({"Alice"}, SavedGame().Select(Function(l) l.Split("|"c)(0)))
    End Sub

    <Fact>
    Public Sub RecoverReadsTheSavedGameBack()
        Dim main = ScoredGame()
        Dim saved = File.ReadAllLines("Bump.lbu")
        Dim rows = main.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) String.Join("|", i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(c) c.Text))).ToList()
        main = StartProgram(settings:=Sub()
                                          MySettings.Default.JackpotTotal = 30
                                          MySettings.Default.DPWinners = New ArrayList From {"Bob|1|9"}
                                      End Sub)
        File.WriteAllLines("Bump.lbu", {saved(0), "x"})
        Click(main.RecoverToolStripMenuItem)
        Assert.Equal(0, main.ListView1.Items.Count)
        Assert.DoesNotContain("Recovery Successful!", Chat())
        File.WriteAllLines("Bump.lbu", saved)
        Click(main.RecoverToolStripMenuItem)
        Assert.Equal(rows, main.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) String.Join("|", i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(c) c.Text))))
        Assert.Equal("1", main.lblRound.Text)
        Assert.Equal("3", main.lblPlayers.Text)
        Assert.Equal("30", MyProject.Forms.Form5.TextBoxTotalJackpotAmount.Text)
        Dim since = Mark()
        Click(main.btnDPWinners)
        AssertSpoken(since, "The DP Winners are... ", "Bob", "** End of List **")
        PlayRound(main, "Alice", {1, 1, 0, 0, 0}, "Bob", {1, 1, 0, 0, 0}, "Carol", {1, 1, 0, 0, 0})
        Assert.Equal({"2", "3"}, {main.lblRound.Text, Column(main, 0, 2)})
    End Sub

End Class
