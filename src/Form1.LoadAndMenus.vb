Imports System.IO


Partial Public Class Form1
    Inherits System.Windows.Forms.Form


#Region "Variables and Properties"

    Public Shared Property redMarble As Image
    Public Shared Property yellowMarble As Image
    Public Shared Property greenMarble As Image
    Public Shared Property blueMarble As Image
    Public Shared Property purpleMarble As Image
    Public Shared Property orangeMarble As Image
    Public Shared Property blackMarble As Image
    Public Shared Property rainbowMarble As Image
    Public Shared Property bully As Image
#End Region


#Region "Form Load"
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DapiStart("ProgramName")


        If DapiIsVZThere() = True Then


            'Marbles used in DP, TB, & Jackpot
            redMarble = My.Resources.redMarble
            yellowMarble = My.Resources.yellowMarble
            greenMarble = My.Resources.greenMarble
            blueMarble = My.Resources.blueMarble
            purpleMarble = My.Resources.purpleMarble
            orangeMarble = My.Resources.orangeMarble
            blackMarble = My.Resources.blackMarble
            rainbowMarble = My.Resources.rainbowMarble
            bully = My.Resources.bully


            'Macro button tooltips
            SetMacroToolTips()


            'Game Settings from Settings.settings
            Form3.NumericUpDownRounds.Value = My.Settings.Rounds
            ' The rounds setting goes both to the settings dialog and to the live game variable
            ' and label.
            numRounds = My.Settings.Rounds
            lblRounds.Text = numRounds
            Form3.NumericUpDownTalkDelay.Value = My.Settings.TalkDelay
            TalkDelay = My.Settings.TalkDelay
            Form3.NumericUpDownESPDelay.Value = My.Settings.ESPDelay
            ESPDelay = My.Settings.ESPDelay
            Form3.NumericUpDownPooferSpin.Value = My.Settings.PooferSpin
            PooferSpin = My.Settings.PooferSpin
            ' A Windows Forms Timer rejects an Interval below 1, so PooferSpin must be at least 1.
            TimerCancelESPMail.Interval = PooferSpin
            Form3.ComboBoxTimerEnabled.Text = My.Settings.TimerEnabled
            Form3.ComboBoxAlwaysOnTop.Text = My.Settings.AlwaysOnTop
            Form3.ComboBoxAutoCountdown.Text = My.Settings.AutoCountEnabled
            Form3.NumericUpDownAutoCountdown.Value = My.Settings.AutoCount
            Form5.TextBoxTotalJackpotAmount.Text = My.Settings.JackpotTotal
            listDonators = My.Settings.JackpotDonators
            JackpotToolStripMenuItem.Enabled = False
            TiebreakerToolStripMenuItem.Enabled = False

            'Options
            AutoCountdown = My.Settings.AutoCount
            AutoActive = My.Settings.AutoCountEnabled
            ' Only the exact strings "Yes" and "No" change the menu item. Any other value leaves
            ' it as the designer set it.
            If AutoActive = "Yes" Then
                PauseAndResumeToolStripMenuItem.Enabled = True
            End If
            If AutoActive = "No" Then
                PauseAndResumeToolStripMenuItem.Enabled = False
            End If


            Me.Location = My.Settings.WindowPosition


            ' Any value other than "Yes" or "No" leaves TopMost and the check mark unchanged.
            If My.Settings.AlwaysOnTop = "Yes" Then
                TopMost = True
                AlwaysOnTopToolStripMenuItem.Checked = True
            ElseIf My.Settings.AlwaysOnTop = "No" Then
                TopMost = False
                AlwaysOnTopToolStripMenuItem.Checked = False
            End If

            ' Only "No" gives the small window. Every other value, including empty, gives the
            ' large one.
            If My.Settings.ShowHideWindow = "No" Then
                SmallSize()
            Else
                LargeSize()
            End If


            'Main buttons
            btnStartGame.Enabled = True
            btnStartGame.Select()
            btnNextRound.Enabled = False
            btnAskForRegisters.Enabled = False
            btnGetRegisters.Enabled = False
            btnCheckSends.Enabled = False
            btnListBumps.Enabled = False
            btnListBullies.Enabled = False
            btnDPCaller.Enabled = False
            btnDPWinners.Enabled = False
            btnListScores.Enabled = False
            btnListPlayers.Enabled = False
            RecoverToolStripMenuItem.Enabled = True

            'ListView settings
            ListView1.Columns(0).Text = "Players " & ListView1.Items.Count.ToString

            'Game Grid
            picMarbles(0) = pic0
            picMarbles(1) = pic1
            picMarbles(2) = pic2
            picMarbles(3) = pic3
            picMarbles(4) = pic4

            picGrid(0, 0) = pic00
            picGrid(0, 1) = pic01
            picGrid(0, 2) = pic02
            picGrid(0, 3) = pic03
            picGrid(0, 4) = pic04

            picGrid(1, 0) = pic10
            picGrid(1, 1) = pic11
            picGrid(1, 2) = pic12
            picGrid(1, 3) = pic13
            picGrid(1, 4) = pic14

            picGrid(2, 0) = pic20
            picGrid(2, 1) = pic21
            picGrid(2, 2) = pic22
            picGrid(2, 3) = pic23
            picGrid(2, 4) = pic24

            picGrid(3, 0) = pic30
            picGrid(3, 1) = pic31
            picGrid(3, 2) = pic32
            picGrid(3, 3) = pic33
            picGrid(3, 4) = pic34

            picGrid(4, 0) = pic40
            picGrid(4, 1) = pic41
            picGrid(4, 2) = pic42
            picGrid(4, 3) = pic43
            picGrid(4, 4) = pic44


        Else

            Dim Message, Title As String
            Dim Response As DialogResult
            ' Define message.
            Message = "World Client is not running!"
            ' Define title.
            Title = "World Client not found!"
            ' Display message.
            Response = MessageBox.Show(Message, Title, MessageBoxButtons.OK, _
              MessageBoxIcon.Exclamation)

            ' This flag makes FormClosing skip saving the position and the exit prompt, because
            ' the form closes during Load.
            WorldNotFound = True
            Me.Close()

        End If


    End Sub
