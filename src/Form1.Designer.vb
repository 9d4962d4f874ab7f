Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.RTB_Temp = New System.Windows.Forms.RichTextBox
        Me.Group_regular = New System.Windows.Forms.GroupBox
        Me.Button_pointsWBW = New System.Windows.Forms.Button
        Me.button_movepoints = New System.Windows.Forms.Button
        Me.TB_pointsmanual = New System.Windows.Forms.TextBox
        Me.NUD_pointschange = New System.Windows.Forms.NumericUpDown
        Me.Button_pointsround = New System.Windows.Forms.Button
        Me.RTB_pointsround = New System.Windows.Forms.RichTextBox
        Me.Button_pointsday = New System.Windows.Forms.Button
        Me.Button_pointsmonth = New System.Windows.Forms.Button
        Me.RTB_pointsday = New System.Windows.Forms.RichTextBox
        Me.Button_saypoints = New System.Windows.Forms.Button
        Me.CM_ListTop = New System.Windows.Forms.ContextMenu
        Me.MI_ListTopPlayers = New System.Windows.Forms.MenuItem
        Me.MI_ListPlayersOnly = New System.Windows.Forms.MenuItem
        Me.CB_Pointsround = New System.Windows.Forms.ComboBox
        Me.CB_Pointsday = New System.Windows.Forms.ComboBox
        Me.CB_Pointsmonth = New System.Windows.Forms.ComboBox
        Me.NUD_manualadd = New System.Windows.Forms.NumericUpDown
        Me.Button_changepoints = New System.Windows.Forms.Button
        Me.Button_addpoints = New System.Windows.Forms.Button
        Me.Button_Loadpoints = New System.Windows.Forms.Button
        Me.Button_savepoints = New System.Windows.Forms.Button
        Me.RTB_pointsmonth = New System.Windows.Forms.RichTextBox
        Me.RTB_weekbyweek = New System.Windows.Forms.RichTextBox
        Me.RTB_Points = New System.Windows.Forms.RichTextBox
        Me.GroupBox_Macro = New System.Windows.Forms.GroupBox
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.RichTextBox2 = New System.Windows.Forms.RichTextBox
        Me.Button_MacroExit = New System.Windows.Forms.Button
        Me.Button_SaveMacros = New System.Windows.Forms.Button
        Me.Button_macro1 = New System.Windows.Forms.Button
        Me.Button_macro2 = New System.Windows.Forms.Button
        Me.Button_macro3 = New System.Windows.Forms.Button
        Me.Button_macro4 = New System.Windows.Forms.Button
        Me.Button_macro5 = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Button_DP = New System.Windows.Forms.Button
        Me.CM_AllDPS = New System.Windows.Forms.ContextMenu
        Me.MI_AllDPs = New System.Windows.Forms.MenuItem
        Me.Button_Start = New System.Windows.Forms.Button
        Me.Button_macro6 = New System.Windows.Forms.Button
        Me.Button_macro7 = New System.Windows.Forms.Button
        Me.Button_macro8 = New System.Windows.Forms.Button
        Me.Button_TieBreaker = New System.Windows.Forms.Button
        Me.CM_TieBreaker = New System.Windows.Forms.ContextMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.TB_Temp = New System.Windows.Forms.TextBox
        Me.RTB_TieBreaker = New System.Windows.Forms.RichTextBox
        Me.Button_ExitTie = New System.Windows.Forms.Button
        Me.Button_StartTie = New System.Windows.Forms.Button
        Me.Button_GetNumbers = New System.Windows.Forms.Button
        Me.CM_AutoFill = New System.Windows.Forms.ContextMenu
        Me.MI_AutoFill = New System.Windows.Forms.MenuItem
        Me.Button_PickNumber = New System.Windows.Forms.Button
        Me.CheckedListBox1 = New System.Windows.Forms.CheckedListBox
        Me.Button_ListWhoCanAnswer = New System.Windows.Forms.Button
        Me.Button_NeedsToAnswer = New System.Windows.Forms.Button
        Me.Button_ReSetTie = New System.Windows.Forms.Button
        Me.GB_TieBreaker = New System.Windows.Forms.GroupBox
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.CH_Name = New System.Windows.Forms.ColumnHeader
        Me.CH_Reel1 = New System.Windows.Forms.ColumnHeader
        Me.CH_Reel2 = New System.Windows.Forms.ColumnHeader
        Me.CH_Reel3 = New System.Windows.Forms.ColumnHeader
        Me.CH_Holds = New System.Windows.Forms.ColumnHeader
        Me.CH_triples = New System.Windows.Forms.ColumnHeader
        Me.CM_ListBox = New System.Windows.Forms.ContextMenu
        Me.MI_DeletePlayer = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.MI_ESPSpinText = New System.Windows.Forms.MenuItem
        Me.MI_ReSendRolls = New System.Windows.Forms.MenuItem
        Me.MI_ESPReqHolds = New System.Windows.Forms.MenuItem
        Me.MI_SayPlayerSpins = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.MI_ReSendALL = New System.Windows.Forms.MenuItem
        Me.delay_num = New System.Windows.Forms.ComboBox
        Me.GB_Spacer = New System.Windows.Forms.GroupBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.ReelOdds0 = New System.Windows.Forms.NumericUpDown
        Me.Label2 = New System.Windows.Forms.Label
        Me.ReelOdds4 = New System.Windows.Forms.NumericUpDown
        Me.Label3 = New System.Windows.Forms.Label
        Me.ReelOdds9 = New System.Windows.Forms.NumericUpDown
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.ReelOdds3 = New System.Windows.Forms.NumericUpDown
        Me.ReelOdds5 = New System.Windows.Forms.NumericUpDown
        Me.Lable6 = New System.Windows.Forms.Label
        Me.ReelOdds8 = New System.Windows.Forms.NumericUpDown
        Me.ReelOdds1 = New System.Windows.Forms.NumericUpDown
        Me.ReelOdds13 = New System.Windows.Forms.NumericUpDown
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.ReelOdds12 = New System.Windows.Forms.NumericUpDown
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.ReelOdds11 = New System.Windows.Forms.NumericUpDown
        Me.ReelOdds10 = New System.Windows.Forms.NumericUpDown
        Me.ReelOdds7 = New System.Windows.Forms.NumericUpDown
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.ReelOdds6 = New System.Windows.Forms.NumericUpDown
        Me.ReelOdds14 = New System.Windows.Forms.NumericUpDown
        Me.ReelOdds2 = New System.Windows.Forms.NumericUpDown
        Me.ReelOdds15 = New System.Windows.Forms.NumericUpDown
        Me.Button_oddsExit = New System.Windows.Forms.Button
        Me.TB_ManualHoldsAvie = New System.Windows.Forms.TextBox
        Me.Button_UpdateHolds = New System.Windows.Forms.Button
        Me.Label_Reel1 = New System.Windows.Forms.Label
        Me.Label_Reel2 = New System.Windows.Forms.Label
        Me.Label_Reel3 = New System.Windows.Forms.Label
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MI_Start = New System.Windows.Forms.MenuItem
        Me.MI_Recover = New System.Windows.Forms.MenuItem
        Me.MI_Reset = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.MI_exit = New System.Windows.Forms.MenuItem
        Me.MI_ViewSettings = New System.Windows.Forms.MenuItem
        Me.MI_NormalView = New System.Windows.Forms.MenuItem
        Me.MI_BasicView = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MI_EditMacros = New System.Windows.Forms.MenuItem
        Me.MI_Editodds = New System.Windows.Forms.MenuItem
        Me.MI_GeneralSettings = New System.Windows.Forms.MenuItem
        Me.MI_About = New System.Windows.Forms.MenuItem
        Me.GB_GenSettings = New System.Windows.Forms.GroupBox
        Me.TB_NoWinners = New System.Windows.Forms.TextBox
        Me.Button_ExitSettings = New System.Windows.Forms.Button
        Me.Label16 = New System.Windows.Forms.Label
        Me.ESPdelay_num = New System.Windows.Forms.ComboBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.NUD_NumberOfRounds = New System.Windows.Forms.NumericUpDown
        Me.NUD_CloseAtRound = New System.Windows.Forms.NumericUpDown
        Me.NUD_ListTopPlayers = New System.Windows.Forms.NumericUpDown
        Me.Label42 = New System.Windows.Forms.Label
        Me.CB_EncryptNoneAuto = New System.Windows.Forms.CheckBox
        Me.CB_WildReel = New System.Windows.Forms.CheckBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.CB_AlwaysOnTop = New System.Windows.Forms.CheckBox
        Me.NUD_Countdown = New System.Windows.Forms.NumericUpDown
        Me.NUD_StartCredit = New System.Windows.Forms.NumericUpDown
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.NUD_Payout0 = New System.Windows.Forms.NumericUpDown
        Me.Label19 = New System.Windows.Forms.Label
        Me.NUD_Payout4 = New System.Windows.Forms.NumericUpDown
        Me.Label20 = New System.Windows.Forms.Label
        Me.NUD_Payout9 = New System.Windows.Forms.NumericUpDown
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.NUD_Payout3 = New System.Windows.Forms.NumericUpDown
        Me.NUD_Payout5 = New System.Windows.Forms.NumericUpDown
        Me.Label23 = New System.Windows.Forms.Label
        Me.NUD_Payout8 = New System.Windows.Forms.NumericUpDown
        Me.NUD_Payout1 = New System.Windows.Forms.NumericUpDown
        Me.NUD_Payout13 = New System.Windows.Forms.NumericUpDown
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.NUD_Payout12 = New System.Windows.Forms.NumericUpDown
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.NUD_Payout11 = New System.Windows.Forms.NumericUpDown
        Me.NUD_Payout10 = New System.Windows.Forms.NumericUpDown
        Me.NUD_Payout7 = New System.Windows.Forms.NumericUpDown
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.NUD_Payout6 = New System.Windows.Forms.NumericUpDown
        Me.NUD_Payout14 = New System.Windows.Forms.NumericUpDown
        Me.NUD_Payout2 = New System.Windows.Forms.NumericUpDown
        Me.GB_PayOutOdds = New System.Windows.Forms.GroupBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.RB_OldOdds = New System.Windows.Forms.RadioButton
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.NUD_Payout15 = New System.Windows.Forms.NumericUpDown
        Me.NUD_Payout16 = New System.Windows.Forms.NumericUpDown
        Me.Label36 = New System.Windows.Forms.Label
        Me.Button_SavePayouts = New System.Windows.Forms.Button
        Me.Button_LoadPayouts = New System.Windows.Forms.Button
        Me.NUD_ActivationCost = New System.Windows.Forms.NumericUpDown
        Me.Label37 = New System.Windows.Forms.Label
        Me.RB_NewOdds = New System.Windows.Forms.RadioButton
        Me.Panel_NewOdds = New System.Windows.Forms.Panel
        Me.Label45 = New System.Windows.Forms.Label
        Me.NUD_ChanceofTriple = New System.Windows.Forms.NumericUpDown
        Me.Label46 = New System.Windows.Forms.Label
        Me.NUD_ChanceOfCherry = New System.Windows.Forms.NumericUpDown
        Me.NUD_ChanceOfwilds = New System.Windows.Forms.NumericUpDown
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Panel_OldOdds = New System.Windows.Forms.Panel
        Me.Button_macro9 = New System.Windows.Forms.Button
        Me.Button_macro10 = New System.Windows.Forms.Button
        Me.Button_AskForRegs = New System.Windows.Forms.Button
        Me.Button_NextRound = New System.Windows.Forms.Button
        Me.Button_GetRegs = New System.Windows.Forms.Button
        Me.Button_CheckHolds = New System.Windows.Forms.Button
        Me.CM_OverRideCheck = New System.Windows.Forms.ContextMenu
        Me.MI_OverRideCheck = New System.Windows.Forms.MenuItem
        Me.MI_ESPNoneHolders = New System.Windows.Forms.MenuItem
        Me.Button_Saytriples = New System.Windows.Forms.Button
        Me.CM_SayAllSpins = New System.Windows.Forms.ContextMenu
        Me.MI_SayAllSpins = New System.Windows.Forms.MenuItem
        Me.Button_AllGood = New System.Windows.Forms.Button
        Me.StatusBar1 = New System.Windows.Forms.StatusBar
        Me.SBP_Players = New System.Windows.Forms.StatusBarPanel
        Me.SBP_PlayersAmount = New System.Windows.Forms.StatusBarPanel
        Me.StatusBarPanel1 = New System.Windows.Forms.StatusBarPanel
        Me.SBP_Left2Hold = New System.Windows.Forms.StatusBarPanel
        Me.SBP_Left2HoldAmount = New System.Windows.Forms.StatusBarPanel
        Me.StatusBarPanel2 = New System.Windows.Forms.StatusBarPanel
        Me.SBP_Triples = New System.Windows.Forms.StatusBarPanel
        Me.SBP_TriplesAmount = New System.Windows.Forms.StatusBarPanel
        Me.StatusBarPanel3 = New System.Windows.Forms.StatusBarPanel
        Me.SBP_Cherries = New System.Windows.Forms.StatusBarPanel
        Me.SBP_CherriesAmount = New System.Windows.Forms.StatusBarPanel
        Me.RTB_FileTemp = New System.Windows.Forms.RichTextBox
        Me.Label_RoundNumber = New System.Windows.Forms.Label
        Me.GB_NormalSize = New System.Windows.Forms.GroupBox
        Me.GB_BasicSize = New System.Windows.Forms.GroupBox
        Me.Button_SayRoundPoints = New System.Windows.Forms.Button
        Me.Button_GameTotal = New System.Windows.Forms.Button
        Me.Label_lefttohold = New System.Windows.Forms.Label
        Me.Label_Cherries = New System.Windows.Forms.Label
        Me.Label_Triples = New System.Windows.Forms.Label
        Me.CountdownTimer = New System.Windows.Forms.Timer(Me.components)
        Me.Group_regular.SuspendLayout()
        CType(Me.NUD_pointschange, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_manualadd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox_Macro.SuspendLayout()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GB_TieBreaker.SuspendLayout()
        CType(Me.ReelOdds0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReelOdds4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReelOdds9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReelOdds3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReelOdds5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReelOdds8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReelOdds1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReelOdds13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReelOdds12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReelOdds11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReelOdds10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReelOdds7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReelOdds6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReelOdds14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReelOdds2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReelOdds15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GB_GenSettings.SuspendLayout()
        CType(Me.NUD_NumberOfRounds, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_CloseAtRound, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_ListTopPlayers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_Countdown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_StartCredit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_Payout0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_Payout4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_Payout9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_Payout3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_Payout5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_Payout8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_Payout1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_Payout13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_Payout12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_Payout11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_Payout10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_Payout7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_Payout6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_Payout14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_Payout2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GB_PayOutOdds.SuspendLayout()
        CType(Me.NUD_Payout15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_Payout16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_ActivationCost, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_NewOdds.SuspendLayout()
        CType(Me.NUD_ChanceofTriple, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_ChanceOfCherry, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_ChanceOfwilds, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_OldOdds.SuspendLayout()
        CType(Me.SBP_Players, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SBP_PlayersAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SBP_Left2Hold, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SBP_Left2HoldAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SBP_Triples, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SBP_TriplesAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SBP_Cherries, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SBP_CherriesAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RTB_Temp
        '
        Me.RTB_Temp.Location = New System.Drawing.Point(336, 360)
        Me.RTB_Temp.Name = "RTB_Temp"
        Me.RTB_Temp.Size = New System.Drawing.Size(112, 32)
        Me.RTB_Temp.TabIndex = 46
        Me.RTB_Temp.TabStop = False
        Me.RTB_Temp.Text = "Temp Rich Text Box"
        Me.RTB_Temp.WordWrap = False
        '
        'Group_regular
        '
        Me.Group_regular.Controls.Add(Me.Button_pointsWBW)
        Me.Group_regular.Controls.Add(Me.button_movepoints)
        Me.Group_regular.Controls.Add(Me.TB_pointsmanual)
        Me.Group_regular.Controls.Add(Me.NUD_pointschange)
        Me.Group_regular.Controls.Add(Me.Button_pointsround)
        Me.Group_regular.Controls.Add(Me.RTB_pointsround)
        Me.Group_regular.Controls.Add(Me.Button_pointsday)
        Me.Group_regular.Controls.Add(Me.Button_pointsmonth)
        Me.Group_regular.Controls.Add(Me.RTB_pointsday)
        Me.Group_regular.Controls.Add(Me.Button_saypoints)
        Me.Group_regular.Controls.Add(Me.CB_Pointsround)
        Me.Group_regular.Controls.Add(Me.CB_Pointsday)
        Me.Group_regular.Controls.Add(Me.CB_Pointsmonth)
        Me.Group_regular.Controls.Add(Me.NUD_manualadd)
        Me.Group_regular.Controls.Add(Me.Button_changepoints)
        Me.Group_regular.Controls.Add(Me.Button_addpoints)
        Me.Group_regular.Controls.Add(Me.Button_Loadpoints)
        Me.Group_regular.Controls.Add(Me.Button_savepoints)
        Me.Group_regular.Controls.Add(Me.RTB_pointsmonth)
        Me.Group_regular.Controls.Add(Me.RTB_weekbyweek)
        Me.Group_regular.Controls.Add(Me.RTB_Points)
        Me.Group_regular.Location = New System.Drawing.Point(248, 0)
        Me.Group_regular.Name = "Group_regular"
        Me.Group_regular.Size = New System.Drawing.Size(160, 248)
        Me.Group_regular.TabIndex = 50
        Me.Group_regular.TabStop = False
        '
        'Button_pointsWBW
        '
        Me.Button_pointsWBW.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_pointsWBW.Location = New System.Drawing.Point(116, 136)
        Me.Button_pointsWBW.Name = "Button_pointsWBW"
        Me.Button_pointsWBW.Size = New System.Drawing.Size(36, 24)
        Me.Button_pointsWBW.TabIndex = 10
        Me.Button_pointsWBW.Text = "WBW"
        '
        'button_movepoints
        '
        Me.button_movepoints.Enabled = False
        Me.button_movepoints.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.button_movepoints.Location = New System.Drawing.Point(72, 112)
        Me.button_movepoints.Name = "button_movepoints"
        Me.button_movepoints.Size = New System.Drawing.Size(80, 24)
        Me.button_movepoints.TabIndex = 7
        '
        'TB_pointsmanual
        '
        Me.TB_pointsmanual.Location = New System.Drawing.Point(8, 204)
        Me.TB_pointsmanual.Name = "TB_pointsmanual"
        Me.TB_pointsmanual.Size = New System.Drawing.Size(104, 20)
        Me.TB_pointsmanual.TabIndex = 6
        Me.TB_pointsmanual.Text = "ManualAdd"
        '
        'NUD_pointschange
        '
        Me.NUD_pointschange.Location = New System.Drawing.Point(8, 184)
        Me.NUD_pointschange.Maximum = New Decimal(New Int32() {-402653185, -1613725636, 54210108, 0})
        Me.NUD_pointschange.Name = "NUD_pointschange"
        Me.NUD_pointschange.Size = New System.Drawing.Size(56, 20)
        Me.NUD_pointschange.TabIndex = 5
        '
        'Button_pointsround
        '
        Me.Button_pointsround.Enabled = False
        Me.Button_pointsround.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_pointsround.Location = New System.Drawing.Point(8, 136)
        Me.Button_pointsround.Name = "Button_pointsround"
        Me.Button_pointsround.Size = New System.Drawing.Size(40, 24)
        Me.Button_pointsround.TabIndex = 3
        Me.Button_pointsround.Text = "Round"
        '
        'RTB_pointsround
        '
        Me.RTB_pointsround.Location = New System.Drawing.Point(8, 16)
        Me.RTB_pointsround.Name = "RTB_pointsround"
        Me.RTB_pointsround.ReadOnly = True
        Me.RTB_pointsround.Size = New System.Drawing.Size(144, 96)
        Me.RTB_pointsround.TabIndex = 0
        Me.RTB_pointsround.Text = ""
        '
        'Button_pointsday
        '
        Me.Button_pointsday.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_pointsday.Location = New System.Drawing.Point(48, 136)
        Me.Button_pointsday.Name = "Button_pointsday"
        Me.Button_pointsday.Size = New System.Drawing.Size(30, 24)
        Me.Button_pointsday.TabIndex = 3
        Me.Button_pointsday.Text = "Day"
        '
        'Button_pointsmonth
        '
        Me.Button_pointsmonth.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_pointsmonth.Location = New System.Drawing.Point(78, 136)
        Me.Button_pointsmonth.Name = "Button_pointsmonth"
        Me.Button_pointsmonth.Size = New System.Drawing.Size(38, 24)
        Me.Button_pointsmonth.TabIndex = 3
        Me.Button_pointsmonth.Text = "Month"
        '
        'RTB_pointsday
        '
        Me.RTB_pointsday.Location = New System.Drawing.Point(8, 16)
        Me.RTB_pointsday.Name = "RTB_pointsday"
        Me.RTB_pointsday.ReadOnly = True
        Me.RTB_pointsday.Size = New System.Drawing.Size(144, 96)
        Me.RTB_pointsday.TabIndex = 1
        Me.RTB_pointsday.Text = ""
        '
        'Button_saypoints
        '
        Me.Button_saypoints.ContextMenu = Me.CM_ListTop
        Me.Button_saypoints.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_saypoints.Location = New System.Drawing.Point(8, 112)
        Me.Button_saypoints.Name = "Button_saypoints"
        Me.Button_saypoints.Size = New System.Drawing.Size(64, 24)
        Me.Button_saypoints.TabIndex = 3
        Me.Button_saypoints.Text = "Say Points"
        '
        'CM_ListTop
        '
        Me.CM_ListTop.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MI_ListTopPlayers, Me.MI_ListPlayersOnly})
        '
        'MI_ListTopPlayers
        '
        Me.MI_ListTopPlayers.Index = 0
        Me.MI_ListTopPlayers.Text = "List Top 3 Players"
        '
        'MI_ListPlayersOnly
        '
        Me.MI_ListPlayersOnly.Index = 1
        Me.MI_ListPlayersOnly.Text = "Just List Players (No Points)"
        '
        'CB_Pointsround
        '
        Me.CB_Pointsround.Location = New System.Drawing.Point(8, 160)
        Me.CB_Pointsround.Name = "CB_Pointsround"
        Me.CB_Pointsround.Size = New System.Drawing.Size(104, 21)
        Me.CB_Pointsround.TabIndex = 4
        '
        'CB_Pointsday
        '
        Me.CB_Pointsday.Location = New System.Drawing.Point(8, 160)
        Me.CB_Pointsday.Name = "CB_Pointsday"
        Me.CB_Pointsday.Size = New System.Drawing.Size(104, 21)
        Me.CB_Pointsday.TabIndex = 4
        '
        'CB_Pointsmonth
        '
        Me.CB_Pointsmonth.Location = New System.Drawing.Point(8, 160)
        Me.CB_Pointsmonth.Name = "CB_Pointsmonth"
        Me.CB_Pointsmonth.Size = New System.Drawing.Size(104, 21)
        Me.CB_Pointsmonth.TabIndex = 4
        '
        'NUD_manualadd
        '
        Me.NUD_manualadd.Location = New System.Drawing.Point(8, 224)
        Me.NUD_manualadd.Maximum = New Decimal(New Int32() {-402653185, -1613725636, 54210108, 0})
        Me.NUD_manualadd.Name = "NUD_manualadd"
        Me.NUD_manualadd.Size = New System.Drawing.Size(56, 20)
        Me.NUD_manualadd.TabIndex = 5
        '
        'Button_changepoints
        '
        Me.Button_changepoints.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_changepoints.Location = New System.Drawing.Point(64, 184)
        Me.Button_changepoints.Name = "Button_changepoints"
        Me.Button_changepoints.Size = New System.Drawing.Size(48, 18)
        Me.Button_changepoints.TabIndex = 3
        Me.Button_changepoints.Text = "Update"
        '
        'Button_addpoints
        '
        Me.Button_addpoints.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_addpoints.Location = New System.Drawing.Point(64, 224)
        Me.Button_addpoints.Name = "Button_addpoints"
        Me.Button_addpoints.Size = New System.Drawing.Size(48, 18)
        Me.Button_addpoints.TabIndex = 3
        Me.Button_addpoints.Text = "Add"
        '
        'Button_Loadpoints
        '
        Me.Button_Loadpoints.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Loadpoints.Location = New System.Drawing.Point(112, 160)
        Me.Button_Loadpoints.Name = "Button_Loadpoints"
        Me.Button_Loadpoints.Size = New System.Drawing.Size(40, 40)
        Me.Button_Loadpoints.TabIndex = 3
        Me.Button_Loadpoints.Text = "Load Points"
        '
        'Button_savepoints
        '
        Me.Button_savepoints.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_savepoints.Location = New System.Drawing.Point(112, 200)
        Me.Button_savepoints.Name = "Button_savepoints"
        Me.Button_savepoints.Size = New System.Drawing.Size(40, 42)
        Me.Button_savepoints.TabIndex = 3
        Me.Button_savepoints.Text = "Save Points"
        '
        'RTB_pointsmonth
        '
        Me.RTB_pointsmonth.Location = New System.Drawing.Point(8, 16)
        Me.RTB_pointsmonth.Name = "RTB_pointsmonth"
        Me.RTB_pointsmonth.ReadOnly = True
        Me.RTB_pointsmonth.Size = New System.Drawing.Size(144, 96)
        Me.RTB_pointsmonth.TabIndex = 2
        Me.RTB_pointsmonth.Text = ""
        '
        'RTB_weekbyweek
        '
        Me.RTB_weekbyweek.Location = New System.Drawing.Point(8, 16)
        Me.RTB_weekbyweek.Name = "RTB_weekbyweek"
        Me.RTB_weekbyweek.ReadOnly = True
        Me.RTB_weekbyweek.Size = New System.Drawing.Size(144, 96)
        Me.RTB_weekbyweek.TabIndex = 9
        Me.RTB_weekbyweek.Text = ""
        '
        'RTB_Points
        '
        Me.RTB_Points.Location = New System.Drawing.Point(56, 16)
        Me.RTB_Points.Name = "RTB_Points"
        Me.RTB_Points.Size = New System.Drawing.Size(72, 64)
        Me.RTB_Points.TabIndex = 8
        Me.RTB_Points.Text = ""
        Me.RTB_Points.WordWrap = False
        '
        'GroupBox_Macro
        '
        Me.GroupBox_Macro.Controls.Add(Me.NumericUpDown2)
        Me.GroupBox_Macro.Controls.Add(Me.CheckBox1)
        Me.GroupBox_Macro.Controls.Add(Me.TextBox3)
        Me.GroupBox_Macro.Controls.Add(Me.RichTextBox2)
        Me.GroupBox_Macro.Controls.Add(Me.Button_MacroExit)
        Me.GroupBox_Macro.Controls.Add(Me.Button_SaveMacros)
        Me.GroupBox_Macro.Enabled = False
        Me.GroupBox_Macro.Location = New System.Drawing.Point(248, 0)
        Me.GroupBox_Macro.Name = "GroupBox_Macro"
        Me.GroupBox_Macro.Size = New System.Drawing.Size(160, 248)
        Me.GroupBox_Macro.TabIndex = 57
        Me.GroupBox_Macro.TabStop = False
        Me.GroupBox_Macro.Text = "Macro 1"
        '
        'NumericUpDown2
        '
        Me.NumericUpDown2.Location = New System.Drawing.Point(64, 216)
        Me.NumericUpDown2.Maximum = New Decimal(New Int32() {10, 0, 0, 0})
        Me.NumericUpDown2.Minimum = New Decimal(New Int32() {1, 0, 0, 0})
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.NumericUpDown2.Size = New System.Drawing.Size(40, 20)
        Me.NumericUpDown2.TabIndex = 5
        Me.NumericUpDown2.Value = New Decimal(New Int32() {1, 0, 0, 0})
        '
        'CheckBox1
        '
        Me.CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(104, 192)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(48, 24)
        Me.CheckBox1.TabIndex = 4
        Me.CheckBox1.Text = "ESP"
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(8, 192)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(88, 20)
        Me.TextBox3.TabIndex = 3
        Me.TextBox3.Text = ""
        '
        'RichTextBox2
        '
        Me.RichTextBox2.Location = New System.Drawing.Point(8, 16)
        Me.RichTextBox2.Name = "RichTextBox2"
        Me.RichTextBox2.Size = New System.Drawing.Size(144, 176)
        Me.RichTextBox2.TabIndex = 2
        Me.RichTextBox2.Text = "RichTextBox2"
        '
        'Button_MacroExit
        '
        Me.Button_MacroExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_MacroExit.Location = New System.Drawing.Point(8, 216)
        Me.Button_MacroExit.Name = "Button_MacroExit"
        Me.Button_MacroExit.Size = New System.Drawing.Size(48, 23)
        Me.Button_MacroExit.TabIndex = 1
        Me.Button_MacroExit.Text = "Exit Edit"
        '
        'Button_SaveMacros
        '
        Me.Button_SaveMacros.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_SaveMacros.Location = New System.Drawing.Point(112, 216)
        Me.Button_SaveMacros.Name = "Button_SaveMacros"
        Me.Button_SaveMacros.Size = New System.Drawing.Size(40, 23)
        Me.Button_SaveMacros.TabIndex = 1
        Me.Button_SaveMacros.Text = "Save"
        '
        'Button_macro1
        '
        Me.Button_macro1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_macro1.Location = New System.Drawing.Point(0, 224)
        Me.Button_macro1.Name = "Button_macro1"
        Me.Button_macro1.Size = New System.Drawing.Size(24, 24)
        Me.Button_macro1.TabIndex = 58
        Me.Button_macro1.Text = "1"
        '
        'Button_macro2
        '
        Me.Button_macro2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_macro2.Location = New System.Drawing.Point(24, 224)
        Me.Button_macro2.Name = "Button_macro2"
        Me.Button_macro2.Size = New System.Drawing.Size(24, 24)
        Me.Button_macro2.TabIndex = 58
        Me.Button_macro2.Text = "2"
        '
        'Button_macro3
        '
        Me.Button_macro3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_macro3.Location = New System.Drawing.Point(48, 224)
        Me.Button_macro3.Name = "Button_macro3"
        Me.Button_macro3.Size = New System.Drawing.Size(24, 24)
        Me.Button_macro3.TabIndex = 58
        Me.Button_macro3.Text = "3"
        '
        'Button_macro4
        '
        Me.Button_macro4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_macro4.Location = New System.Drawing.Point(72, 224)
        Me.Button_macro4.Name = "Button_macro4"
        Me.Button_macro4.Size = New System.Drawing.Size(24, 24)
        Me.Button_macro4.TabIndex = 58
        Me.Button_macro4.Text = "4"
        '
        'Button_macro5
        '
        Me.Button_macro5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_macro5.Location = New System.Drawing.Point(96, 224)
        Me.Button_macro5.Name = "Button_macro5"
        Me.Button_macro5.Size = New System.Drawing.Size(24, 24)
        Me.Button_macro5.TabIndex = 58
        Me.Button_macro5.Text = "5"
        '
        'ToolTip1
        '
        Me.ToolTip1.ShowAlways = True
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(7, 77)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(98, 16)
        Me.Label41.TabIndex = 61
        Me.Label41.Text = "Close at round"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label41, "Set to 0 to never close")
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(20, 225)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(64, 16)
        Me.Label38.TabIndex = 61
        Me.Label38.Text = "Initial Credit"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label38, "Set to 0 to never close")
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(5, 180)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(70, 20)
        Me.Label6.TabIndex = 61
        Me.Label6.Text = "No Winner"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label6, "Increase this to make the odds harder")
        '
        'Label44
        '
        Me.Label44.Location = New System.Drawing.Point(7, 119)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(96, 16)
        Me.Label44.TabIndex = 61
        Me.Label44.Text = "Countdown"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label44, "Set to 0 to disable countdown")
        '
        'Button_DP
        '
        Me.Button_DP.ContextMenu = Me.CM_AllDPS
        Me.Button_DP.Enabled = False
        Me.Button_DP.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_DP.Location = New System.Drawing.Point(168, 168)
        Me.Button_DP.Name = "Button_DP"
        Me.Button_DP.Size = New System.Drawing.Size(32, 24)
        Me.Button_DP.TabIndex = 60
        Me.Button_DP.Text = "DP's"
        '
        'CM_AllDPS
        '
        Me.CM_AllDPS.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MI_AllDPs})
        '
        'MI_AllDPs
        '
        Me.MI_AllDPs.Index = 0
        Me.MI_AllDPs.Text = "Say All DP Winners"
        '
        'Button_Start
        '
        Me.Button_Start.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Start.Location = New System.Drawing.Point(168, 192)
        Me.Button_Start.Name = "Button_Start"
        Me.Button_Start.Size = New System.Drawing.Size(64, 24)
        Me.Button_Start.TabIndex = 60
        Me.Button_Start.Text = "Start"
        '
        'Button_macro6
        '
        Me.Button_macro6.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_macro6.Location = New System.Drawing.Point(120, 224)
        Me.Button_macro6.Name = "Button_macro6"
        Me.Button_macro6.Size = New System.Drawing.Size(24, 24)
        Me.Button_macro6.TabIndex = 58
        Me.Button_macro6.Text = "6"
        '
        'Button_macro7
        '
        Me.Button_macro7.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_macro7.Location = New System.Drawing.Point(144, 224)
        Me.Button_macro7.Name = "Button_macro7"
        Me.Button_macro7.Size = New System.Drawing.Size(24, 24)
        Me.Button_macro7.TabIndex = 58
        Me.Button_macro7.Text = "7"
        '
        'Button_macro8
        '
        Me.Button_macro8.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_macro8.Location = New System.Drawing.Point(168, 224)
        Me.Button_macro8.Name = "Button_macro8"
        Me.Button_macro8.Size = New System.Drawing.Size(24, 24)
        Me.Button_macro8.TabIndex = 58
        Me.Button_macro8.Text = "8"
        '
        'Button_TieBreaker
        '
        Me.Button_TieBreaker.Enabled = False
        Me.Button_TieBreaker.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_TieBreaker.Location = New System.Drawing.Point(200, 168)
        Me.Button_TieBreaker.Name = "Button_TieBreaker"
        Me.Button_TieBreaker.Size = New System.Drawing.Size(32, 24)
        Me.Button_TieBreaker.TabIndex = 60
        Me.Button_TieBreaker.Text = "TB"
        '
        'CM_TieBreaker
        '
        Me.CM_TieBreaker.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.Text = "ESP Who still needs to Pick"
        '
        'TB_Temp
        '
        Me.TB_Temp.Location = New System.Drawing.Point(336, 360)
        Me.TB_Temp.Name = "TB_Temp"
        Me.TB_Temp.Size = New System.Drawing.Size(80, 20)
        Me.TB_Temp.TabIndex = 3
        Me.TB_Temp.Text = ""
        '
        'RTB_TieBreaker
        '
        Me.RTB_TieBreaker.Location = New System.Drawing.Point(8, 160)
        Me.RTB_TieBreaker.Name = "RTB_TieBreaker"
        Me.RTB_TieBreaker.ReadOnly = True
        Me.RTB_TieBreaker.Size = New System.Drawing.Size(144, 64)
        Me.RTB_TieBreaker.TabIndex = 10
        Me.RTB_TieBreaker.Text = ""
        '
        'Button_ExitTie
        '
        Me.Button_ExitTie.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_ExitTie.Location = New System.Drawing.Point(104, 224)
        Me.Button_ExitTie.Name = "Button_ExitTie"
        Me.Button_ExitTie.Size = New System.Drawing.Size(48, 16)
        Me.Button_ExitTie.TabIndex = 9
        Me.Button_ExitTie.Text = "Exit TB"
        '
        'Button_StartTie
        '
        Me.Button_StartTie.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_StartTie.Location = New System.Drawing.Point(8, 224)
        Me.Button_StartTie.Name = "Button_StartTie"
        Me.Button_StartTie.Size = New System.Drawing.Size(48, 16)
        Me.Button_StartTie.TabIndex = 9
        Me.Button_StartTie.Text = "Start TB"
        '
        'Button_GetNumbers
        '
        Me.Button_GetNumbers.ContextMenu = Me.CM_AutoFill
        Me.Button_GetNumbers.Enabled = False
        Me.Button_GetNumbers.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_GetNumbers.Location = New System.Drawing.Point(8, 48)
        Me.Button_GetNumbers.Name = "Button_GetNumbers"
        Me.Button_GetNumbers.Size = New System.Drawing.Size(64, 16)
        Me.Button_GetNumbers.TabIndex = 9
        Me.Button_GetNumbers.Text = "Get Pics"
        '
        'CM_AutoFill
        '
        Me.CM_AutoFill.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MI_AutoFill})
        '
        'MI_AutoFill
        '
        Me.MI_AutoFill.Index = 0
        Me.MI_AutoFill.Text = "Auto Pick"
        '
        'Button_PickNumber
        '
        Me.Button_PickNumber.Enabled = False
        Me.Button_PickNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_PickNumber.Location = New System.Drawing.Point(72, 48)
        Me.Button_PickNumber.Name = "Button_PickNumber"
        Me.Button_PickNumber.Size = New System.Drawing.Size(80, 16)
        Me.Button_PickNumber.TabIndex = 9
        Me.Button_PickNumber.Text = "Pick a Number"
        '
        'CheckedListBox1
        '
        Me.CheckedListBox1.Location = New System.Drawing.Point(8, 64)
        Me.CheckedListBox1.Name = "CheckedListBox1"
        Me.CheckedListBox1.Size = New System.Drawing.Size(144, 94)
        Me.CheckedListBox1.TabIndex = 17
        Me.CheckedListBox1.ThreeDCheckBoxes = True
        '
        'Button_ListWhoCanAnswer
        '
        Me.Button_ListWhoCanAnswer.Enabled = False
        Me.Button_ListWhoCanAnswer.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_ListWhoCanAnswer.Location = New System.Drawing.Point(8, 32)
        Me.Button_ListWhoCanAnswer.Name = "Button_ListWhoCanAnswer"
        Me.Button_ListWhoCanAnswer.Size = New System.Drawing.Size(144, 16)
        Me.Button_ListWhoCanAnswer.TabIndex = 9
        Me.Button_ListWhoCanAnswer.Text = "Whos Can Answer"
        '
        'Button_NeedsToAnswer
        '
        Me.Button_NeedsToAnswer.ContextMenu = Me.CM_TieBreaker
        Me.Button_NeedsToAnswer.Enabled = False
        Me.Button_NeedsToAnswer.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_NeedsToAnswer.Location = New System.Drawing.Point(8, 16)
        Me.Button_NeedsToAnswer.Name = "Button_NeedsToAnswer"
        Me.Button_NeedsToAnswer.Size = New System.Drawing.Size(144, 16)
        Me.Button_NeedsToAnswer.TabIndex = 9
        Me.Button_NeedsToAnswer.Text = "Needs to Answer"
        '
        'Button_ReSetTie
        '
        Me.Button_ReSetTie.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_ReSetTie.Location = New System.Drawing.Point(56, 224)
        Me.Button_ReSetTie.Name = "Button_ReSetTie"
        Me.Button_ReSetTie.Size = New System.Drawing.Size(48, 16)
        Me.Button_ReSetTie.TabIndex = 9
        Me.Button_ReSetTie.Text = "ReSet"
        '
        'GB_TieBreaker
        '
        Me.GB_TieBreaker.Controls.Add(Me.RTB_TieBreaker)
        Me.GB_TieBreaker.Controls.Add(Me.Button_ExitTie)
        Me.GB_TieBreaker.Controls.Add(Me.Button_StartTie)
        Me.GB_TieBreaker.Controls.Add(Me.Button_GetNumbers)
        Me.GB_TieBreaker.Controls.Add(Me.Button_PickNumber)
        Me.GB_TieBreaker.Controls.Add(Me.CheckedListBox1)
        Me.GB_TieBreaker.Controls.Add(Me.Button_ListWhoCanAnswer)
        Me.GB_TieBreaker.Controls.Add(Me.Button_NeedsToAnswer)
        Me.GB_TieBreaker.Controls.Add(Me.Button_ReSetTie)
        Me.GB_TieBreaker.Enabled = False
        Me.GB_TieBreaker.Location = New System.Drawing.Point(248, 0)
        Me.GB_TieBreaker.Name = "GB_TieBreaker"
        Me.GB_TieBreaker.Size = New System.Drawing.Size(160, 248)
        Me.GB_TieBreaker.TabIndex = 66
        Me.GB_TieBreaker.TabStop = False
        Me.GB_TieBreaker.Text = "TieBreaker"
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CH_Name, Me.CH_Reel1, Me.CH_Reel2, Me.CH_Reel3, Me.CH_Holds, Me.CH_triples})
        Me.ListView1.ContextMenu = Me.CM_ListBox
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListView1.HideSelection = False
        Me.ListView1.Location = New System.Drawing.Point(0, 3)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(240, 96)
        Me.ListView1.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.ListView1.TabIndex = 70
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'CH_Name
        '
        Me.CH_Name.Text = "Player Name"
        Me.CH_Name.Width = 108
        '
        'CH_Reel1
        '
        Me.CH_Reel1.Text = "1"
        Me.CH_Reel1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CH_Reel1.Width = 24
        '
        'CH_Reel2
        '
        Me.CH_Reel2.Text = "2"
        Me.CH_Reel2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CH_Reel2.Width = 24
        '
        'CH_Reel3
        '
        Me.CH_Reel3.Text = "3"
        Me.CH_Reel3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CH_Reel3.Width = 24
        '
        'CH_Holds
        '
        Me.CH_Holds.Text = "Holds"
        Me.CH_Holds.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CH_Holds.Width = 39
        '
        'CH_triples
        '
        Me.CH_triples.Text = ""
        Me.CH_triples.Width = 0
        '
        'CM_ListBox
        '
        Me.CM_ListBox.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MI_DeletePlayer, Me.MenuItem5, Me.MI_ESPSpinText, Me.MI_ReSendRolls, Me.MI_ESPReqHolds, Me.MI_SayPlayerSpins, Me.MenuItem6, Me.MI_ReSendALL})
        '
        'MI_DeletePlayer
        '
        Me.MI_DeletePlayer.Index = 0
        Me.MI_DeletePlayer.Text = "Delete Player"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 1
        Me.MenuItem5.Text = "-"
        '
        'MI_ESPSpinText
        '
        Me.MI_ESPSpinText.Index = 2
        Me.MI_ESPSpinText.Text = "ESP Spin"
        '
        'MI_ReSendRolls
        '
        Me.MI_ReSendRolls.Index = 3
        Me.MI_ReSendRolls.Text = "ReSend Spins"
        '
        'MI_ESPReqHolds
        '
        Me.MI_ESPReqHolds.Index = 4
        Me.MI_ESPReqHolds.Text = "ESP Request For Holds"
        '
        'MI_SayPlayerSpins
        '
        Me.MI_SayPlayerSpins.Index = 5
        Me.MI_SayPlayerSpins.Text = "Say Player Spins"
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 6
        Me.MenuItem6.Text = "-"
        '
        'MI_ReSendALL
        '
        Me.MI_ReSendALL.Index = 7
        Me.MI_ReSendALL.Text = "ReSend Everyones Spins"
        '
        'delay_num
        '
        Me.delay_num.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.delay_num.Items.AddRange(New Object() {"0.1 Seconds", "0.2 Seconds", "0.3 Seconds", "0.4 Seconds", "0.5 Seconds", "0.6 Seconds", "0.7 Seconds", "0.8 Seconds", "0.9 Seconds", "1 Second", "2 Seconds"})
        Me.delay_num.Location = New System.Drawing.Point(63, 14)
        Me.delay_num.Name = "delay_num"
        Me.delay_num.Size = New System.Drawing.Size(91, 21)
        Me.delay_num.TabIndex = 73
        Me.delay_num.TabStop = False
        '
        'GB_Spacer
        '
        Me.GB_Spacer.Location = New System.Drawing.Point(260, 10)
        Me.GB_Spacer.Name = "GB_Spacer"
        Me.GB_Spacer.Size = New System.Drawing.Size(5, 235)
        Me.GB_Spacer.TabIndex = 74
        Me.GB_Spacer.TabStop = False
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(50, 140)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(48, 16)
        Me.Label15.TabIndex = 61
        Me.Label15.Text = "Grapes"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(5, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 16)
        Me.Label1.TabIndex = 61
        Me.Label1.Text = "Wilds"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ReelOdds0
        '
        Me.ReelOdds0.Location = New System.Drawing.Point(5, 15)
        Me.ReelOdds0.Maximum = New Decimal(New Int32() {99, 0, 0, 0})
        Me.ReelOdds0.Minimum = New Decimal(New Int32() {1, 0, 0, 0})
        Me.ReelOdds0.Name = "ReelOdds0"
        Me.ReelOdds0.Size = New System.Drawing.Size(40, 20)
        Me.ReelOdds0.TabIndex = 0
        Me.ReelOdds0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ReelOdds0.Value = New Decimal(New Int32() {1, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(50, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 16)
        Me.Label2.TabIndex = 61
        Me.Label2.Text = "7's"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ReelOdds4
        '
        Me.ReelOdds4.Location = New System.Drawing.Point(50, 15)
        Me.ReelOdds4.Maximum = New Decimal(New Int32() {99, 0, 0, 0})
        Me.ReelOdds4.Minimum = New Decimal(New Int32() {1, 0, 0, 0})
        Me.ReelOdds4.Name = "ReelOdds4"
        Me.ReelOdds4.Size = New System.Drawing.Size(40, 20)
        Me.ReelOdds4.TabIndex = 0
        Me.ReelOdds4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ReelOdds4.Value = New Decimal(New Int32() {2, 0, 0, 0})
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(95, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(32, 16)
        Me.Label3.TabIndex = 61
        Me.Label3.Text = "Bar"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ReelOdds9
        '
        Me.ReelOdds9.Location = New System.Drawing.Point(95, 15)
        Me.ReelOdds9.Maximum = New Decimal(New Int32() {99, 0, 0, 0})
        Me.ReelOdds9.Minimum = New Decimal(New Int32() {1, 0, 0, 0})
        Me.ReelOdds9.Name = "ReelOdds9"
        Me.ReelOdds9.Size = New System.Drawing.Size(40, 20)
        Me.ReelOdds9.TabIndex = 0
        Me.ReelOdds9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ReelOdds9.Value = New Decimal(New Int32() {3, 0, 0, 0})
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(95, 35)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 16)
        Me.Label4.TabIndex = 61
        Me.Label4.Text = "Gold"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(5, 35)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(32, 16)
        Me.Label5.TabIndex = 61
        Me.Label5.Text = "$'s"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ReelOdds3
        '
        Me.ReelOdds3.Location = New System.Drawing.Point(5, 50)
        Me.ReelOdds3.Maximum = New Decimal(New Int32() {99, 0, 0, 0})
        Me.ReelOdds3.Minimum = New Decimal(New Int32() {1, 0, 0, 0})
        Me.ReelOdds3.Name = "ReelOdds3"
        Me.ReelOdds3.Size = New System.Drawing.Size(40, 20)
        Me.ReelOdds3.TabIndex = 0
        Me.ReelOdds3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ReelOdds3.Value = New Decimal(New Int32() {4, 0, 0, 0})
        '
        'ReelOdds5
        '
        Me.ReelOdds5.Location = New System.Drawing.Point(95, 50)
        Me.ReelOdds5.Maximum = New Decimal(New Int32() {99, 0, 0, 0})
        Me.ReelOdds5.Minimum = New Decimal(New Int32() {1, 0, 0, 0})
        Me.ReelOdds5.Name = "ReelOdds5"
        Me.ReelOdds5.Size = New System.Drawing.Size(40, 20)
        Me.ReelOdds5.TabIndex = 0
        Me.ReelOdds5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ReelOdds5.Value = New Decimal(New Int32() {6, 0, 0, 0})
        '
        'Lable6
        '
        Me.Lable6.Location = New System.Drawing.Point(50, 35)
        Me.Lable6.Name = "Lable6"
        Me.Lable6.Size = New System.Drawing.Size(40, 16)
        Me.Lable6.TabIndex = 61
        Me.Lable6.Text = "Gems"
        Me.Lable6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ReelOdds8
        '
        Me.ReelOdds8.Location = New System.Drawing.Point(50, 50)
        Me.ReelOdds8.Maximum = New Decimal(New Int32() {99, 0, 0, 0})
        Me.ReelOdds8.Minimum = New Decimal(New Int32() {1, 0, 0, 0})
        Me.ReelOdds8.Name = "ReelOdds8"
        Me.ReelOdds8.Size = New System.Drawing.Size(40, 20)
        Me.ReelOdds8.TabIndex = 0
        Me.ReelOdds8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ReelOdds8.Value = New Decimal(New Int32() {5, 0, 0, 0})
        '
        'ReelOdds1
        '
        Me.ReelOdds1.Location = New System.Drawing.Point(50, 85)
        Me.ReelOdds1.Maximum = New Decimal(New Int32() {99, 0, 0, 0})
        Me.ReelOdds1.Minimum = New Decimal(New Int32() {1, 0, 0, 0})
        Me.ReelOdds1.Name = "ReelOdds1"
        Me.ReelOdds1.Size = New System.Drawing.Size(40, 20)
        Me.ReelOdds1.TabIndex = 0
        Me.ReelOdds1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ReelOdds1.Value = New Decimal(New Int32() {8, 0, 0, 0})
        '
        'ReelOdds13
        '
        Me.ReelOdds13.Location = New System.Drawing.Point(95, 85)
        Me.ReelOdds13.Maximum = New Decimal(New Int32() {99, 0, 0, 0})
        Me.ReelOdds13.Minimum = New Decimal(New Int32() {1, 0, 0, 0})
        Me.ReelOdds13.Name = "ReelOdds13"
        Me.ReelOdds13.Size = New System.Drawing.Size(40, 20)
        Me.ReelOdds13.TabIndex = 0
        Me.ReelOdds13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ReelOdds13.Value = New Decimal(New Int32() {9, 0, 0, 0})
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(50, 70)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(40, 16)
        Me.Label7.TabIndex = 61
        Me.Label7.Text = "Bells"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(95, 70)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(40, 16)
        Me.Label8.TabIndex = 61
        Me.Label8.Text = "Stars"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(5, 70)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(40, 16)
        Me.Label9.TabIndex = 61
        Me.Label9.Text = "Apples"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ReelOdds12
        '
        Me.ReelOdds12.Location = New System.Drawing.Point(5, 85)
        Me.ReelOdds12.Maximum = New Decimal(New Int32() {99, 0, 0, 0})
        Me.ReelOdds12.Minimum = New Decimal(New Int32() {1, 0, 0, 0})
        Me.ReelOdds12.Name = "ReelOdds12"
        Me.ReelOdds12.Size = New System.Drawing.Size(40, 20)
        Me.ReelOdds12.TabIndex = 0
        Me.ReelOdds12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ReelOdds12.Value = New Decimal(New Int32() {7, 0, 0, 0})
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(95, 105)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(40, 16)
        Me.Label10.TabIndex = 61
        Me.Label10.Text = "Suns"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(5, 105)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(48, 16)
        Me.Label11.TabIndex = 61
        Me.Label11.Text = "Lemons"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ReelOdds11
        '
        Me.ReelOdds11.Location = New System.Drawing.Point(5, 120)
        Me.ReelOdds11.Maximum = New Decimal(New Int32() {99, 0, 0, 0})
        Me.ReelOdds11.Minimum = New Decimal(New Int32() {1, 0, 0, 0})
        Me.ReelOdds11.Name = "ReelOdds11"
        Me.ReelOdds11.Size = New System.Drawing.Size(40, 20)
        Me.ReelOdds11.TabIndex = 0
        Me.ReelOdds11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ReelOdds11.Value = New Decimal(New Int32() {10, 0, 0, 0})
        '
        'ReelOdds10
        '
        Me.ReelOdds10.Location = New System.Drawing.Point(95, 120)
        Me.ReelOdds10.Maximum = New Decimal(New Int32() {99, 0, 0, 0})
        Me.ReelOdds10.Minimum = New Decimal(New Int32() {1, 0, 0, 0})
        Me.ReelOdds10.Name = "ReelOdds10"
        Me.ReelOdds10.Size = New System.Drawing.Size(40, 20)
        Me.ReelOdds10.TabIndex = 0
        Me.ReelOdds10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ReelOdds10.Value = New Decimal(New Int32() {12, 0, 0, 0})
        '
        'ReelOdds7
        '
        Me.ReelOdds7.Location = New System.Drawing.Point(50, 120)
        Me.ReelOdds7.Maximum = New Decimal(New Int32() {99, 0, 0, 0})
        Me.ReelOdds7.Minimum = New Decimal(New Int32() {1, 0, 0, 0})
        Me.ReelOdds7.Name = "ReelOdds7"
        Me.ReelOdds7.Size = New System.Drawing.Size(40, 20)
        Me.ReelOdds7.TabIndex = 0
        Me.ReelOdds7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ReelOdds7.Value = New Decimal(New Int32() {11, 0, 0, 0})
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(50, 105)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(40, 16)
        Me.Label12.TabIndex = 61
        Me.Label12.Text = "Hearts"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(95, 140)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(40, 16)
        Me.Label13.TabIndex = 61
        Me.Label13.Text = "Cherry"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(5, 140)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(56, 16)
        Me.Label14.TabIndex = 61
        Me.Label14.Text = "Dimonds"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ReelOdds6
        '
        Me.ReelOdds6.Location = New System.Drawing.Point(5, 155)
        Me.ReelOdds6.Maximum = New Decimal(New Int32() {99, 0, 0, 0})
        Me.ReelOdds6.Minimum = New Decimal(New Int32() {1, 0, 0, 0})
        Me.ReelOdds6.Name = "ReelOdds6"
        Me.ReelOdds6.Size = New System.Drawing.Size(40, 20)
        Me.ReelOdds6.TabIndex = 0
        Me.ReelOdds6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ReelOdds6.Value = New Decimal(New Int32() {13, 0, 0, 0})
        '
        'ReelOdds14
        '
        Me.ReelOdds14.Location = New System.Drawing.Point(95, 155)
        Me.ReelOdds14.Maximum = New Decimal(New Int32() {99, 0, 0, 0})
        Me.ReelOdds14.Minimum = New Decimal(New Int32() {1, 0, 0, 0})
        Me.ReelOdds14.Name = "ReelOdds14"
        Me.ReelOdds14.Size = New System.Drawing.Size(40, 20)
        Me.ReelOdds14.TabIndex = 0
        Me.ReelOdds14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ReelOdds14.Value = New Decimal(New Int32() {15, 0, 0, 0})
        '
        'ReelOdds2
        '
        Me.ReelOdds2.Location = New System.Drawing.Point(50, 155)
        Me.ReelOdds2.Maximum = New Decimal(New Int32() {99, 0, 0, 0})
        Me.ReelOdds2.Minimum = New Decimal(New Int32() {1, 0, 0, 0})
        Me.ReelOdds2.Name = "ReelOdds2"
        Me.ReelOdds2.Size = New System.Drawing.Size(40, 20)
        Me.ReelOdds2.TabIndex = 0
        Me.ReelOdds2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ReelOdds2.Value = New Decimal(New Int32() {14, 0, 0, 0})
        '
        'ReelOdds15
        '
        Me.ReelOdds15.Location = New System.Drawing.Point(80, 180)
        Me.ReelOdds15.Maximum = New Decimal(New Int32() {999, 0, 0, 0})
        Me.ReelOdds15.Name = "ReelOdds15"
        Me.ReelOdds15.Size = New System.Drawing.Size(40, 20)
        Me.ReelOdds15.TabIndex = 0
        Me.ReelOdds15.TabStop = False
        Me.ReelOdds15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button_oddsExit
        '
        Me.Button_oddsExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_oddsExit.Location = New System.Drawing.Point(165, 225)
        Me.Button_oddsExit.Name = "Button_oddsExit"
        Me.Button_oddsExit.Size = New System.Drawing.Size(92, 20)
        Me.Button_oddsExit.TabIndex = 60
        Me.Button_oddsExit.Text = "Exit"
        '
        'TB_ManualHoldsAvie
        '
        Me.TB_ManualHoldsAvie.BackColor = System.Drawing.Color.White
        Me.TB_ManualHoldsAvie.Location = New System.Drawing.Point(4, 100)
        Me.TB_ManualHoldsAvie.Name = "TB_ManualHoldsAvie"
        Me.TB_ManualHoldsAvie.ReadOnly = True
        Me.TB_ManualHoldsAvie.Size = New System.Drawing.Size(168, 20)
        Me.TB_ManualHoldsAvie.TabIndex = 75
        Me.TB_ManualHoldsAvie.Text = ""
        '
        'Button_UpdateHolds
        '
        Me.Button_UpdateHolds.Enabled = False
        Me.Button_UpdateHolds.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_UpdateHolds.Location = New System.Drawing.Point(176, 104)
        Me.Button_UpdateHolds.Name = "Button_UpdateHolds"
        Me.Button_UpdateHolds.Size = New System.Drawing.Size(64, 24)
        Me.Button_UpdateHolds.TabIndex = 76
        Me.Button_UpdateHolds.Text = "Update"
        '
        'Label_Reel1
        '
        Me.Label_Reel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_Reel1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label_Reel1.Location = New System.Drawing.Point(4, 120)
        Me.Label_Reel1.Name = "Label_Reel1"
        Me.Label_Reel1.Size = New System.Drawing.Size(56, 16)
        Me.Label_Reel1.TabIndex = 77
        Me.Label_Reel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_Reel2
        '
        Me.Label_Reel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_Reel2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label_Reel2.Location = New System.Drawing.Point(60, 120)
        Me.Label_Reel2.Name = "Label_Reel2"
        Me.Label_Reel2.Size = New System.Drawing.Size(56, 16)
        Me.Label_Reel2.TabIndex = 77
        Me.Label_Reel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_Reel3
        '
        Me.Label_Reel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_Reel3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label_Reel3.Location = New System.Drawing.Point(116, 120)
        Me.Label_Reel3.Name = "Label_Reel3"
        Me.Label_Reel3.Size = New System.Drawing.Size(56, 16)
        Me.Label_Reel3.TabIndex = 77
        Me.Label_Reel3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem2, Me.MI_ViewSettings, Me.MenuItem3, Me.MI_About})
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 0
        Me.MenuItem2.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MI_Start, Me.MI_Recover, Me.MI_Reset, Me.MenuItem4, Me.MI_exit})
        Me.MenuItem2.Text = "File"
        '
        'MI_Start
        '
        Me.MI_Start.Index = 0
        Me.MI_Start.Text = "Start"
        '
        'MI_Recover
        '
        Me.MI_Recover.Index = 1
        Me.MI_Recover.Text = "Recover"
        '
        'MI_Reset
        '
        Me.MI_Reset.Enabled = False
        Me.MI_Reset.Index = 2
        Me.MI_Reset.Text = "Reset"
        Me.MI_Reset.Visible = False
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 3
        Me.MenuItem4.Text = "-"
        '
        'MI_exit
        '
        Me.MI_exit.Index = 4
        Me.MI_exit.Text = "Exit"
        '
        'MI_ViewSettings
        '
        Me.MI_ViewSettings.Index = 1
        Me.MI_ViewSettings.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MI_NormalView, Me.MI_BasicView})
        Me.MI_ViewSettings.Text = "View"
        '
        'MI_NormalView
        '
        Me.MI_NormalView.Checked = True
        Me.MI_NormalView.Index = 0
        Me.MI_NormalView.Text = "Normal"
        '
        'MI_BasicView
        '
        Me.MI_BasicView.Index = 1
        Me.MI_BasicView.Text = "Basic"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 2
        Me.MenuItem3.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MI_EditMacros, Me.MI_Editodds, Me.MI_GeneralSettings})
        Me.MenuItem3.Text = "Settings"
        '
        'MI_EditMacros
        '
        Me.MI_EditMacros.Index = 0
        Me.MI_EditMacros.Text = "Edit Macro's"
        '
        'MI_Editodds
        '
        Me.MI_Editodds.Index = 1
        Me.MI_Editodds.Text = "Edit Payouts && Odd's"
        '
        'MI_GeneralSettings
        '
        Me.MI_GeneralSettings.Index = 2
        Me.MI_GeneralSettings.Text = "Edit General Settings"
        '
        'MI_About
        '
        Me.MI_About.Index = 3
        Me.MI_About.Text = "About"
        '
        'GB_GenSettings
        '
        Me.GB_GenSettings.Controls.Add(Me.TB_NoWinners)
        Me.GB_GenSettings.Controls.Add(Me.Button_ExitSettings)
        Me.GB_GenSettings.Controls.Add(Me.delay_num)
        Me.GB_GenSettings.Controls.Add(Me.Label16)
        Me.GB_GenSettings.Controls.Add(Me.ESPdelay_num)
        Me.GB_GenSettings.Controls.Add(Me.Label39)
        Me.GB_GenSettings.Controls.Add(Me.Label40)
        Me.GB_GenSettings.Controls.Add(Me.NUD_NumberOfRounds)
        Me.GB_GenSettings.Controls.Add(Me.NUD_CloseAtRound)
        Me.GB_GenSettings.Controls.Add(Me.Label41)
        Me.GB_GenSettings.Controls.Add(Me.NUD_ListTopPlayers)
        Me.GB_GenSettings.Controls.Add(Me.Label42)
        Me.GB_GenSettings.Controls.Add(Me.CB_EncryptNoneAuto)
        Me.GB_GenSettings.Controls.Add(Me.CB_WildReel)
        Me.GB_GenSettings.Controls.Add(Me.Label43)
        Me.GB_GenSettings.Controls.Add(Me.CB_AlwaysOnTop)
        Me.GB_GenSettings.Controls.Add(Me.Label44)
        Me.GB_GenSettings.Controls.Add(Me.NUD_Countdown)
        Me.GB_GenSettings.Location = New System.Drawing.Point(248, 0)
        Me.GB_GenSettings.Name = "GB_GenSettings"
        Me.GB_GenSettings.Size = New System.Drawing.Size(160, 248)
        Me.GB_GenSettings.TabIndex = 78
        Me.GB_GenSettings.TabStop = False
        Me.GB_GenSettings.Text = "General Settings"
        '
        'TB_NoWinners
        '
        Me.TB_NoWinners.Location = New System.Drawing.Point(7, 161)
        Me.TB_NoWinners.Name = "TB_NoWinners"
        Me.TB_NoWinners.Size = New System.Drawing.Size(144, 20)
        Me.TB_NoWinners.TabIndex = 76
        Me.TB_NoWinners.Text = "Hosts Stingy Round - No winners this time"
        '
        'Button_ExitSettings
        '
        Me.Button_ExitSettings.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_ExitSettings.Location = New System.Drawing.Point(112, 216)
        Me.Button_ExitSettings.Name = "Button_ExitSettings"
        Me.Button_ExitSettings.Size = New System.Drawing.Size(40, 24)
        Me.Button_ExitSettings.TabIndex = 60
        Me.Button_ExitSettings.Text = "Exit"
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(8, 14)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(62, 14)
        Me.Label16.TabIndex = 61
        Me.Label16.Text = "Talk Delay"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ESPdelay_num
        '
        Me.ESPdelay_num.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ESPdelay_num.Items.AddRange(New Object() {"0.1 Seconds", "0.2 Seconds", "0.3 Seconds", "0.4 Seconds", "0.5 Seconds", "0.6 Seconds", "0.7 Seconds", "0.8 Seconds", "0.9 Seconds", "1 Second", "2 Seconds"})
        Me.ESPdelay_num.Location = New System.Drawing.Point(63, 35)
        Me.ESPdelay_num.Name = "ESPdelay_num"
        Me.ESPdelay_num.Size = New System.Drawing.Size(91, 21)
        Me.ESPdelay_num.TabIndex = 73
        Me.ESPdelay_num.TabStop = False
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(7, 35)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(63, 14)
        Me.Label39.TabIndex = 61
        Me.Label39.Text = "ESP Delay"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(8, 56)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(97, 16)
        Me.Label40.TabIndex = 61
        Me.Label40.Text = "No. of rounds"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NUD_NumberOfRounds
        '
        Me.NUD_NumberOfRounds.Location = New System.Drawing.Point(105, 56)
        Me.NUD_NumberOfRounds.Maximum = New Decimal(New Int32() {268435455, 1042612833, 542101086, 0})
        Me.NUD_NumberOfRounds.Minimum = New Decimal(New Int32() {1, 0, 0, 0})
        Me.NUD_NumberOfRounds.Name = "NUD_NumberOfRounds"
        Me.NUD_NumberOfRounds.Size = New System.Drawing.Size(49, 20)
        Me.NUD_NumberOfRounds.TabIndex = 0
        Me.NUD_NumberOfRounds.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUD_NumberOfRounds.Value = New Decimal(New Int32() {15, 0, 0, 0})
        '
        'NUD_CloseAtRound
        '
        Me.NUD_CloseAtRound.Location = New System.Drawing.Point(105, 77)
        Me.NUD_CloseAtRound.Maximum = New Decimal(New Int32() {268435455, 1042612833, 542101086, 0})
        Me.NUD_CloseAtRound.Name = "NUD_CloseAtRound"
        Me.NUD_CloseAtRound.Size = New System.Drawing.Size(49, 20)
        Me.NUD_CloseAtRound.TabIndex = 0
        Me.NUD_CloseAtRound.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'NUD_ListTopPlayers
        '
        Me.NUD_ListTopPlayers.Location = New System.Drawing.Point(105, 98)
        Me.NUD_ListTopPlayers.Maximum = New Decimal(New Int32() {268435455, 1042612833, 542101086, 0})
        Me.NUD_ListTopPlayers.Minimum = New Decimal(New Int32() {1, 0, 0, 0})
        Me.NUD_ListTopPlayers.Name = "NUD_ListTopPlayers"
        Me.NUD_ListTopPlayers.Size = New System.Drawing.Size(49, 20)
        Me.NUD_ListTopPlayers.TabIndex = 0
        Me.NUD_ListTopPlayers.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUD_ListTopPlayers.Value = New Decimal(New Int32() {3, 0, 0, 0})
        '
        'Label42
        '
        Me.Label42.Location = New System.Drawing.Point(7, 98)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(98, 16)
        Me.Label42.TabIndex = 61
        Me.Label42.Text = "List Top # Players"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CB_EncryptNoneAuto
        '
        Me.CB_EncryptNoneAuto.Location = New System.Drawing.Point(7, 196)
        Me.CB_EncryptNoneAuto.Name = "CB_EncryptNoneAuto"
        Me.CB_EncryptNoneAuto.Size = New System.Drawing.Size(119, 28)
        Me.CB_EncryptNoneAuto.TabIndex = 75
        Me.CB_EncryptNoneAuto.Text = "None Auto Cards (Encrypt Output)"
        '
        'CB_WildReel
        '
        Me.CB_WildReel.Checked = True
        Me.CB_WildReel.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_WildReel.Location = New System.Drawing.Point(7, 182)
        Me.CB_WildReel.Name = "CB_WildReel"
        Me.CB_WildReel.Size = New System.Drawing.Size(112, 16)
        Me.CB_WildReel.TabIndex = 75
        Me.CB_WildReel.Text = "Enable Wild Reel"
        '
        'Label43
        '
        Me.Label43.Location = New System.Drawing.Point(7, 147)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(144, 16)
        Me.Label43.TabIndex = 61
        Me.Label43.Text = "No Winners Announcement"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CB_AlwaysOnTop
        '
        Me.CB_AlwaysOnTop.Location = New System.Drawing.Point(7, 224)
        Me.CB_AlwaysOnTop.Name = "CB_AlwaysOnTop"
        Me.CB_AlwaysOnTop.Size = New System.Drawing.Size(112, 16)
        Me.CB_AlwaysOnTop.TabIndex = 75
        Me.CB_AlwaysOnTop.Text = "Always On Top"
        '
        'NUD_Countdown
        '
        Me.NUD_Countdown.Location = New System.Drawing.Point(105, 119)
        Me.NUD_Countdown.Maximum = New Decimal(New Int32() {60, 0, 0, 0})
        Me.NUD_Countdown.Name = "NUD_Countdown"
        Me.NUD_Countdown.Size = New System.Drawing.Size(49, 20)
        Me.NUD_Countdown.TabIndex = 0
        Me.NUD_Countdown.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUD_Countdown.Value = New Decimal(New Int32() {3, 0, 0, 0})
        '
        'NUD_StartCredit
        '
        Me.NUD_StartCredit.Location = New System.Drawing.Point(90, 225)
        Me.NUD_StartCredit.Maximum = New Decimal(New Int32() {268435455, 1042612833, 542101086, 0})
        Me.NUD_StartCredit.Minimum = New Decimal(New Int32() {1, 0, 0, 0})
        Me.NUD_StartCredit.Name = "NUD_StartCredit"
        Me.NUD_StartCredit.Size = New System.Drawing.Size(70, 20)
        Me.NUD_StartCredit.TabIndex = 0
        Me.NUD_StartCredit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUD_StartCredit.Value = New Decimal(New Int32() {3000, 0, 0, 0})
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(130, 95)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(45, 16)
        Me.Label17.TabIndex = 61
        Me.Label17.Text = "Grapes"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(5, 20)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(40, 16)
        Me.Label18.TabIndex = 61
        Me.Label18.Text = "Wilds"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NUD_Payout0
        '
        Me.NUD_Payout0.Location = New System.Drawing.Point(50, 15)
        Me.NUD_Payout0.Maximum = New Decimal(New Int32() {268435455, 1042612833, 542101086, 0})
        Me.NUD_Payout0.Minimum = New Decimal(New Int32() {1, 0, 0, 0})
        Me.NUD_Payout0.Name = "NUD_Payout0"
        Me.NUD_Payout0.Size = New System.Drawing.Size(75, 20)
        Me.NUD_Payout0.TabIndex = 0
        Me.NUD_Payout0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUD_Payout0.Value = New Decimal(New Int32() {16000, 0, 0, 0})
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(5, 35)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(40, 16)
        Me.Label19.TabIndex = 61
        Me.Label19.Text = "7's"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NUD_Payout4
        '
        Me.NUD_Payout4.Location = New System.Drawing.Point(50, 35)
        Me.NUD_Payout4.Maximum = New Decimal(New Int32() {268435455, 1042612833, 542101086, 0})
        Me.NUD_Payout4.Minimum = New Decimal(New Int32() {1, 0, 0, 0})
        Me.NUD_Payout4.Name = "NUD_Payout4"
        Me.NUD_Payout4.Size = New System.Drawing.Size(75, 20)
        Me.NUD_Payout4.TabIndex = 0
        Me.NUD_Payout4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUD_Payout4.Value = New Decimal(New Int32() {8000, 0, 0, 0})
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(5, 55)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(40, 16)
        Me.Label20.TabIndex = 61
        Me.Label20.Text = "Bar"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NUD_Payout9
        '
        Me.NUD_Payout9.Location = New System.Drawing.Point(50, 55)
        Me.NUD_Payout9.Maximum = New Decimal(New Int32() {268435455, 1042612833, 542101086, 0})
        Me.NUD_Payout9.Minimum = New Decimal(New Int32() {1, 0, 0, 0})
        Me.NUD_Payout9.Name = "NUD_Payout9"
        Me.NUD_Payout9.Size = New System.Drawing.Size(75, 20)
        Me.NUD_Payout9.TabIndex = 0
        Me.NUD_Payout9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUD_Payout9.Value = New Decimal(New Int32() {4000, 0, 0, 0})
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(5, 115)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(40, 16)
        Me.Label21.TabIndex = 61
        Me.Label21.Text = "Gold"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(5, 75)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(32, 16)
        Me.Label22.TabIndex = 61
        Me.Label22.Text = "$'s"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NUD_Payout3
        '
        Me.NUD_Payout3.Location = New System.Drawing.Point(50, 75)
        Me.NUD_Payout3.Maximum = New Decimal(New Int32() {268435455, 1042612833, 542101086, 0})
        Me.NUD_Payout3.Minimum = New Decimal(New Int32() {1, 0, 0, 0})
        Me.NUD_Payout3.Name = "NUD_Payout3"
        Me.NUD_Payout3.Size = New System.Drawing.Size(75, 20)
        Me.NUD_Payout3.TabIndex = 0
        Me.NUD_Payout3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUD_Payout3.Value = New Decimal(New Int32() {3500, 0, 0, 0})
        '
        'NUD_Payout5
        '
        Me.NUD_Payout5.Location = New System.Drawing.Point(50, 115)
        Me.NUD_Payout5.Maximum = New Decimal(New Int32() {268435455, 1042612833, 542101086, 0})
        Me.NUD_Payout5.Minimum = New Decimal(New Int32() {1, 0, 0, 0})
        Me.NUD_Payout5.Name = "NUD_Payout5"
        Me.NUD_Payout5.Size = New System.Drawing.Size(75, 20)
        Me.NUD_Payout5.TabIndex = 0
        Me.NUD_Payout5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUD_Payout5.Value = New Decimal(New Int32() {2500, 0, 0, 0})
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(5, 95)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(40, 16)
        Me.Label23.TabIndex = 61
        Me.Label23.Text = "Gems"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NUD_Payout8
        '
        Me.NUD_Payout8.Location = New System.Drawing.Point(50, 95)
        Me.NUD_Payout8.Maximum = New Decimal(New Int32() {268435455, 1042612833, 542101086, 0})
        Me.NUD_Payout8.Minimum = New Decimal(New Int32() {1, 0, 0, 0})
        Me.NUD_Payout8.Name = "NUD_Payout8"
        Me.NUD_Payout8.Size = New System.Drawing.Size(75, 20)
        Me.NUD_Payout8.TabIndex = 0
        Me.NUD_Payout8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUD_Payout8.Value = New Decimal(New Int32() {3000, 0, 0, 0})
        '
        'NUD_Payout1
        '
        Me.NUD_Payout1.Location = New System.Drawing.Point(50, 155)
        Me.NUD_Payout1.Maximum = New Decimal(New Int32() {268435455, 1042612833, 542101086, 0})
        Me.NUD_Payout1.Minimum = New Decimal(New Int32() {1, 0, 0, 0})
        Me.NUD_Payout1.Name = "NUD_Payout1"
        Me.NUD_Payout1.Size = New System.Drawing.Size(75, 20)
        Me.NUD_Payout1.TabIndex = 0
        Me.NUD_Payout1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUD_Payout1.Value = New Decimal(New Int32() {1500, 0, 0, 0})
        '
        'NUD_Payout13
        '
        Me.NUD_Payout13.Location = New System.Drawing.Point(50, 175)
        Me.NUD_Payout13.Maximum = New Decimal(New Int32() {268435455, 1042612833, 542101086, 0})
        Me.NUD_Payout13.Minimum = New Decimal(New Int32() {1, 0, 0, 0})
        Me.NUD_Payout13.Name = "NUD_Payout13"
        Me.NUD_Payout13.Size = New System.Drawing.Size(75, 20)
        Me.NUD_Payout13.TabIndex = 0
        Me.NUD_Payout13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUD_Payout13.Value = New Decimal(New Int32() {1000, 0, 0, 0})
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(5, 155)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(40, 16)
        Me.Label24.TabIndex = 61
        Me.Label24.Text = "Bells"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(5, 175)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(40, 16)
        Me.Label25.TabIndex = 61
        Me.Label25.Text = "Stars"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(5, 135)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(40, 16)
        Me.Label26.TabIndex = 61
        Me.Label26.Text = "Apples"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NUD_Payout12
        '
        Me.NUD_Payout12.Location = New System.Drawing.Point(50, 135)
        Me.NUD_Payout12.Maximum = New Decimal(New Int32() {268435455, 1042612833, 542101086, 0})
        Me.NUD_Payout12.Minimum = New Decimal(New Int32() {1, 0, 0, 0})
        Me.NUD_Payout12.Name = "NUD_Payout12"
        Me.NUD_Payout12.Size = New System.Drawing.Size(75, 20)
        Me.NUD_Payout12.TabIndex = 0
        Me.NUD_Payout12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUD_Payout12.Value = New Decimal(New Int32() {2000, 0, 0, 0})
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(130, 55)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(40, 16)
        Me.Label27.TabIndex = 61
        Me.Label27.Text = "Suns"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(130, 15)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(48, 16)
        Me.Label28.TabIndex = 61
        Me.Label28.Text = "Lemons"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'NUD_Payout11
        '
        Me.NUD_Payout11.Location = New System.Drawing.Point(175, 15)
        Me.NUD_Payout11.Maximum = New Decimal(New Int32() {268435455, 1042612833, 542101086, 0})
        Me.NUD_Payout11.Minimum = New Decimal(New Int32() {1, 0, 0, 0})
        Me.NUD_Payout11.Name = "NUD_Payout11"
        Me.NUD_Payout11.Size = New System.Drawing.Size(75, 20)
        Me.NUD_Payout11.TabIndex = 0
        Me.NUD_Payout11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUD_Payout11.Value = New Decimal(New Int32() {900, 0, 0, 0})
        '
        'NUD_Payout10
        '
        Me.NUD_Payout10.Location = New System.Drawing.Point(175, 55)
        Me.NUD_Payout10.Maximum = New Decimal(New Int32() {268435455, 1042612833, 542101086, 0})
        Me.NUD_Payout10.Minimum = New Decimal(New Int32() {1, 0, 0, 0})
        Me.NUD_Payout10.Name = "NUD_Payout10"
        Me.NUD_Payout10.Size = New System.Drawing.Size(75, 20)
        Me.NUD_Payout10.TabIndex = 0
        Me.NUD_Payout10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUD_Payout10.Value = New Decimal(New Int32() {700, 0, 0, 0})
        '
        'NUD_Payout7
        '
        Me.NUD_Payout7.Location = New System.Drawing.Point(175, 35)
        Me.NUD_Payout7.Maximum = New Decimal(New Int32() {268435455, 1042612833, 542101086, 0})
        Me.NUD_Payout7.Minimum = New Decimal(New Int32() {1, 0, 0, 0})
        Me.NUD_Payout7.Name = "NUD_Payout7"
        Me.NUD_Payout7.Size = New System.Drawing.Size(75, 20)
        Me.NUD_Payout7.TabIndex = 0
        Me.NUD_Payout7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUD_Payout7.Value = New Decimal(New Int32() {800, 0, 0, 0})
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(130, 35)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(40, 16)
        Me.Label29.TabIndex = 61
        Me.Label29.Text = "Hearts"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(125, 140)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(125, 16)
        Me.Label30.TabIndex = 61
        Me.Label30.Text = "Cherry's && Wilds"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(125, 75)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(56, 16)
        Me.Label31.TabIndex = 61
        Me.Label31.Text = "Dimonds"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'NUD_Payout6
        '
        Me.NUD_Payout6.Location = New System.Drawing.Point(175, 75)
        Me.NUD_Payout6.Maximum = New Decimal(New Int32() {268435455, 1042612833, 542101086, 0})
        Me.NUD_Payout6.Minimum = New Decimal(New Int32() {1, 0, 0, 0})
        Me.NUD_Payout6.Name = "NUD_Payout6"
        Me.NUD_Payout6.Size = New System.Drawing.Size(75, 20)
        Me.NUD_Payout6.TabIndex = 0
        Me.NUD_Payout6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUD_Payout6.Value = New Decimal(New Int32() {600, 0, 0, 0})
        '
        'NUD_Payout14
        '
        Me.NUD_Payout14.Location = New System.Drawing.Point(175, 115)
        Me.NUD_Payout14.Maximum = New Decimal(New Int32() {268435455, 1042612833, 542101086, 0})
        Me.NUD_Payout14.Minimum = New Decimal(New Int32() {1, 0, 0, 0})
        Me.NUD_Payout14.Name = "NUD_Payout14"
        Me.NUD_Payout14.Size = New System.Drawing.Size(75, 20)
        Me.NUD_Payout14.TabIndex = 0
        Me.NUD_Payout14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUD_Payout14.Value = New Decimal(New Int32() {300, 0, 0, 0})
        '
        'NUD_Payout2
        '
        Me.NUD_Payout2.Location = New System.Drawing.Point(175, 95)
        Me.NUD_Payout2.Maximum = New Decimal(New Int32() {268435455, 1042612833, 542101086, 0})
        Me.NUD_Payout2.Minimum = New Decimal(New Int32() {1, 0, 0, 0})
        Me.NUD_Payout2.Name = "NUD_Payout2"
        Me.NUD_Payout2.Size = New System.Drawing.Size(75, 20)
        Me.NUD_Payout2.TabIndex = 0
        Me.NUD_Payout2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUD_Payout2.Value = New Decimal(New Int32() {500, 0, 0, 0})
        '
        'GB_PayOutOdds
        '
        Me.GB_PayOutOdds.Controls.Add(Me.Label35)
        Me.GB_PayOutOdds.Controls.Add(Me.RB_OldOdds)
        Me.GB_PayOutOdds.Controls.Add(Me.Button_oddsExit)
        Me.GB_PayOutOdds.Controls.Add(Me.Label18)
        Me.GB_PayOutOdds.Controls.Add(Me.NUD_Payout0)
        Me.GB_PayOutOdds.Controls.Add(Me.Label19)
        Me.GB_PayOutOdds.Controls.Add(Me.NUD_Payout4)
        Me.GB_PayOutOdds.Controls.Add(Me.Label20)
        Me.GB_PayOutOdds.Controls.Add(Me.NUD_Payout9)
        Me.GB_PayOutOdds.Controls.Add(Me.Label21)
        Me.GB_PayOutOdds.Controls.Add(Me.Label22)
        Me.GB_PayOutOdds.Controls.Add(Me.NUD_Payout3)
        Me.GB_PayOutOdds.Controls.Add(Me.NUD_Payout5)
        Me.GB_PayOutOdds.Controls.Add(Me.Label23)
        Me.GB_PayOutOdds.Controls.Add(Me.NUD_Payout8)
        Me.GB_PayOutOdds.Controls.Add(Me.NUD_Payout1)
        Me.GB_PayOutOdds.Controls.Add(Me.NUD_Payout13)
        Me.GB_PayOutOdds.Controls.Add(Me.Label24)
        Me.GB_PayOutOdds.Controls.Add(Me.Label25)
        Me.GB_PayOutOdds.Controls.Add(Me.Label26)
        Me.GB_PayOutOdds.Controls.Add(Me.NUD_Payout12)
        Me.GB_PayOutOdds.Controls.Add(Me.NUD_Payout11)
        Me.GB_PayOutOdds.Controls.Add(Me.Label28)
        Me.GB_PayOutOdds.Controls.Add(Me.Label29)
        Me.GB_PayOutOdds.Controls.Add(Me.NUD_Payout7)
        Me.GB_PayOutOdds.Controls.Add(Me.Label27)
        Me.GB_PayOutOdds.Controls.Add(Me.NUD_Payout10)
        Me.GB_PayOutOdds.Controls.Add(Me.NUD_Payout6)
        Me.GB_PayOutOdds.Controls.Add(Me.Label31)
        Me.GB_PayOutOdds.Controls.Add(Me.Label17)
        Me.GB_PayOutOdds.Controls.Add(Me.NUD_Payout2)
        Me.GB_PayOutOdds.Controls.Add(Me.NUD_Payout14)
        Me.GB_PayOutOdds.Controls.Add(Me.Label32)
        Me.GB_PayOutOdds.Controls.Add(Me.Label33)
        Me.GB_PayOutOdds.Controls.Add(Me.Label34)
        Me.GB_PayOutOdds.Controls.Add(Me.NUD_Payout15)
        Me.GB_PayOutOdds.Controls.Add(Me.NUD_Payout16)
        Me.GB_PayOutOdds.Controls.Add(Me.Label30)
        Me.GB_PayOutOdds.Controls.Add(Me.Label36)
        Me.GB_PayOutOdds.Controls.Add(Me.Button_SavePayouts)
        Me.GB_PayOutOdds.Controls.Add(Me.Button_LoadPayouts)
        Me.GB_PayOutOdds.Controls.Add(Me.GB_Spacer)
        Me.GB_PayOutOdds.Controls.Add(Me.NUD_ActivationCost)
        Me.GB_PayOutOdds.Controls.Add(Me.Label37)
        Me.GB_PayOutOdds.Controls.Add(Me.Label38)
        Me.GB_PayOutOdds.Controls.Add(Me.NUD_StartCredit)
        Me.GB_PayOutOdds.Controls.Add(Me.RB_NewOdds)
        Me.GB_PayOutOdds.Controls.Add(Me.Panel_NewOdds)
        Me.GB_PayOutOdds.Controls.Add(Me.Panel_OldOdds)
        Me.GB_PayOutOdds.Location = New System.Drawing.Point(0, 0)
        Me.GB_PayOutOdds.Name = "GB_PayOutOdds"
        Me.GB_PayOutOdds.Size = New System.Drawing.Size(408, 248)
        Me.GB_PayOutOdds.TabIndex = 79
        Me.GB_PayOutOdds.TabStop = False
        Me.GB_PayOutOdds.Visible = False
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(320, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(40, 16)
        Me.Label35.TabIndex = 61
        Me.Label35.Text = "Odds"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RB_OldOdds
        '
        Me.RB_OldOdds.Location = New System.Drawing.Point(270, 215)
        Me.RB_OldOdds.Name = "RB_OldOdds"
        Me.RB_OldOdds.Size = New System.Drawing.Size(125, 15)
        Me.RB_OldOdds.TabIndex = 88
        Me.RB_OldOdds.Text = "Original Odds Mode"
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(125, 115)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(50, 16)
        Me.Label32.TabIndex = 61
        Me.Label32.Text = "Cherry's"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(125, 155)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(50, 16)
        Me.Label33.TabIndex = 61
        Me.Label33.Text = "Double"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(125, 175)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(50, 16)
        Me.Label34.TabIndex = 61
        Me.Label34.Text = "Single"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NUD_Payout15
        '
        Me.NUD_Payout15.Location = New System.Drawing.Point(175, 155)
        Me.NUD_Payout15.Maximum = New Decimal(New Int32() {268435455, 1042612833, 542101086, 0})
        Me.NUD_Payout15.Minimum = New Decimal(New Int32() {1, 0, 0, 0})
        Me.NUD_Payout15.Name = "NUD_Payout15"
        Me.NUD_Payout15.Size = New System.Drawing.Size(75, 20)
        Me.NUD_Payout15.TabIndex = 0
        Me.NUD_Payout15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUD_Payout15.Value = New Decimal(New Int32() {200, 0, 0, 0})
        '
        'NUD_Payout16
        '
        Me.NUD_Payout16.Location = New System.Drawing.Point(175, 175)
        Me.NUD_Payout16.Maximum = New Decimal(New Int32() {268435455, 1042612833, 542101086, 0})
        Me.NUD_Payout16.Minimum = New Decimal(New Int32() {1, 0, 0, 0})
        Me.NUD_Payout16.Name = "NUD_Payout16"
        Me.NUD_Payout16.Size = New System.Drawing.Size(75, 20)
        Me.NUD_Payout16.TabIndex = 0
        Me.NUD_Payout16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUD_Payout16.Value = New Decimal(New Int32() {100, 0, 0, 0})
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(115, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(60, 16)
        Me.Label36.TabIndex = 61
        Me.Label36.Text = "Payouts"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button_SavePayouts
        '
        Me.Button_SavePayouts.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_SavePayouts.Location = New System.Drawing.Point(165, 198)
        Me.Button_SavePayouts.Name = "Button_SavePayouts"
        Me.Button_SavePayouts.Size = New System.Drawing.Size(46, 27)
        Me.Button_SavePayouts.TabIndex = 60
        Me.Button_SavePayouts.Text = "Save Settings"
        '
        'Button_LoadPayouts
        '
        Me.Button_LoadPayouts.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_LoadPayouts.Location = New System.Drawing.Point(211, 198)
        Me.Button_LoadPayouts.Name = "Button_LoadPayouts"
        Me.Button_LoadPayouts.Size = New System.Drawing.Size(46, 27)
        Me.Button_LoadPayouts.TabIndex = 60
        Me.Button_LoadPayouts.Text = "Load Settings"
        '
        'NUD_ActivationCost
        '
        Me.NUD_ActivationCost.Location = New System.Drawing.Point(90, 200)
        Me.NUD_ActivationCost.Maximum = New Decimal(New Int32() {268435455, 1042612833, 542101086, 0})
        Me.NUD_ActivationCost.Minimum = New Decimal(New Int32() {1, 0, 0, 0})
        Me.NUD_ActivationCost.Name = "NUD_ActivationCost"
        Me.NUD_ActivationCost.Size = New System.Drawing.Size(70, 20)
        Me.NUD_ActivationCost.TabIndex = 0
        Me.NUD_ActivationCost.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUD_ActivationCost.Value = New Decimal(New Int32() {100, 0, 0, 0})
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(5, 200)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(85, 20)
        Me.Label37.TabIndex = 61
        Me.Label37.Text = "Cost Per Round"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RB_NewOdds
        '
        Me.RB_NewOdds.Checked = True
        Me.RB_NewOdds.Location = New System.Drawing.Point(270, 230)
        Me.RB_NewOdds.Name = "RB_NewOdds"
        Me.RB_NewOdds.Size = New System.Drawing.Size(125, 15)
        Me.RB_NewOdds.TabIndex = 88
        Me.RB_NewOdds.TabStop = True
        Me.RB_NewOdds.Text = "New Odds Mode"
        '
        'Panel_NewOdds
        '
        Me.Panel_NewOdds.Controls.Add(Me.Label45)
        Me.Panel_NewOdds.Controls.Add(Me.NUD_ChanceofTriple)
        Me.Panel_NewOdds.Controls.Add(Me.Label46)
        Me.Panel_NewOdds.Controls.Add(Me.NUD_ChanceOfCherry)
        Me.Panel_NewOdds.Controls.Add(Me.NUD_ChanceOfwilds)
        Me.Panel_NewOdds.Controls.Add(Me.Label47)
        Me.Panel_NewOdds.Controls.Add(Me.Label48)
        Me.Panel_NewOdds.Controls.Add(Me.Label49)
        Me.Panel_NewOdds.Location = New System.Drawing.Point(265, 12)
        Me.Panel_NewOdds.Name = "Panel_NewOdds"
        Me.Panel_NewOdds.Size = New System.Drawing.Size(136, 203)
        Me.Panel_NewOdds.TabIndex = 87
        '
        'Label45
        '
        Me.Label45.Location = New System.Drawing.Point(8, 8)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(112, 16)
        Me.Label45.TabIndex = 1
        Me.Label45.Text = "Chance of Triples"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NUD_ChanceofTriple
        '
        Me.NUD_ChanceofTriple.Location = New System.Drawing.Point(40, 24)
        Me.NUD_ChanceofTriple.Maximum = New Decimal(New Int32() {1000, 0, 0, 0})
        Me.NUD_ChanceofTriple.Minimum = New Decimal(New Int32() {2, 0, 0, 0})
        Me.NUD_ChanceofTriple.Name = "NUD_ChanceofTriple"
        Me.NUD_ChanceofTriple.Size = New System.Drawing.Size(56, 20)
        Me.NUD_ChanceofTriple.TabIndex = 0
        Me.NUD_ChanceofTriple.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUD_ChanceofTriple.Value = New Decimal(New Int32() {10, 0, 0, 0})
        '
        'Label46
        '
        Me.Label46.Location = New System.Drawing.Point(8, 48)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(120, 16)
        Me.Label46.TabIndex = 1
        Me.Label46.Text = "Chance of Cherries"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NUD_ChanceOfCherry
        '
        Me.NUD_ChanceOfCherry.Location = New System.Drawing.Point(40, 64)
        Me.NUD_ChanceOfCherry.Maximum = New Decimal(New Int32() {1000, 0, 0, 0})
        Me.NUD_ChanceOfCherry.Minimum = New Decimal(New Int32() {2, 0, 0, 0})
        Me.NUD_ChanceOfCherry.Name = "NUD_ChanceOfCherry"
        Me.NUD_ChanceOfCherry.Size = New System.Drawing.Size(56, 20)
        Me.NUD_ChanceOfCherry.TabIndex = 0
        Me.NUD_ChanceOfCherry.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUD_ChanceOfCherry.Value = New Decimal(New Int32() {3, 0, 0, 0})
        '
        'NUD_ChanceOfwilds
        '
        Me.NUD_ChanceOfwilds.Location = New System.Drawing.Point(40, 104)
        Me.NUD_ChanceOfwilds.Maximum = New Decimal(New Int32() {1000, 0, 0, 0})
        Me.NUD_ChanceOfwilds.Minimum = New Decimal(New Int32() {2, 0, 0, 0})
        Me.NUD_ChanceOfwilds.Name = "NUD_ChanceOfwilds"
        Me.NUD_ChanceOfwilds.Size = New System.Drawing.Size(56, 20)
        Me.NUD_ChanceOfwilds.TabIndex = 0
        Me.NUD_ChanceOfwilds.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUD_ChanceOfwilds.Value = New Decimal(New Int32() {5, 0, 0, 0})
        '
        'Label47
        '
        Me.Label47.Location = New System.Drawing.Point(8, 88)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(120, 16)
        Me.Label47.TabIndex = 1
        Me.Label47.Text = "Chance of Wilds"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label48
        '
        Me.Label48.Location = New System.Drawing.Point(0, 128)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(136, 40)
        Me.Label48.TabIndex = 1
        Me.Label48.Text = "The Higher the number, the less likely it is to happen."
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label49
        '
        Me.Label49.Location = New System.Drawing.Point(0, 168)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(136, 32)
        Me.Label49.TabIndex = 1
        Me.Label49.Text = "100 means 1 chance in 100"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_OldOdds
        '
        Me.Panel_OldOdds.Controls.Add(Me.ReelOdds3)
        Me.Panel_OldOdds.Controls.Add(Me.ReelOdds8)
        Me.Panel_OldOdds.Controls.Add(Me.ReelOdds0)
        Me.Panel_OldOdds.Controls.Add(Me.ReelOdds4)
        Me.Panel_OldOdds.Controls.Add(Me.ReelOdds9)
        Me.Panel_OldOdds.Controls.Add(Me.ReelOdds5)
        Me.Panel_OldOdds.Controls.Add(Me.ReelOdds6)
        Me.Panel_OldOdds.Controls.Add(Me.ReelOdds14)
        Me.Panel_OldOdds.Controls.Add(Me.ReelOdds2)
        Me.Panel_OldOdds.Controls.Add(Me.ReelOdds15)
        Me.Panel_OldOdds.Controls.Add(Me.ReelOdds11)
        Me.Panel_OldOdds.Controls.Add(Me.Label1)
        Me.Panel_OldOdds.Controls.Add(Me.Label2)
        Me.Panel_OldOdds.Controls.Add(Me.Label3)
        Me.Panel_OldOdds.Controls.Add(Me.Label6)
        Me.Panel_OldOdds.Controls.Add(Me.ReelOdds1)
        Me.Panel_OldOdds.Controls.Add(Me.ReelOdds13)
        Me.Panel_OldOdds.Controls.Add(Me.ReelOdds12)
        Me.Panel_OldOdds.Controls.Add(Me.ReelOdds10)
        Me.Panel_OldOdds.Controls.Add(Me.ReelOdds7)
        Me.Panel_OldOdds.Controls.Add(Me.Label7)
        Me.Panel_OldOdds.Controls.Add(Me.Label14)
        Me.Panel_OldOdds.Controls.Add(Me.Label9)
        Me.Panel_OldOdds.Controls.Add(Me.Label13)
        Me.Panel_OldOdds.Controls.Add(Me.Label10)
        Me.Panel_OldOdds.Controls.Add(Me.Label15)
        Me.Panel_OldOdds.Controls.Add(Me.Label5)
        Me.Panel_OldOdds.Controls.Add(Me.Lable6)
        Me.Panel_OldOdds.Controls.Add(Me.Label8)
        Me.Panel_OldOdds.Controls.Add(Me.Label11)
        Me.Panel_OldOdds.Controls.Add(Me.Label12)
        Me.Panel_OldOdds.Controls.Add(Me.Label4)
        Me.Panel_OldOdds.Enabled = False
        Me.Panel_OldOdds.Location = New System.Drawing.Point(265, 12)
        Me.Panel_OldOdds.Name = "Panel_OldOdds"
        Me.Panel_OldOdds.Size = New System.Drawing.Size(136, 203)
        Me.Panel_OldOdds.TabIndex = 87
        '
        'Button_macro9
        '
        Me.Button_macro9.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_macro9.Location = New System.Drawing.Point(192, 224)
        Me.Button_macro9.Name = "Button_macro9"
        Me.Button_macro9.Size = New System.Drawing.Size(24, 24)
        Me.Button_macro9.TabIndex = 58
        Me.Button_macro9.Text = "9"
        '
        'Button_macro10
        '
        Me.Button_macro10.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_macro10.Location = New System.Drawing.Point(216, 224)
        Me.Button_macro10.Name = "Button_macro10"
        Me.Button_macro10.Size = New System.Drawing.Size(24, 24)
        Me.Button_macro10.TabIndex = 58
        Me.Button_macro10.Text = "10"
        '
        'Button_AskForRegs
        '
        Me.Button_AskForRegs.Enabled = False
        Me.Button_AskForRegs.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_AskForRegs.Location = New System.Drawing.Point(8, 144)
        Me.Button_AskForRegs.Name = "Button_AskForRegs"
        Me.Button_AskForRegs.Size = New System.Drawing.Size(72, 24)
        Me.Button_AskForRegs.TabIndex = 60
        Me.Button_AskForRegs.Text = "Ask For Regs"
        '
        'Button_NextRound
        '
        Me.Button_NextRound.Enabled = False
        Me.Button_NextRound.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_NextRound.Location = New System.Drawing.Point(8, 168)
        Me.Button_NextRound.Name = "Button_NextRound"
        Me.Button_NextRound.Size = New System.Drawing.Size(72, 24)
        Me.Button_NextRound.TabIndex = 60
        Me.Button_NextRound.Text = "Next Round"
        '
        'Button_GetRegs
        '
        Me.Button_GetRegs.Enabled = False
        Me.Button_GetRegs.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_GetRegs.Location = New System.Drawing.Point(80, 144)
        Me.Button_GetRegs.Name = "Button_GetRegs"
        Me.Button_GetRegs.Size = New System.Drawing.Size(72, 24)
        Me.Button_GetRegs.TabIndex = 60
        Me.Button_GetRegs.Text = "Get Regs"
        '
        'Button_CheckHolds
        '
        Me.Button_CheckHolds.ContextMenu = Me.CM_OverRideCheck
        Me.Button_CheckHolds.Enabled = False
        Me.Button_CheckHolds.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_CheckHolds.Location = New System.Drawing.Point(80, 168)
        Me.Button_CheckHolds.Name = "Button_CheckHolds"
        Me.Button_CheckHolds.Size = New System.Drawing.Size(72, 24)
        Me.Button_CheckHolds.TabIndex = 60
        Me.Button_CheckHolds.Text = "Check Holds"
        '
        'CM_OverRideCheck
        '
        Me.CM_OverRideCheck.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MI_OverRideCheck, Me.MI_ESPNoneHolders})
        '
        'MI_OverRideCheck
        '
        Me.MI_OverRideCheck.Index = 0
        Me.MI_OverRideCheck.Text = "Override Check Holds"
        '
        'MI_ESPNoneHolders
        '
        Me.MI_ESPNoneHolders.Index = 1
        Me.MI_ESPNoneHolders.Text = "ESP None Holders"
        '
        'Button_Saytriples
        '
        Me.Button_Saytriples.ContextMenu = Me.CM_SayAllSpins
        Me.Button_Saytriples.Enabled = False
        Me.Button_Saytriples.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Saytriples.Location = New System.Drawing.Point(8, 192)
        Me.Button_Saytriples.Name = "Button_Saytriples"
        Me.Button_Saytriples.Size = New System.Drawing.Size(72, 24)
        Me.Button_Saytriples.TabIndex = 60
        Me.Button_Saytriples.Text = "Say Triples"
        '
        'CM_SayAllSpins
        '
        Me.CM_SayAllSpins.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MI_SayAllSpins})
        '
        'MI_SayAllSpins
        '
        Me.MI_SayAllSpins.Index = 0
        Me.MI_SayAllSpins.Text = "Say Everyone's Spin"
        '
        'Button_AllGood
        '
        Me.Button_AllGood.ContextMenu = Me.CM_SayAllSpins
        Me.Button_AllGood.Enabled = False
        Me.Button_AllGood.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_AllGood.Location = New System.Drawing.Point(80, 192)
        Me.Button_AllGood.Name = "Button_AllGood"
        Me.Button_AllGood.Size = New System.Drawing.Size(72, 24)
        Me.Button_AllGood.TabIndex = 60
        Me.Button_AllGood.Text = "Say All Good"
        '
        'StatusBar1
        '
        Me.StatusBar1.Location = New System.Drawing.Point(0, 411)
        Me.StatusBar1.Name = "StatusBar1"
        Me.StatusBar1.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.SBP_Players, Me.SBP_PlayersAmount, Me.StatusBarPanel1, Me.SBP_Left2Hold, Me.SBP_Left2HoldAmount, Me.StatusBarPanel2, Me.SBP_Triples, Me.SBP_TriplesAmount, Me.StatusBarPanel3, Me.SBP_Cherries, Me.SBP_CherriesAmount})
        Me.StatusBar1.ShowPanels = True
        Me.StatusBar1.Size = New System.Drawing.Size(610, 16)
        Me.StatusBar1.SizingGrip = False
        Me.StatusBar1.TabIndex = 83
        Me.StatusBar1.Text = "StatusBar1"
        '
        'SBP_Players
        '
        Me.SBP_Players.Text = "Players"
        Me.SBP_Players.Width = 45
        '
        'SBP_PlayersAmount
        '
        Me.SBP_PlayersAmount.Text = "0"
        Me.SBP_PlayersAmount.Width = 30
        '
        'StatusBarPanel1
        '
        Me.StatusBarPanel1.BorderStyle = System.Windows.Forms.StatusBarPanelBorderStyle.None
        Me.StatusBarPanel1.Width = 18
        '
        'SBP_Left2Hold
        '
        Me.SBP_Left2Hold.Text = "Left to Hold"
        Me.SBP_Left2Hold.Width = 65
        '
        'SBP_Left2HoldAmount
        '
        Me.SBP_Left2HoldAmount.Text = "0"
        Me.SBP_Left2HoldAmount.Width = 30
        '
        'StatusBarPanel2
        '
        Me.StatusBarPanel2.BorderStyle = System.Windows.Forms.StatusBarPanelBorderStyle.None
        Me.StatusBarPanel2.Width = 18
        '
        'SBP_Triples
        '
        Me.SBP_Triples.Text = "Triples"
        Me.SBP_Triples.Width = 45
        '
        'SBP_TriplesAmount
        '
        Me.SBP_TriplesAmount.Text = "0"
        Me.SBP_TriplesAmount.Width = 30
        '
        'StatusBarPanel3
        '
        Me.StatusBarPanel3.BorderStyle = System.Windows.Forms.StatusBarPanelBorderStyle.None
        Me.StatusBarPanel3.Width = 18
        '
        'SBP_Cherries
        '
        Me.SBP_Cherries.Text = "Cherries/Wilds"
        Me.SBP_Cherries.Width = 80
        '
        'SBP_CherriesAmount
        '
        Me.SBP_CherriesAmount.Text = "0"
        Me.SBP_CherriesAmount.Width = 30
        '
        'RTB_FileTemp
        '
        Me.RTB_FileTemp.Location = New System.Drawing.Point(336, 360)
        Me.RTB_FileTemp.Name = "RTB_FileTemp"
        Me.RTB_FileTemp.Size = New System.Drawing.Size(112, 32)
        Me.RTB_FileTemp.TabIndex = 46
        Me.RTB_FileTemp.TabStop = False
        Me.RTB_FileTemp.Text = "RTB_FileTemp"
        Me.RTB_FileTemp.WordWrap = False
        '
        'Label_RoundNumber
        '
        Me.Label_RoundNumber.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_RoundNumber.Location = New System.Drawing.Point(160, 138)
        Me.Label_RoundNumber.Name = "Label_RoundNumber"
        Me.Label_RoundNumber.Size = New System.Drawing.Size(80, 28)
        Me.Label_RoundNumber.TabIndex = 84
        Me.Label_RoundNumber.Text = "Round 0 of 0"
        Me.Label_RoundNumber.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GB_NormalSize
        '
        Me.GB_NormalSize.Location = New System.Drawing.Point(472, 192)
        Me.GB_NormalSize.Name = "GB_NormalSize"
        Me.GB_NormalSize.Size = New System.Drawing.Size(416, 312)
        Me.GB_NormalSize.TabIndex = 85
        Me.GB_NormalSize.TabStop = False
        Me.GB_NormalSize.Text = "Normal Sizer"
        '
        'GB_BasicSize
        '
        Me.GB_BasicSize.Location = New System.Drawing.Point(440, 144)
        Me.GB_BasicSize.Name = "GB_BasicSize"
        Me.GB_BasicSize.Size = New System.Drawing.Size(248, 352)
        Me.GB_BasicSize.TabIndex = 85
        Me.GB_BasicSize.TabStop = False
        Me.GB_BasicSize.Text = "Basic Sizer"
        '
        'Button_SayRoundPoints
        '
        Me.Button_SayRoundPoints.Enabled = False
        Me.Button_SayRoundPoints.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_SayRoundPoints.Location = New System.Drawing.Point(8, 256)
        Me.Button_SayRoundPoints.Name = "Button_SayRoundPoints"
        Me.Button_SayRoundPoints.Size = New System.Drawing.Size(72, 24)
        Me.Button_SayRoundPoints.TabIndex = 60
        Me.Button_SayRoundPoints.Text = "Round Score"
        '
        'Button_GameTotal
        '
        Me.Button_GameTotal.ContextMenu = Me.CM_ListTop
        Me.Button_GameTotal.Enabled = False
        Me.Button_GameTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_GameTotal.Location = New System.Drawing.Point(8, 280)
        Me.Button_GameTotal.Name = "Button_GameTotal"
        Me.Button_GameTotal.Size = New System.Drawing.Size(72, 24)
        Me.Button_GameTotal.TabIndex = 60
        Me.Button_GameTotal.Text = "Game Total"
        '
        'Label_lefttohold
        '
        Me.Label_lefttohold.Location = New System.Drawing.Point(88, 256)
        Me.Label_lefttohold.Name = "Label_lefttohold"
        Me.Label_lefttohold.Size = New System.Drawing.Size(160, 16)
        Me.Label_lefttohold.TabIndex = 86
        Me.Label_lefttohold.Text = "Left To Hold = 0"
        '
        'Label_Cherries
        '
        Me.Label_Cherries.Location = New System.Drawing.Point(88, 288)
        Me.Label_Cherries.Name = "Label_Cherries"
        Me.Label_Cherries.Size = New System.Drawing.Size(160, 16)
        Me.Label_Cherries.TabIndex = 86
        Me.Label_Cherries.Text = "Cherries / Wilds = 0"
        '
        'Label_Triples
        '
        Me.Label_Triples.Location = New System.Drawing.Point(88, 272)
        Me.Label_Triples.Name = "Label_Triples"
        Me.Label_Triples.Size = New System.Drawing.Size(160, 16)
        Me.Label_Triples.TabIndex = 86
        Me.Label_Triples.Text = "Triples = 0"
        '
        'CountdownTimer
        '
        Me.CountdownTimer.Interval = 1000
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(610, 427)
        Me.Controls.Add(Me.StatusBar1)
        Me.Controls.Add(Me.Label_lefttohold)
        Me.Controls.Add(Me.Label_Reel1)
        Me.Controls.Add(Me.TB_ManualHoldsAvie)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.Button_macro1)
        Me.Controls.Add(Me.Button_macro2)
        Me.Controls.Add(Me.Button_macro3)
        Me.Controls.Add(Me.Button_macro4)
        Me.Controls.Add(Me.Button_macro5)
        Me.Controls.Add(Me.Button_DP)
        Me.Controls.Add(Me.Button_Start)
        Me.Controls.Add(Me.Button_macro6)
        Me.Controls.Add(Me.Button_macro7)
        Me.Controls.Add(Me.Button_macro8)
        Me.Controls.Add(Me.Button_TieBreaker)
        Me.Controls.Add(Me.TB_Temp)
        Me.Controls.Add(Me.RTB_Temp)
        Me.Controls.Add(Me.Button_UpdateHolds)
        Me.Controls.Add(Me.Label_Reel2)
        Me.Controls.Add(Me.Label_Reel3)
        Me.Controls.Add(Me.Button_macro9)
        Me.Controls.Add(Me.Button_macro10)
        Me.Controls.Add(Me.Button_AskForRegs)
        Me.Controls.Add(Me.Button_NextRound)
        Me.Controls.Add(Me.Button_GetRegs)
        Me.Controls.Add(Me.Button_CheckHolds)
        Me.Controls.Add(Me.Button_Saytriples)
        Me.Controls.Add(Me.Button_AllGood)
        Me.Controls.Add(Me.RTB_FileTemp)
        Me.Controls.Add(Me.Label_RoundNumber)
        Me.Controls.Add(Me.GB_NormalSize)
        Me.Controls.Add(Me.Button_SayRoundPoints)
        Me.Controls.Add(Me.Button_GameTotal)
        Me.Controls.Add(Me.Label_Cherries)
        Me.Controls.Add(Me.Label_Triples)
        Me.Controls.Add(Me.GB_BasicSize)
        Me.Controls.Add(Me.GB_PayOutOdds)
        Me.Controls.Add(Me.Group_regular)
        Me.Controls.Add(Me.GB_TieBreaker)
        Me.Controls.Add(Me.GB_GenSettings)
        Me.Controls.Add(Me.GroupBox_Macro)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.Name = "Form1"
        Me.Text = "Slots Host by Fenbedex"
        Me.Group_regular.ResumeLayout(False)
        CType(Me.NUD_pointschange, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_manualadd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox_Macro.ResumeLayout(False)
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GB_TieBreaker.ResumeLayout(False)
        CType(Me.ReelOdds0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReelOdds4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReelOdds9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReelOdds3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReelOdds5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReelOdds8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReelOdds1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReelOdds13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReelOdds12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReelOdds11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReelOdds10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReelOdds7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReelOdds6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReelOdds14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReelOdds2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReelOdds15, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GB_GenSettings.ResumeLayout(False)
        CType(Me.NUD_NumberOfRounds, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_CloseAtRound, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_ListTopPlayers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_Countdown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_StartCredit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_Payout0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_Payout4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_Payout9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_Payout3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_Payout5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_Payout8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_Payout1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_Payout13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_Payout12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_Payout11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_Payout10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_Payout7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_Payout6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_Payout14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_Payout2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GB_PayOutOdds.ResumeLayout(False)
        CType(Me.NUD_Payout15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_Payout16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_ActivationCost, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_NewOdds.ResumeLayout(False)
        CType(Me.NUD_ChanceofTriple, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_ChanceOfCherry, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_ChanceOfwilds, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_OldOdds.ResumeLayout(False)
        CType(Me.SBP_Players, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SBP_PlayersAmount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SBP_Left2Hold, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SBP_Left2HoldAmount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SBP_Triples, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SBP_TriplesAmount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SBP_Cherries, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SBP_CherriesAmount, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
