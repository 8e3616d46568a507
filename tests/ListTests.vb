Imports Bump_Hoster.My

Public Class ListTests

    <Fact>
    Public Sub ListPlayersSpeaksTheSavedNamesAndTheCount()
        Dim main = StartGame("Alice", "Bob")
        Dim since = Mark()
        Click(main.btnListPlayers)
        AssertSpoken(since, "Players on the List... ", "Alice", "Bob", "** End of List **", "Number of Players is 2")
        Directory.SetCurrentDirectory(Path.GetTempPath())
        Say("ESP from Carol: Register me please!")
        Click(main.btnGetRegisters)
        since = Mark()
        Click(main.btnListPlayers)
        AssertSpoken(since, "Players on the List... ", "Alice", "Bob", "Carol", "** End of List **", "Number of Players is 3")
    End Sub

    <Fact>
    Public Sub ListPlayersWithoutPlayersWarns()
        Dim main = StartGame()
        Dim since = Mark()
        Click(main.btnListPlayers)
        Assert.Equal({"Players not found!"}, Captions)
        AssertSpoken(since)
    End Sub

    <Fact>
    Public Sub ListScoresSpeaksHighestFirstAndMarksTies()
        Dim main = ScoredGame()
        Dim since = Mark()
        Click(main.btnListScores)
        AssertSpoken(since, "Total Points... ", "Bob = 9  tie", "Carol = 9  tie", "Alice = 2", "** End of Points **")
    End Sub

    <Fact>
    Public Sub ListBumpsAndItsMenuSpeakRoundAndTotalBumpsAndRainbows()
        Dim main = ScoredGame()
        Dim since = Mark()
        Click(main.btnListBumps)
        AssertSpoken(since, "Bumps for Round 1... ", "9 - Alice", "2 - Carol", "1 - Bob", "** End of List **")
        since = Mark()
        Click(main.ListTotalBumpsToolStripMenuItem)
        Click(main.ListRoundRainbowsToolStripMenuItem)
        Click(main.ListTotalRainbowsToolStripMenuItem1)
        AssertSpoken(since, "Total Bumps... ", "9 - Alice", "2 - Carol", "1 - Bob", "** End of List **",
                     "Rainbow Marbles for Round 1... ", "Alice - 1", "** End of List **",
                     "Total Rainbow Marbles... ", "1 - Alice", "0 - Bob, Carol", "** End of List **")
    End Sub

    <Fact>
    Public Sub ListBulliesAndItsMenuSpeakRoundAndTotalBulliesAndBlacks()
        Dim main = ScoredGame()
        Dim since = Mark()
        Click(main.btnListBullies)
        Click(main.ListTotalBulliesToolStripMenuItem)
        Click(main.ListBlacksToolStripMenuItem)
        Click(main.ListTotalBlacksToolStripMenuItem)
        AssertSpoken(since, "The Following Players got a Bully for Round 1... ", "Alice", "** End of List **",
                     "Total Bullies... ", "2 - Alice", "0 - Bob, Carol", "** End of List **", "Number of Total Bullies is 2",
                     "Black Marbles for Round 1... ", "Bob - 1", "** End of List **",
                     "Total Black Marbles... ", "1 - Bob", "0 - Alice, Carol", "** End of List **")
    End Sub

    <Fact>
    Public Sub DpCallerDrawsEachPlayerOnceAndDpWinnersNamesThem()
        Dim main = StartGame("Alice", "Bob")
        Click(main.btnDPWinners)
        Assert.Equal({"Players not found!"}, Captions)
        Click(main.btnDPCaller)
        Click(main.btnDPCaller)
        Dim drawn = Chat().Split({vbLf}, StringSplitOptions.None).Where(Function(l) l.StartsWith("ESP to ") AndAlso l.EndsWith(": You have won a prize! ³")).
            Select(Function(l) l.Split(":"c)(0).Substring(7)).ToList()
        Assert.Equal({"Alice", "Bob"}, drawn.OrderBy(Function(n) n))
        Dim since = Mark()
        Click(main.btnDPWinners)
        AssertSpoken(since, "The DP Winners are... ", drawn(0), drawn(1), "** End of List **")
        Answers.Enqueue(DialogResult.Yes)
        Click(main.btnDPCaller)
        Assert.Equal("Reset DP Caller?", Captions.Last())
        Click(main.btnDPWinners)
        Assert.Equal("Players not found!", Captions.Last())
    End Sub

    <Fact>
    Public Sub MacroButtonsSpeakEachLineOfTheirMacro()
        Dim names = {"One", "Two", "Three", "Four", "Five", "Six", "Seven", "Eight", "Nine"}
        Dim main = StartProgram(settings:=Sub()
                                              For i = 0 To 8
                                                  MySettings.Default("Macro" & names(i)) = "Line " & (i + 1) & vbCrLf & "Again " & (i + 1)
                                              Next
                                          End Sub)
        For i = 1 To 9
            Dim since = Mark()
            Click(CType(main.Controls.Find("btnMacro" & i, True).Single(), Button))
            AssertSpoken(since, "Line " & i, "Again " & i)
        Next
    End Sub