#End Region

#Region "Form Closing"
    Private Sub Form1_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' When the world client was missing, nothing was loaded, so nothing is saved and no prompt
        ' is shown.
        If WorldNotFound = True Then Exit Sub

        ' The position is saved before the prompt, so it is stored even when the user cancels the
        ' exit.
        My.Settings.WindowPosition = Me.Location
        My.Settings.Save()


        Dim Message, Title As String
        Dim Response As DialogResult
        ' Define message.
        Message = "Are you sure you want to exit Bump Hoster?"
        ' Define title.
        Title = "Exit Bump Hoster?"
        ' Display message.
        Response = MessageBox.Show(Message, Title, MessageBoxButtons.YesNo, _
          MessageBoxIcon.Question)

        If Response = DialogResult.No Then

            e.Cancel = True

        Else

            DapiStop()
            ' The tray icon is hidden before it is disposed, so it does not stay in the
            ' notification area.
            NotifyIcon1.Visible = False
            NotifyIcon1.Dispose()
            Me.Dispose()

        End If


    End Sub
#End Region

#Region "File --> Exit"
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub
#End Region

#Region "Tools --> Exit"
    Private Sub ExitToolStripMenuItem2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem2.Click
        Me.Close()
    End Sub
#End Region

#Region "Tools --> Settings --> Macro Settings"
    ' Each macro button's tooltip shows its macro; Macro Settings' Save calls this again.
    Public Sub SetMacroToolTips()
        ToolTip1.SetToolTip(btnMacro1, My.Settings.MacroOne)
        ToolTip1.SetToolTip(btnMacro2, My.Settings.MacroTwo)
        ToolTip1.SetToolTip(btnMacro3, My.Settings.MacroThree)
        ToolTip1.SetToolTip(btnMacro4, My.Settings.MacroFour)
        ToolTip1.SetToolTip(btnMacro5, My.Settings.MacroFive)
        ToolTip1.SetToolTip(btnMacro6, My.Settings.MacroSix)
        ToolTip1.SetToolTip(btnMacro7, My.Settings.MacroSeven)
        ToolTip1.SetToolTip(btnMacro8, My.Settings.MacroEight)
        ToolTip1.SetToolTip(btnMacro9, My.Settings.MacroNine)
    End Sub

    'Macro settings window is manually called so that it is not an MDI window,
    'therefore it will be more visibly clear to the window.
    Private Sub MacroSettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MacroSettingsToolStripMenuItem.Click
        Form4.ShowDialog()
    End Sub
