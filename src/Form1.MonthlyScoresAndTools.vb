Option Infer On
Imports System.IO
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Enum GetWindowType As UInteger
        GW_OWNER = 4
        GW_CHILD = 5
    End Enum

    ''' <summary>
    ''' Column 8 of ListView1 holds "True" or "False" for whether a player's results were received.
    ''' With nothing selected, only the warning shows and the loop does nothing.
    ''' </summary>
    Private Sub OverrideSelectedPlayerToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles OverrideSelectedPlayerToolStripMenuItem.Click
        TalkDelay = My.Settings.TalkDelay
        ESPDelay = My.Settings.ESPDelay
        If ListView1.SelectedItems.Count < 1 Then
            Dim msg, title As String
            msg = "No Player is Selected to Override!"
            title = "No Selected Player to Override!"
            Dim Result As DialogResult
            Result = MessageBox.Show(msg, title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
        For Each Item As ListViewItem In ListView1.SelectedItems
            Dim msg, title As String
            msg = "Are you sure you want to Override " & Item.Text & "?"
            title = "Override Selected Player?"
            Dim Result As DialogResult
            Result = MessageBox.Show(msg, title, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If Result = System.Windows.Forms.DialogResult.Yes Then
                Module1.Delay(TalkDelay)
                DapiSpeak("Host Overrides Check Sends", 5000)
                Item.SubItems.Item(8).Text = CType(True, String)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Sends a private message only to players whose column 8 reads False. Column 8 must hold text
    ''' that converts to Boolean or CType throws. ESPDelay paces the messages one by one.
    ''' </summary>
    Private Sub ESPToSendInResultsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ESPToSendInResultsToolStripMenuItem.Click
        TalkDelay = My.Settings.TalkDelay
        ESPDelay = My.Settings.ESPDelay
        For i As Integer = 0 To ListView1.Items.Count - 1
            If CType(ListView1.Items.Item(i).SubItems.Item(8).Text, Boolean) = False Then
                DapiESP(ListView1.Items.Item(i).SubItems.Item(0).Text, "Please Send in Your Results Now!", 5000)
                Delay(ESPDelay)
            End If
        Next
    End Sub

    Private Sub AboutBumpToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AboutBumpToolStripMenuItem.Click
        Form2.ShowDialog()
    End Sub

    Private Sub AboutBumpHosterToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles AboutBumpHosterToolStripMenuItem1.Click
        Form2.ShowDialog()
    End Sub

    ''' <summary>
    ''' Forces every pending player to sent, then closes the round: announce, add scores, stop the
    ''' countdown, and reset the buttons.
    ''' </summary>
    Private Sub OverrideCheckSendsToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles OverrideCheckSendsToolStripMenuItem1.Click
        TalkDelay = My.Settings.TalkDelay
        ESPDelay = My.Settings.ESPDelay
        For i As Integer = 0 To ListView1.Items.Count - 1
            If CType(ListView1.Items.Item(i).SubItems.Item(8).Text, Boolean) = False Then
                ListView1.Items.Item(i).SubItems.Item(8).Text = CType(True, String)
            End If
        Next
        DapiSpeak("Host Overrides Check Sends", 5000)
        Module1.Delay(TalkDelay)
        DapiSpeak("** Check OK **", 5000)
        Module1.Delay(TalkDelay)
        DapiSpeak("Round is Finished and Adding Scores", 5000)
        AddScores()
        Timer1.Stop()
        btnListBullies.Enabled = True
        btnListBullies.Select()
        btnListBumps.Enabled = True
        btnNextRound.Enabled = True
        btnCheckSends.Enabled = False
        btnAskForRegisters.Enabled = True
        ' After the last round, Next Round stays disabled.
        If eachRound = numRounds Then btnNextRound.Enabled = False
    End Sub
    ''' <summary>
    ''' Cleared first because Dictionary.Add throws on a key that is already present, so a second
    ''' load would fail.
    ''' </summary>
    Private Sub LoadData()
        dicPlayer.Clear()
        If File.Exists("Monthly.txt") Then
            Using reader As New IO.StreamReader("Monthly.txt")
                Dim fileLine As String = ""
                fileLine = reader.ReadLine()
                ' ReadLine returns Nothing at end of file. VB string comparison treats Nothing as
                ' equal to "", so a blank line also ends the loop.
                While Not fileLine = Nothing
                    If Not fileLine = "" Then
                        ' Lines are "name|score|". The trailing pipe gives an empty third element,
                        ' which is ignored. A name repeated in the file makes Add throw.
                        Dim fileLineSplit() As String = fileLine.Split("|")
                        dicPlayer.Add(fileLineSplit(0), CInt(fileLineSplit(1)))
                    End If
                    fileLine = reader.ReadLine()
                End While
            End Using
        End If
    End Sub
    ''' <summary>
    ''' Reloads the file before merging so the round adds to stored totals instead of replacing
    ''' them. For example, 10 stored plus 4 in column 2 writes 14. An error before WritePlayerData
    ''' leaves the file unchanged.
    ''' </summary>
    Private Sub AddMonthlyScoresToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AddMonthlyScoresToolStripMenuItem.Click
        Try
            Dim msg, title As String
            msg = "Are you sure you want to Add to Monthly Scores?"
            title = "Add to Monthly Scores?"
            Dim Result As DialogResult
            Result = MessageBox.Show(msg, title, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If Result = System.Windows.Forms.DialogResult.Yes Then
                LoadData()
                For Each Item As ListViewItem In ListView1.Items
                    Dim Name As String = Item.Text
                    Dim Score As Integer = CInt(Item.SubItems(2).Text)
                    If dicPlayer.ContainsKey(Name) Then
                        Score = dicPlayer(Name)
                        Score += CInt(Item.SubItems(2).Text)
                        dicPlayer(Name) = Score
                    Else
                        dicPlayer.Add(Name, Score)
                    End If
                Next
                WritePlayerData()
                Delay(TalkDelay)
                DapiSpeak("Current scores have been added to the Monthly scores.", 5000)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    Private Sub WritePlayerData()
        ' This constructor overwrites Monthly.txt, so the whole dictionary is written every time.
        Dim writer As New StreamWriter("Monthly.txt")
        For Each item As KeyValuePair(Of String, Integer) In dicPlayer
            writer.WriteLine(item.Key & "|" & CStr(item.Value) & "|")
        Next
        writer.Close()
    End Sub
    Private Sub DeleteMonthlyScoresToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DeleteMonthlyScoresToolStripMenuItem.Click
        Dim msg, title As String
        msg = "Are you sure you want to delete the Monthly Scores?"
        title = "Delete Monthly Scores?"
        Dim Result As DialogResult
        Result = MessageBox.Show(msg, title, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If Result = System.Windows.Forms.DialogResult.Yes Then
            Try
                ListView2.Items.Clear()
                ' File.Delete does not throw when the file is already gone.
                File.Delete("Monthly.txt")
                Delay(TalkDelay)
                DapiSpeak("Monthly scores have been deleted.", 5000)
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
    End Sub
    Private Sub ListMonthlyScoresToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ListMonthlyScoresToolStripMenuItem.Click
        If File.Exists("Monthly.txt") Then
            Try
                ListView2.Items.Clear()
                Using reader As New StreamReader("Monthly.txt")
                    Dim StrLine As String()
                    While reader.Peek <> -1
                        Dim Lstitem As New ListViewItem
                        ' A line without a "|" makes StrLine(1) throw, and the Catch below reports it.
                        StrLine = reader.ReadLine().Split("|"c)
                        Lstitem.Text = StrLine(0)
                        ListView2.Items.Add(Lstitem)
                        Lstitem.SubItems.Add(StrLine(1))
                    End While
                End Using
            Catch ex As Exception
                MessageBox.Show("Error reading file." & ex.Message)
            End Try
            TalkDelay = My.Settings.TalkDelay
            ESPDelay = My.Settings.ESPDelay
            TopNumPlayers = My.Settings.TopNumPlayers
            If ListView2.Items.Count = 0 Then
                Dim msg, title As String
                msg = "No scores have been added to Monthly!"
                title = "No scores found!"
                Dim Result As DialogResult
                Result = MessageBox.Show(msg, title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Else
                If My.Settings.TopNumPlayers > 0 Then
                    Dim ctrOfPlayers As Integer
                    DapiSpeak("Monthly scores are... ", 5000)
                    Delay(TalkDelay)
                    Try
                        Dim MonthlyListScores As New ArrayList
                        Dim tieCheck As New ListView
                        ' Counts how many players share each score, used later to mark ties.
                        Dim tieCounter As New Dictionary(Of Integer, Integer)
                        For Each line As ListViewItem In ListView2.Items
                            MonthlyListScores.Add(CInt(line.SubItems(1).Text))
                            ' Clones are searched and removed below, so ListView2 itself is left
                            ' intact.
                            tieCheck.Items.Add(line.Clone)
                            If tieCounter.ContainsKey(CInt(line.SubItems(1).Text)) Then
                                Dim counter As Integer = tieCounter.Item(CInt(line.SubItems(1).Text))
                                counter += 1
                                tieCounter.Item(CInt(line.SubItems(1).Text)) = counter
                            Else
                                tieCounter.Add(CInt(line.SubItems(1).Text), 1)
                            End If
                        Next
                        ' Sort then Reverse puts the scores in descending order.
                        MonthlyListScores.Sort()
                        MonthlyListScores.Reverse()
                        Dim PreviousScore As Integer = 0
                        Dim playerTie As Integer = 0
                        Dim lstresults As New List(Of String)
                        Dim lst1 As ListViewItem
                        For x As Integer = 0 To MonthlyListScores.Count - 1
                            lst1 = tieCheck.Items.Cast(Of ListViewItem).First(Function(row) row.SubItems(1).Text = MonthlyListScores(x).ToString)
                            ' Removing the matched clone lets the next equal score find a
                            ' different entry.
                            tieCheck.Items.RemoveAt(lst1.Index)
                            If (PreviousScore <> CInt(MonthlyListScores(x))) Then
                                PreviousScore = CInt(MonthlyListScores.Item(x))
                                ' playerTie goes up once per distinct score while walking the
                                ' descending list.
                                playerTie += 1
                            End If
                            If playerTie > 0 AndAlso playerTie <= TopNumPlayers Then
                                lstresults.Add(lst1.SubItems(0).Text & " = " & lst1.SubItems(1).Text)
                            End If
                        Next
                        For Each item As String In lstresults
                            Dim vals() As String = item.Split(CChar("="))
                            ' The score is read back from the text after "=". If two players both
                            ' have 30, the count is 2 and each line is spoken with "tie".
                            Dim ctrOfTies As Integer = tieCounter(CInt(vals(1).Trim))
                            If ctrOfTies > 1 Then
                                DapiSpeak(item & "  tie", 5000)
                                Delay(TalkDelay)
                            Else
                                DapiSpeak(item, 5000)
                                Delay(TalkDelay)
                            End If
                        Next
                        DapiSpeak("** End of List **", 5000)
                        Delay(TalkDelay)
                        ' Counts every line in the file, not only the ones spoken.
                        ctrOfPlayers = MonthlyListScores.Count
                        DapiSpeak("Number of Monthly Players is " & CStr(ctrOfPlayers), 5000)
                    Catch ex As Exception
                        MessageBox.Show("Error reading file." & ex.Message)
                    End Try
                End If
            End If
        Else
            Dim msg2, title2 As String
            msg2 = "Monthly file does not exist or scores have been deleted."
            title2 = "Monthly Scores not found!"
            Dim Result2 As DialogResult
            Result2 = MessageBox.Show(msg2, title2, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    Private Sub JackpotToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles JackpotToolStripMenuItem.Click
        Form5.Show()
        Form5.TextBoxTotalJackpotAmount.Text = CStr(My.Settings.JackpotTotal)
    End Sub
    Private Sub PauseAndResumeToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PauseAndResumeToolStripMenuItem.Click
        ' lblTime must hold a number. Pausing is refused at 5 seconds or less.
        If CDbl(lblTime.Text) > 5 Then
            ' Only the exact setting "Yes" counts as enabled. The same item toggles between pause
            ' and resume.
            If My.Settings.AutoCountEnabled = "Yes" Then
                If Timer1.Enabled = True Then
                    Timer1.Stop()
                    DapiSpeak("* Auto Countdown is Paused at " & lblTime.Text & " Seconds *", 5000)
                Else
                    Timer1.Start()
                    DapiSpeak("* Auto Countdown is Resumed at " & lblTime.Text & " Seconds *", 5000)
                End If
            Else
                Dim msg, title As String
                msg = "Auto Countdown must be enabled to pause and resume!"
                title = "Auto Countdown Not Enabled!"
                Dim Result As DialogResult
                Result = MessageBox.Show(msg, title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Else
            DapiSpeak("* Pause Not Allowed During Last 5 Seconds *", 5000)
        End If
    End Sub

    Private Sub TiebreakerToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles TiebreakerToolStripMenuItem.Click
        Form6.Show()
    End Sub

    Private Sub AddPlayerToTiebreakerToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AddPlayerToTiebreakerToolStripMenuItem.Click
        If ListView1.SelectedItems.Count < 1 Then
            Dim msg, title As String
            msg = "No Player is Selected to Add to Tiebreaker!"
            title = "No Selected Player to Add!"
            Dim Result As DialogResult
            Result = MessageBox.Show(msg, title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
        For Each Item As ListViewItem In ListView1.SelectedItems
            ' Copies name and column 2 score. The third column starts at 0. Nothing stops the same
            ' player being added twice.
            Dim lstItem As New ListViewItem(New String() {Item.SubItems(0).Text, Item.SubItems(2).Text, CStr(0)})
            Form6.ListViewTiebreaker.Items.Add(lstItem)
        Next
        ' The header shows the current row count, e.g. "Players 3".
        Form6.ListViewTiebreaker.Columns(0).Text = "Players " & CStr(Form6.ListViewTiebreaker.Items.Count)
    End Sub

    ''' <summary>
    ''' Same copy as the menu item. A double click with nothing selected only refreshes the header.
    ''' </summary>
    Private Sub ListView1_DoubleClick(sender As System.Object, e As System.EventArgs) Handles ListView1.DoubleClick
        For Each Item As ListViewItem In ListView1.SelectedItems
            Dim lstItem As New ListViewItem(New String() {Item.SubItems(0).Text, Item.SubItems(2).Text, CStr(0)})
            Form6.ListViewTiebreaker.Items.Add(lstItem)
        Next
        Form6.ListViewTiebreaker.Columns(0).Text = "Players " & CStr(Form6.ListViewTiebreaker.Items.Count)
    End Sub

End Class
