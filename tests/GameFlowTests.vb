Imports Bump_Hoster.My

Public Class GameFlowTests

    <Fact>
    Public Sub StartGameAnnouncesTheHostAndAsksForRegisters()
        Dim main = StartProgram()
        MySettings.Default.JackpotTotal = 40
        Click(main.btnStartGame)
        Dim lines = Chat().Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
        Assert.Equal({"Host: ** Bump Hoster v1.06 by SampleAuthor **", "Host: ** Welcome to the Game of Bump **",
                      "Host: Your Host is Host", "Host: ** Please Register Your Bump Card Now **"}, lines)
        Assert.Equal("Host", MySettings.Default.HostName)
        Assert.Equal(0, MySettings.Default.JackpotTotal)
        Assert.True(main.btnGetRegisters.Enabled)
    End Sub

    <Fact>
    Public Sub AskForRegistersRepeatsTheWelcome()
        Dim main = StartProgram()
        Click(main.btnStartGame)
        File.WriteAllText(ChatFile, "")
        Click(main.btnAskForRegisters)
        Assert.Equal("Host: ** Welcome to the Game of Bump **" & vbLf & "Host: Your Host is Host" & vbLf &
                     "Host: ** Please Register Your Bump Card Now **" & vbLf, Chat())
    End Sub

    <Fact>
    Public Sub GetRegistersAddsEachPlayerOnceAndSavesTheGame()
        Dim main = StartGame("Bob", "Alice")
        Say("ESP from Alice: Register me please!")
        Click(main.btnGetRegisters)
        Assert.Equal({"Alice", "Bob"}, main.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
        Assert.Equal("2", main.lblPlayers.Text)
        Assert.Equal(1, Chat().Split({"ESP to Alice: Registration received!"}, StringSplitOptions.None).Length - 1)
        Assert.Contains("ESP to Bob: Registration received!", Chat())
        Assert.Equal({"Alice", "Bob"}, SavedGame().Select(Function(l) l.Split("|"c)(0)))
    End Sub

    <Fact>
    Public Sub NewRoundSendsEachPlayerAnEncodedSpin()
        Dim main = StartGame("Alice", "Bob")
        NewRound(main)
        Assert.Equal("1", main.lblRound.Text)
        For Each name In {"Alice", "Bob"}
            Dim line = Chat().Split({vbLf}, StringSplitOptions.None).Single(Function(l) l.StartsWith("ESP to " & name & ": Spin|"))
            Dim spin = Form1.DecryptSpin(line.Substring(("ESP to " & name & ": Spin|").Length)).Split("|"c)
            Assert.Matches("^[0-8]{5}$", spin(0))
            Assert.Equal("1", spin(1))
            Assert.EndsWith("|" & MySettings.Default.LastCharacter, Form1.DecryptSpin(line.Split("|"c)(1)))
        Next
        Assert.Contains("Host: ** Get Your Marbles for Round 1 and Send in Your Results **", Chat())
        Assert.True(main.btnCheckSends.Enabled)
    End Sub

    <Fact>
    Public Sub NewRoundWithoutPlayersWarns()
        Dim main = StartGame()
        Answers.Enqueue(DialogResult.Yes)
        Click(main.btnNextRound)
        Assert.Contains("Players not found!", Captions)
        Assert.DoesNotContain("Spin|", Chat())
    End Sub

    Private Declare Function FindWindow Lib "libuser32.so" Alias "FindWindowA" (<Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.LPStr)> ByVal lpClassName As String, <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.LPStr)> ByVal lpWindowName As String) As IntPtr

    <Fact>
    Public Sub PooferCancelsTheEspMailPopUpsWhileSpinsAreSent()
        Environment.SetEnvironmentVariable("WORLD_AWAY", "Bob")
        Try
            Dim main = StartGame("Alice", "Bob")
            Assert.NotEqual(IntPtr.Zero, FindWindow(Nothing, "ESP Mail"))
            NewRound(main)
            Assert.Equal(IntPtr.Zero, FindWindow(Nothing, "ESP Mail"))
            Assert.Contains("ESP to Bob: Spin|", Chat())
            Assert.False(main.TimerCancelESPMail.Enabled)
        Finally
            Environment.SetEnvironmentVariable("WORLD_AWAY", Nothing)
        End Try
    End Sub

    <Fact>
    Public Sub CheckSendsScoresRepliesAndNamesMissingPlayers()
        Dim main = StartGame("Alice", "Bob")
        PlayRound(main, "Alice", {3, 9, 1, 0, 2})
        Assert.Equal({"3", "9"}, {Column(main, 0, 1), Column(main, 0, 2)})
        Assert.Equal("True", Column(main, 0, 8))
        Assert.Equal("0", Column(main, 1, 2))
        Assert.EndsWith("Host: Bob" & vbLf & "Host: * Please Send in Your Results Now *" & vbLf, Chat())
        Say(Reply("Bob", 1, {1, 4, 0, 0, 0}))
        Click(main.btnCheckSends)
        Assert.Contains("Host: ** Check OK **", Chat())
        Assert.Equal("4", SavedGame()(1).Split("|"c)(2))
        Assert.True(main.btnNextRound.Enabled)
    End Sub

    <Fact>
    Public Sub CheckSendsWithoutPlayersWarns()
        Dim main = StartProgram()
        File.WriteAllText("Bump.lbu", "")
        Click(main.RecoverToolStripMenuItem)
        Captions.Clear()
        Click(main.btnCheckSends)
        Assert.Equal({"Players not found!"}, Captions)
    End Sub

