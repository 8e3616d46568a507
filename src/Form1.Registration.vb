Imports System.Threading
Imports System.Text
Imports System.IO
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Delays are reloaded from settings on each click, so a changed setting applies without a
    ''' restart.
    ''' </summary>
    Private Sub btnStartGame_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnStartGame.MouseClick 'Starts everything off

        TalkDelay = My.Settings.TalkDelay
        ESPDelay = My.Settings.ESPDelay
        RecoverToolStripMenuItem.Enabled = False
        btnStartGame.Enabled = False
        btnNextRound.Enabled = False
        btnAskForRegisters.Enabled = True
        btnGetRegisters.Enabled = True

        btnCheckSends.Enabled = False
        btnListBumps.Enabled = False
        btnListBullies.Enabled = False
        btnDPCaller.Enabled = True
        btnDPWinners.Enabled = True
        btnListScores.Enabled = True
        btnListPlayers.Enabled = True

        btnGetRegisters.Select()
        ' The list is late-bound here, and the emptied list is then stored as DPWinners, so a new
        ' game starts with no DP winners.
        dpWinners.clear()
        My.Settings.DPWinners = dpWinners
        JackpotToolStripMenuItem.Enabled = True
        TiebreakerToolStripMenuItem.Enabled = True

        ' The jackpot is zeroed and saved before the Form5 total box is updated, so the box shows
        ' the stored value of 0.
        My.Settings.JackpotTotal = 0
        My.Settings.JackpotDonators.Clear()
        My.Settings.Save()
        Form5.TextBoxTotalJackpotAmount.Text = My.Settings.JackpotTotal
        listDonators = My.Settings.JackpotDonators

        'Initial Setup

        Dim s As Object

        Dim val1 As String = "** Bump Hoster v1.06 by SampleAuthor **"
        ' The banner has to be spoken before the chat is read, because the host-name search below
        ' looks for this same line in the chat text.
        DapiSpeak(val1, 5000)
        Delay(TalkDelay)
        val1 = "** Welcome to the Game of Bump **"
        DapiSpeak(val1, 5000)
        Delay(TalkDelay)

        ' This is a buffer of 32678 null characters, passed ByRef with its own length as the size
        ' for DapiGetText to fill.
        s = New [String](ControlChars.NullChar, 32678)
        RichTextBox1.Text = DapiGetText(s, Len(s), 5000)

        'Get Host Name
        For I = RichTextBox1.Lines.Length - 1 To 0 Step -1
            Dim strLine As String = RichTextBox1.Lines(I)

            'Debug to see if the msg contains in the line
            Dim intNewLineIndex As Integer = strLine.IndexOf("** Welcome to the Game of Bump **")

            Dim NewHostName As String

            If intNewLineIndex <> -1 Then
                ' The host name is taken to be everything before the first colon of the banner
                ' line.
                Dim strSplit() As String = strLine.Split(":")
                Dim strCallerID As String = strSplit(0)
                Dim CIDFound As Boolean = False
                Dim entry As String = strCallerID
                NewHostName = entry

                ' If no line holds the banner, HostName keeps its old value and no host is
                ' announced.
                My.Settings.HostName = NewHostName
                My.Settings.Save()
                val1 = "Your Host is " & NewHostName
                DapiSpeak(val1, 5000)
                Delay(TalkDelay)
                ' NewHostName is copied from strCallerID, so this test always holds and the loop
                ' stops at the first banner line it finds.
                If strCallerID = NewHostName Then
                    CIDFound = True
                    Exit For
                End If

            End If
        Next I
        val1 = "** Please Register Your Bump Card Now **"
        DapiSpeak(val1, 5000)

        If AutoActive = "Yes" Then
            Delay(TalkDelay)
            val1 = "* Auto Countdown is Set at " & AutoCountdown & " Seconds *"
            DapiSpeak(val1, 5000)
        End If

    End Sub
    ''' <summary>
    ''' Picks one character from 90 printable ASCII codes (10 digits, 52 letters, 28 symbols) and
    ''' saves it as LastCharacter.
    ''' </summary>
    Private Sub RandomLastCharacter() 'Random Characters For Profile Last Character
        Dim pattern As String


        Dim chars As New List(Of Integer)
        For i As Integer = 48 To 57 'From 0-9
            chars.Add(i)
        Next
        For i As Integer = 97 To 122 'Form a-z
            chars.Add(i)
        Next
        For i As Integer = 65 To 90 'From A-Z
            chars.Add(i)
        Next
        For i As Integer = 33 To 47 ' Special Characters
            chars.Add(i)
        Next
        For i As Integer = 58 To 64 ' Special Characters
            chars.Add(i)
        Next
        For i As Integer = 91 To 96 ' Special Characters
            chars.Add(i)
        Next
        Dim result As New StringBuilder
        Dim idx As Integer
        For i As Integer = 1 To 1
            ' The upper bound of Next is exclusive, so idx runs from 0 to 89. rnd must be assigned
            ' before this runs.
            idx = rnd.Next(0, chars.Count)
            result.Append(Chr(chars(idx)))


        Next

        pattern = result.ToString

        My.Settings.LastCharacter = pattern
        My.Settings.Save()
    End Sub
    ''' <summary>
    ''' This is the same as the start-up announcement, but the host found here is only spoken and is
    ''' never saved to settings.
    ''' </summary>
    Private Sub btnAskForRegisters_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnAskForRegisters.MouseClick
        TalkDelay = My.Settings.TalkDelay
        ESPDelay = My.Settings.ESPDelay

        btnAskForRegisters.Enabled = True
        btnGetRegisters.Enabled = True
        btnGetRegisters.Select()

        'Initial Setup

        Dim s As Object


        Dim val1 As String = "** Welcome to the Game of Bump **"

        DapiSpeak(val1, 5000)
        Delay(TalkDelay)
        s = New [String](ControlChars.NullChar, 32678)
        RichTextBox1.Text = DapiGetText(s, Len(s), 5000)

        btnGetRegisters.Select()

        For I = RichTextBox1.Lines.Length - 1 To 0 Step -1
            Dim strLine As String = RichTextBox1.Lines(I)

            'Debug to see if the msg contains in the line
            Dim intNewLineIndex As Integer = strLine.IndexOf("** Welcome to the Game of Bump **")

            Dim NewHostName As String

            If intNewLineIndex <> -1 Then
                Dim strSplit() As String = strLine.Split(":")
                Dim strCallerID As String = strSplit(0)
                Dim CIDFound As Boolean = False
                Dim entry As String = strCallerID
                NewHostName = entry

                val1 = "Your Host is " & NewHostName
                DapiSpeak(val1, 5000)
                Delay(TalkDelay)
                If strCallerID = NewHostName Then
                    CIDFound = True
                    Exit For
                End If

            End If
        Next I

        val1 = "** Please Register Your Bump Card Now **"
        DapiSpeak(val1, 5000)
        If AutoActive = "Yes" Then
            Delay(TalkDelay)
            val1 = "* Auto Countdown is Set at " & AutoCountdown & " Seconds *"
            DapiSpeak(val1, 5000)
        End If
    End Sub
    ''' <summary>
    ''' This is the same as the Ask For Registers click handler, so it can be called from code as
    ''' well as from the button.
    ''' </summary>
    Sub AskRegisters()
        TalkDelay = My.Settings.TalkDelay
        ESPDelay = My.Settings.ESPDelay
        btnAskForRegisters.Enabled = True
        btnGetRegisters.Enabled = True
        btnGetRegisters.Select()

        'Initial Setup

        Dim s As Object


        Dim val1 As String = "** Welcome to the Game of Bump **"

        DapiSpeak(val1, 5000)
        Delay(TalkDelay)
        s = New [String](ControlChars.NullChar, 32678)
        RichTextBox1.Text = DapiGetText(s, Len(s), 5000)

        btnGetRegisters.Select()

        For I = RichTextBox1.Lines.Length - 1 To 0 Step -1
            Dim strLine As String = RichTextBox1.Lines(I)

            'Debug to see if the msg contains in the line
            Dim intNewLineIndex As Integer = strLine.IndexOf("** Welcome to the Game of Bump **")

            Dim NewHostName As String

            If intNewLineIndex <> -1 Then
                Dim strSplit() As String = strLine.Split(":")
                Dim strCallerID As String = strSplit(0)
                Dim CIDFound As Boolean = False
                Dim entry As String = strCallerID
                NewHostName = entry

                val1 = "Your Host is " & NewHostName
                DapiSpeak(val1, 5000)
                Delay(TalkDelay)
                If strCallerID = NewHostName Then
                    CIDFound = True
                    Exit For
                End If

            End If
        Next I

        val1 = "** Please Register Your Bump Card Now **"
        DapiSpeak(val1, 5000)
        If AutoActive = "Yes" Then
            Delay(TalkDelay)
            val1 = "* Auto Countdown is Set at " & AutoCountdown & " Seconds *"
            DapiSpeak(val1, 5000)
        End If
    End Sub
    Private Sub btnGetRegisters_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnGetRegisters.MouseClick
        ' Sorting is set before items are added, so the list stays in name order, and the saved
        ' file and the read-aloud order follow it.
        ListView1.Sorting = SortOrder.Ascending

        TalkDelay = My.Settings.TalkDelay
        ESPDelay = My.Settings.ESPDelay


        btnNextRound.Enabled = True
        btnNextRound.Select()
        Dim s As Object

        s = New [String](ControlChars.NullChar, 32678)
        RichTextBox1.Text = DapiGetText(s, Len(s), 5000)

        ' The scan runs from newest to oldest and stops at the first marker line, so only
        ' registrations made after the latest marker are collected.
        For I = RichTextBox1.Lines.Length - 1 To 0 Step -1
            Dim strLine As String = RichTextBox1.Lines(I)


            'Debug to see if the msg contains in the line
            Dim intNewLineIndex1 As Integer = strLine.IndexOf("Register me please!")
            Dim intNewLineIndex As Integer = strLine.IndexOf("has been deleted from the game x")
            Dim intNewLineIndex2 As Integer = strLine.IndexOf("<system>: From")
            ' This check runs before the plain registration check, so a line quoting "Message:
            ' Register me please!" stops the scan instead of registering anyone.
            Dim intNewLineIndex3 As Integer = strLine.IndexOf("Message: Register me please!")
            Dim intNewLineIndex4 As Integer = strLine.IndexOf("** Bump Hoster v1.06")

            If intNewLineIndex <> -1 Then
                Exit For
            End If
            If intNewLineIndex2 <> -1 Then
                Exit For
            End If
            If intNewLineIndex3 <> -1 Then
                Exit For
            End If
            If intNewLineIndex4 <> -1 Then
                Exit For
            End If
            If intNewLineIndex1 <> -1 Then
                ' Lines starting "ESP to" contain the phrase too, but they are not counted as
                ' registrations.
                If strLine.StartsWith("ESP to") Then
                    Continue For
                End If

                Dim strSplit() As String = strLine.Split(":")
                ' The part before the first colon must be at least 9 characters long, or Substring
                ' throws outside any Try block.
                Dim strCallerID As String = strSplit(0).Substring(9)
                Dim CIDFound As Boolean = False
                Dim entry As String = strCallerID
                Dim CID As String = strCallerID


                ' This is an exact, case-sensitive match on the item text, so a repeated request
                ' neither adds a second row nor sends a second confirmation.
                For listCount_I As Integer = 0 To ListView1.Items.Count - 1
                    If ListView1.Items(listCount_I).Text = CID Then
                        CIDFound = True
                        Exit For
                    End If
                Next listCount_I
                If CIDFound = False Then
                    ' Each row has 15 columns (the text plus 14 sub-items), and the save loop
                    ' below reads SubItems 0 to 14, so both places must change together.
                    Dim item As New ListViewItem(CID)
                    item.SubItems.Add(0)
                    item.SubItems.Add(0)
                    item.SubItems.Add(0) 'item3
                    item.SubItems.Add("45103") 'item4 last symbol
                    item.SubItems.Add(0) 'item 5 jackpot number 1
                    item.SubItems.Add(0) 'item 6 hide names
                    item.SubItems.Add(0) 'item 7
                    item.SubItems.Add(False) 'item 8
                    item.SubItems.Add(0) 'item 9
                    item.SubItems.Add(0) 'item 10
                    item.SubItems.Add(0) 'item 11
                    item.SubItems.Add(0) 'item 12
                    ' This field contains "|" itself, so splitting a saved line on "|" does not
                    ' give one field per column. Only field 0, the name, lines up.
                    item.SubItems.Add("|-1|-1|-1|-1|-1|-1|-1|-1|-1|-1|-1|-1|-1|-1|-1|-1|-1|-1|-1|-1|-1|-1|-1|-1|-1|") 'Historical Scoring
                    item.SubItems.Add("")
                    ListView1.Items.Add(item)

                    Dim val1 As String = "Registration received! ³"
                    ' Each new player gets a private confirmation, followed by ESPDelay before the
                    ' next one.
                    DapiESP(entry, val1, 5000)
                    Delay(ESPDelay)
                End If
            End If
        Next I

        lblPlayers.Text = ListView1.Items.Count
        ListView1.Columns(0).Text = "Players " & ListView1.Items.Count

        'Saves List of Players everytime Get Registers is clicked
        Try
            'Create a file to write to.
            Using sw As StreamWriter = File.CreateText(Application.StartupPath & "\Bump.lbu")
                Dim entryline1 As String = ""
                Dim encryptline1 As String = ""

                For listCount_I As Integer = 0 To ListView1.Items.Count - 1
                    Dim entryitem As ListViewItem = ListView1.Items(listCount_I)

                    entryline1 = entryitem.SubItems(0).Text & "|" & entryitem.SubItems(1).Text & "|" & entryitem.SubItems(2).Text & "|" & entryitem.SubItems(3).Text & "|" & entryitem.SubItems(4).Text & "|" & entryitem.SubItems(5).Text & "|" & entryitem.SubItems(6).Text & "|" & entryitem.SubItems(7).Text & "|" & entryitem.SubItems(8).Text & "|" & entryitem.SubItems(9).Text & "|" & entryitem.SubItems(10).Text & "|" & entryitem.SubItems(11).Text & "|" & entryitem.SubItems(12).Text & "|" & entryitem.SubItems(13).Text & "|" & entryitem.SubItems(14).Text & "|"

                    ' Each row is encrypted on its own line, and DecryptSpin must reverse EncryptSpin
                    ' line by line for the list to be read back.
                    encryptline1 = EncryptSpin(entryline1)
                    sw.WriteLine(encryptline1)

                Next listCount_I
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub btnListPlayers_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnListPlayers.MouseClick
        TalkDelay = My.Settings.TalkDelay
        ESPDelay = My.Settings.ESPDelay
        ' The empty check uses the on-screen list, but the names spoken come from the saved file.
        If ListView1.Items.Count = 0 Then

            Dim _text As String = "No players in the list!"

            Dim _caption As String = "Players not found!"

            Dim answer As DialogResult = MessageBox.Show(_text, _caption, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            Dim val1 As String = "Players on the List... "
            DapiSpeak(val1, 5000)
            Delay(TalkDelay)
            'Read all players from file, decrypt, speak name

            Try
                ' Open the file to read from.
                Dim sr As StreamReader = New StreamReader(Application.StartupPath & "\Bump.lbu")
                Dim s As String = ""
                Dim dlcrypt As String = ""
                Dim split As String()

                Dim part As String
                While sr.Peek <> -1
                    s = sr.ReadLine()
                    dlcrypt = DecryptSpin(s)
                    split = dlcrypt.Split("|")
                    part = split(0)
                    DapiSpeak(part, 5000)
                    Delay(TalkDelay)
                End While
                sr.Close()
            Catch ex As Exception
                MessageBox.Show("Error reading file." & ex.Message)
            End Try

            val1 = "** End of List **"
            DapiSpeak(val1, 5000)
            Delay(TalkDelay)
            ' The count spoken is taken from the ListView, not from the number of lines read from
            ' the file.
            Dim numb As Integer = ListView1.Items.Count
            val1 = "Number of Players is " & numb
            DapiSpeak(val1, 5000)
        End If
    End Sub
End Class
