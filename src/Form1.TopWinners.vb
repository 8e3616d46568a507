Option Explicit On
Option Strict Off

Imports System.IO
Imports System.Runtime.InteropServices

Partial Public Class Form1

    Inherits System.Windows.Forms.Form

    Private Sub ListView1_ColumnClick(ByVal sender As Object, ByVal e As ColumnClickEventArgs) Handles ListView1.ColumnClick
        ' Header clicks are ignored while btnAskForRegisters is disabled, and the header text
        ' keeps its current prefix.
        If btnAskForRegisters.Enabled = False Then Exit Sub

        ' Order comes only from the clsListviewSorter assigned below, not from the built-in
        ' Sorting mode.
        ListView1.Sorting = SortOrder.None

        ' Code for use with version 4 of clsListViewSorter
        Dim new_sorting_column As ColumnHeader = _
            ListView1.Columns(e.Column)
        Dim sort_order As System.Windows.Forms.SortOrder
        ' The very first header click sorts descending; a click on a different column sorts
        ' ascending.
        If m_SortingColumn Is Nothing Then
            ' New column. Sort descending.
            sort_order = Windows.Forms.SortOrder.Descending
        Else
            ' See if this is the same column.
            If new_sorting_column.Equals(m_SortingColumn) Then
                ' Same column. Switch the sort order.
                If m_SortingColumn.Text.StartsWith("> ") Then
                    ' A "> " prefix marks the current order as ascending, so a repeat click flips
                    ' to descending. Any other prefix flips to ascending.
                    sort_order = Windows.Forms.SortOrder.Descending
                Else
                    sort_order = Windows.Forms.SortOrder.Ascending
                End If
            Else
                ' New column. Sort ascending.
                sort_order = Windows.Forms.SortOrder.Ascending
            End If

            ' Remove the old sort indicator.
            m_SortingColumn.Text = m_SortingColumn.Text.Substring(2)
        End If

        ' Display the new sort order.
        m_SortingColumn = new_sorting_column
        ' Every sorted header gets a two-character prefix. The Substring(2) above relies on this
        ' when the next column is clicked.
        If sort_order = Windows.Forms.SortOrder.Ascending Then
            m_SortingColumn.Text = "> " & m_SortingColumn.Text
        Else
            m_SortingColumn.Text = "< " & m_SortingColumn.Text
        End If

        ' Create a comparer.
        ListView1.ListViewItemSorter = New clsListviewSorter(e.Column, sort_order)

        ' Sort.
        ListView1.Sort()

        AddScores()
    End Sub
    
 
    ''' <summary>
    ''' Announces the top places through DapiSpeak and copies tied winners to
    ''' Form6.ListViewTiebreaker. The five branches below repeat the same steps and differ only in
    ''' how many places they keep, so a change to one must be made in all.
    ''' </summary>
    Private Sub ListTopWinnersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListTopWinnersToolStripMenuItem.Click


        Dim MessageTitle, Message As String
        Dim ListViewError As DialogResult

        ' Settings are read on every click. Only TopNumPlayers values 1 to 5 have a branch; any
        ' other value announces nothing.
        TalkDelay = My.Settings.TalkDelay
        ESPDelay = My.Settings.ESPDelay
        TopNumPlayers = My.Settings.TopNumPlayers

        ' With no players, only the message box is shown and nothing is spoken.
        If ListView1.Items.Count = 0 Then
            Message = "No players in the list!"
            MessageTitle = "Players not found!"
            ListViewError = MessageBox.Show(Message, MessageTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        Else

            '***************************** Top 3 **********************************


            If My.Settings.TopNumPlayers = 3 Then

                ' The intro is spoken before the Try, so it is heard even if reading the scores
                ' then fails.
                DapiSpeak("The Top " & My.Settings.TopNumPlayers & " Winners are... ", 5000)

                Delay(TalkDelay)

                Dim parts As String()
                Dim PlayerWithScore As String
                Dim ScorePartsTwo As String()

                Try
                    ' ****to display top 3 players
                    Dim Scores As New ArrayList
                    ' A working copy for the lookups below. Items are removed from it, not from
                    ' ListView1, so the visible list keeps all its rows.
                    Dim TempListView As New ListView
                    ' Maps each score to how many players have it, e.g. scores 10, 8, 8 give {10:
                    ' 1, 8: 2}.
                    Dim lc As New Dictionary(Of Integer, Integer)

                    ' The score is column 2. Text that CInt cannot convert throws, and the Catch
                    ' ends the whole announcement.
                    For Each lvi As ListViewItem In ListView1.Items
                        ' Store the current score
                        Scores.Add(CInt(lvi.SubItems(2).Text))

                        ' Make a duplicate copy
                        TempListView.Items.Add(lvi.Clone)

                        ' Count the duplicate scores
                        If lc.ContainsKey(CInt(lvi.SubItems(2).Text)) Then
                            Dim count As Integer = lc(CInt(lvi.SubItems(2).Text))
                            count += 1
                            lc(CInt(lvi.SubItems(2).Text)) = count
                        Else
                            lc.Add(CInt(lvi.SubItems(2).Text), 1)
                        End If
                    Next

                    ' Sort then Reverse gives highest first, e.g. 5, 9, 7 becomes 9, 7, 5.
                    Scores.Sort()
                    Scores.Reverse()


                    ' Starting at 0 means a leading score of 0 opens no place. If every score is
                    ' 0, no one is listed and only the end phrase is spoken.
                    Dim lastPrintedScore As Integer = 0
                    Dim place As Integer = 0
                    Dim WinnerList As New List(Of String)

                    ' Create a list for the players from the TEMP listview with the top three scores 
                    For i = 0 To Scores.Count - 1

                        ' Each match is removed from the copy, so the next player with the same
                        ' score is found on a later pass instead of the same row again.
                        Dim player As ListViewItem = TempListView.Items.Cast(Of ListViewItem).First(Function(row) row.SubItems(2).Text = Scores.Item(i).ToString)
                        TempListView.Items.RemoveAt(player.Index)

                        ' Places are dense: equal scores share a place and the next score takes
                        ' the next place. With top 3 and scores 9, 9, 7, 5, 4, the places are 1,
                        ' 1, 2, 3, 4, so four names are listed.
                        If lastPrintedScore <> CInt(Scores.Item(i)) Then
                            lastPrintedScore = CInt(Scores.Item(i))
                            place += 1
                        End If

                        If place = 1 Then
                            WinnerList.Add(player.SubItems(0).Text & " = " & player.SubItems(2).Text)

                        End If
                        If place = 2 Then
                            WinnerList.Add(player.SubItems(0).Text & " = " & player.SubItems(2).Text)
                        End If

                        If place = 3 Then

                            WinnerList.Add(player.SubItems(0).Text & " = " & player.SubItems(2).Text)

                        End If

                    Next

                    For Each PlayerWithScore In WinnerList
                        ' Entries have the form "name = score", so a name must not contain "=", or
                        ' parts(1) is not the score.
                        parts = PlayerWithScore.Split("=")
                        Dim ScoreCount As Integer = lc(CInt(parts(1).Trim))

                        ' The count covers the whole list, not just the winners, so a winner tied
                        ' with a player outside the top places is still announced as a tie.
                        If ScoreCount > 1 Then
                            DapiSpeak(PlayerWithScore & "  tie", 5000)
                            Delay(TalkDelay)
                            ScorePartsTwo = PlayerWithScore.Split("=")


                            ' Add tie spotters

                            With Form6
                                ' Adds the row name, score, 0. The Integer values sit in a String
                                ' array only because Option Strict is Off. The tiebreaker list is
                                ' not cleared here, so each run adds to the rows already there.
                                .ListViewTiebreaker.Items.Add(New ListViewItem(New String() {(Trim(ScorePartsTwo(0))), (CInt(Trim(ScorePartsTwo(1)))), (0)}))
                            End With


                        Else
                            DapiSpeak(PlayerWithScore, 5000)
                            Delay(TalkDelay)
                        End If
                    Next

                    DapiSpeak("* End of List *", 5000)
                    ' The header count covers every row in the tiebreaker list, including rows
                    ' from earlier runs.
                    Form6.ListViewTiebreaker.Columns.Item(0).Text = "Players " & Form6.ListViewTiebreaker.Items.Count
                Catch ex As Exception
                    ' Anything already spoken or added to the tiebreaker list before the exception
                    ' stays as it is.
                    MessageBox.Show("Error reading file." & ex.Message)
                End Try

            End If

            '******************** TOP 4 ***************************

            If My.Settings.TopNumPlayers = 4 Then

                ' Same steps as the top 3 branch, keeping places 1 to 4.
                DapiSpeak("The Top " & My.Settings.TopNumPlayers & " Winners are... ", 5000)
                Delay(TalkDelay)

                Dim parts As String()
                Dim PlayerWithScore As String
                Dim ScorePartsTwo As String()


                Try
                    '****to display top 4 players
                    Dim Scores As New ArrayList
                    Dim TempListView As New ListView
                    Dim lc As New Dictionary(Of Integer, Integer)

                    For Each lvi As ListViewItem In ListView1.Items
                        Scores.Add(CInt(lvi.SubItems(2).Text))
                        TempListView.Items.Add(lvi.Clone) ' Make a duplicate copy

                        If lc.ContainsKey(CInt(lvi.SubItems(2).Text)) Then
                            Dim count As Integer = lc(CInt(lvi.SubItems(2).Text))
                            count += 1
                            lc(CInt(lvi.SubItems(2).Text)) = count
                        Else
                            lc.Add(CInt(lvi.SubItems(2).Text), 1)
                        End If

                    Next

                    Scores.Sort()
                    Scores.Reverse()


                    Dim lastPrintedScore As Integer = 0
                    Dim place As Integer = 0
                    Dim WinnerList As New List(Of String)

                    ' Create a list for the players from the TEMP listview with the top four scores 
                    For i = 0 To Scores.Count - 1

                        Dim player As ListViewItem = TempListView.Items.Cast(Of ListViewItem).First(Function(row) row.SubItems(2).Text = Scores.Item(i).ToString)
                        TempListView.Items.RemoveAt(player.Index)

                        ' Equal scores share a place, as in the top 3 branch, so more than four
                        ' names can be listed.
                        If lastPrintedScore <> CInt(Scores.Item(i)) Then

                            lastPrintedScore = CInt(Scores.Item(i))
                            place += 1

                        End If

                        If place = 1 Then
                            WinnerList.Add(player.SubItems(0).Text & " = " & player.SubItems(2).Text)
                        End If
                        If place = 2 Then
                            WinnerList.Add(player.SubItems(0).Text & " = " & player.SubItems(2).Text)
                        End If
                        If place = 3 Then
                            WinnerList.Add(player.SubItems(0).Text & " = " & player.SubItems(2).Text)
                        End If
                        If place = 4 Then
                            WinnerList.Add(player.SubItems(0).Text & " = " & player.SubItems(2).Text)
                        End If
                    Next

                    For Each PlayerWithScore In WinnerList
                        parts = PlayerWithScore.Split("=")
                        Dim ScoreCount As Integer = lc(CInt(parts(1).Trim))

                        If ScoreCount > 1 Then
                            DapiSpeak(PlayerWithScore & "  tie", 5000)
                            Delay(TalkDelay)
                            ScorePartsTwo = PlayerWithScore.Split("=")
                            ' Add tie spotters

                            With Form6
                                .ListViewTiebreaker.Items.Add(New ListViewItem(New String() {(Trim(ScorePartsTwo(0))), (CInt(Trim(ScorePartsTwo(1)))), (0)}))

                            End With

                        Else
                            DapiSpeak(PlayerWithScore, 5000)
                            Delay(TalkDelay)
                        End If

                    Next

                    DapiSpeak("* End of List *", 5000)
                    Form6.ListViewTiebreaker.Columns.Item(0).Text = "Players " & Form6.ListViewTiebreaker.Items.Count
                Catch ex As Exception
                    MessageBox.Show("Error reading file." & ex.Message)
                End Try

            End If


            '********************* Top 5 ****************************
            If My.Settings.TopNumPlayers = 5 Then

                ' Same steps as the top 3 branch, keeping places 1 to 5.
                DapiSpeak("The Top " & My.Settings.TopNumPlayers & " Winners are... ", 5000)
                Delay(TalkDelay)

                Dim parts As String()
                Dim PlayerWithScore As String
                Dim ScorePartsTwo As String()

                Try
                    '****to display top 5 players
                    Dim Scores As New ArrayList
                    Dim TempListView As New ListView
                    Dim lc As New Dictionary(Of Integer, Integer)

                    For Each lvi As ListViewItem In ListView1.Items
                        Scores.Add(CInt(lvi.SubItems(2).Text))
                        TempListView.Items.Add(lvi.Clone) ' Make a duplicate copy


                        If lc.ContainsKey(CInt(lvi.SubItems(2).Text)) Then
                            Dim count As Integer = lc(CInt(lvi.SubItems(2).Text))
                            count += 1
                            lc(CInt(lvi.SubItems(2).Text)) = count
                        Else
                            lc.Add(CInt(lvi.SubItems(2).Text), 1)
                        End If

                    Next

                    Scores.Sort()
                    Scores.Reverse()


                    Dim lastPrintedScore As Integer = 0
                    Dim place As Integer = 0
                    Dim WinnerList As New List(Of String)

                    ' Create a list for the players from the TEMP listview with the top five scores 
                    For i = 0 To Scores.Count - 1

                        Dim player As ListViewItem = TempListView.Items.Cast(Of ListViewItem).First(Function(row) row.SubItems(2).Text = Scores.Item(i).ToString)
                        TempListView.Items.RemoveAt(player.Index)

                        If lastPrintedScore <> CInt(Scores.Item(i)) Then
                            lastPrintedScore = CInt(Scores.Item(i))
                            place += 1
                        End If

                        If place = 1 Then
                            WinnerList.Add(player.SubItems(0).Text & " = " & player.SubItems(2).Text)
                        End If
                        If place = 2 Then
                            WinnerList.Add(player.SubItems(0).Text & " = " & player.SubItems(2).Text)
                        End If
                        If place = 3 Then
                            WinnerList.Add(player.SubItems(0).Text & " = " & player.SubItems(2).Text)
                        End If
                        If place = 4 Then
                            WinnerList.Add(player.SubItems(0).Text & " = " & player.SubItems(2).Text)
                        End If
                        If place = 5 Then
                            WinnerList.Add(player.SubItems(0).Text & " = " & player.SubItems(2).Text)
                        End If
                    Next

                    For Each PlayerWithScore In WinnerList
                        parts = PlayerWithScore.Split("=")
                        Dim ScoreCount As Integer = lc(CInt(parts(1).Trim))

                        If ScoreCount > 1 Then
                            DapiSpeak(PlayerWithScore & "  tie", 5000)
                            Delay(TalkDelay)

                            ' Add tie spotters
                            ScorePartsTwo = PlayerWithScore.Split("=")

                            With Form6
                                .ListViewTiebreaker.Items.Add(New ListViewItem(New String() {(Trim(ScorePartsTwo(0))), (CInt(Trim(ScorePartsTwo(1)))), (0)}))
                            End With

                        Else
                            DapiSpeak(PlayerWithScore, 5000)
                            Delay(TalkDelay)
                        End If

                    Next

                    DapiSpeak("* End of List *", 5000)
                    Form6.ListViewTiebreaker.Columns.Item(0).Text = "Players " & Form6.ListViewTiebreaker.Items.Count
                Catch ex As Exception
                    MessageBox.Show("Error reading file." & ex.Message)
                End Try

            End If

            '**************** Top 2 *********************** 


            If My.Settings.TopNumPlayers = 2 Then

                ' Same steps as the top 3 branch, keeping places 1 and 2.
                DapiSpeak("The Top " & My.Settings.TopNumPlayers & " Winners are... ", 5000)

                Delay(TalkDelay)

                Dim parts As String()
                Dim PlayerWithScore As String
                Dim ScorePartsTwo As String()


                Try
                    '****to display top 2 players
                    Dim Scores As New ArrayList
                    Dim TempListView As New ListView
                    Dim lc As New Dictionary(Of Integer, Integer)

                    For Each lvi As ListViewItem In ListView1.Items
                        Scores.Add(CInt(lvi.SubItems(2).Text))
                        TempListView.Items.Add(lvi.Clone) ' Make a duplicate copy

                        If lc.ContainsKey(CInt(lvi.SubItems(2).Text)) Then
                            Dim count As Integer = lc(CInt(lvi.SubItems(2).Text))
                            count += 1
                            lc(CInt(lvi.SubItems(2).Text)) = count
                        Else
                            lc.Add(CInt(lvi.SubItems(2).Text), 1)
                        End If

                    Next

                    Scores.Sort()
                    Scores.Reverse()


                    Dim lastPrintedScore As Integer = 0
                    Dim place As Integer = 0
                    Dim WinnerList As New List(Of String)

                    ' Create a list for the players from the TEMP listview with the top two scores 
                    For i = 0 To Scores.Count - 1


                        Dim player As ListViewItem = TempListView.Items.Cast(Of ListViewItem).First(Function(row) row.SubItems(2).Text = Scores.Item(i).ToString)
                        TempListView.Items.RemoveAt(player.Index)

                        If lastPrintedScore <> CInt(Scores.Item(i)) Then
                            lastPrintedScore = CInt(Scores.Item(i))
                            place += 1
                        End If

                        If place = 1 Then
                            WinnerList.Add(player.SubItems(0).Text & " = " & player.SubItems(2).Text)
                        End If
                        If place = 2 Then
                            WinnerList.Add(player.SubItems(0).Text & " = " & player.SubItems(2).Text)
                        End If
                    Next

                    For Each PlayerWithScore In WinnerList
                        parts = PlayerWithScore.Split("=")
                        Dim ScoreCount As Integer = lc(CInt(parts(1).Trim))

                        If ScoreCount > 1 Then
                            DapiSpeak(PlayerWithScore & "  tie", 5000)
                            Delay(TalkDelay)
                            '  optional tiebreaker spotters
                            ScorePartsTwo = PlayerWithScore.Split("=")


                            With Form6
                                .ListViewTiebreaker.Items.Add(New ListViewItem(New String() {(Trim(ScorePartsTwo(0))), (CInt(Trim(ScorePartsTwo(1)))), (0)}))

                            End With
                        Else

                            DapiSpeak(PlayerWithScore, 5000)
                            Delay(TalkDelay)
                        End If


                    Next

                    DapiSpeak("* End of List *", 5000)
                    Form6.ListViewTiebreaker.Columns.Item(0).Text = "Players " & Form6.ListViewTiebreaker.Items.Count

                Catch ex As Exception
                    MessageBox.Show("Error reading file." & ex.Message)
                End Try

            End If

            ' ********** Top 1 *********


            If My.Settings.TopNumPlayers = 1 Then
                ' Singular wording for one place. All players sharing the highest score are still
                ' listed and marked as a tie.
                DapiSpeak("The Top " & My.Settings.TopNumPlayers & " Winner is... ", 5000)

                Delay(TalkDelay)

                Dim parts As String()
                Dim PlayerWithScore As String
                Dim ScorePartsTwo As String()


                Try
                    '****to display top 1 player
                    Dim Scores As New ArrayList
                    Dim TempListView As New ListView
                    Dim lc As New Dictionary(Of Integer, Integer)

                    For Each lvi As ListViewItem In ListView1.Items
                        Scores.Add(CInt(lvi.SubItems(2).Text))
                        TempListView.Items.Add(lvi.Clone) ' Make a duplicate copy

                        If lc.ContainsKey(CInt(lvi.SubItems(2).Text)) Then
                            Dim count As Integer = lc(CInt(lvi.SubItems(2).Text))
                            count += 1
                            lc(CInt(lvi.SubItems(2).Text)) = count
                        Else
                            lc.Add(CInt(lvi.SubItems(2).Text), 1)
                        End If

                    Next

                    Scores.Sort()
                    Scores.Reverse()


                    Dim lastPrintedScore As Integer = 0
                    Dim place As Integer = 0
                    Dim WinnerList As New List(Of String)

                    ' Create a list for the players from the TEMP listview with the top score 
                    For i = 0 To Scores.Count - 1

                        Dim player As ListViewItem = TempListView.Items.Cast(Of ListViewItem).First(Function(row) row.SubItems(2).Text = Scores.Item(i).ToString)
                        TempListView.Items.RemoveAt(player.Index)

                        If lastPrintedScore <> CInt(Scores.Item(i)) Then
                            lastPrintedScore = CInt(Scores.Item(i))
                            place += 1
                        End If

                        ' Every row is still searched and removed, even though only place 1 is
                        ' kept.
                        If place = 1 Then
                            WinnerList.Add(player.SubItems(0).Text & " = " & player.SubItems(2).Text)
                        End If

                    Next

                    For Each PlayerWithScore In WinnerList
                        parts = PlayerWithScore.Split("=")
                        Dim ScoreCount As Integer = lc(CInt(parts(1).Trim))

                        If ScoreCount > 1 Then
                            DapiSpeak(PlayerWithScore & "  tie", 5000)
                            Delay(TalkDelay)
                            ScorePartsTwo = PlayerWithScore.Split("=")

                            ' optional tiebraker spotters
                            With Form6
                                .ListViewTiebreaker.Items.Add(New ListViewItem(New String() {(Trim(ScorePartsTwo(0))), (CInt(Trim(ScorePartsTwo(1)))), (0)}))
                            End With

                        Else
                            DapiSpeak(PlayerWithScore, 5000)
                            Delay(TalkDelay)

                        End If


                    Next

                    DapiSpeak("* End of List *", 5000)
                    Form6.ListViewTiebreaker.Columns.Item(0).Text = "Players " & Form6.ListViewTiebreaker.Items.Count

                Catch ex As Exception
                    MessageBox.Show("Error reading file." & ex.Message)
                End Try

            End If

        End If

    End Sub

End Class
