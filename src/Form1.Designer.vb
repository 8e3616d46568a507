Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.ContextMenuStrip3 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DeletePlayerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ReSendSpinToPlayerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReSendSpinsToAllPlayersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ESPPlayerToSendInResultsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.OverrideSelectedPlayerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.AddPlayerToTiebreakerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ListTopWinnersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListTopAndDPWinnersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.AddMonthlyScoresToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListMonthlyScoresToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteMonthlyScoresToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RecoverToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AlwaysOnTopToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.LargeWindowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SmallWindowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GameSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MacroSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.JackpotToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TiebreakerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutBumpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AboutBumpHosterToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.lblTime = New System.Windows.Forms.Label()
        Me.lblRounds = New System.Windows.Forms.Label()
        Me.lblRound = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblTimer = New System.Windows.Forms.Label()
        Me.btnMacro5 = New System.Windows.Forms.Button()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader15 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnMacro6 = New System.Windows.Forms.Button()
        Me.btnMacro4 = New System.Windows.Forms.Button()
        Me.btnMacro2 = New System.Windows.Forms.Button()
        Me.btnMacro3 = New System.Windows.Forms.Button()
        Me.btnMacro1 = New System.Windows.Forms.Button()
        Me.lblTitleRound = New System.Windows.Forms.Label()
        Me.btnListPlayers = New System.Windows.Forms.Button()
        Me.btnListScores = New System.Windows.Forms.Button()
        Me.btnDPWinners = New System.Windows.Forms.Button()
        Me.btnListBumps = New System.Windows.Forms.Button()
        Me.ContextMenuStrip4 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ListTotalBumpsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.ListRoundRainbowsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListTotalRainbowsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnCheckSends = New System.Windows.Forms.Button()
        Me.ContextMenuStrip6 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ESPToSendInResultsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OverrideCheckSendsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.PauseAndResumeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnNextRound = New System.Windows.Forms.Button()
        Me.btnGetRegisters = New System.Windows.Forms.Button()
        Me.btnAskForRegisters = New System.Windows.Forms.Button()
        Me.btnDPCaller = New System.Windows.Forms.Button()
        Me.btnStartGame = New System.Windows.Forms.Button()
        Me.btnListBullies = New System.Windows.Forms.Button()
        Me.ContextMenuStrip5 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ListTotalBulliesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ListBlacksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListTotalBlacksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnMacro8 = New System.Windows.Forms.Button()
        Me.btnMacro9 = New System.Windows.Forms.Button()
        Me.btnMacro7 = New System.Windows.Forms.Button()
        Me.txtPlayerName = New System.Windows.Forms.TextBox()
        Me.GroupBox_settings = New System.Windows.Forms.GroupBox()
        Me.lblPlayers = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ListView2 = New System.Windows.Forms.ListView()
        Me.ColumnHeader16 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader18 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.NamesToChange = New System.Windows.Forms.ListView()
        Me.NamesChanged = New System.Windows.Forms.ListView()
        Me.pic4 = New System.Windows.Forms.PictureBox()
        Me.pic3 = New System.Windows.Forms.PictureBox()
        Me.pic2 = New System.Windows.Forms.PictureBox()
        Me.pic1 = New System.Windows.Forms.PictureBox()
        Me.pic0 = New System.Windows.Forms.PictureBox()
        Me.pic44 = New System.Windows.Forms.PictureBox()
        Me.pic43 = New System.Windows.Forms.PictureBox()
        Me.pic42 = New System.Windows.Forms.PictureBox()
        Me.pic41 = New System.Windows.Forms.PictureBox()
        Me.pic40 = New System.Windows.Forms.PictureBox()
        Me.pic34 = New System.Windows.Forms.PictureBox()
        Me.pic33 = New System.Windows.Forms.PictureBox()
        Me.pic32 = New System.Windows.Forms.PictureBox()
        Me.pic31 = New System.Windows.Forms.PictureBox()
        Me.pic30 = New System.Windows.Forms.PictureBox()
        Me.pic24 = New System.Windows.Forms.PictureBox()
        Me.pic23 = New System.Windows.Forms.PictureBox()
        Me.pic22 = New System.Windows.Forms.PictureBox()
        Me.pic21 = New System.Windows.Forms.PictureBox()
        Me.pic20 = New System.Windows.Forms.PictureBox()
        Me.pic14 = New System.Windows.Forms.PictureBox()
        Me.pic13 = New System.Windows.Forms.PictureBox()
        Me.pic12 = New System.Windows.Forms.PictureBox()
        Me.pic11 = New System.Windows.Forms.PictureBox()
        Me.pic10 = New System.Windows.Forms.PictureBox()
        Me.pic04 = New System.Windows.Forms.PictureBox()
        Me.pic03 = New System.Windows.Forms.PictureBox()
        Me.pic02 = New System.Windows.Forms.PictureBox()
        Me.pic01 = New System.Windows.Forms.PictureBox()
        Me.pic00 = New System.Windows.Forms.PictureBox()
        Me.TimerCancelESPMail = New System.Windows.Forms.Timer(Me.components)
        Me.ContextMenuStrip3.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.ContextMenuStrip4.SuspendLayout()
        Me.ContextMenuStrip6.SuspendLayout()
        Me.ContextMenuStrip5.SuspendLayout()
        CType(Me.pic4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic00, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ContextMenuStrip3
        '
        Me.ContextMenuStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DeletePlayerToolStripMenuItem, Me.ToolStripSeparator1, Me.ReSendSpinToPlayerToolStripMenuItem, Me.ReSendSpinsToAllPlayersToolStripMenuItem, Me.ToolStripSeparator4, Me.ESPPlayerToSendInResultsToolStripMenuItem, Me.ToolStripSeparator5, Me.OverrideSelectedPlayerToolStripMenuItem, Me.ToolStripSeparator7, Me.AddPlayerToTiebreakerToolStripMenuItem})
        Me.ContextMenuStrip3.Name = "ContextMenuStrip3"
        Me.ContextMenuStrip3.Size = New System.Drawing.Size(225, 160)
        '
        'DeletePlayerToolStripMenuItem
        '
        Me.DeletePlayerToolStripMenuItem.Name = "DeletePlayerToolStripMenuItem"
        Me.DeletePlayerToolStripMenuItem.Size = New System.Drawing.Size(224, 22)
        Me.DeletePlayerToolStripMenuItem.Text = "Delete Player"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(221, 6)
        '
        'ReSendSpinToPlayerToolStripMenuItem
        '
        Me.ReSendSpinToPlayerToolStripMenuItem.Name = "ReSendSpinToPlayerToolStripMenuItem"
        Me.ReSendSpinToPlayerToolStripMenuItem.Size = New System.Drawing.Size(224, 22)
        Me.ReSendSpinToPlayerToolStripMenuItem.Text = "ReSend Spin to Player"
        '
        'ReSendSpinsToAllPlayersToolStripMenuItem
        '
        Me.ReSendSpinsToAllPlayersToolStripMenuItem.Name = "ReSendSpinsToAllPlayersToolStripMenuItem"
        Me.ReSendSpinsToAllPlayersToolStripMenuItem.Size = New System.Drawing.Size(224, 22)
        Me.ReSendSpinsToAllPlayersToolStripMenuItem.Text = "ReSend Spins to All Players"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(221, 6)
        '
        'ESPPlayerToSendInResultsToolStripMenuItem
        '
        Me.ESPPlayerToSendInResultsToolStripMenuItem.Name = "ESPPlayerToSendInResultsToolStripMenuItem"
        Me.ESPPlayerToSendInResultsToolStripMenuItem.Size = New System.Drawing.Size(224, 22)
        Me.ESPPlayerToSendInResultsToolStripMenuItem.Text = "ESP Player to Send in Results"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(221, 6)
        '
        'OverrideSelectedPlayerToolStripMenuItem
        '
        Me.OverrideSelectedPlayerToolStripMenuItem.Name = "OverrideSelectedPlayerToolStripMenuItem"
        Me.OverrideSelectedPlayerToolStripMenuItem.Size = New System.Drawing.Size(224, 22)
        Me.OverrideSelectedPlayerToolStripMenuItem.Text = "Override Selected Player"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(221, 6)
        '
        'AddPlayerToTiebreakerToolStripMenuItem
        '
        Me.AddPlayerToTiebreakerToolStripMenuItem.Name = "AddPlayerToTiebreakerToolStripMenuItem"
        Me.AddPlayerToTiebreakerToolStripMenuItem.Size = New System.Drawing.Size(224, 22)
        Me.AddPlayerToTiebreakerToolStripMenuItem.Text = "Add Player to Tiebreaker"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ListTopWinnersToolStripMenuItem, Me.ListTopAndDPWinnersToolStripMenuItem, Me.ToolStripSeparator9, Me.AddMonthlyScoresToolStripMenuItem, Me.ListMonthlyScoresToolStripMenuItem, Me.DeleteMonthlyScoresToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(204, 120)
        '
        'ListTopWinnersToolStripMenuItem
        '
        Me.ListTopWinnersToolStripMenuItem.Name = "ListTopWinnersToolStripMenuItem"
        Me.ListTopWinnersToolStripMenuItem.Size = New System.Drawing.Size(203, 22)
        Me.ListTopWinnersToolStripMenuItem.Text = "List Top Winners"
        '
        'ListTopAndDPWinnersToolStripMenuItem
        '
        Me.ListTopAndDPWinnersToolStripMenuItem.Name = "ListTopAndDPWinnersToolStripMenuItem"
        Me.ListTopAndDPWinnersToolStripMenuItem.Size = New System.Drawing.Size(203, 22)
        Me.ListTopAndDPWinnersToolStripMenuItem.Text = "List Top and DP Winners"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(200, 6)
        '
        'AddMonthlyScoresToolStripMenuItem
        '
        Me.AddMonthlyScoresToolStripMenuItem.Name = "AddMonthlyScoresToolStripMenuItem"
        Me.AddMonthlyScoresToolStripMenuItem.Size = New System.Drawing.Size(203, 22)
        Me.AddMonthlyScoresToolStripMenuItem.Text = "Add Monthly Scores"
        '
        'ListMonthlyScoresToolStripMenuItem
        '
        Me.ListMonthlyScoresToolStripMenuItem.Name = "ListMonthlyScoresToolStripMenuItem"
        Me.ListMonthlyScoresToolStripMenuItem.Size = New System.Drawing.Size(203, 22)
        Me.ListMonthlyScoresToolStripMenuItem.Text = "List Monthly Scores"
        '
        'DeleteMonthlyScoresToolStripMenuItem
        '
        Me.DeleteMonthlyScoresToolStripMenuItem.Name = "DeleteMonthlyScoresToolStripMenuItem"
        Me.DeleteMonthlyScoresToolStripMenuItem.Size = New System.Drawing.Size(203, 22)
        Me.DeleteMonthlyScoresToolStripMenuItem.Text = "Delete Monthly Scores"
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Location = New System.Drawing.Point(126, 295)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(95, 81)
        Me.RichTextBox1.TabIndex = 36
        Me.RichTextBox1.Text = ""
        Me.RichTextBox1.Visible = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.ViewToolStripMenuItem, Me.ToolsToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(390, 24)
        Me.MenuStrip1.TabIndex = 57
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RecoverToolStripMenuItem, Me.ToolStripSeparator8, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'RecoverToolStripMenuItem
        '
        Me.RecoverToolStripMenuItem.Name = "RecoverToolStripMenuItem"
        Me.RecoverToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.RecoverToolStripMenuItem.Text = "Recover"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(113, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'ViewToolStripMenuItem
        '
        Me.ViewToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AlwaysOnTopToolStripMenuItem, Me.ToolStripSeparator6, Me.LargeWindowToolStripMenuItem, Me.SmallWindowToolStripMenuItem})
        Me.ViewToolStripMenuItem.Name = "ViewToolStripMenuItem"
        Me.ViewToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.ViewToolStripMenuItem.Text = "View"
        '
        'AlwaysOnTopToolStripMenuItem
        '
        Me.AlwaysOnTopToolStripMenuItem.Name = "AlwaysOnTopToolStripMenuItem"
        Me.AlwaysOnTopToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.AlwaysOnTopToolStripMenuItem.Text = "Always on Top"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(149, 6)
        '
        'LargeWindowToolStripMenuItem
        '
        Me.LargeWindowToolStripMenuItem.Name = "LargeWindowToolStripMenuItem"
        Me.LargeWindowToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.LargeWindowToolStripMenuItem.Text = "Large Window"
        '
        'SmallWindowToolStripMenuItem
        '
        Me.SmallWindowToolStripMenuItem.Name = "SmallWindowToolStripMenuItem"
        Me.SmallWindowToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.SmallWindowToolStripMenuItem.Text = "Small Window"
        '
        'ToolsToolStripMenuItem
        '
        Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GameSettingsToolStripMenuItem, Me.MacroSettingsToolStripMenuItem, Me.ToolStripSeparator3, Me.JackpotToolStripMenuItem, Me.TiebreakerToolStripMenuItem})
        Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        Me.ToolsToolStripMenuItem.Size = New System.Drawing.Size(48, 20)
        Me.ToolsToolStripMenuItem.Text = "Tools"
        '
        'GameSettingsToolStripMenuItem
        '
        Me.GameSettingsToolStripMenuItem.Name = "GameSettingsToolStripMenuItem"
        Me.GameSettingsToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.GameSettingsToolStripMenuItem.Text = "Game Settings..."
        '
        'MacroSettingsToolStripMenuItem
        '
        Me.MacroSettingsToolStripMenuItem.Name = "MacroSettingsToolStripMenuItem"
        Me.MacroSettingsToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.MacroSettingsToolStripMenuItem.Text = "Macro Settings..."
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(159, 6)
        '
        'JackpotToolStripMenuItem
        '
        Me.JackpotToolStripMenuItem.Name = "JackpotToolStripMenuItem"
        Me.JackpotToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.JackpotToolStripMenuItem.Text = "Jackpot..."
        '
        'TiebreakerToolStripMenuItem
        '
        Me.TiebreakerToolStripMenuItem.Name = "TiebreakerToolStripMenuItem"
        Me.TiebreakerToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.TiebreakerToolStripMenuItem.Text = "Tiebreaker..."
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutBumpToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'AboutBumpToolStripMenuItem
        '
        Me.AboutBumpToolStripMenuItem.Name = "AboutBumpToolStripMenuItem"
        Me.AboutBumpToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.AboutBumpToolStripMenuItem.Text = "About Bump..."
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 5000
        Me.ToolTip1.InitialDelay = 500
        Me.ToolTip1.ReshowDelay = 100
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.ContextMenuStrip = Me.ContextMenuStrip2
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "Bump Hoster"
        Me.NotifyIcon1.Visible = True
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutBumpHosterToolStripMenuItem1, Me.ToolStripSeparator10, Me.ExitToolStripMenuItem2})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(152, 54)
        '
        'AboutBumpHosterToolStripMenuItem1
        '
        Me.AboutBumpHosterToolStripMenuItem1.Name = "AboutBumpHosterToolStripMenuItem1"
        Me.AboutBumpHosterToolStripMenuItem1.Size = New System.Drawing.Size(151, 22)
        Me.AboutBumpHosterToolStripMenuItem1.Text = "About Bump..."
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(148, 6)
        '
        'ExitToolStripMenuItem2
        '
        Me.ExitToolStripMenuItem2.Name = "ExitToolStripMenuItem2"
        Me.ExitToolStripMenuItem2.Size = New System.Drawing.Size(151, 22)
        Me.ExitToolStripMenuItem2.Text = "Exit"
        '
        'lblTime
        '
        Me.lblTime.BackColor = System.Drawing.SystemColors.Window
        Me.lblTime.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTime.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblTime.Location = New System.Drawing.Point(199, 391)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(21, 15)
        Me.lblTime.TabIndex = 102
        Me.lblTime.Text = "0"
        Me.lblTime.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblRounds
        '
        Me.lblRounds.BackColor = System.Drawing.SystemColors.Window
        Me.lblRounds.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRounds.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblRounds.Location = New System.Drawing.Point(93, 391)
        Me.lblRounds.Name = "lblRounds"
        Me.lblRounds.Size = New System.Drawing.Size(21, 15)
        Me.lblRounds.TabIndex = 104
        Me.lblRounds.Text = "25"
        Me.lblRounds.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblRound
        '
        Me.lblRound.BackColor = System.Drawing.SystemColors.Window
        Me.lblRound.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRound.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblRound.Location = New System.Drawing.Point(56, 391)
        Me.lblRound.Name = "lblRound"
        Me.lblRound.Size = New System.Drawing.Size(21, 15)
        Me.lblRound.TabIndex = 105
        Me.lblRound.Text = "0"
        Me.lblRound.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(78, 391)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(16, 13)
        Me.Label4.TabIndex = 103
        Me.Label4.Text = "of"
        '
        'lblTimer
        '
        Me.lblTimer.AutoSize = True
        Me.lblTimer.Location = New System.Drawing.Point(167, 391)
        Me.lblTimer.Name = "lblTimer"
        Me.lblTimer.Size = New System.Drawing.Size(33, 13)
        Me.lblTimer.TabIndex = 101
        Me.lblTimer.Text = "Timer"
        '
        'btnMacro5
        '
        Me.btnMacro5.Location = New System.Drawing.Point(159, 324)
        Me.btnMacro5.Name = "btnMacro5"
        Me.btnMacro5.Size = New System.Drawing.Size(29, 23)
        Me.btnMacro5.TabIndex = 98
        Me.btnMacro5.Text = "5"
        Me.btnMacro5.UseVisualStyleBackColor = True
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader13, Me.ColumnHeader14, Me.ColumnHeader15})
        Me.ListView1.ContextMenuStrip = Me.ContextMenuStrip3
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.Location = New System.Drawing.Point(-1, 23)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(393, 146)
        Me.ListView1.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.ListView1.TabIndex = 106
        Me.ListView1.TabStop = False
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Players"
        Me.ColumnHeader1.Width = 120
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Bumps"
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader2.Width = 54
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Points"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader3.Width = 55
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Rnd"
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader4.Width = 0
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Spin"
        Me.ColumnHeader5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader5.Width = 0
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "RBow"
        Me.ColumnHeader6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader6.Width = 51
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Black"
        Me.ColumnHeader7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader7.Width = 49
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Bully"
        Me.ColumnHeader8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader8.Width = 45
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "TF"
        Me.ColumnHeader9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader9.Width = 0
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "RBow"
        Me.ColumnHeader10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader10.Width = 0
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "RBumps"
        Me.ColumnHeader11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader11.Width = 0
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "RBully"
        Me.ColumnHeader12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader12.Width = 0
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "RBlk"
        Me.ColumnHeader13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader13.Width = 0
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "SmBoard"
        Me.ColumnHeader14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader14.Width = 0
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "EncryptSpin"
        Me.ColumnHeader15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader15.Width = 0
        '
        'btnMacro6
        '
        Me.btnMacro6.Location = New System.Drawing.Point(193, 324)
        Me.btnMacro6.Name = "btnMacro6"
        Me.btnMacro6.Size = New System.Drawing.Size(28, 23)
        Me.btnMacro6.TabIndex = 99
        Me.btnMacro6.Text = "6"
        Me.btnMacro6.UseVisualStyleBackColor = True
        '
        'btnMacro4
        '
        Me.btnMacro4.Location = New System.Drawing.Point(126, 324)
        Me.btnMacro4.Name = "btnMacro4"
        Me.btnMacro4.Size = New System.Drawing.Size(28, 23)
        Me.btnMacro4.TabIndex = 97
        Me.btnMacro4.Text = "4"
        Me.btnMacro4.UseVisualStyleBackColor = True
        '
        'btnMacro2
        '
        Me.btnMacro2.Location = New System.Drawing.Point(159, 295)
        Me.btnMacro2.Name = "btnMacro2"
        Me.btnMacro2.Size = New System.Drawing.Size(29, 23)
        Me.btnMacro2.TabIndex = 95
        Me.btnMacro2.Text = "2"
        Me.btnMacro2.UseVisualStyleBackColor = True
        '
        'btnMacro3
        '
        Me.btnMacro3.Location = New System.Drawing.Point(193, 295)
        Me.btnMacro3.Name = "btnMacro3"
        Me.btnMacro3.Size = New System.Drawing.Size(28, 23)
        Me.btnMacro3.TabIndex = 96
        Me.btnMacro3.Text = "3"
        Me.btnMacro3.UseVisualStyleBackColor = True
        '
        'btnMacro1
        '
        Me.btnMacro1.Location = New System.Drawing.Point(126, 295)
        Me.btnMacro1.Name = "btnMacro1"
        Me.btnMacro1.Size = New System.Drawing.Size(28, 23)
        Me.btnMacro1.TabIndex = 94
        Me.btnMacro1.Text = "1"
        Me.btnMacro1.UseVisualStyleBackColor = True
        '
        'lblTitleRound
        '
        Me.lblTitleRound.AutoSize = True
        Me.lblTitleRound.Location = New System.Drawing.Point(18, 391)
        Me.lblTitleRound.Name = "lblTitleRound"
        Me.lblTitleRound.Size = New System.Drawing.Size(39, 13)
        Me.lblTitleRound.TabIndex = 100
        Me.lblTitleRound.Text = "Round"
        '
        'btnListPlayers
        '
        Me.btnListPlayers.Location = New System.Drawing.Point(126, 266)
        Me.btnListPlayers.Name = "btnListPlayers"
        Me.btnListPlayers.Size = New System.Drawing.Size(95, 23)
        Me.btnListPlayers.TabIndex = 93
        Me.btnListPlayers.Text = "List Players"
        Me.btnListPlayers.UseVisualStyleBackColor = True
        '
        'btnListScores
        '
        Me.btnListScores.ContextMenuStrip = Me.ContextMenuStrip1
        Me.btnListScores.Location = New System.Drawing.Point(126, 237)
        Me.btnListScores.Name = "btnListScores"
        Me.btnListScores.Size = New System.Drawing.Size(95, 23)
        Me.btnListScores.TabIndex = 92
        Me.btnListScores.Text = "List Scores"
        Me.btnListScores.UseVisualStyleBackColor = True
        '
        'btnDPWinners
        '
        Me.btnDPWinners.Location = New System.Drawing.Point(126, 208)
        Me.btnDPWinners.Name = "btnDPWinners"
        Me.btnDPWinners.Size = New System.Drawing.Size(95, 23)
        Me.btnDPWinners.TabIndex = 91
        Me.btnDPWinners.Text = "DP Winners"
        Me.btnDPWinners.UseVisualStyleBackColor = True
        '
        'btnListBumps
        '
        Me.btnListBumps.ContextMenuStrip = Me.ContextMenuStrip4
        Me.btnListBumps.Location = New System.Drawing.Point(21, 353)
        Me.btnListBumps.Name = "btnListBumps"
        Me.btnListBumps.Size = New System.Drawing.Size(95, 23)
        Me.btnListBumps.TabIndex = 89
        Me.btnListBumps.Text = "List Bumps"
        Me.btnListBumps.UseVisualStyleBackColor = True
        '
        'ContextMenuStrip4
        '
        Me.ContextMenuStrip4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ListTotalBumpsToolStripMenuItem, Me.ToolStripSeparator11, Me.ListRoundRainbowsToolStripMenuItem, Me.ListTotalRainbowsToolStripMenuItem1})
        Me.ContextMenuStrip4.Name = "ContextMenuStrip4"
        Me.ContextMenuStrip4.Size = New System.Drawing.Size(177, 76)
        '
        'ListTotalBumpsToolStripMenuItem
        '
        Me.ListTotalBumpsToolStripMenuItem.Name = "ListTotalBumpsToolStripMenuItem"
        Me.ListTotalBumpsToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.ListTotalBumpsToolStripMenuItem.Text = "List Total Bumps"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(173, 6)
        '
        'ListRoundRainbowsToolStripMenuItem
        '
        Me.ListRoundRainbowsToolStripMenuItem.Name = "ListRoundRainbowsToolStripMenuItem"
        Me.ListRoundRainbowsToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.ListRoundRainbowsToolStripMenuItem.Text = "List Rainbows"
        '
        'ListTotalRainbowsToolStripMenuItem1
        '
        Me.ListTotalRainbowsToolStripMenuItem1.Name = "ListTotalRainbowsToolStripMenuItem1"
        Me.ListTotalRainbowsToolStripMenuItem1.Size = New System.Drawing.Size(176, 22)
        Me.ListTotalRainbowsToolStripMenuItem1.Text = "List Total Rainbows"
        '
        'btnCheckSends
        '
        Me.btnCheckSends.ContextMenuStrip = Me.ContextMenuStrip6
        Me.btnCheckSends.Location = New System.Drawing.Point(21, 295)
        Me.btnCheckSends.Name = "btnCheckSends"
        Me.btnCheckSends.Size = New System.Drawing.Size(95, 23)
        Me.btnCheckSends.TabIndex = 88
        Me.btnCheckSends.Text = "Check Sends"
        Me.btnCheckSends.UseVisualStyleBackColor = True
        '
        'ContextMenuStrip6
        '
        Me.ContextMenuStrip6.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ESPToSendInResultsToolStripMenuItem, Me.OverrideCheckSendsToolStripMenuItem1, Me.ToolStripSeparator12, Me.PauseAndResumeToolStripMenuItem})
        Me.ContextMenuStrip6.Name = "ContextMenuStrip6"
        Me.ContextMenuStrip6.Size = New System.Drawing.Size(190, 76)
        '
        'ESPToSendInResultsToolStripMenuItem
        '
        Me.ESPToSendInResultsToolStripMenuItem.Name = "ESPToSendInResultsToolStripMenuItem"
        Me.ESPToSendInResultsToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.ESPToSendInResultsToolStripMenuItem.Text = "ESP to Send in Results"
        '
        'OverrideCheckSendsToolStripMenuItem1
        '
        Me.OverrideCheckSendsToolStripMenuItem1.Name = "OverrideCheckSendsToolStripMenuItem1"
        Me.OverrideCheckSendsToolStripMenuItem1.Size = New System.Drawing.Size(189, 22)
        Me.OverrideCheckSendsToolStripMenuItem1.Text = "Override Check Sends"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(186, 6)
        '
        'PauseAndResumeToolStripMenuItem
        '
        Me.PauseAndResumeToolStripMenuItem.Name = "PauseAndResumeToolStripMenuItem"
        Me.PauseAndResumeToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.PauseAndResumeToolStripMenuItem.Text = "Pause and Resume"
        '
        'btnNextRound
        '
        Me.btnNextRound.Location = New System.Drawing.Point(21, 266)
        Me.btnNextRound.Name = "btnNextRound"
        Me.btnNextRound.Size = New System.Drawing.Size(95, 23)
        Me.btnNextRound.TabIndex = 87
        Me.btnNextRound.Text = "New Round"
        Me.btnNextRound.UseVisualStyleBackColor = True
        '
        'btnGetRegisters
        '
        Me.btnGetRegisters.Location = New System.Drawing.Point(21, 237)
        Me.btnGetRegisters.Name = "btnGetRegisters"
        Me.btnGetRegisters.Size = New System.Drawing.Size(95, 23)
        Me.btnGetRegisters.TabIndex = 86
        Me.btnGetRegisters.Text = "Get Registers"
        Me.btnGetRegisters.UseVisualStyleBackColor = True
        '
        'btnAskForRegisters
        '
        Me.btnAskForRegisters.Location = New System.Drawing.Point(21, 208)
        Me.btnAskForRegisters.Name = "btnAskForRegisters"
        Me.btnAskForRegisters.Size = New System.Drawing.Size(95, 23)
        Me.btnAskForRegisters.TabIndex = 85
        Me.btnAskForRegisters.Text = "Ask for Registers"
        Me.btnAskForRegisters.UseVisualStyleBackColor = True
        '
        'btnDPCaller
        '
        Me.btnDPCaller.Location = New System.Drawing.Point(126, 179)
        Me.btnDPCaller.Name = "btnDPCaller"
        Me.btnDPCaller.Size = New System.Drawing.Size(95, 23)
        Me.btnDPCaller.TabIndex = 90
        Me.btnDPCaller.Text = "DP Caller"
        Me.btnDPCaller.UseVisualStyleBackColor = True
        '
        'btnStartGame
        '
        Me.btnStartGame.Location = New System.Drawing.Point(21, 179)
        Me.btnStartGame.Name = "btnStartGame"
        Me.btnStartGame.Size = New System.Drawing.Size(95, 23)
        Me.btnStartGame.TabIndex = 84
        Me.btnStartGame.Text = "Start Game"
        Me.btnStartGame.UseVisualStyleBackColor = True
        '
        'btnListBullies
        '
        Me.btnListBullies.ContextMenuStrip = Me.ContextMenuStrip5
        Me.btnListBullies.Location = New System.Drawing.Point(21, 324)
        Me.btnListBullies.Name = "btnListBullies"
        Me.btnListBullies.Size = New System.Drawing.Size(95, 23)
        Me.btnListBullies.TabIndex = 107
        Me.btnListBullies.Text = "List Bullies"
        Me.btnListBullies.UseVisualStyleBackColor = True
        '
        'ContextMenuStrip5
        '
        Me.ContextMenuStrip5.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ListTotalBulliesToolStripMenuItem, Me.ToolStripSeparator2, Me.ListBlacksToolStripMenuItem, Me.ListTotalBlacksToolStripMenuItem})
        Me.ContextMenuStrip5.Name = "ContextMenuStrip5"
        Me.ContextMenuStrip5.Size = New System.Drawing.Size(160, 76)
        '
        'ListTotalBulliesToolStripMenuItem
        '
        Me.ListTotalBulliesToolStripMenuItem.Name = "ListTotalBulliesToolStripMenuItem"
        Me.ListTotalBulliesToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.ListTotalBulliesToolStripMenuItem.Text = "List Total Bullies"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(156, 6)
        '
        'ListBlacksToolStripMenuItem
        '
        Me.ListBlacksToolStripMenuItem.Name = "ListBlacksToolStripMenuItem"
        Me.ListBlacksToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.ListBlacksToolStripMenuItem.Text = "List Blacks"
        '
        'ListTotalBlacksToolStripMenuItem
        '
        Me.ListTotalBlacksToolStripMenuItem.Name = "ListTotalBlacksToolStripMenuItem"
        Me.ListTotalBlacksToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.ListTotalBlacksToolStripMenuItem.Text = "List Total Blacks"
        '
        'btnMacro8
        '
        Me.btnMacro8.Location = New System.Drawing.Point(159, 353)
        Me.btnMacro8.Name = "btnMacro8"
        Me.btnMacro8.Size = New System.Drawing.Size(29, 23)
        Me.btnMacro8.TabIndex = 101
        Me.btnMacro8.Text = "8"
        Me.btnMacro8.UseVisualStyleBackColor = True
        '
        'btnMacro9
        '
        Me.btnMacro9.Location = New System.Drawing.Point(193, 353)
        Me.btnMacro9.Name = "btnMacro9"
        Me.btnMacro9.Size = New System.Drawing.Size(28, 23)
        Me.btnMacro9.TabIndex = 102
        Me.btnMacro9.Text = "9"
        Me.btnMacro9.UseVisualStyleBackColor = True
        '
        'btnMacro7
        '
        Me.btnMacro7.Location = New System.Drawing.Point(126, 353)
        Me.btnMacro7.Name = "btnMacro7"
        Me.btnMacro7.Size = New System.Drawing.Size(28, 23)
        Me.btnMacro7.TabIndex = 100
        Me.btnMacro7.Text = "7"
        Me.btnMacro7.UseVisualStyleBackColor = True
        '
        'txtPlayerName
        '
        Me.txtPlayerName.BackColor = System.Drawing.SystemColors.Window
        Me.txtPlayerName.Location = New System.Drawing.Point(243, 349)
        Me.txtPlayerName.MaxLength = 50
        Me.txtPlayerName.Name = "txtPlayerName"
        Me.txtPlayerName.ReadOnly = True
        Me.txtPlayerName.Size = New System.Drawing.Size(125, 20)
        Me.txtPlayerName.TabIndex = 200
        Me.txtPlayerName.Text = "Player"
        Me.txtPlayerName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtPlayerName.WordWrap = False
        '
        'GroupBox_settings
        '
        Me.GroupBox_settings.Location = New System.Drawing.Point(242, 12)
        Me.GroupBox_settings.Name = "GroupBox_settings"
        Me.GroupBox_settings.Size = New System.Drawing.Size(150, 409)
        Me.GroupBox_settings.TabIndex = 201
        Me.GroupBox_settings.TabStop = False
        Me.GroupBox_settings.Visible = False
        '
        'lblPlayers
        '
        Me.lblPlayers.BackColor = System.Drawing.SystemColors.Window
        Me.lblPlayers.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPlayers.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblPlayers.Location = New System.Drawing.Point(346, 391)
        Me.lblPlayers.Name = "lblPlayers"
        Me.lblPlayers.Size = New System.Drawing.Size(21, 15)
        Me.lblPlayers.TabIndex = 203
        Me.lblPlayers.Text = "0"
        Me.lblPlayers.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(279, 391)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(68, 13)
        Me.Label2.TabIndex = 202
        Me.Label2.Text = "Total Players"
        '
        'ListView2
        '
        Me.ListView2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader16, Me.ColumnHeader18})
        Me.ListView2.ContextMenuStrip = Me.ContextMenuStrip3
        Me.ListView2.FullRowSelect = True
        Me.ListView2.GridLines = True
        Me.ListView2.Location = New System.Drawing.Point(384, 180)
        Me.ListView2.MultiSelect = False
        Me.ListView2.Name = "ListView2"
        Me.ListView2.Size = New System.Drawing.Size(196, 121)
        Me.ListView2.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.ListView2.TabIndex = 204
        Me.ListView2.TabStop = False
        Me.ListView2.UseCompatibleStateImageBehavior = False
        Me.ListView2.View = System.Windows.Forms.View.Details
        Me.ListView2.Visible = False
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "Players"
        Me.ColumnHeader16.Width = 120
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = "Points"
        Me.ColumnHeader18.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader18.Width = 55
        '
        'NamesToChange
        '
        Me.NamesToChange.Location = New System.Drawing.Point(384, 363)
        Me.NamesToChange.Name = "NamesToChange"
        Me.NamesToChange.Size = New System.Drawing.Size(50, 50)
        Me.NamesToChange.TabIndex = 206
        Me.NamesToChange.UseCompatibleStateImageBehavior = False
        Me.NamesToChange.Visible = False
        '
        'NamesChanged
        '
        Me.NamesChanged.Location = New System.Drawing.Point(384, 307)
        Me.NamesChanged.Name = "NamesChanged"
        Me.NamesChanged.Size = New System.Drawing.Size(50, 50)
        Me.NamesChanged.TabIndex = 205
        Me.NamesChanged.UseCompatibleStateImageBehavior = False
        Me.NamesChanged.Visible = False
        '
        'pic4
        '
        Me.pic4.BackColor = System.Drawing.SystemColors.Window
        Me.pic4.Image = My.Resources.Resources.purpleMarble
        Me.pic4.Location = New System.Drawing.Point(343, 314)
        Me.pic4.Name = "pic4"
        Me.pic4.Size = New System.Drawing.Size(25, 25)
        Me.pic4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic4.TabIndex = 199
        Me.pic4.TabStop = False
        '
        'pic3
        '
        Me.pic3.BackColor = System.Drawing.SystemColors.Window
        Me.pic3.Image = My.Resources.Resources.blueMarble
        Me.pic3.Location = New System.Drawing.Point(318, 314)
        Me.pic3.Name = "pic3"
        Me.pic3.Size = New System.Drawing.Size(25, 25)
        Me.pic3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic3.TabIndex = 198
        Me.pic3.TabStop = False
        '
        'pic2
        '
        Me.pic2.BackColor = System.Drawing.SystemColors.Window
        Me.pic2.Image = My.Resources.Resources.greenMarble
        Me.pic2.Location = New System.Drawing.Point(293, 314)
        Me.pic2.Name = "pic2"
        Me.pic2.Size = New System.Drawing.Size(25, 25)
        Me.pic2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic2.TabIndex = 197
        Me.pic2.TabStop = False
        '
        'pic1
        '
        Me.pic1.BackColor = System.Drawing.SystemColors.Window
        Me.pic1.Image = My.Resources.Resources.yellowMarble
        Me.pic1.Location = New System.Drawing.Point(268, 314)
        Me.pic1.Name = "pic1"
        Me.pic1.Size = New System.Drawing.Size(25, 25)
        Me.pic1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic1.TabIndex = 196
        Me.pic1.TabStop = False
        '
        'pic0
        '
        Me.pic0.BackColor = System.Drawing.SystemColors.Window
        Me.pic0.Image = My.Resources.Resources.redMarble
        Me.pic0.Location = New System.Drawing.Point(243, 314)
        Me.pic0.Name = "pic0"
        Me.pic0.Size = New System.Drawing.Size(25, 25)
        Me.pic0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic0.TabIndex = 195
        Me.pic0.TabStop = False
        '
        'pic44
        '
        Me.pic44.BackColor = System.Drawing.SystemColors.Window
        Me.pic44.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic44.Location = New System.Drawing.Point(343, 280)
        Me.pic44.Name = "pic44"
        Me.pic44.Size = New System.Drawing.Size(25, 25)
        Me.pic44.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic44.TabIndex = 194
        Me.pic44.TabStop = False
        '
        'pic43
        '
        Me.pic43.BackColor = System.Drawing.SystemColors.Window
        Me.pic43.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic43.Location = New System.Drawing.Point(318, 280)
        Me.pic43.Name = "pic43"
        Me.pic43.Size = New System.Drawing.Size(25, 25)
        Me.pic43.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic43.TabIndex = 193
        Me.pic43.TabStop = False
        '
        'pic42
        '
        Me.pic42.BackColor = System.Drawing.SystemColors.Window
        Me.pic42.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic42.Location = New System.Drawing.Point(293, 280)
        Me.pic42.Name = "pic42"
        Me.pic42.Size = New System.Drawing.Size(25, 25)
        Me.pic42.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic42.TabIndex = 192
        Me.pic42.TabStop = False
        '
        'pic41
        '
        Me.pic41.BackColor = System.Drawing.SystemColors.Window
        Me.pic41.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic41.Location = New System.Drawing.Point(268, 280)
        Me.pic41.Name = "pic41"
        Me.pic41.Size = New System.Drawing.Size(25, 25)
        Me.pic41.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic41.TabIndex = 191
        Me.pic41.TabStop = False
        '
        'pic40
        '
        Me.pic40.BackColor = System.Drawing.SystemColors.Window
        Me.pic40.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic40.Location = New System.Drawing.Point(243, 280)
        Me.pic40.Name = "pic40"
        Me.pic40.Size = New System.Drawing.Size(25, 25)
        Me.pic40.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic40.TabIndex = 190
        Me.pic40.TabStop = False
        '
        'pic34
        '
        Me.pic34.BackColor = System.Drawing.SystemColors.Window
        Me.pic34.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic34.Location = New System.Drawing.Point(343, 255)
        Me.pic34.Name = "pic34"
        Me.pic34.Size = New System.Drawing.Size(25, 25)
        Me.pic34.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic34.TabIndex = 189
        Me.pic34.TabStop = False
        '
        'pic33
        '
        Me.pic33.BackColor = System.Drawing.SystemColors.Window
        Me.pic33.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic33.Location = New System.Drawing.Point(318, 255)
        Me.pic33.Name = "pic33"
        Me.pic33.Size = New System.Drawing.Size(25, 25)
        Me.pic33.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic33.TabIndex = 188
        Me.pic33.TabStop = False
        '
        'pic32
        '
        Me.pic32.BackColor = System.Drawing.SystemColors.Window
        Me.pic32.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic32.Location = New System.Drawing.Point(293, 255)
        Me.pic32.Name = "pic32"
        Me.pic32.Size = New System.Drawing.Size(25, 25)
        Me.pic32.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic32.TabIndex = 187
        Me.pic32.TabStop = False
        '
        'pic31
        '
        Me.pic31.BackColor = System.Drawing.SystemColors.Window
        Me.pic31.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic31.Location = New System.Drawing.Point(268, 255)
        Me.pic31.Name = "pic31"
        Me.pic31.Size = New System.Drawing.Size(25, 25)
        Me.pic31.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic31.TabIndex = 186
        Me.pic31.TabStop = False
        '
        'pic30
        '
        Me.pic30.BackColor = System.Drawing.SystemColors.Window
        Me.pic30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic30.Location = New System.Drawing.Point(243, 255)
        Me.pic30.Name = "pic30"
        Me.pic30.Size = New System.Drawing.Size(25, 25)
        Me.pic30.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic30.TabIndex = 185
        Me.pic30.TabStop = False
        '
        'pic24
        '
        Me.pic24.BackColor = System.Drawing.SystemColors.Window
        Me.pic24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic24.Location = New System.Drawing.Point(343, 230)
        Me.pic24.Name = "pic24"
        Me.pic24.Size = New System.Drawing.Size(25, 25)
        Me.pic24.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic24.TabIndex = 184
        Me.pic24.TabStop = False
        '
        'pic23
        '
        Me.pic23.BackColor = System.Drawing.SystemColors.Window
        Me.pic23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic23.Location = New System.Drawing.Point(318, 230)
        Me.pic23.Name = "pic23"
        Me.pic23.Size = New System.Drawing.Size(25, 25)
        Me.pic23.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic23.TabIndex = 183
        Me.pic23.TabStop = False
        '
        'pic22
        '
        Me.pic22.BackColor = System.Drawing.SystemColors.Window
        Me.pic22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic22.Location = New System.Drawing.Point(293, 230)
        Me.pic22.Name = "pic22"
        Me.pic22.Size = New System.Drawing.Size(25, 25)
        Me.pic22.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic22.TabIndex = 182
        Me.pic22.TabStop = False
        '
        'pic21
        '
        Me.pic21.BackColor = System.Drawing.SystemColors.Window
        Me.pic21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic21.Location = New System.Drawing.Point(268, 230)
        Me.pic21.Name = "pic21"
        Me.pic21.Size = New System.Drawing.Size(25, 25)
        Me.pic21.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic21.TabIndex = 181
        Me.pic21.TabStop = False
        '
        'pic20
        '
        Me.pic20.BackColor = System.Drawing.SystemColors.Window
        Me.pic20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic20.Location = New System.Drawing.Point(243, 230)
        Me.pic20.Name = "pic20"
        Me.pic20.Size = New System.Drawing.Size(25, 25)
        Me.pic20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic20.TabIndex = 180
        Me.pic20.TabStop = False
        '
        'pic14
        '
        Me.pic14.BackColor = System.Drawing.SystemColors.Window
        Me.pic14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic14.Location = New System.Drawing.Point(343, 205)
        Me.pic14.Name = "pic14"
        Me.pic14.Size = New System.Drawing.Size(25, 25)
        Me.pic14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic14.TabIndex = 179
        Me.pic14.TabStop = False
        '
        'pic13
        '
        Me.pic13.BackColor = System.Drawing.SystemColors.Window
        Me.pic13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic13.Location = New System.Drawing.Point(318, 205)
        Me.pic13.Name = "pic13"
        Me.pic13.Size = New System.Drawing.Size(25, 25)
        Me.pic13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic13.TabIndex = 178
        Me.pic13.TabStop = False
        '
        'pic12
        '
        Me.pic12.BackColor = System.Drawing.SystemColors.Window
        Me.pic12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic12.Location = New System.Drawing.Point(293, 205)
        Me.pic12.Name = "pic12"
        Me.pic12.Size = New System.Drawing.Size(25, 25)
        Me.pic12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic12.TabIndex = 177
        Me.pic12.TabStop = False
        '
        'pic11
        '
        Me.pic11.BackColor = System.Drawing.SystemColors.Window
        Me.pic11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic11.Location = New System.Drawing.Point(268, 205)
        Me.pic11.Name = "pic11"
        Me.pic11.Size = New System.Drawing.Size(25, 25)
        Me.pic11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic11.TabIndex = 176
        Me.pic11.TabStop = False
        '
        'pic10
        '
        Me.pic10.BackColor = System.Drawing.SystemColors.Window
        Me.pic10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic10.Location = New System.Drawing.Point(243, 205)
        Me.pic10.Name = "pic10"
        Me.pic10.Size = New System.Drawing.Size(25, 25)
        Me.pic10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic10.TabIndex = 175
        Me.pic10.TabStop = False
        '
        'pic04
        '
        Me.pic04.BackColor = System.Drawing.SystemColors.Window
        Me.pic04.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic04.Location = New System.Drawing.Point(343, 180)
        Me.pic04.Name = "pic04"
        Me.pic04.Size = New System.Drawing.Size(25, 25)
        Me.pic04.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic04.TabIndex = 174
        Me.pic04.TabStop = False
        '
        'pic03
        '
        Me.pic03.BackColor = System.Drawing.SystemColors.Window
        Me.pic03.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic03.Location = New System.Drawing.Point(318, 180)
        Me.pic03.Name = "pic03"
        Me.pic03.Size = New System.Drawing.Size(25, 25)
        Me.pic03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic03.TabIndex = 173
        Me.pic03.TabStop = False
        '
        'pic02
        '
        Me.pic02.BackColor = System.Drawing.SystemColors.Window
        Me.pic02.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic02.Location = New System.Drawing.Point(293, 180)
        Me.pic02.Name = "pic02"
        Me.pic02.Size = New System.Drawing.Size(25, 25)
        Me.pic02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic02.TabIndex = 172
        Me.pic02.TabStop = False
        '
        'pic01
        '
        Me.pic01.BackColor = System.Drawing.SystemColors.Window
        Me.pic01.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic01.Location = New System.Drawing.Point(268, 180)
        Me.pic01.Name = "pic01"
        Me.pic01.Size = New System.Drawing.Size(25, 25)
        Me.pic01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic01.TabIndex = 171
        Me.pic01.TabStop = False
        '
        'pic00
        '
        Me.pic00.BackColor = System.Drawing.SystemColors.Window
        Me.pic00.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic00.Location = New System.Drawing.Point(243, 180)
        Me.pic00.Name = "pic00"
        Me.pic00.Size = New System.Drawing.Size(25, 25)
        Me.pic00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic00.TabIndex = 170
        Me.pic00.TabStop = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(390, 416)
        Me.Controls.Add(Me.NamesToChange)
        Me.Controls.Add(Me.NamesChanged)
        Me.Controls.Add(Me.ListView2)
        Me.Controls.Add(Me.lblPlayers)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtPlayerName)
        Me.Controls.Add(Me.pic4)
        Me.Controls.Add(Me.pic3)
        Me.Controls.Add(Me.pic2)
        Me.Controls.Add(Me.pic1)
        Me.Controls.Add(Me.pic0)
        Me.Controls.Add(Me.pic44)
        Me.Controls.Add(Me.pic43)
        Me.Controls.Add(Me.pic42)
        Me.Controls.Add(Me.pic41)
        Me.Controls.Add(Me.pic40)
        Me.Controls.Add(Me.pic34)
        Me.Controls.Add(Me.pic33)
        Me.Controls.Add(Me.pic32)
        Me.Controls.Add(Me.pic31)
        Me.Controls.Add(Me.pic30)
        Me.Controls.Add(Me.pic24)
        Me.Controls.Add(Me.pic23)
        Me.Controls.Add(Me.pic22)
        Me.Controls.Add(Me.pic21)
        Me.Controls.Add(Me.pic20)
        Me.Controls.Add(Me.pic14)
        Me.Controls.Add(Me.pic13)
        Me.Controls.Add(Me.pic12)
        Me.Controls.Add(Me.pic11)
        Me.Controls.Add(Me.pic10)
        Me.Controls.Add(Me.pic04)
        Me.Controls.Add(Me.pic03)
        Me.Controls.Add(Me.pic02)
        Me.Controls.Add(Me.pic01)
        Me.Controls.Add(Me.pic00)
        Me.Controls.Add(Me.btnMacro8)
        Me.Controls.Add(Me.btnMacro9)
        Me.Controls.Add(Me.btnMacro7)
        Me.Controls.Add(Me.btnListBullies)
        Me.Controls.Add(Me.lblTime)
        Me.Controls.Add(Me.lblRounds)
        Me.Controls.Add(Me.lblRound)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lblTimer)
        Me.Controls.Add(Me.btnMacro5)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.btnMacro6)
        Me.Controls.Add(Me.btnMacro4)
        Me.Controls.Add(Me.btnMacro2)
        Me.Controls.Add(Me.btnMacro3)
        Me.Controls.Add(Me.btnMacro1)
        Me.Controls.Add(Me.lblTitleRound)
        Me.Controls.Add(Me.btnListPlayers)
        Me.Controls.Add(Me.btnListScores)
        Me.Controls.Add(Me.btnDPWinners)
        Me.Controls.Add(Me.btnListBumps)
        Me.Controls.Add(Me.btnCheckSends)
        Me.Controls.Add(Me.btnNextRound)
        Me.Controls.Add(Me.btnGetRegisters)
        Me.Controls.Add(Me.btnAskForRegisters)
        Me.Controls.Add(Me.btnDPCaller)
        Me.Controls.Add(Me.btnStartGame)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Controls.Add(Me.GroupBox_settings)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Text = "Bump Hoster v1.06"
        Me.ContextMenuStrip3.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.ContextMenuStrip4.ResumeLayout(False)
        Me.ContextMenuStrip6.ResumeLayout(False)
        Me.ContextMenuStrip5.ResumeLayout(False)
        CType(Me.pic4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic00, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