End Class

Public Class CountdownTests

    <Fact>
    Public Sub AutoCountdownChecksSendsCountsDownAndClosesTheRound()
        Dim main = StartProgram(settings:=Sub() MySettings.Default.AutoCountEnabled = "Yes")
        Click(main.btnStartGame)
        Say("ESP from Alice: Register me please!", "ESP from Bob: Register me please!")
        Click(main.btnGetRegisters)
        NewRound(main)
        Assert.True(main.Timer1.Enabled)
        Say(Reply("Alice", 1, {2, 5, 0, 0, 0}))
        main.lblTime.Text = "16"
        Pump(1.5)
        Assert.Equal("5", Column(main, 0, 2))
        Assert.Contains("Host: Bob", Chat())
        main.lblTime.Text = "6"
        Pump(7.5)
        Assert.EndsWith("Host: * Auto Countdown 5... *" & vbLf & "Host: * 4 *" & vbLf & "Host: * 3 *" & vbLf & "Host: * 2 *" & vbLf &
                        "Host: * 1 *" & vbLf & "Host: * Times Up! *" & vbLf & "Host: Round is Finished and Adding Scores" & vbLf, Chat())
        Assert.False(main.Timer1.Enabled)
        Assert.True(main.btnNextRound.Enabled)
    End Sub

    <Fact>
    Public Sub PauseAndResumeAreRefusedInTheLastFiveSeconds()
        Dim main = StartProgram(settings:=Sub() MySettings.Default.AutoCountEnabled = "Yes")
        main.lblTime.Text = "20"
        main.Timer1.Start()
        Click(main.PauseAndResumeToolStripMenuItem)
        Assert.False(main.Timer1.Enabled)
        Click(main.PauseAndResumeToolStripMenuItem)
        Assert.True(main.Timer1.Enabled)
        main.lblTime.Text = "5"
        Click(main.PauseAndResumeToolStripMenuItem)
        Assert.True(main.Timer1.Enabled)
        Assert.EndsWith("Host: * Auto Countdown is Paused at 20 Seconds *" & vbLf & "Host: * Auto Countdown is Resumed at 20 Seconds *" & vbLf &
                        "Host: * Pause Not Allowed During Last 5 Seconds *" & vbLf, Chat())
    End Sub

    <Fact>
    Public Sub PauseAndResumeIsOffWithoutAutoCountdown()
        Dim main = StartProgram()
        Assert.False(main.PauseAndResumeToolStripMenuItem.Enabled)
    End Sub

    <Fact>
    Public Sub EspToSendInResultsAndOverrideCheckSendsCloseTheRound()
        Dim main = StartGame("Alice", "Bob")
        PlayRound(main, "Alice", {1, 1, 0, 0, 0})
        Click(main.ESPToSendInResultsToolStripMenuItem)
        Assert.EndsWith("ESP to Bob: Please Send in Your Results Now!" & vbLf, Chat())
        Assert.DoesNotContain("ESP to Alice: Please Send", Chat())
        Click(main.OverrideCheckSendsToolStripMenuItem1)
        Assert.Equal("True", Column(main, 1, 8))
        Assert.Contains("Host: Host Overrides Check Sends" & vbLf & "Host: ** Check OK **", Chat())
        Assert.True(main.btnNextRound.Enabled)
        Assert.False(main.btnCheckSends.Enabled)
    End Sub

End Class
