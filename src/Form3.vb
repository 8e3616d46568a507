''' <summary>
''' A settings dialog that fills its controls from My.Settings on Load, and on Save writes each
''' value back to My.Settings, copies it into program-wide variables, and updates Form1's controls
''' directly before saving and closing. Cancel closes without writing anything, so any edits made in
''' the dialog are dropped.
''' </summary>
Public Class Form3

    Private Sub btnSaveSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveSettings.Click

        My.Settings.Rounds = NumericUpDownRounds.Value
        ' Each setting is stored twice, once in My.Settings to persist and once in the variable
        ' read at run time, so both assignments must change together.
        numRounds = NumericUpDownRounds.Value
        Form1.lblRounds.Text = numRounds
        My.Settings.TalkDelay = NumericUpDownTalkDelay.Value
        TalkDelay = NumericUpDownTalkDelay.Value
        My.Settings.ESPDelay = NumericUpDownESPDelay.Value
        ESPDelay = NumericUpDownESPDelay.Value
        My.Settings.PooferSpin = NumericUpDownPooferSpin.Value
        PooferSpin = NumericUpDownPooferSpin.Value
        ' PooferSpin also becomes the Form1 timer interval, which Windows Forms counts in
        ' milliseconds and which throws if set below 1.
        Form1.TimerCancelESPMail.Interval = NumericUpDownPooferSpin.Value
        My.Settings.TopNumPlayers = NumericUpDownTopPlayers.Value
        TopNumPlayers = NumericUpDownTopPlayers.Value
        My.Settings.AutoCount = NumericUpDownAutoCountdown.Value
        AutoCountdown = NumericUpDownAutoCountdown.Value

        My.Settings.AutoCountEnabled = ComboBoxAutoCountdown.Text
        AutoActive = ComboBoxAutoCountdown.Text

        My.Settings.TimerEnabled = ComboBoxTimerEnabled.Text
        ' Text other than "Yes" or "No" is still saved, but it leaves Form1's labels as they were.
        If ComboBoxTimerEnabled.Text = "Yes" Then
            Form1.lblTimer.Enabled = True
            Form1.lblTime.Enabled = True

        ElseIf ComboBoxTimerEnabled.Text = "No" Then
            Form1.lblTimer.Enabled = False
            Form1.lblTime.Enabled = False
        End If

        My.Settings.AlwaysOnTop = ComboBoxAlwaysOnTop.Text
        If ComboBoxAlwaysOnTop.Text = "Yes" Then
            Form1.TopMost = True
            Form1.AlwaysOnTopToolStripMenuItem.Checked = True
        ElseIf ComboBoxAlwaysOnTop.Text = "No" Then
            Form1.TopMost = False
            Form1.AlwaysOnTopToolStripMenuItem.Checked = False
        End If

        ' Pause and resume stays usable only while the auto countdown is "Yes", and any other text
        ' leaves the menu item unchanged.
        If AutoActive = "Yes" Then
            Form1.PauseAndResumeToolStripMenuItem.Enabled = True
        End If
        If AutoActive = "No" Then
            Form1.PauseAndResumeToolStripMenuItem.Enabled = False
        End If

        ' Without this call the new values would last only until the program exits.
        My.Settings.Save()
        Me.Close()
    End Sub

    Private Sub btnCancelSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelSettings.Click
        Me.Close()
    End Sub

    Private Sub Form3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        btnSaveSettings.Select()
        NumericUpDownRounds.Value = My.Settings.Rounds
        NumericUpDownTalkDelay.Value = My.Settings.TalkDelay
        NumericUpDownESPDelay.Value = My.Settings.ESPDelay
        NumericUpDownPooferSpin.Value = My.Settings.PooferSpin
        NumericUpDownTopPlayers.Value = My.Settings.TopNumPlayers
        NumericUpDownAutoCountdown.Value = My.Settings.AutoCount
        ' The combo text is set directly, so a stored string that is not in the list still shows.
        ComboBoxAutoCountdown.Text = My.Settings.AutoCountEnabled
        ComboBoxTimerEnabled.Text = My.Settings.TimerEnabled
        ComboBoxAlwaysOnTop.Text = My.Settings.AlwaysOnTop
    End Sub

End Class