End Class

Public Class ScoreListTests

    <Fact>
    Public Sub TopWinnersSpeaksTheTopPlacesAndCopiesTiesToTheTiebreaker()
        Dim main = ScoredGame()
        Dim since = Mark()
        Click(main.ListTopWinnersToolStripMenuItem)
        AssertSpoken(since, "The Top 3 Winners are... ", "Bob = 9  tie", "Carol = 9  tie", "Alice = 2", "* End of List *")
        Dim ties = MyProject.Forms.Form6.ListViewTiebreaker
        Assert.Equal({"Bob|9|0", "Carol|9|0"}, ties.Items.Cast(Of ListViewItem).Select(Function(r) String.Join("|", r.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(c) c.Text))))
        Assert.Equal("Players 2", ties.Columns(0).Text)
    End Sub

    <Fact>
    Public Sub TopAndDpWinnersSpeaksBothLists()
        Dim main = ScoredGame()
        Click(main.btnDPCaller)
        Dim winner = MySettings.Default.DPWinners(0).ToString().Split("|"c)(0)
        Dim since = Mark()
        Click(main.ListTopAndDPWinnersToolStripMenuItem)
        AssertSpoken(since, "The Top 3 Winners are... ", "Bob = 9  tie", "Carol = 9  tie", "Alice = 2", "** End of List **",
                     "The DP Winners are... ", winner, "** End of List **")
    End Sub

    <Fact>
    Public Sub MonthlyScoresAreAddedListedAndDeleted()
        Dim main = ScoredGame()
        Answers.Enqueue(DialogResult.Yes)
        Click(main.AddMonthlyScoresToolStripMenuItem)
        Assert.Equal({"Alice|2|", "Bob|9|", "Carol|9|"}, File.ReadAllLines("Monthly.txt"))
        Dim since = Mark()
        Click(main.ListMonthlyScoresToolStripMenuItem)
        AssertSpoken(since, "Monthly scores are... ", "Bob = 9  tie", "Carol = 9  tie", "Alice = 2", "** End of List **", "Number of Monthly Players is 3")
        MySettings.Default.TopNumPlayers = 1
        since = Mark()
        Click(main.ListMonthlyScoresToolStripMenuItem)
        AssertSpoken(since, "Monthly scores are... ", "Bob = 9  tie", "Carol = 9  tie", "** End of List **", "Number of Monthly Players is 3")
        Answers.Enqueue(DialogResult.Yes)
        Click(main.DeleteMonthlyScoresToolStripMenuItem)
        Assert.False(File.Exists("Monthly.txt"))
        Assert.EndsWith("Host: Monthly scores have been deleted." & vbLf, Chat())
    End Sub

End Class