#End Region

#Region "Game --> NewGame --> Recover"
    Private Sub RecoverToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RecoverToolStripMenuItem.Click

        ' The announcement is spoken before anything is loaded, so chat hears it even if reading
        ' the file fails.
        DapiSpeak("** Bump Hoster v1.06 by QuietFox **", 5000)
        Delay(TalkDelay)
        DapiSpeak("Recovering the Game of Bump... ", 5000)
        Delay(2)

        'Get rid of any leftover database recordings that may be out of date.
        ListView1.Items.Clear()

        Try
            Using sReader As New StreamReader(Application.StartupPath + "\Bump.lbu")

                Dim line As String = ""
                Dim lineDecrypted As String = ""
                Dim x As Integer
                Dim arrData As String()

                ' Each line is one player, decrypted with DecryptSpin. It must have at least 13
                ' "|"-separated fields or the indexing below throws into the catch.
                While sReader.Peek <> -1

                    line = sReader.ReadLine

                    lineDecrypted = DecryptSpin(line)

                    Dim listItem As New ListViewItem
                    arrData = lineDecrypted.Split("|"c)
                    listItem.Text = arrData(0)
                    ListView1.Items.Add(listItem)
                    listItem.SubItems.Add(arrData(1))
                    listItem.SubItems.Add(arrData(2))
                    listItem.SubItems.Add(arrData(3))
                    ' The round label is overwritten on every line, so it ends up holding the round
                    ' column of the last line read.
                    lblRound.Text = arrData(3)
                    listItem.SubItems.Add(arrData(4))
                    listItem.SubItems.Add(arrData(5))
                    listItem.SubItems.Add(arrData(6))
                    listItem.SubItems.Add(arrData(7))
                    listItem.SubItems.Add(arrData(8))
                    listItem.SubItems.Add(arrData(9))
                    listItem.SubItems.Add(arrData(10))
                    listItem.SubItems.Add(arrData(11))
                    listItem.SubItems.Add(arrData(12))

                    Dim s As String = ""

                    ' Fields 14 onward are joined back together, each with a leading "|", and the
                    ' result is split on "||". Field 13 is not read here.
                    For x = 14 To arrData.Length - 1

                        s = s + "|" + arrData(x)

                    Next

                    ' Example: if fields 14 onward are "A" and "", s is "|A|". That holds no "||", so
                    ' one piece "|A|" is produced.
                    Dim arrDPWinners As New List(Of String)(s.Split(New String() {"||"}, StringSplitOptions.None))

                    ' Only the first piece is added, with "|" appended. In the example above this adds
                    ' the subitem "|A||".
                    For Each DPWinner As String In arrDPWinners
                        listItem.SubItems.Add(DPWinner & "|")
                        Exit For
                    Next

                    ' Pieces that start with "|" are skipped. Every other piece loses its last
                    ' character before it is added, so an empty piece here would throw.
                    For Each DPWinner As String In arrDPWinners
                        If DPWinner.StartsWith("|") Then
                        Else

                            DPWinner = DPWinner.Remove(DPWinner.Length - 1)
                            listItem.SubItems.Add(DPWinner)
                        End If
                    Next

                    ' A row saved before its first spin has an empty spin column, whose piece "|" is
                    ' skipped above, so the column is added back empty.
                    If listItem.SubItems.Count < 15 Then listItem.SubItems.Add("")

                End While

            End Using

        Catch ex As Exception
            ' A missing or unreadable save is reported and nothing is recovered: the rows read so
            ' far are dropped and the game buttons stay as they were.
            MessageBox.Show("Error reading file." & ex.Message)
            ListView1.Items.Clear()
            Exit Sub
        End Try



        btnStartGame.Enabled = False
        RecoverToolStripMenuItem.Enabled = False
        btnNextRound.Enabled = True
        btnNextRound.Select()
        btnAskForRegisters.Enabled = True
        btnGetRegisters.Enabled = True
        btnCheckSends.Enabled = True
        btnListBumps.Enabled = True
        btnListBullies.Enabled = True
        btnDPCaller.Enabled = True
        btnDPWinners.Enabled = True
        btnListScores.Enabled = True
        btnListPlayers.Enabled = True


        ' Convert.ToInt32 throws if lblRound does not hold a whole number. This can happen when no
        ' line was read.
        intRound = Convert.ToInt32(lblRound.Text)
        eachRound = Convert.ToInt32(lblRound.Text)
        lblPlayers.Text = ListView1.Items.Count


        'Get jackpot total from Settings.Settings
        JackpotToolStripMenuItem.Enabled = True
        TiebreakerToolStripMenuItem.Enabled = True
        Form5.TextBoxTotalJackpotAmount.Text = My.Settings.JackpotTotal
        listDonators = My.Settings.JackpotDonators

        'Get Dp Winners List from Settings.Settings
        dpWinners = My.Settings.DPWinners

        'Resort the ListView1 items
        ListView1.Sorting = SortOrder.Ascending

        'Listview columns recovery
        ListView1.Columns(0).Text = "Players " & ListView1.Items.Count.ToString

        If AutoActive = "Yes" Then
            PauseAndResumeToolStripMenuItem.Enabled = True
        End If
        If AutoActive = "No" Then
            PauseAndResumeToolStripMenuItem.Enabled = False
        End If


        ' Both timers are stopped after recovery, and the poofer interval is reset from settings.
        Timer1.Enabled = False
        'Stop Poofer timer
        TimerCancelESPMail.Enabled = False
        TimerCancelESPMail.Interval = My.Settings.PooferSpin

        DapiSpeak("Recovery Successful!", 5000)

    End Sub
