Imports System
Imports System.Dynamic
Imports System.IO
Imports System.IO.StringReader
Imports System.Net.Mail
Imports System.Collections
Imports System.Linq
Imports System.Data

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Sub CheckSends2()
        ' Delays are reread from settings on each call, so changed settings apply without a
        ' restart.
        TalkDelay = My.Settings.TalkDelay
        ESPDelay = My.Settings.ESPDelay
        If ListView1.Items.Count = 0 Then
            Dim message, title As String
            message = "No players in the list!"
            title = "Players not found!"
            Dim result As DialogResult = MessageBox.Show(message, title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        ' Chek who sent in his results
        Dim personFound, personsMessage, personsBody, checkMessage, personsCharacter, playersMessage As String
        Dim msgArray(), playerMessage() As String
        Dim i, j, peopleSent, peopleNotSent As Integer
        ' A buffer of null characters and its length are passed to DapiGetText; its return value
        ' replaces the text box contents, whose Lines are then scanned.
        Dim String1 As Object = New [String](ControlChars.NullChar, 32678)
        Dim AllText As String = String1
        RichTextBox1.Text = DapiGetText(AllText, Len(String1), 5000)
        peopleSent = 0
        peopleNotSent = 0
        Dim isEndOfRound As Boolean = False
        For i = 0 To ListView1.Items.Count - 1
            personFound = "ESP from " + ListView1.Items.Item(i).SubItems(0).Text + ": SpinSend|"
            ' Lines are scanned from newest to oldest, and every branch that finds this player's
            ' prefix leaves the inner loop. So only the player's latest result line is ever
            ' considered, and an older line is not tried when the latest one is rejected.
            For j = RichTextBox1.Lines.Length - 1 To 0 Step -1
                checkMessage = RichTextBox1.Lines(j)
                If checkMessage.Contains("** Get Your Marbles for Round " & eachRound & " and Send in Your Results **") Then
                    isEndOfRound = True
                End If

                If checkMessage.StartsWith(personFound) Then
                    peopleSent += 1
                    personsMessage = checkMessage.Substring(personFound.Length)
                    msgArray = personsMessage.Split("|")
                    personsBody = DecryptSpin(msgArray(0))
                    If personsBody = Nothing Then
                        Exit For
                    End If
                    ' The last character of the decoded body must equal the LastCharacter setting;
                    ' it is stripped before splitting, so it never becomes part of the last field.
                    personsCharacter = personsBody.Substring(personsBody.Length - 1)
                    If personsCharacter <> My.Settings.LastCharacter Then
                        Exit For
                    End If
                    personsBody = personsBody.Remove(personsBody.Length - 1)

                    playerMessage = personsBody.Split("|")
                    ' The row updated is the one this player's prefix was built from.
                    Dim playerRow As ListViewItem = ListView1.Items.Item(i)
                    ' The sent flag in column 8 makes a second check in the same round skip a
                    ' player who was already scored, so totals are not added twice. It must hold
                    ' text Convert.ToBoolean accepts, such as "True" or "False".
                    If Convert.ToBoolean(playerRow.SubItems(8).Text) = True Then
                        Exit For
                    End If
                    ' Field 30 must match column 3 for the result to count, so a result line needs
                    ' at least 31 fields; a shorter one throws here, outside any Try.
                    If playerMessage(30) <> playerRow.SubItems(3).Text Then
                        Exit For
                    End If
                    ' Columns 10, 9, 12 and 11 hold this round's values of fields 0, 2, 3 and 4,
                    ' while columns 1, 5, 6 and 7 add the same fields up across rounds; column 2
                    ' only adds up field 1. Example: column 1 at 12 and field 0 of 3 gives column
                    ' 10 = 3 and column 1 = 15.
                    playerRow.SubItems(10).Text = Convert.ToInt32(playerMessage(0))
                    playerRow.SubItems(1).Text = Convert.ToInt32(playerRow.SubItems(1).Text) + Convert.ToInt32(playerMessage(0))
                    playerRow.SubItems(2).Text = Convert.ToInt32(playerRow.SubItems(2).Text) + Convert.ToInt32(playerMessage(1))
                    playerRow.SubItems(9).Text = Convert.ToInt32(playerMessage(2))
                    playerRow.SubItems(5).Text = Convert.ToInt32(playerRow.SubItems(5).Text) + Convert.ToInt32(playerMessage(2))
                    playerRow.SubItems(12).Text = Convert.ToInt32(playerMessage(3))
                    playerRow.SubItems(6).Text = Convert.ToInt32(playerRow.SubItems(6).Text) + Convert.ToInt32(playerMessage(3))
                    playerRow.SubItems(11).Text = Convert.ToInt32(playerMessage(4))
                    playerRow.SubItems(7).Text = Convert.ToInt32(playerRow.SubItems(7).Text) + Convert.ToInt32(playerMessage(4))
                    playerRow.SubItems(8).Text = True

                    'Tracking of players message for the end of sweep list
                    Dim playersPosition As Integer
                    playersMessage = ""
                    For playersPosition = 5 To playerMessage.Length - 1
                        playersMessage += "|" + playerMessage(playersPosition)
                    Next
                    ' Rounds 1 to 9 drop the last two characters and round 10 onward drops three,
                    ' one more than the digits in the round label. Every field from 5 on is
                    ' prefixed with "|", so the stored text begins with "|".
                    If Convert.ToInt32(lblRound.Text) > 9 Then
                        playerRow.SubItems(13).Text = playersMessage.Remove(playersMessage.Length - 3)
                    Else
                        playerRow.SubItems(13).Text = playersMessage.Remove(playersMessage.Length - 2)
                    End If
                    Exit For
                End If
            Next
        Next
        CheckAllSent2()
        If peopleSent.Equals(ListView1.Items.Count) Then
            Return
        End If
    End Sub
    Sub AddScores()
        Try
            ' CreateText replaces any existing Bump.lbu in the program folder, so the file
            ' holds only the rows now in the list.
            Using objWriter As System.IO.StreamWriter = System.IO.File.CreateText(Application.StartupPath & "\Bump.lbu")
                Dim currentPlayer As String = ""
                Dim currentScores As String = ""
                Dim i As Integer
                Dim anItem As ListViewItem
                For i = 0 To ListView1.Items.Count - 1
                    anItem = ListView1.Items(i)
                    ' Each row is written as its 15 columns joined by "|" with a trailing "|", then
                    ' encoded one row per line; every row must have at least 15 subitems.
                    currentPlayer = anItem.SubItems.Item(0).Text + "|" + anItem.SubItems.Item(1).Text + "|" + anItem.SubItems.Item(2).Text + "|" + anItem.SubItems.Item(3).Text + "|" + anItem.SubItems.Item(4).Text + "|" + anItem.SubItems.Item(5).Text + "|" + anItem.SubItems.Item(6).Text + "|" + anItem.SubItems.Item(7).Text + "|" + anItem.SubItems.Item(8).Text + "|" + anItem.SubItems.Item(9).Text + "|" + anItem.SubItems.Item(10).Text + "|" + anItem.SubItems.Item(11).Text + "|" + anItem.SubItems.Item(12).Text + "|" + anItem.SubItems.Item(13).Text + "|" + anItem.SubItems.Item(14).Text + "|"
                    currentScores = EncryptSpin(currentPlayer)
                    objWriter.WriteLine(currentScores)
                Next
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    Sub CheckAllSent()
        TalkDelay = My.Settings.TalkDelay
        ESPDelay = My.Settings.ESPDelay
        Dim allSent As Boolean = True
        Dim i, j, numPlayers As Integer
        numPlayers = 0
        Dim tmpStr As String = "** Checking Everyone has Sent in their Results **"
        DapiSpeak(tmpStr, 5000)
        Delay(TalkDelay)
        For i = 0 To ListView1.Items.Count - 1
            If Not CBool(ListView1.Items.Item(i).SubItems(8).Text) Then
                allSent = False
                DapiSpeak(ListView1.Items.Item(i).SubItems(0).Text, 5000)
                Delay(TalkDelay)
            End If
        Next
        For j = 0 To ListView1.Items.Count - 1
            If CBool(ListView1.Items.Item(j).SubItems(8).Text) Then
                numPlayers += 1
                ' With an empty list allSent stays True, so the check passes and the round is
                ' closed.
                If numPlayers = ListView1.Items.Count Then
                    allSent = True
                End If
            End If
        Next
        If allSent Then
            tmpStr = "** Check OK **"
            DapiSpeak(tmpStr, 5000)
            Delay(TalkDelay)
            tmpStr = "Round is Finished and Adding Scores"
            DapiSpeak(tmpStr, 5000)
            AddScores()
            Timer1.Stop()
            btnListBullies.Enabled = True
            btnListBullies.Select()
            btnListBumps.Enabled = True
            btnNextRound.Enabled = True
            btnCheckSends.Enabled = False
            btnAskForRegisters.Enabled = True
            ' On the final round Next Round stays disabled, so play cannot go past numRounds.
            If eachRound = numRounds Then
                btnNextRound.Enabled = False
            End If
        Else
            tmpStr = "* Please Send in Your Results Now *"
            DapiSpeak(tmpStr, 5000)
            AddScores()
        End If
    End Sub
    Sub CheckAllSent2()
        TalkDelay = My.Settings.TalkDelay
        ESPDelay = My.Settings.ESPDelay
        Dim allSent As Boolean = True
        Dim i, j, numPlayers As Integer
        numPlayers = 0
        For i = 0 To ListView1.Items.Count - 1
            If Not CBool(ListView1.Items.Item(i).SubItems(8).Text) Then
                allSent = False
            End If
        Next
        For j = 0 To ListView1.Items.Count - 1
            If CBool(ListView1.Items.Item(j).SubItems(8).Text) Then
                numPlayers += 1
                If numPlayers = ListView1.Items.Count Then
                    allSent = True
                End If
            End If
        Next
        If allSent Then
            Delay(TalkDelay)
            Dim tmpStr As String
            tmpStr = "Round is Finished and Adding Scores"
            DapiSpeak(tmpStr, 5000)
            AddScores()
            Timer1.Stop()
            btnListBullies.Enabled = True
            btnListBullies.Select()
            btnListBumps.Enabled = True
            btnNextRound.Enabled = True
            btnCheckSends.Enabled = False
            btnAskForRegisters.Enabled = True
            If eachRound = numRounds Then
                btnNextRound.Enabled = False
            End If
        Else
            ' This branch does the same as the one above, so the round is closed, scores are saved
            ' and the timer is stopped even when some players have not sent.
            Delay(TalkDelay)
            Dim tmpStr As String
            tmpStr = "Round is Finished and Adding Scores"
            DapiSpeak(tmpStr, 5000)
            AddScores()
            Timer1.Stop()
            btnListBullies.Enabled = True
            btnListBullies.Select()
            btnListBumps.Enabled = True
            btnNextRound.Enabled = True
            btnCheckSends.Enabled = False
            btnAskForRegisters.Enabled = True
            If eachRound = numRounds Then
                btnNextRound.Enabled = False
            End If
        End If
    End Sub

    Private Sub btnListBumps_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnListBumps.MouseClick
        TalkDelay = My.Settings.TalkDelay
        ESPDelay = My.Settings.ESPDelay
        Dim showBumps As Boolean = False
        'Check if any players in list or Exit
        If ListView1.Items.Count = 0 Then
            Dim message, title As String
            message = "No players in the list!"
            title = "Players not found!"
            Dim result As DialogResult = MessageBox.Show(message, title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        Dim tmpStr As String
        tmpStr = "Bumps for Round " & eachRound & "... "
        DapiSpeak(tmpStr, 5000)
        Delay(TalkDelay)
        Try
            Dim selectedPlayers As New Dictionary(Of Integer, String)()
            Dim i As Integer
            For i = 0 To ListView1.Items.Count - 1
                ' Players are grouped by this round's bump count in column 10; players with the
                ' same count share one entry with names joined by ", ". Example: A=3, B=1, C=3
                ' announces "3 - A, C" and then "1 - B".
                If Not selectedPlayers.ContainsKey(Convert.ToInt32(ListView1.Items(i).SubItems(10).Text)) Then
                    selectedPlayers.Add(Convert.ToInt32(ListView1.Items.Item(i).SubItems(10).Text), ListView1.Items.Item(i).SubItems(0).Text)
                Else
                    Dim selectedPlayersInt As Integer = Convert.ToInt32(ListView1.Items(i).SubItems(10).Text)
                    Dim selectedPlayersString As String = selectedPlayers(selectedPlayersInt)
                    selectedPlayersString = selectedPlayersString + ", " + ListView1.Items.Item(i).SubItems(0).Text
                    selectedPlayers(selectedPlayersInt) = selectedPlayersString
                End If

            Next
            selectedPlayers = selectedPlayers.OrderByDescending(Function(a) a.Key).ToDictionary(Function(b) b.Key, Function(c) c.Value)
            For Each playersPoint In selectedPlayers
                ' A count of 0 is never announced; when no one has a positive count, the no-bump
                ' line is spoken instead.
                If playersPoint.Key <> 0 Then
                    showBumps = True
                    tmpStr = playersPoint.Key & " - " & playersPoint.Value
                    DapiSpeak(tmpStr, 5000)
                    Delay(TalkDelay)

                End If
            Next
            If showBumps = False Then
                DapiSpeak("* No Player got a Bump this Round *", 5000)
                Delay(TalkDelay)
            End If
        Catch ex As Exception
            ' A non-numeric column 10 lands here; "End of List" is still spoken afterwards.
            MessageBox.Show("Error reading file." + ex.Message)
        End Try
        DapiSpeak("** End of List **", 5000)
    End Sub
    Private Sub btnListScores_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnListScores.MouseClick
        TalkDelay = My.Settings.TalkDelay
        ESPDelay = My.Settings.ESPDelay
        'Check if any players in list or Exit
        If ListView1.Items.Count = 0 Then
            Dim message, title As String
            message = "No players in the list!"
            title = "Players not found!"
            Dim result As DialogResult = MessageBox.Show(message, title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        DapiSpeak("Total Points... ", 5000)
        Delay(TalkDelay)
        Try
            Dim selectedPlayers As New ArrayList()
            Dim lvRef As New ListView()
            Dim dup As Dictionary(Of Integer, Integer) = New Dictionary(Of Integer, Integer)()
            For Each itm As ListViewItem In ListView1.Items
                selectedPlayers.Add(CType(itm.SubItems(2).Text, Integer))
                lvRef.Items.Add(itm.Clone())
                ' dup counts how many players share each total in column 2; a total held by more
                ' than one player is announced with "tie". Example: totals 10, 7, 10 give two "=
                ' 10  tie" lines and one "= 7" line.
                If dup.ContainsKey(CType(itm.SubItems(2).Text, Integer)) Then
                    Dim k As Integer = dup.Item(CType(itm.SubItems(2).Text, Integer))
                    k = k + 1
                    dup.Item(CType(itm.SubItems(2).Text, Integer)) = k
                Else
                    dup.Add(CType(itm.SubItems(2).Text, Integer), 1)
                End If
            Next
            selectedPlayers.Sort()
            selectedPlayers.Reverse()
            Dim prevValue As Integer = 0
            Dim counter As Integer = 0
            Dim myList As New List(Of String)
            Dim playersIndex As Integer
            For playersIndex = 0 To selectedPlayers.Count - 1
                Dim p As ListViewItem = lvRef.Items.Cast(Of ListViewItem).First(Function(row) row.SubItems(2).Text = selectedPlayers(playersIndex).ToString)
                lvRef.Items.RemoveAt(p.Index)
                If prevValue <> CType(selectedPlayers(playersIndex), Integer) Then
                    prevValue = CType(selectedPlayers(playersIndex), Integer)
                    counter = counter + 1
                End If
                myList.Add(p.SubItems(0).Text + " = " + p.SubItems(2).Text)

            Next
            For Each l As String In myList
                Dim ls() As String
                ' The total is read back from the text after "=", so player names must not contain
                ' "=".
                ls = l.Split("=")
                Dim value As Integer = CType(ls(1).Trim(), Integer)
                Dim ok As Integer = dup.Item(value)
                If ok > 1 Then
                    DapiSpeak(l + "  tie", 5000)
                    Delay(TalkDelay)
                Else
                    DapiSpeak(l, 5000)
                    Delay(TalkDelay)
                End If
            Next
            DapiSpeak("** End of Points **", 5000)
        Catch ex As Exception
            MessageBox.Show("Error reading file." + ex.Message)
        End Try
    End Sub

    Private Sub btnMacro1_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnMacro1.MouseClick
        TalkDelay = My.Settings.TalkDelay
        ESPDelay = My.Settings.ESPDelay
        Dim reader As StringReader
        reader = New StringReader(My.Settings.MacroOne)

        ' Each line of the macro setting is spoken separately with TalkDelay between lines; an
        ' empty setting speaks nothing.
        While True
            Dim line As String = reader.ReadLine()
            If line Is Nothing Then
                Exit While
            End If
            DapiSpeak(line, 5000)
            Delay(TalkDelay)
        End While
    End Sub

    Private Sub btnMacro2_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnMacro2.MouseClick
        TalkDelay = My.Settings.TalkDelay
        ESPDelay = My.Settings.ESPDelay
        Dim reader As StringReader
        reader = New StringReader(My.Settings.MacroTwo)

        While True
            Dim line As String = reader.ReadLine()
            If line Is Nothing Then
                Exit While
            End If
            DapiSpeak(line, 5000)
            Delay(TalkDelay)
        End While
    End Sub
    Private Sub btnMacro3_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnMacro3.MouseClick
        TalkDelay = My.Settings.TalkDelay
        ESPDelay = My.Settings.ESPDelay
        Dim reader As StringReader
        reader = New StringReader(My.Settings.MacroThree)

        While True
            Dim line As String = reader.ReadLine()
            If line Is Nothing Then
                Exit While
            End If
            DapiSpeak(line, 5000)
            Delay(TalkDelay)
        End While
    End Sub
    Private Sub btnMacro4_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnMacro4.MouseClick
        TalkDelay = My.Settings.TalkDelay
        ESPDelay = My.Settings.ESPDelay
        Dim reader As StringReader
        reader = New StringReader(My.Settings.MacroFour)

        While True
            Dim line As String = reader.ReadLine()
            If line Is Nothing Then
                Exit While
            End If
            DapiSpeak(line, 5000)
            Delay(TalkDelay)
        End While
    End Sub
    Private Sub btnMacro5_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnMacro5.MouseClick
        TalkDelay = My.Settings.TalkDelay
        ESPDelay = My.Settings.ESPDelay
        Dim reader As StringReader
        reader = New StringReader(My.Settings.MacroFive)

        While True
            Dim line As String = reader.ReadLine()
            If line Is Nothing Then
                Exit While
            End If
            DapiSpeak(line, 5000)
            Delay(TalkDelay)
        End While
    End Sub
    Private Sub btnMacro6_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnMacro6.MouseClick
        TalkDelay = My.Settings.TalkDelay
        ESPDelay = My.Settings.ESPDelay
        Dim reader As StringReader
        reader = New StringReader(My.Settings.MacroSix)

        While True
            Dim line As String = reader.ReadLine()
            If line Is Nothing Then
                Exit While
            End If
            DapiSpeak(line, 5000)
            Delay(TalkDelay)
        End While
    End Sub

    Private Sub btnDPCaller_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnDPCaller.MouseClick
        TalkDelay = My.Settings.TalkDelay
        ESPDelay = My.Settings.ESPDelay
        Dim i As Integer
        Dim item As ListViewItem
        'Check if any players in list or Exit
        If ListView1.Items.Count = 0 Then
            Dim message, title As String
            message = "No players in the list to call!"
            title = "Players not found!"
            Dim result As DialogResult = MessageBox.Show(message, title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        ' The draw pool is rebuilt from the list only while no winner is recorded, so after a
        ' reset clears the winners the next click refills it. Pool entries are name, column 1 and
        ' column 2 joined by "|".
        If dpWinners.Count = 0 Then
            For i = 0 To ListView1.Items.Count - 1
                item = ListView1.Items(i)
                names.Add(item.SubItems(0).Text + "|" + item.SubItems(1).Text + "|" + item.SubItems(2).Text)
            Next
        End If
        If names.Count > 0 Then
            Dim rndMsg As Integer
            ' The upper bound of Next is exclusive, so the index always falls within the pool.
            rndMsg = rnd.Next(0, names.Count)
            Dim strDPRndMsg As Object
            strDPRndMsg = names(rndMsg)
            Dim msg() As String = strDPRndMsg.Split("|")
            Dim strNum As String = msg(0)
            dpWinners.Add(strDPRndMsg)
            ' The winner is saved to settings before being announced, so the record survives a
            ' restart even if the announcement is cut short.
            My.Settings.DPWinners = dpWinners
            My.Settings.Save()
            DapiSpeak("Drawing a Player at Random... ", 5000)
            Delay(1)
            DapiSpeak("The DP Winner is... ", 5000)
            Delay(TalkDelay)
            'Speak out his Number
            DapiESP(strNum, "You have won a prize! ³", 5000)
            Delay(TalkDelay)
            DapiSpeak(strNum, 5000)
            'Then Remove him from List
            names.RemoveAt(rndMsg)
        Else
            Dim message, title As String
            message = "All current players have been called. " + vbLf + "Do you want to reset the DP Caller?"
            title = "Reset DP Caller?"
            Dim result As DialogResult = MessageBox.Show(message, title, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If result = Windows.Forms.DialogResult.Yes Then
                ' Only the winners are cleared here; the pool is refilled on the next click.
                dpWinners.clear()
            End If
        End If
    End Sub

    Private Sub btnDPWinners_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnDPWinners.MouseClick
        TalkDelay = My.Settings.TalkDelay
        ESPDelay = My.Settings.ESPDelay
        If dpWinners.count = 0 Then
            'No Players in List so Exit Sub
            Dim message, title As String
            message = "No players have been called!"
            title = "Players not found!"
            Dim result As DialogResult = MessageBox.Show(message, title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        DapiSpeak("The DP Winners are... ", 5000)
        Delay(TalkDelay)
        ' Only the name part of each saved winner is spoken.
        For Each winner As String In dpWinners
            Dim msg() As String = winner.Split("|")
            DapiSpeak(msg(0), 5000)
            Delay(TalkDelay)
        Next
        DapiSpeak("** End of List **", 5000)
    End Sub

End Class
