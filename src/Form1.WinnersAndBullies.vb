Imports System
Imports System.Runtime.InteropServices
Imports System.Media
Imports System.Collections.Generic
Imports System.Linq

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Settings are reloaded on every click, so delay and player-count changes take effect without
    ''' a restart.
    ''' </summary>
    Private Sub ListTopAndDPWinnersToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ListTopAndDPWinnersToolStripMenuItem.Click
        TalkDelay = My.Settings.TalkDelay
        ESPDelay = My.Settings.ESPDelay
        TopNumPlayers = My.Settings.TopNumPlayers
        Dim Txt As String


        ' With an empty list no names are spoken, including the DP winners.
        If ListView1.Items.Count = 0 Then
            Dim message As String = "No players in the list!"
            Dim caption As String = "Players not found!"
            Dim result As DialogResult = MessageBox.Show(message, caption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        Else

            ' Only TopNumPlayers values 1 to 5 announce a ranking. Any other value skips straight
            ' to the DP winners. The five branches differ only in how many distinct score ranks
            ' they keep.
            If My.Settings.TopNumPlayers = 3 Then
                Txt = "The Top " & My.Settings.TopNumPlayers & " Winners are... "
                Call DapiSpeak(Txt, 5000)
                Delay(TalkDelay)
                Try
                    ' Column 2 must hold an integer score. A non-numeric value makes CInt throw,
                    ' and the Catch below reports it as a file error.
                    Dim score As New System.Collections.ArrayList
                    ' Rows are cloned into a scratch ListView so the removals below never touch
                    ' ListView1.
                    Dim CpyListView As New ListView
                    ' Counts how many players share each score. A count above 1 marks that score
                    ' as a tie when spoken.
                    Dim FoundScores As New Dictionary(Of Integer, Integer)
                    For Each lstItem As ListViewItem In ListView1.Items
                        score.Add(CInt(lstItem.SubItems(2).Text))
                        CpyListView.Items.Add(lstItem.Clone)
                        If FoundScores.ContainsKey(CInt(lstItem.SubItems(2).Text)) Then
                            Dim tmp As Integer = FoundScores(CInt(lstItem.SubItems(2).Text))
                            tmp += 1
                            FoundScores(CInt(lstItem.SubItems(2).Text)) = tmp
                        Else
                            FoundScores.Add(CInt(lstItem.SubItems(2).Text), 1)
                        End If
                    Next
                    ' Sort then Reverse gives the scores in descending order, highest first.
                    score.Sort()
                    score.Reverse()
                    ' n is the rank of the current distinct score. Because prevscore starts at 0,
                    ' a score of 0 in the first position does not open rank 1.
                    Dim prevscore As Integer = 0
                    Dim n As Integer = 0
                    Dim lista As New List(Of String)
                    For i = 0 To score.Count - 1
                        ' Finds a remaining row that matches this score's text. Removing it next
                        ' means a second player with the same score is found on the next pass
                        ' instead of the same row again.
                        Dim newItem As ListViewItem = CpyListView.Items.Cast(Of ListViewItem).First(Function(row) row.SubItems(2).Text = score(i).ToString)
                        CpyListView.Items.RemoveAt(newItem.Index)
                        ' Players with equal scores share one rank. Example with Top 2 and scores
                        ' 50, 40, 40, 30: 50 is rank 1, both 40s are rank 2, and 30 is rank 3 and
                        ' is dropped. Three names are spoken, and the two 40s are followed by
                        ' "tie".
                        If prevscore <> CInt(score(i)) Then
                            prevscore = CInt(score(i))
                            n = n + 1
                        End If
                        If n = 1 Then
                            lista.Add(newItem.SubItems(0).Text + " = " + newItem.SubItems(2).Text)
                        End If

                        If n = 2 Then
                            lista.Add(newItem.SubItems(0).Text + " = " + newItem.SubItems(2).Text)
                        End If
                        If n = 3 Then
                            lista.Add(newItem.SubItems(0).Text + " = " + newItem.SubItems(2).Text)
                        End If
                    Next
                    For Each line As String In lista
                        ' Depends on the line being built as name & " = " & score, so the part
                        ' after "=" trims to the score used as the FoundScores key.
                        Dim fnd() As String = line.Split("="c)
                        Dim ScoreCount As Integer = FoundScores(CInt(fnd(1).Trim))
                        ' The tie check uses the count across the whole list, not just the players
                        ' kept for the ranking.
                        If ScoreCount > 1 Then
                            Txt = line & "  tie"
                            Call DapiSpeak(Txt, 5000)
                            Delay(TalkDelay)
                        Else
                            Call DapiSpeak(line, 5000)
                            Delay(TalkDelay)
                        End If

                    Next
                    Txt = "** End of List **"
                    Call DapiSpeak(Txt, 5000)
                    Call Delay(1)
                Catch ex As Exception
                    ' Any failure while ranking, such as a bad score or a missing column, is shown
                    ' with this message. The DP section below still runs afterwards.
                    MessageBox.Show("Error reading file." & ex.Message)
                End Try

            End If

            ' Same steps as the Top 3 branch, keeping ranks 1 to 4.
            If My.Settings.TopNumPlayers = 4 Then
                Txt = "The Top " & My.Settings.TopNumPlayers & " Winners are... "
                Call DapiSpeak(Txt, 5000)
                Delay(TalkDelay)
                Try
                    Dim score As New System.Collections.ArrayList
                    Dim CpyListView As New ListView
                    Dim FoundScores As New Dictionary(Of Integer, Integer)
                    For Each lstItem As ListViewItem In ListView1.Items
                        score.Add(CInt(lstItem.SubItems(2).Text))
                        CpyListView.Items.Add(lstItem.Clone)
                        If FoundScores.ContainsKey(CInt(lstItem.SubItems(2).Text)) Then
                            Dim tmp As Integer = FoundScores(CInt(lstItem.SubItems(2).Text))
                            tmp += 1
                            FoundScores(CInt(lstItem.SubItems(2).Text)) = tmp
                        Else
                            FoundScores.Add(CInt(lstItem.SubItems(2).Text), 1)
                        End If
                    Next
                    score.Sort()
                    score.Reverse()
                    Dim prevscore As Integer = 0
                    Dim n As Integer = 0
                    Dim lista As New List(Of String)
                    For i = 0 To score.Count - 1
                        Dim newItem As ListViewItem = CpyListView.Items.Cast(Of ListViewItem).First(Function(row) row.SubItems(2).Text = score(i).ToString)
                        CpyListView.Items.RemoveAt(newItem.Index)
                        If prevscore <> CInt(score(i)) Then
                            prevscore = CInt(score(i))
                            n = n + 1
                        End If
                        If n = 1 Then
                            lista.Add(newItem.SubItems(0).Text + " = " + newItem.SubItems(2).Text)
                        End If

                        If n = 2 Then
                            lista.Add(newItem.SubItems(0).Text + " = " + newItem.SubItems(2).Text)
                        End If
                        If n = 3 Then
                            lista.Add(newItem.SubItems(0).Text + " = " + newItem.SubItems(2).Text)
                        End If
                        If n = 4 Then
                            lista.Add(newItem.SubItems(0).Text + " = " + newItem.SubItems(2).Text)
                        End If
                    Next
                    For Each line As String In lista
                        Dim fnd() As String = line.Split("="c)
                        Dim ScoreCount As Integer = FoundScores(CInt(fnd(1).Trim))
                        If ScoreCount > 1 Then
                            Txt = line & "  tie"
                            Call DapiSpeak(Txt, 5000)
                            Delay(TalkDelay)
                        Else
                            Call DapiSpeak(line, 5000)
                            Delay(TalkDelay)
                        End If

                    Next
                    Txt = "** End of List **"
                    Call DapiSpeak(Txt, 5000)
                    Call Delay(1)
                Catch ex As Exception
                    MessageBox.Show("Error reading file." & ex.Message)
                End Try

            End If

            ' Same steps as the Top 3 branch, keeping ranks 1 to 5.
            If My.Settings.TopNumPlayers = 5 Then
                Txt = "The Top " & My.Settings.TopNumPlayers & " Winners are... "
                Call DapiSpeak(Txt, 5000)
                Delay(TalkDelay)
                Try
                    Dim score As New System.Collections.ArrayList
                    Dim CpyListView As New ListView
                    Dim FoundScores As New Dictionary(Of Integer, Integer)
                    For Each lstItem As ListViewItem In ListView1.Items
                        score.Add(CInt(lstItem.SubItems(2).Text))
                        CpyListView.Items.Add(lstItem.Clone)
                        If FoundScores.ContainsKey(CInt(lstItem.SubItems(2).Text)) Then
                            Dim tmp As Integer = FoundScores(CInt(lstItem.SubItems(2).Text))
                            tmp += 1
                            FoundScores(CInt(lstItem.SubItems(2).Text)) = tmp
                        Else
                            FoundScores.Add(CInt(lstItem.SubItems(2).Text), 1)
                        End If
                    Next
                    score.Sort()
                    score.Reverse()
                    Dim prevscore As Integer = 0
                    Dim n As Integer = 0
                    Dim lista As New List(Of String)
                    For i = 0 To score.Count - 1
                        Dim newItem As ListViewItem = CpyListView.Items.Cast(Of ListViewItem).First(Function(row) row.SubItems(2).Text = score(i).ToString)
                        CpyListView.Items.RemoveAt(newItem.Index)
                        If prevscore <> CInt(score(i)) Then
                            prevscore = CInt(score(i))
                            n = n + 1
                        End If
                        If n = 1 Then
                            lista.Add(newItem.SubItems(0).Text + " = " + newItem.SubItems(2).Text)
                        End If

                        If n = 2 Then
                            lista.Add(newItem.SubItems(0).Text + " = " + newItem.SubItems(2).Text)
                        End If
                        If n = 3 Then
                            lista.Add(newItem.SubItems(0).Text + " = " + newItem.SubItems(2).Text)
                        End If
                        If n = 4 Then
                            lista.Add(newItem.SubItems(0).Text + " = " + newItem.SubItems(2).Text)
                        End If
                        If n = 5 Then
                            lista.Add(newItem.SubItems(0).Text + " = " + newItem.SubItems(2).Text)
                        End If
                    Next
                    For Each line As String In lista
                        Dim fnd() As String = line.Split("="c)
                        Dim ScoreCount As Integer = FoundScores(CInt(fnd(1).Trim))
                        If ScoreCount > 1 Then
                            Txt = line & "  tie"
                            Call DapiSpeak(Txt, 5000)
                            Delay(TalkDelay)
                        Else
                            Call DapiSpeak(line, 5000)
                            Delay(TalkDelay)
                        End If

                    Next
                    Txt = "** End of List **"
                    Call DapiSpeak(Txt, 5000)
                    Call Delay(1)
                Catch ex As Exception
                    MessageBox.Show("Error reading file." & ex.Message)
                End Try

            End If

            ' Same steps as the Top 3 branch, keeping ranks 1 and 2.
            If My.Settings.TopNumPlayers = 2 Then
                Txt = "The Top " & My.Settings.TopNumPlayers & " Winners are... "
                Call DapiSpeak(Txt, 5000)
                Delay(TalkDelay)
                Try
                    Dim score As New System.Collections.ArrayList
                    Dim CpyListView As New ListView
                    Dim FoundScores As New Dictionary(Of Integer, Integer)
                    For Each lstItem As ListViewItem In ListView1.Items
                        score.Add(CInt(lstItem.SubItems(2).Text))
                        CpyListView.Items.Add(lstItem.Clone)
                        If FoundScores.ContainsKey(CInt(lstItem.SubItems(2).Text)) Then
                            Dim tmp As Integer = FoundScores(CInt(lstItem.SubItems(2).Text))
                            tmp += 1
                            FoundScores(CInt(lstItem.SubItems(2).Text)) = tmp
                        Else
                            FoundScores.Add(CInt(lstItem.SubItems(2).Text), 1)
                        End If
                    Next
                    score.Sort()
                    score.Reverse()
                    Dim prevscore As Integer = 0
                    Dim n As Integer = 0
                    Dim lista As New List(Of String)
                    For i = 0 To score.Count - 1
                        Dim newItem As ListViewItem = CpyListView.Items.Cast(Of ListViewItem).First(Function(row) row.SubItems(2).Text = score(i).ToString)
                        CpyListView.Items.RemoveAt(newItem.Index)
                        If prevscore <> CInt(score(i)) Then
                            prevscore = CInt(score(i))
                            n = n + 1
                        End If
                        If n = 1 Then
                            lista.Add(newItem.SubItems(0).Text + " = " + newItem.SubItems(2).Text)
                        End If

                        If n = 2 Then
                            lista.Add(newItem.SubItems(0).Text + " = " + newItem.SubItems(2).Text)
                        End If
                    Next
                    For Each line As String In lista
                        Dim fnd() As String = line.Split("="c)
                        Dim ScoreCount As Integer = FoundScores(CInt(fnd(1).Trim))
                        If ScoreCount > 1 Then
                            Txt = line & "  tie"
                            Call DapiSpeak(Txt, 5000)
                            Delay(TalkDelay)
                        Else
                            Call DapiSpeak(line, 5000)
                            Delay(TalkDelay)
                        End If
                    Next
                    Txt = "** End of List **"
                    Call DapiSpeak(Txt, 5000)
                    Call Delay(1)
                Catch ex As Exception
                    MessageBox.Show("Error reading file." & ex.Message)
                End Try

            End If

            ' Same steps as the Top 3 branch, keeping only rank 1. The wording is singular here.
            If My.Settings.TopNumPlayers = 1 Then
                Txt = "The Top " & My.Settings.TopNumPlayers & " Winner is... "
                Call DapiSpeak(Txt, 5000)
                Delay(TalkDelay)
                Try
                    Dim score As New System.Collections.ArrayList
                    Dim CpyListView As New ListView
                    Dim FoundScores As New Dictionary(Of Integer, Integer)
                    For Each lstItem As ListViewItem In ListView1.Items

                        score.Add(CInt(lstItem.SubItems(2).Text))
                        CpyListView.Items.Add(lstItem.Clone)
                        If FoundScores.ContainsKey(CInt(lstItem.SubItems(2).Text)) Then
                            Dim tmp As Integer = FoundScores(CInt(lstItem.SubItems(2).Text))
                            tmp += 1

                            FoundScores(CInt(lstItem.SubItems(2).Text)) = tmp
                        Else
                            FoundScores.Add(CInt(lstItem.SubItems(2).Text), 1)
                        End If
                    Next
                    score.Sort()
                    score.Reverse()
                    Dim prevscore As Integer = 0
                    Dim n As Integer = 0
                    Dim lista As New List(Of String)
                    For i = 0 To score.Count - 1
                        Dim newItem As ListViewItem = CpyListView.Items.Cast(Of ListViewItem).First(Function(row) row.SubItems(2).Text = score(i).ToString)
                        CpyListView.Items.RemoveAt(newItem.Index)
                        If prevscore <> CInt(score(i)) Then
                            prevscore = CInt(score(i))
                            n = n + 1
                        End If
                        If n = 1 Then
                            lista.Add(newItem.SubItems(0).Text + " = " + newItem.SubItems(2).Text)
                        End If

                    Next
                    For Each line As String In lista
                        Dim fnd() As String = line.Split("="c)
                        Dim ScoreCount As Integer = FoundScores(CInt(fnd(1).Trim))
                        If ScoreCount > 1 Then
                            Txt = line & "  tie"
                            Call DapiSpeak(Txt, 5000)
                            Delay(TalkDelay)

                        Else
                            Call DapiSpeak(line, 5000)
                            Delay(TalkDelay)
                        End If
                    Next
                    Txt = "** End of List **"
                    Call DapiSpeak(Txt, 5000)
                    Call Delay(1)
                Catch ex As Exception
                    MessageBox.Show("Error reading file." & ex.Message)
                End Try

            End If

            ' dpWinners is declared As Object, so Count and the For Each below are resolved late, at
            ' run time.
            If dpWinners.count = 0 Then
                Dim message As String = "No players have been called!"
                Dim caption As String = "Players not found!"
                Dim result As DialogResult = MessageBox.Show(message, caption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Else
                Txt = "The DP Winners are... "
                Call DapiSpeak(Txt, 5000)
                Delay(TalkDelay)
                Dim printline As String
                For Each line As String In dpWinners
                    printline = line
                    ' Each entry is pipe-delimited, and only the first field is spoken.
                    Dim fields() As String = printline.Split("|"c)
                    Call DapiSpeak(fields(0), 5000)
                    Delay(TalkDelay)
                Next
                Txt = "** End of List **"
                Call DapiSpeak(Txt, 5000)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Announces every player in the saved round file whose penalty field is not "0". It speaks a
    ''' fallback line when none qualify.
    ''' </summary>
    Private Sub btnListBullies_MouseClick(sender As Object, e As MouseEventArgs) Handles btnListBullies.MouseClick
        TalkDelay = My.Settings.TalkDelay
        ESPDelay = My.Settings.ESPDelay
        If ListView1.Items.Count = 0 Then
            Dim message As String = "No players in the list!"
            Dim caption As String = "Players not found!"
            Dim result As DialogResult = MessageBox.Show(message, caption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        Else
            Dim logLn As String = "The Following Players got a Bully for Round " & eachRound & "... "
            Call DapiSpeak(logLn, 5000)
            Delay(TalkDelay)
            Dim Fields() As String
            Try
                ' The round file is read from the application's startup folder, not from the
                ' current directory.
                Using sr As New System.IO.StreamReader(Application.StartupPath & "\Bump.lbu")
                    Dim line As String = ""
                    Dim source As String = ""
                    Dim FoundOne As Boolean = False
                    ' Peek returns -1 at end of stream, so every line of the file is processed.
                    Do While sr.Peek <> -1
                        line = sr.ReadLine()
                        Dim nline As String
                        ' Each line is passed through DecryptSpin before splitting. The split expects
                        ' at least 12 pipe-delimited fields.
                        source = DecryptSpin(line)
                        Fields = source.Split("|"c)
                        nline = Fields(0)
                        ' Field 11 is compared as text. Any value other than exactly "0", including
                        ' "00" or blank, counts as a penalty.
                        Dim thisnum As String = Fields(11)
                        If thisnum <> "0" Then
                            FoundOne = True
                            Call DapiSpeak(nline, 5000)
                            Delay(TalkDelay)
                        End If
                    Loop
                    ' Set only when at least one player qualified, so this fallback line is spoken for
                    ' an empty file as well.
                    If FoundOne = False Then

                        logLn = "* No Player got a Bully this Round *"
                        Call DapiSpeak(logLn, 5000)
                        Delay(TalkDelay)
                    End If
                End Using



            Catch ex As Exception
                ' A missing file or a line with fewer than 12 fields ends the loop here. The
                ' closing line below is still spoken.
                MessageBox.Show("Error reading file." & ex.Message)
            End Try

            logLn = "** End of List **"
            Call DapiSpeak(logLn, 5000)


            ' Returns focus to the bumps button after the announcement.
            btnListBumps.Select()
        End If
    End Sub
End Class