#End Region

#Region "Main timer --> Tick"
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        If AutoActive = "Yes" Then

            ' lblTime holds a number as text. It is decremented and compared through implicit
            ' string and number conversion.
            lblTime.Text -= 1
            ' The checks use exact equality, so each one fires only on the tick where the label
            ' reaches that value.
            If lblTime.Text = 15 Then CheckSends()
            ' The spoken 5-to-1 countdown runs inside this one tick through Delay calls. The timer
            ' is stopped before the label is forced to 0.
            If lblTime.Text = 5 Then

                DapiSpeak("* Auto Countdown 5... *", 5000)
                Delay(1)
                DapiSpeak("* 4 *", 5000)
                Delay(1)
                DapiSpeak("* 3 *", 5000)
                Delay(1)
                DapiSpeak("* 2 *", 5000)
                Delay(1)
                DapiSpeak("* 1 *", 5000)
                Delay(1)
                Timer1.Stop()
                lblTime.Text = 0
                DapiSpeak("* Times Up! *", 5000)
                Delay(0.5)
                CheckSends2()

            End If

        Else

            lblTime.Text -= 1
            ' Without auto countdown the label only cycles. After reaching 0 it wraps back to
            ' AutoCountdown and nothing is checked.
            If lblTime.Text = -1 Then lblTime.Text = AutoCountdown

        End If


    End Sub
#End Region

#Region "Tools --> Settings --> Game Settings"
    Private Sub GameSettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GameSettingsToolStripMenuItem.Click
        Form3.ShowDialog()
    End Sub
#End Region

