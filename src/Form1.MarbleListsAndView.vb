#Region "Imports"

Imports System.IO
Imports System.Net.Mail
Imports System.Net.NetworkInformation
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices

#End Region

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub ListTotalBumpsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListTotalBumpsToolStripMenuItem.Click

        ' Settings are reread on every click so delay changes apply without a restart.
        TalkDelay = My.Settings.TalkDelay
        ESPDelay = My.Settings.ESPDelay

        ' Make sure there are player in the ListView.
        If ListView1.Items.Count = 0 Then
            Dim message As String = "No players in the list!"
            Dim title As String = "Players not found!"
            Dim result As DialogResult = MessageBox.Show(message, title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        Dim total As String = "Total Bumps... "
        DapiSpeak(total, 5000)
        ' TalkDelay spaces the spoken lines, and the same pause follows each player line below.
        Delay(TalkDelay)
        Try
            ' Dictionary of PlayerInfo. Dictionary Allows no Duplicates.
            Dim dictPlayers As New Dictionary(Of Integer, String)
            ' Players with the same total share one key, and their names are joined by ", ". For
            ' example, Ann 12, Bob 9 and Cy 12 give "12 - Ann, Cy" and then "9 - Bob".
            For i As Integer = 0 To ListView1.Items.Count - 1
                ' Column 1 must hold an integer. Empty or non-numeric text throws, the catch ends
                ' the listing early, and "End of List" is still spoken afterwards.
                If Not (dictPlayers.ContainsKey(Convert.ToInt32(ListView1.Items(i).SubItems(1).Text))) Then
                    dictPlayers.Add(Convert.ToInt32(ListView1.Items(i).SubItems(1).Text), ListView1.Items(i).SubItems(0).Text)
                Else
                    Dim aKey As Integer = Convert.ToInt32(ListView1.Items(i).SubItems(1).Text)
                    Dim aValue As String
                    aValue = dictPlayers(aKey)
                    aValue = aValue & ", " & ListView1.Items(i).SubItems(0).Text
                    dictPlayers(aKey) = aValue
                End If
            Next
            ' The descending order is carried only by the rebuilt Dictionary's enumeration, which
            ' follows insertion order while no entry is removed. Keep it free of removals or the
            ' spoken order can drift.
            dictPlayers = dictPlayers.OrderByDescending(Function(dict) dict.Key).ToDictionary(Function(dict) dict.Key, Function(dict) dict.Value)
            ' Now loop through the dictionary from the highest total to the lowest
            For Each pair As KeyValuePair(Of Integer, String) In dictPlayers
                total = pair.Key & " - " & pair.Value
                DapiSpeak(total, 5000)
                Delay(TalkDelay)
            Next

        Catch ex As Exception
            MessageBox.Show("Error reading file." & ex.Message)
        End Try

        total = "** End of List **"
        DapiSpeak(total, 5000)

    End Sub

    Private Sub ListTotalBulliesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListTotalBulliesToolStripMenuItem.Click

        TalkDelay = My.Settings.TalkDelay
        ESPDelay = My.Settings.ESPDelay

        ' Make sure there are player in the ListView.
        If ListView1.Items.Count = 0 Then
            Dim message As String = "No players in the list!"
            Dim title As String = "Players not found!"
            Dim result As DialogResult = MessageBox.Show(message, title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        Dim total As String = "Total Bullies... "
        DapiSpeak(total, 5000)
        Delay(TalkDelay)
        Dim iTotalBullies As Integer = 0
        Try
            ' Dictionary of PlayerInfo. Dictionary Allows no Duplicates.
            Dim dictPlayers As New Dictionary(Of Integer, String)
            For i As Integer = 0 To ListView1.Items.Count - 1
                ' Column 7 feeds both the running sum and the grouping key. The sum is not undone
                ' on failure, so if a later row throws, the total spoken at the end covers only
                ' the rows read before it.
                iTotalBullies += Convert.ToInt32(ListView1.Items(i).SubItems(7).Text)
                If Not (dictPlayers.ContainsKey(Convert.ToInt32(ListView1.Items(i).SubItems(7).Text))) Then
                    dictPlayers.Add(Convert.ToInt32(ListView1.Items(i).SubItems(7).Text), ListView1.Items(i).SubItems(0).Text)
                Else
                    Dim aKey As Integer = Convert.ToInt32(ListView1.Items(i).SubItems(7).Text)
                    Dim aValue As String
                    aValue = dictPlayers(aKey)
                    aValue = aValue & ", " & ListView1.Items(i).SubItems(0).Text
                    dictPlayers(aKey) = aValue
                End If
            Next
            dictPlayers = dictPlayers.OrderByDescending(Function(dict) dict.Key).ToDictionary(Function(dict) dict.Key, Function(dict) dict.Value)
            ' Now loop through the dictionary from the highest total to the lowest
            For Each pair As KeyValuePair(Of Integer, String) In dictPlayers
                total = pair.Key & " - " & pair.Value
                DapiSpeak(total, 5000)
                Delay(TalkDelay)
            Next

        Catch ex As Exception
            MessageBox.Show("Error reading file." & ex.Message)
        End Try

        total = "** End of List **"
        DapiSpeak(total, 5000)
        Delay(TalkDelay)

        ' The count covers every row, so players sharing a bully count are each added, not once
        ' per group.
        total = "Number of Total Bullies is " & iTotalBullies
        DapiSpeak(total, 5000)

    End Sub

    Private Sub ListTotalBlacksToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListTotalBlacksToolStripMenuItem.Click

        TalkDelay = My.Settings.TalkDelay
        ESPDelay = My.Settings.ESPDelay

        ' Make sure there are player in the ListView.
        If ListView1.Items.Count = 0 Then
            Dim message As String = "No players in the list!"
            Dim title As String = "Players not found!"
            Dim result As DialogResult = MessageBox.Show(message, title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        Dim total As String = "Total Black Marbles... "
        DapiSpeak(total, 5000)
        Delay(TalkDelay)
        Try
            ' Dictionary of PlayerInfo. Dictionary Allows no Duplicates.
            Dim dictPlayers As New Dictionary(Of Integer, String)
            For i As Integer = 0 To ListView1.Items.Count - 1
                If Not (dictPlayers.ContainsKey(Convert.ToInt32(ListView1.Items(i).SubItems(6).Text))) Then
                    dictPlayers.Add(Convert.ToInt32(ListView1.Items(i).SubItems(6).Text), ListView1.Items(i).SubItems(0).Text)
                Else
                    Dim aKey As Integer = Convert.ToInt32(ListView1.Items(i).SubItems(6).Text)
                    Dim aValue As String
                    aValue = dictPlayers(aKey)
                    aValue = aValue & ", " & ListView1.Items(i).SubItems(0).Text
                    dictPlayers(aKey) = aValue
                End If
            Next
            dictPlayers = dictPlayers.OrderByDescending(Function(dict) dict.Key).ToDictionary(Function(dict) dict.Key, Function(dict) dict.Value)
            ' Now loop through the dictionary from the highest total to the lowest
            For Each pair As KeyValuePair(Of Integer, String) In dictPlayers
                total = pair.Key & " - " & pair.Value
                DapiSpeak(total, 5000)
                Delay(TalkDelay)
            Next

        Catch ex As Exception
            MessageBox.Show("Error reading file." & ex.Message)
        End Try

        total = "** End of List **"
        DapiSpeak(total, 5000)

    End Sub

    Private Sub ListTotalRainbowsToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListTotalRainbowsToolStripMenuItem1.Click

        TalkDelay = My.Settings.TalkDelay
        ESPDelay = My.Settings.ESPDelay

        ' Make sure there are player in the ListView.
        If ListView1.Items.Count = 0 Then
            Dim message As String = "No players in the list!"
            Dim title As String = "Players not found!"
            Dim result As DialogResult = MessageBox.Show(message, title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        Dim total As String = "Total Rainbow Marbles... "
        DapiSpeak(total, 5000)
        Delay(TalkDelay)
        Try
            ' Dictionary of PlayerInfo. Dictionary Allows no Duplicates.
            Dim dictPlayers As New Dictionary(Of Integer, String)
            For i As Integer = 0 To ListView1.Items.Count - 1
                If Not (dictPlayers.ContainsKey(Convert.ToInt32(ListView1.Items(i).SubItems(5).Text))) Then
                    dictPlayers.Add(Convert.ToInt32(ListView1.Items(i).SubItems(5).Text), ListView1.Items(i).SubItems(0).Text)
                Else
                    Dim aKey As Integer = Convert.ToInt32(ListView1.Items(i).SubItems(5).Text)
                    Dim aValue As String
                    aValue = dictPlayers(aKey)
                    aValue = aValue & ", " & ListView1.Items(i).SubItems(0).Text
                    dictPlayers(aKey) = aValue
                End If
            Next
            dictPlayers = dictPlayers.OrderByDescending(Function(dict) dict.Key).ToDictionary(Function(dict) dict.Key, Function(dict) dict.Value)
            ' Now loop through the dictionary from the highest total to the lowest
            For Each pair As KeyValuePair(Of Integer, String) In dictPlayers
                total = pair.Key & " - " & pair.Value
                DapiSpeak(total, 5000)
                Delay(TalkDelay)
            Next

        Catch ex As Exception
            MessageBox.Show("Error reading file." & ex.Message)
        End Try

        total = "** End of List **"
        DapiSpeak(total, 5000)

    End Sub

    Private Sub ListRoundRainbowsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListRoundRainbowsToolStripMenuItem.Click

        TalkDelay = My.Settings.TalkDelay
        ESPDelay = My.Settings.ESPDelay

        ' Make sure there are player in the ListView.
        If ListView1.Items.Count = 0 Then
            Dim message As String = "No players in the list!"
            Dim title As String = "Players not found!"
            Dim result As DialogResult = MessageBox.Show(message, title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' eachRound only labels the announcement; the records listed are whatever Bump.lbu holds
        ' now.
        Dim total As String = "Rainbow Marbles for Round " & eachRound & "... "
        DapiSpeak(total, 5000)
        Delay(TalkDelay)
        Try
            ' Bump.lbu is read from the program folder. Each line goes through DecryptSpin before
            ' it is split on "|".
            Using mySR As New StreamReader(Application.StartupPath & "\Bump.lbu")
                Dim sLine As String = ""
                Dim strResult As String
                Dim spinResult As String = ""
                Dim playerSplit As String()
                Dim playerName As String
                Dim rainbowMarbles As Boolean = False

                Do While mySR.Peek() <> -1
                    sLine = mySR.ReadLine
                    spinResult = DecryptSpin(sLine)
                    playerSplit = spinResult.Split("|"c)
                    playerName = playerSplit(0)
                    ' Field 0 is the player and field 9 is this round's rainbow count. A line with
                    ' fewer than ten fields throws and ends the listing.
                    strResult = playerSplit(9)
                    ' This is a text test, so only exactly "0" is skipped; "00" or " 0" would still be
                    ' announced.
                    If strResult <> "0" Then
                        rainbowMarbles = True
                        total = playerName & " - " & strResult
                        DapiSpeak(total, 5000)
                        Delay(TalkDelay)
                    End If
                Loop

                ' The flag stays False only when every record read had "0", and that includes an empty
                ' file.
                If rainbowMarbles = False Then
                    total = "* No Rainbow Marbles this Round *"
                    DapiSpeak(total, 5000)
                    Delay(TalkDelay)
                End If
                'Stop reading from the file
            End Using

        Catch ex As Exception
            MessageBox.Show("Error reading file." & ex.Message)
        End Try

        total = "** End of List **"
        DapiSpeak(total, 5000)

    End Sub

    Private Sub ListBlacksToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBlacksToolStripMenuItem.Click

        TalkDelay = My.Settings.TalkDelay
        ESPDelay = My.Settings.ESPDelay

        ' Make sure there are player in the ListView.
        If ListView1.Items.Count = 0 Then
            Dim message As String = "No players in the list!"
            Dim title As String = "Players not found!"
            Dim result As DialogResult = MessageBox.Show(message, title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        Dim total As String = "Black Marbles for Round " & eachRound & "... "
        DapiSpeak(total, 5000)
        Delay(TalkDelay)
        Try
            Using mySR As New StreamReader(Application.StartupPath & "\Bump.lbu")
                Dim sLine As String = ""
                Dim strResult As String
                Dim spinResult As String = ""
                Dim playerSplit As String()
                Dim playerName As String
                Dim isBlack As Boolean = False

                Do While mySR.Peek() <> -1
                    sLine = mySR.ReadLine
                    spinResult = DecryptSpin(sLine)
                    playerSplit = spinResult.Split("|"c)
                    playerName = playerSplit(0)
                    ' Field 12 holds this round's black count, so every line needs at least 13 fields.
                    strResult = playerSplit(12)
                    If strResult <> "0" Then
                        isBlack = True
                        total = playerName & " - " & strResult
                        DapiSpeak(total, 5000)
                        Delay(TalkDelay)
                    End If
                Loop

                If isBlack = False Then
                    total = "* No Black Marbles this Round *"
                    DapiSpeak(total, 5000)
                    Delay(TalkDelay)
                End If
                'Stop reading from the file
            End Using

        Catch ex As Exception
            MessageBox.Show("Error reading file." & ex.Message)
        End Try

        total = "** End of List **"
        DapiSpeak(total, 5000)

    End Sub

    Private Sub btnMacro7_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnMacro7.MouseClick

        TalkDelay = My.Settings.TalkDelay
        ESPDelay = My.Settings.ESPDelay

        ' StringReader splits on \r\n, \n or \r. Blank lines come back as "" and are spoken too;
        ' only Nothing ends the loop. A Nothing setting makes the constructor throw.
        Dim sr As New StringReader(My.Settings.MacroSeven)
        Do
            Dim strLine As String = sr.ReadLine()
            If strLine Is Nothing Then
                Exit Do
            End If
            DapiSpeak(strLine, 5000)
            Delay(TalkDelay)
        Loop

    End Sub

    Private Sub btnMacro8_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnMacro8.MouseClick

        TalkDelay = My.Settings.TalkDelay
        ESPDelay = My.Settings.ESPDelay

        ' This reads the same way as macro seven: one spoken line per text line, blank lines
        ' included.
        Dim sr As New StringReader(My.Settings.MacroEight)
        Do
            Dim strLine As String = sr.ReadLine()
            If strLine Is Nothing Then
                Exit Do
            End If
            DapiSpeak(strLine, 5000)
            Delay(TalkDelay)
        Loop

    End Sub

    Private Sub btnMacro9_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnMacro9.MouseClick

        TalkDelay = My.Settings.TalkDelay
        ESPDelay = My.Settings.ESPDelay

        Dim sr As New StringReader(My.Settings.MacroNine)
        Do
            Dim strLine As String = sr.ReadLine()
            If strLine Is Nothing Then
                Exit Do
            End If
            DapiSpeak(strLine, 5000)
            Delay(TalkDelay)
        Loop

    End Sub

    Private Sub ListView1_ColumnWidthChanging(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnWidthChangingEventArgs) Handles ListView1.ColumnWidthChanging

        ' Columns cannot be resized by dragging. NewWidth is pinned to the current width along
        ' with Cancel.
        e.Cancel = True
        e.NewWidth = ListView1.Columns(e.ColumnIndex).Width

    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged

        Try
            For Each eachItem As ListViewItem In ListView1.Items
                ' Only the first selected row is drawn. When the selection becomes empty nothing
                ' is cleared, and the last player's marbles remain.
                If eachItem.Selected = True Then
                    Dim r, c As Integer
                    ' The grid is cleared first so a previous player's marbles never stay on
                    ' screen when the new row fails to parse part way.
                    For r = 0 To picGrid.GetUpperBound(0)
                        For c = 0 To picGrid.GetUpperBound(1)
                            picGrid(r, c).Image = Nothing
                        Next
                    Next

                    ' Field 0 is skipped, and grid cells map row-major from field 1. With 5
                    ' columns, cell (1, 2) reads field 1 + 1*5 + 2 = 8. Too few fields throws and
                    ' shows the error box.
                    Dim playerSplit As String() = eachItem.SubItems(13).Text.Split("|"c)
                    txtPlayerName.Text = eachItem.Text
                    Dim ctr As Integer = 1

                    ' Loop rows
                    Dim row As Integer
                    For row = 0 To picGrid.GetUpperBound(0)
                        Dim col As Integer
                        ' Loop columns
                        For col = 0 To picGrid.GetUpperBound(1)
                            Dim eachMarble As String = playerSplit(ctr)
                            ' Only the first character of each field counts. A "-" leaves the cell
                            ' empty, and anything else must be a digit for CInt.
                            If Not eachMarble(0).ToString.Equals("-") Then
                                picGrid(row, col).Image = GetMarbleImage(CInt(eachMarble(0).ToString))
                            End If
                            ctr = ctr + 1
                        Next
                    Next

                    ' Column 4 must hold at least five digit characters, one per preview box.
                    pic0.Image = GetMarbleImage(CInt(eachItem.SubItems(4).Text(0).ToString))
                    pic1.Image = GetMarbleImage(CInt(eachItem.SubItems(4).Text(1).ToString))
                    pic2.Image = GetMarbleImage(CInt(eachItem.SubItems(4).Text(2).ToString))
                    pic3.Image = GetMarbleImage(CInt(eachItem.SubItems(4).Text(3).ToString))
                    pic4.Image = GetMarbleImage(CInt(eachItem.SubItems(4).Text(4).ToString))

                    Exit For
                End If
            Next
        Catch ex As Exception
            MessageBox.Show("Game has not started or the round was not completed!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub ReSendSpinToPlayerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReSendSpinToPlayerToolStripMenuItem.Click
        ' The timer is enabled only for the span of the sends and is stopped at the end of this
        ' handler.
        TimerCancelESPMail.Enabled = True
        TimerCancelESPMail.Start()

        TalkDelay = My.Settings.TalkDelay
        ESPDelay = My.Settings.ESPDelay

        Dim message As String
        Dim title As String

        ' There is no Exit Sub here. With nothing selected, the loop below simply runs zero times.
        If (ListView1.SelectedItems.Count < 1) Then
            message = "No Player is Selected to ReSend Spin!"
            title = "No Selected Player!"
            Dim result As DialogResult = MessageBox.Show(message, title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

        For Each sel As ListViewItem In ListView1.SelectedItems

            message = "Are you sure you want to ReSend Spin to " & sel.Text & "?"
            title = "ReSend Spin to Selected Player?"

            Dim result As DialogResult = MessageBox.Show(message, title, MessageBoxButtons.YesNo, MessageBoxIcon.Question)

            If (result = DialogResult.Yes) Then
                ' Column 14 holds the spin text sent privately to the player named by the row's
                ' text. The round reminder follows after the same ESPDelay pause.
                DapiESP(sel.Text, sel.SubItems(14).Text, 5000)
                Delay(ESPDelay)
                DapiESP(sel.Text, "** Get Your Marbles for Round " & eachRound & " and Send in Your Results **", 5000)
                Delay(ESPDelay)
            End If

        Next
        TimerCancelESPMail.Enabled = False
        TimerCancelESPMail.Stop()

    End Sub

    Private Sub ReSendSpinsToAllPlayersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReSendSpinsToAllPlayersToolStripMenuItem.Click
        ' The timer is enabled only for this handler's run and is stopped at its end, whichever
        ' branch is taken.
        TimerCancelESPMail.Enabled = True
        TimerCancelESPMail.Start()

        TalkDelay = My.Settings.TalkDelay
        ESPDelay = My.Settings.ESPDelay

        Dim message As String
        Dim title As String

        ' Make sure there are player in the ListView.
        If ListView1.Items.Count = 0 Then
            message = "No players in the list!"
            title = "Players not found!"
            Dim result As DialogResult = MessageBox.Show(message, title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            message = "Are you sure you want to ReSend Spins to All Players?"
            title = "ReSend Spins to All Players?"

            Dim result2 As DialogResult = MessageBox.Show(message, title, MessageBoxButtons.YesNo, MessageBoxIcon.Question)

            If (result2 = DialogResult.Yes) Then

                ' Selecting every row raises SelectedIndexChanged for each, redrawing the grid
                ' each time. MultiSelect stays on and all rows stay selected after the handler
                ' ends.
                ListView1.MultiSelect = True
                For Each item As ListViewItem In ListView1.Items
                    item.Selected = True
                Next

                For Each sel As ListViewItem In ListView1.SelectedItems
                    ' Unlike the single-player resend, no per-player reminder is sent here; the
                    ' one reminder at the end is spoken to the room.
                    DapiESP(sel.Text, sel.SubItems(14).Text, 5000)
                    Delay(ESPDelay)
                Next

            End If
        End If

        ' This is spoken to the room whatever happened above, including an empty list or a No
        ' answer.
        DapiSpeak("** Get Your Marbles for Round " & eachRound & " and Send in Your Results **", 5000)

        TimerCancelESPMail.Enabled = False
        TimerCancelESPMail.Stop()

    End Sub

    Private Sub ESPPlayerToSendInResultsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ESPPlayerToSendInResultsToolStripMenuItem.Click

        TalkDelay = My.Settings.TalkDelay
        ESPDelay = My.Settings.ESPDelay

        Dim message As String
        Dim title As String

        ' There is no Exit Sub here. With nothing selected, the loop below runs zero times.
        If (ListView1.SelectedItems.Count < 1) Then
            message = "No Player is Selected!"
            title = "No Selected Player!"
            Dim result As DialogResult = MessageBox.Show(message, title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

        For Each sel As ListViewItem In ListView1.SelectedItems
            DapiESP(sel.Text, "Please Send in Your Results Now!", 5000)
            Delay(ESPDelay)
        Next

    End Sub

    Private Sub LargeWindowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LargeWindowToolStripMenuItem.Click
        ' This is stored as the text "Yes" or "No" and saved at once so the choice outlasts the
        ' session.
        My.Settings.ShowHideWindow = "Yes"
        My.Settings.Save()
        LargeSize()

    End Sub

    Private Sub SmallWindowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SmallWindowToolStripMenuItem.Click
        ' "No" marks the small window, and the setting is saved before resizing.
        My.Settings.ShowHideWindow = "No"
        My.Settings.Save()
        SmallSize()

    End Sub

    Public Sub SmallSize()
        SmallWindowToolStripMenuItem.Visible = False
        LargeWindowToolStripMenuItem.Visible = True
        ' The width stops at the settings group's left edge, hiding that group and anything to its
        ' right. The height reaches the group's bottom edge in both sizes.
        Me.ClientSize = New Size(GroupBox_settings.Location.X, GroupBox_settings.Location.Y + GroupBox_settings.Height)
    End Sub

    Public Sub LargeSize()
        SmallWindowToolStripMenuItem.Visible = True
        LargeWindowToolStripMenuItem.Visible = False
        ' The width extends to the settings group's right edge, so the group shows whole.
        Me.ClientSize = New Size(GroupBox_settings.Location.X + GroupBox_settings.Width, GroupBox_settings.Location.Y + GroupBox_settings.Height)
    End Sub

End Class
