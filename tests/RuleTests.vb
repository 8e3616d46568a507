Imports Bump_Hoster.My

Public Class SpinEncodingTests

    <Fact>
    Public Sub EncodingRoundTripsSpinsAndSavedLinesOnOneLineWithoutPipes()
        For Each plain In {"35485|3|12|40||-1|-1|2|-1|-1|-1|-1|-1|-1|-1|-1|-1|-1|-1|-1|-1|-1|-1|-1|-1|-1|-1|-1|-1|-1|q",
                           "Zoë|0|0|0|45103|0|0|0|False|0|0|0|0||-1|-1||Spin|abc|"}
            Dim coded = Form1.EncryptSpin(plain)
            Assert.DoesNotMatch("[|\r\n]", coded)
            Assert.DoesNotContain("Spin", coded)
            Assert.Equal(plain, Form1.DecryptSpin(coded))
        Next
    End Sub

    <Fact>
    Public Sub TextThatIsNotAnEncodingDecodesToNothing()
        Assert.Equal("", Form1.DecryptSpin("Register me please!"))
        Assert.Equal("", Form1.DecryptSpin("/w=="))
    End Sub

End Class

Public Class CheckSendsRuleTests

    Private Shared Function SpinSend(ByVal name As String, ByVal body As String) As String
        Return "ESP from " & name & ": SpinSend|" & Form1.EncryptSpin(body)
    End Function

    <Fact>
    Public Sub RepliesOfAnotherRoundOrSetOrTooShortOrAlreadyScoredChangeNothing()
        Dim main = StartGame("Ann", "Bob", "Cid", "Dee")
        NewRound(main)
        Dim setChar = MySettings.Default.LastCharacter
        Dim otherSet = If(setChar = "A", "B", "A")
        Say(Reply("Ann", 2, {4, 4, 0, 0, 0}),
            SpinSend("Bob", "4|4|0|0|0|" & String.Join("|", Enumerable.Repeat("1", 25)) & "|1|" & otherSet),
            SpinSend("Cid", "4|4|0|0|0|1|" & setChar),
            Reply("Dee", 1, {4, 5, 1, 0, 2}, history:="3"))
        Click(main.btnCheckSends)
        For row = 0 To 2
            Assert.Equal({"0", "0", "False"}, {Column(main, row, 1), Column(main, row, 2), Column(main, row, 8)})
        Next
        Assert.Equal({"4", "5", "1", "2", "True"}, {Column(main, 3, 1), Column(main, 3, 2), Column(main, 3, 5), Column(main, 3, 7), Column(main, 3, 8)})
        Say(Reply("Dee", 1, {7, 7, 0, 0, 0}))
        Click(main.btnCheckSends)
        Assert.Equal({"4", "5"}, {Column(main, 3, 1), Column(main, 3, 2)})
        main.ListView1.Items(3).Selected = True
        Application.DoEvents()
        Assert.Same(Form1.blueMarble, main.pic00.Image)
        Assert.Same(Form1.blueMarble, main.pic44.Image)
    End Sub

    <Fact>
    Public Sub AReplyIsScoredOnItsOwnPlayersRowWhenAnotherNameStartsWithIt()
        Dim main = StartGame("Al", "Alice")
        Raise(main.ListView1, "OnColumnClick", New ColumnClickEventArgs(0))
        PlayRound(main, "Alice", {0, 5, 0, 0, 0}, "Al", {0, 3, 0, 0, 0})
        Assert.Equal({"Alice 5", "Al 3"}, main.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.Text & " " & i.SubItems(2).Text))
        Assert.Contains("Host: ** Check OK **", Chat())
    End Sub

    <Fact>
    Public Sub ANameOutsideAsciiIsKeptAndScored()
        Dim main = StartGame("Zoë")
        PlayRound(main, "Zoë", {0, 4, 0, 0, 0})
        Assert.Equal({"Zoë", "4"}, {Column(main, 0, 0), Column(main, 0, 2)})
        Assert.Contains("ESP to Zoë: Registration received! ³", Chat())
        Assert.Contains("ESP to Zoë: Spin|", Chat())
    End Sub

End Class

Public Class RegisterRuleTests

    <Fact>
    Public Sub GetRegistersStopsAtTheLatestMarkerAndIgnoresEspTo()
        Dim main = StartProgram()
        Say("ESP from Early: Register me please!")
        Click(main.btnStartGame)
        Say("ESP to Zed: Register me please!", "ESP from Ann: Register me please!")
        Click(main.btnGetRegisters)
        Assert.Equal({"Ann"}, main.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
        Say("ESP from Old: Register me please!", "Host: x Zed has been deleted from the game x", "ESP from Bob: Register me please!")
        Click(main.btnGetRegisters)
        Assert.Equal({"Ann", "Bob"}, main.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
    End Sub

End Class

Public Class ScoreRuleTests

    <Fact>
    Public Sub TopWinnersKeepDensePlaces()
        Dim main = StartGame("Ann", "Bob", "Cid", "Dee")
        MySettings.Default.TopNumPlayers = 2
        PlayRound(main, "Ann", {0, 5, 0, 0, 0}, "Bob", {0, 9, 0, 0, 0}, "Cid", {0, 7, 0, 0, 0}, "Dee", {0, 9, 0, 0, 0})
        Dim since = Mark()
        Click(main.ListTopWinnersToolStripMenuItem)
        AssertSpoken(since, "The Top 2 Winners are... ", "Bob = 9  tie", "Dee = 9  tie", "Cid = 7", "* End of List *")
    End Sub

    <Fact>
    Public Sub AddingMonthlyScoresAgainMergesIntoTheStoredTotals()
        Dim main = ScoredGame()
        For i = 1 To 2
            Answers.Enqueue(DialogResult.Yes)
            Click(main.AddMonthlyScoresToolStripMenuItem)
        Next
        Assert.Equal({"Alice|4|", "Bob|18|", "Carol|18|"}, File.ReadAllLines("Monthly.txt"))
    End Sub

    <Fact>
    Public Sub MonthlyScoresAreFoundByTheScoreNotByANameThatStartsWithIt()
        Dim main = StartProgram()
        File.WriteAllLines("Monthly.txt", {"7Seas|3|", "Bob|7|"})
        Dim since = Mark()
        Click(main.ListMonthlyScoresToolStripMenuItem)
        AssertSpoken(since, "Monthly scores are... ", "Bob = 7", "7Seas = 3", "** End of List **", "Number of Monthly Players is 2")
    End Sub

End Class

Public Class RecoverRuleTests

    <Fact>
    Public Sub AGameSavedBeforeRoundOneIsRecoveredWithEveryColumnAndPlaysOn()
        StartGame("Alice", "Bob")
        Dim saved = File.ReadAllLines("Bump.lbu")
        Dim main = StartProgram()
        File.WriteAllLines("Bump.lbu", saved)
        Click(main.RecoverToolStripMenuItem)
        Assert.Equal(15, main.ListView1.Items(0).SubItems.Count)
        PlayRound(main, "Alice", {1, 4, 0, 0, 0}, "Bob", {1, 6, 0, 0, 0})
        Assert.Equal({"4", "6"}, {Column(main, 0, 2), Column(main, 1, 2)})
        Assert.Contains("Host: ** Check OK **", Chat())
    End Sub

End Class