#Region "Right Click Menu --> Delete Player"
    Private Sub DeletePlayerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeletePlayerToolStripMenuItem.Click

        If ListView1.SelectedItems.Count < 1 Then

            Dim Message, Title As String
            Dim Response As DialogResult
            ' Define message.
            Message = "No player is selected to delete!"
            ' Define title.
            Title = "No Selected Player!"
            ' Display message.
            Response = MessageBox.Show(Message, Title, MessageBoxButtons.OK, _
              MessageBoxIcon.Exclamation)

        End If


        Dim Messagez, Titlez As String
        Dim Responsez As DialogResult

        ' With no selection the loop body never runs. The counts and the save file below are still
        ' rewritten.
        For Each item As ListViewItem In ListView1.SelectedItems

            ' Define message.
            Messagez = "Are you sure you want to delete " & item.Text & "?"

            ' Define title.
            Titlez = "Delete Player?"


            ' Display message.
            Responsez = MessageBox.Show(Messagez, Titlez, MessageBoxButtons.YesNo, MessageBoxIcon.Question)


            If Responsez = DialogResult.Yes Then

                item.Remove()
                ' The removed item still keeps its Text, so the name can be announced after
                ' Remove.
                DapiSpeak("x " & item.Text & " has been deleted from the game x", 5000)
                ' The player box and every marble picture are cleared, because the grid may have
                ' been showing the deleted player.
                txtPlayerName.Text = "Player"
                pic0.Image = Nothing
                pic1.Image = Nothing
                pic2.Image = Nothing
                pic3.Image = Nothing
                pic4.Image = Nothing
                pic00.Image = Nothing
                pic01.Image = Nothing
                pic02.Image = Nothing
                pic03.Image = Nothing
                pic04.Image = Nothing
                pic10.Image = Nothing
                pic11.Image = Nothing
                pic12.Image = Nothing
                pic13.Image = Nothing
                pic14.Image = Nothing
                pic20.Image = Nothing
                pic21.Image = Nothing
                pic22.Image = Nothing
                pic23.Image = Nothing
                pic24.Image = Nothing
                pic30.Image = Nothing
                pic31.Image = Nothing
                pic32.Image = Nothing
                pic33.Image = Nothing
                pic34.Image = Nothing
                pic40.Image = Nothing
                pic41.Image = Nothing
                pic42.Image = Nothing
                pic43.Image = Nothing
                pic44.Image = Nothing


            End If


        Next

        lblPlayers.Text = ListView1.Items.Count


        'Listview columns recovery
        ListView1.Columns(0).Text = "Players " & ListView1.Items.Count.ToString


        Try
            ' File.CreateText overwrites any existing save, so the file always holds only the
            ' players left in the list.
            Using sWrite As StreamWriter = File.CreateText(Application.StartupPath & "\Bump.lbu")
                Dim text As String = ""
                Dim line As String = ""
                For i As Integer = 0 To ListView1.Items.Count - 1
                    ' Create an instance of the ListViewitem class.
                    Dim lv As ListViewItem
                    lv = Me.ListView1.Items(i)

                    ' Each line writes subitems 0 to 14 joined by "|" with a trailing "|". Every item
                    ' needs at least 15 subitems, or the index throws and the message box below shows
                    ' the error.
                    text = lv.SubItems(0).Text & "|" & lv.SubItems(1).Text & "|" & lv.SubItems(2).Text & "|" & lv.SubItems(3).Text & "|" & lv.SubItems(4).Text & "|" & lv.SubItems(5).Text & "|" & lv.SubItems(6).Text & "|" & lv.SubItems(7).Text & "|" & lv.SubItems(8).Text & "|" & lv.SubItems(9).Text & "|" & lv.SubItems(10).Text & "|" & lv.SubItems(11).Text & "|" & lv.SubItems(12).Text & "|" & lv.SubItems(13).Text & "|" & lv.SubItems(14).Text & "|"
                    ' Lines are stored encrypted. Recover reads them back through DecryptSpin.
                    line = EncryptSpin(text)

                    sWrite.WriteLine(line)

                Next i
            End Using

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub
#End Region

#Region "View --> Always On Top"
    Private Sub AlwaysOnTopToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AlwaysOnTopToolStripMenuItem.Click

        ' The choice is saved immediately, so it survives a crash or a cancelled exit.
        If AlwaysOnTopToolStripMenuItem.Checked = False Then
            AlwaysOnTopToolStripMenuItem.Checked = True
            Me.TopMost = True
            My.Settings.AlwaysOnTop = "Yes"
            My.Settings.Save()
            Exit Sub
        Else
            AlwaysOnTopToolStripMenuItem.Checked = False
            Me.TopMost = False
            My.Settings.AlwaysOnTop = "No"
            My.Settings.Save()
            Exit Sub
        End If

    End Sub
#End Region

End Class
