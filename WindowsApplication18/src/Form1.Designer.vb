Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.MenuStrip1 = New MenuStrip()
        Me.StatusStrip1 = New StatusStrip()
        Me.ContextMenuStrip1 = New ContextMenuStrip(Me.components)
        Me.DateiToolStripMenuItem = New ToolStripMenuItem()
        Me.OpenOFToolStripMenuItem = New ToolStripMenuItem()
        Me.OFLadenToolStripMenuItem = New ToolStripMenuItem()
        Me.ToolStripSeparator3 = New ToolStripSeparator()
        Me.SaveOFToolStripMenuItem = New ToolStripMenuItem()
        Me.SaveToolStripMenuItem = New ToolStripMenuItem()
        Me.PES2010OnlineDBSaveToolStripMenuItem = New ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New ToolStripMenuItem()
        Me.SaveToolStripMenuItem1 = New ToolStripMenuItem()
        Me.StadiumToolStripMenuItem = New ToolStripMenuItem()
        Me.OpenToolStripMenuItem1 = New ToolStripMenuItem()
        Me.ToolsToolStripMenuItem = New ToolStripMenuItem()
        Me.ExportToCSVToolStripMenuItem = New ToolStripMenuItem()
        Me.ExportTeamsToCSVToolStripMenuItem = New ToolStripMenuItem()
        Me.ExportStadiumToCSVToolStripMenuItem = New ToolStripMenuItem()
        Me.ToolStripSeparator1 = New ToolStripSeparator()
        Me.ZLiBRegToolStripMenuItem = New ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New ToolStripMenuItem()
        Me.ReadMeToolStripMenuItem = New ToolStripMenuItem()
        Me.BannerRelinkTutorialToolStripMenuItem = New ToolStripMenuItem()
        Me.GermanToolStripMenuItem = New ToolStripMenuItem()
        Me.EnglishToolStripMenuItem = New ToolStripMenuItem()
        Me.ToolStripSeparator6 = New ToolStripSeparator()
        Me.PesonlinedeToolStripMenuItem = New ToolStripMenuItem()
        Me.CheckForUpdateToolStripMenuItem = New ToolStripMenuItem()
        Me.ToolStripSeparator4 = New ToolStripSeparator()
        Me.AboutToolStripMenuItem = New ToolStripMenuItem()
        Me.ExportToolStripMenuItem = New ToolStripMenuItem()
        Me.ImportToolStripMenuItem = New ToolStripMenuItem()
        Me.ToolStripSeparator2 = New ToolStripSeparator()
        Me.UnpackToolStripMenuItem = New ToolStripMenuItem()
        Me.CompressToolStripMenuItem = New ToolStripMenuItem()
        Me.Status = New ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New ToolStripStatusLabel()
        Me.textBoxPfad_PES2010_OF = New TextBox()
        Me.ProgressBar1 = New ProgressBar()
        Me.labelloadof = New Label()
        Me.tabControl = New TabControl()
        Me.tabPageAbilities = New TabPage()
        Me.TabPage2 = New TabPage()
        Me.TabPage3 = New TabPage()
        Me.TabPage4 = New TabPage()
        Me.TabPage5 = New TabPage()
        Me.TabPage11 = New TabPage()
        Me.TabPage1 = New TabPage()
        Me.comboBoxPlayerAuswahl = New ComboBox()
        Me.listBoxPlayerList = New ListBox()
        Me.groupBoxPlayerDefault = New GroupBox()
        Me.listboxPLayerDefault = New ListBox()
        Me.listBoxSortetAlphaPlayer = New ListBox()
        Me.comboBoxPlayers = New ComboBox()
        Me.searchPlayer = New TextBox()
        Me.Button3 = New Button()
        Me.GroupBox3 = New GroupBox()
        Me.listBoxPlayerAge = New ListBox()
        Me.listBoxPlayerID = New ListBox()
        Me.groupBoxBasicSettings = New GroupBox()
        Me.label3 = New Label()
        Me.textBoxPlayerName = New TextBox()
        Me.label2 = New Label()
        Me.textBoxPlayerShirtName = New TextBox()
        Me.Label4 = New Label()
        Me.textBoxPlayerSpacing = New TextBox()
        Me.labelPlayerID = New Label()
        Me.textBoxPlayerID = New TextBox()
        Me.labelAge = New Label()
        Me.textBoxAge = New TextBox()
        Me.labelHeight = New Label()
        Me.textBoxHeight = New TextBox()
        Me.labelWeight = New Label()
        Me.textBoxWeight = New TextBox()
        Me.labelFoot = New Label()
        Me.comboBoxFoot = New ComboBox()
        Me.labelSide = New Label()
        Me.comboBoxFavSide = New ComboBox()
        Me.labelNationality = New Label()
        Me.comboBoxNationality = New ComboBox()
        Me.labelInjuryTolerancy = New Label()
        Me.comboBoxInjuryTolerancy = New ComboBox()
        Me.labelCondition = New Label()
        Me.comboBoxCondition = New ComboBox()
        Me.labelWeakFootAcc = New Label()
        Me.comboBoxWeakFootAcc = New ComboBox()
        Me.labelWeakFootFreq = New Label()
        Me.comboBoxWeakFootFreq = New ComboBox()
        Me.labelCommentary = New Label()
        Me.textBoxCommentary = New TextBox()
        Me.groupBoxErweitert = New GroupBox()
        Me.lablefaces = New Label()
        Me.listBoxFaces = New ListBox()
        Me.comboBoxFaces = New ComboBox()
        Me.checkBoxFaces = New CheckBox()
        Me.lableHair = New Label()
        Me.listBoxHair = New ListBox()
        Me.comboBoxHair = New ComboBox()
        Me.checkBoxHair = New CheckBox()
        Me.labelBoots = New Label()
        Me.listBoxBoots = New ListBox()
        Me.Button8 = New Button()
        Me.ButtonSaveOFNew = New Button()
        Me.ButtonSavePlayerOF = New Button()
        Me.ButtonSavePlayerOnlineDB = New Button()
        Me.groupBoxAbilities = New GroupBox()
        Me.labelAttack = New Label()
        Me.textBoxAttack = New TextBox()
        Me.listBoxPlayerAttack = New ListBox()
        Me.labelDefence = New Label()
        Me.textBoxDefence = New TextBox()
        Me.listBoxPLayerDefence = New ListBox()
        Me.labelBalance = New Label()
        Me.textBoxBalance = New TextBox()
        Me.listBoxPLayerBalance = New ListBox()
        Me.labelStamina = New Label()
        Me.textBoxStamina = New TextBox()
        Me.listBoxPlayerStamina = New ListBox()
        Me.labelSpeed = New Label()
        Me.textBoxSpeed = New TextBox()
        Me.listBoxPlayerSpeed = New ListBox()
        Me.labelAcceleration = New Label()
        Me.textBoxAcc = New TextBox()
        Me.listBoxPlayerAccerlation = New ListBox()
        Me.labelResponse = New Label()
        Me.textBoxResponse = New TextBox()
        Me.listBoxPlayerResponse = New ListBox()
        Me.labelAgility = New Label()
        Me.textBoxAgility = New TextBox()
        Me.listBoxPlayerAgility = New ListBox()
        Me.labelDribleAcc = New Label()
        Me.textBoxDribleAcc = New TextBox()
        Me.listBoxPlayerDribbAcc = New ListBox()
        Me.labelDribleSpeed = New Label()
        Me.textBoxDribleSpd = New TextBox()
        Me.listBoxPlayerDribSpeed = New ListBox()
        Me.labelShortPassAcc = New Label()
        Me.textBoxShortPassAcc = New TextBox()
        Me.listBoxPlayerShortPassAcc = New ListBox()
        Me.labelShortPassSpeed = New Label()
        Me.textBoxShortPassSpd = New TextBox()
        Me.listBoxPlayerShortPassSpeed = New ListBox()
        Me.labelLongPassAcc = New Label()
        Me.textBoxLongPassAcc = New TextBox()
        Me.listBoxPlayerLongPassAcc = New ListBox()
        Me.labelLongPassSpeed = New Label()
        Me.textBoxLongPassSpd = New TextBox()
        Me.listBoxPlayerLongPassSpeed = New ListBox()
        Me.labelShotAcc = New Label()
        Me.textBoxShotAcc = New TextBox()
        Me.listBoxPlayerShootAcc = New ListBox()
        Me.labelShotPower = New Label()
        Me.textBoxShotPwr = New TextBox()
        Me.listBoxPlayerShootPower = New ListBox()
        Me.labelShotTech = New Label()
        Me.textBoxShotTech = New TextBox()
        Me.listBoxPlayerShootTech = New ListBox()
        Me.labelFreeKickAcc = New Label()
        Me.textBoxFKAcc = New TextBox()
        Me.listBoxPlayerFreeKick = New ListBox()
        Me.labelCurlingSwerve = New Label()
        Me.textBoxSwerveCurving = New TextBox()
        Me.listBoxPlayerCurving = New ListBox()
        Me.labelHeading = New Label()
        Me.textBoxHeading = New TextBox()
        Me.listBoxPlayerHeading = New ListBox()
        Me.labelJump = New Label()
        Me.textBoxJump = New TextBox()
        Me.ListBoxPlayerJump = New ListBox()
        Me.labelTechnique = New Label()
        Me.textBoxTechnique = New TextBox()
        Me.listBoxPlayerTech = New ListBox()
        Me.labelAgression = New Label()
        Me.textBoxAgression = New TextBox()
        Me.listBoxPlayerAggression = New ListBox()
        Me.labelMentality = New Label()
        Me.textBoxMentality = New TextBox()
        Me.listBoxPlayerMentality = New ListBox()
        Me.labelGKSkill = New Label()
        Me.textBoxGKSkill = New TextBox()
        Me.listBoxPlayerGoalkeeperSkill = New ListBox()
        Me.labelTeamWork = New Label()
        Me.textBoxTeamWork = New TextBox()
        Me.listBoxPlayerTeamWork = New ListBox()
        Me.groupBoxMotion = New GroupBox()
        Me.labelDropKickStyle = New Label()
        Me.comboBoxDKStyle = New ComboBox()
        Me.labelDribbleStyle = New Label()
        Me.comboBoxDribbleStyle = New ComboBox()
        Me.labelFKStyle = New Label()
        Me.comboBoxFKStyle = New ComboBox()
        Me.labelPenaltyStyle = New Label()
        Me.comboBoxPKStyle = New ComboBox()
        Me.labelGoalCeleb1 = New Label()
        Me.comboBoxGoalCeleb1 = New ComboBox()
        Me.labelGoalCelebration2 = New Label()
        Me.comboBoxGoalCeleb2 = New ComboBox()
        Me.groupBoxHiddenSkills = New GroupBox()
        Me.checkBoxQuickTurn = New CheckBox()
        Me.checkBoxScooping = New CheckBox()
        Me.checkBoxSuperSub = New CheckBox()
        Me.groupBoxposition = New GroupBox()
        Me.checkBoxPosGK = New CheckBox()
        Me.checkBoxPosSW = New CheckBox()
        Me.checkBoxPosCB = New CheckBox()
        Me.checkBoxPosSB = New CheckBox()
        Me.checkBoxPosDM = New CheckBox()
        Me.checkBoxPosWB = New CheckBox()
        Me.checkBoxPosCM = New CheckBox()
        Me.checkBoxPosSM = New CheckBox()
        Me.checkBoxPosAM = New CheckBox()
        Me.checkBoxPosWF = New CheckBox()
        Me.checkBoxPosSS = New CheckBox()
        Me.checkBoxPosCF = New CheckBox()
        Me.labelRegPos = New Label()
        Me.comboBoxRegPosition = New ComboBox()
        Me.groupBoxSpecial = New GroupBox()
        Me.checkBoxDribling = New CheckBox()
        Me.checkBoxTacticDribling = New CheckBox()
        Me.checkBoxPositioning = New CheckBox()
        Me.checkBoxReaction = New CheckBox()
        Me.checkBoxPlaymaking = New CheckBox()
        Me.checkBoxPassing = New CheckBox()
        Me.checkBoxScoring = New CheckBox()
        Me.checkBox1on1Scoring = New CheckBox()
        Me.checkBoxPostPlayer = New CheckBox()
        Me.checkBoxLines = New CheckBox()
        Me.checkBoxMidleShooting = New CheckBox()
        Me.checkBoxSide = New CheckBox()
        Me.checkBoxCentre = New CheckBox()
        Me.checkBoxPenalties = New CheckBox()
        Me.checkBox1TouchPass = New CheckBox()
        Me.checkBoxOutside = New CheckBox()
        Me.checkBoxMarking = New CheckBox()
        Me.checkBoxSliding = New CheckBox()
        Me.checkBoxCovering = New CheckBox()
        Me.checkBoxDLineControl = New CheckBox()
        Me.checkBoxPenaltyStopper = New CheckBox()
        Me.checkBox1on1Stopper = New CheckBox()
        Me.checkBoxLongThrow = New CheckBox()
        Me.GroupBoxPCards = New GroupBox()
        Me.checkBoxtrickster = New CheckBox()
        Me.checkBoxanchorMan = New CheckBox()
        Me.checkBoxclassic = New CheckBox()
        Me.checkBoxdeepCover = New CheckBox()
        Me.checkBoxoverlapping = New CheckBox()
        Me.checkBoxfoxintheBox = New CheckBox()
        Me.chackBoxtalisman = New CheckBox()
        Me.checkBoxchasingBack = New CheckBox()
        Me.checkBoxextraAttacker = New CheckBox()
        Me.checkBoxfreeRoaming = New CheckBox()
        Me.checkBoxdummyRun = New CheckBox()
        Me.checkBoxcoalPoacer = New CheckBox()
        Me.checkBoxenforcer = New CheckBox()
        Me.checkBoxlongRanger = New CheckBox()
        Me.checkBoxincisiveRun = New CheckBox()
        Me.checkBoxcutBackPass = New CheckBox()
        Me.checkBoxBoxtoBox = New CheckBox()
        Me.checkBoxearlyCross = New CheckBox()
        Me.checkBoxpinpointPass = New CheckBox()
        Me.checkboxmazingRun = New CheckBox()
        Me.checkBoxspeedMerchant = New CheckBox()
        Me.GroupBoxSelectTeamLanguage = New GroupBox()
        Me.checkBoxSelectEnglish = New CheckBox()
        Me.checkBoxSelectFrance = New CheckBox()
        Me.checkBoxSelectGerman = New CheckBox()
        Me.checkBoxSelectItaly = New CheckBox()
        Me.checkBoxSelectSpain = New CheckBox()
        Me.checkBoxSelectPortugal = New CheckBox()
        Me.ButtonRefreshTeams = New Button()
        Me.listBoxTeamList = New ListBox()
        Me.loadTeamsButton = New Button()
        Me.GroupBoxTeamInfo = New GroupBox()
        Me.labelTeamName = New Label()
        Me.textBoxTeamsRename = New TextBox()
        Me.labelTeamNameShort = New Label()
        Me.textBoxTeamsShortRename = New TextBox()
        Me.labelTeamID = New Label()
        Me.textBoxTeamID = New TextBox()
        Me.listBoxTeamsShort = New ListBox()
        Me.listBoxTeamID = New ListBox()
        Me.ButtonSaveTeamOF = New Button()
        Me.groupBoxTeamSaveOnline = New GroupBox()
        Me.TextBoxTeamPath = New TextBox()
        Me.ButtonSaveTeamDB = New Button()
        Me.ButtonSave1973 = New Button()
        Me.Label13 = New Label()
        Me.ChantsPathTextBox = New TextBox()
        Me.groupBoxHomeStadium = New GroupBox()
        Me.listBoxHomeStadium = New ListBox()
        Me.comboBoxHomeStadium = New ComboBox()
        Me.Label24 = New Label()
        Me.TextBoxHomeStadium = New TextBox()
        Me.groupBoxRadarColor = New GroupBox()
        Me.ButtonChangeColor = New Button()
        Me.FilePathTextBox = New TextBox()
        Me.Button5 = New Button()
        Me.Button7 = New Button()
        Me.ButtonSaveRadarDB = New Button()
        Me.groupBoxLeagues = New GroupBox()
        Me.labelLeagues1 = New Label()
        Me.listBoxLeagues = New ListBox()
        Me.labelLeagues2 = New Label()
        Me.listboxLeague1 = New ListBox()
        Me.textBoxLeagues = New TextBox()
        Me.labelLeagues3 = New Label()
        Me.buttonSaveLeagues = New Button()
        Me.groupBoxStadiums = New GroupBox()
        Me.labelStadium = New Label()
        Me.textBoxPfadEXE = New TextBox()
        Me.listBoxStadium = New ListBox()
        Me.checkBoxStadium = New CheckBox()
        Me.labelstadium2 = New Label()
        Me.textBoxStadium = New TextBox()
        Me.ButtonStadium = New Button()
        Me.GroupBoxRelinkKits = New GroupBox()
        Me.labelLoadKits = New Label()
        Me.Label10 = New Label()
        Me.KitsPathTextBox = New TextBox()
        Me.ButtonRelinkKitsdt0f = New Button()
        Me.ButtonRelinkKits = New Button()
        Me.ButtonSave1975 = New Button()
        Me.groupBoxRelinkChant = New GroupBox()
        Me.labelLoadSound = New Label()
        Me.ListBoxLoadChants = New ListBox()
        Me.Button1 = New Button()
        Me.Button4 = New Button()
        Me.ButtonRelinkSound = New Button()
        Me.ButtonSaveChants1973 = New Button()
        Me.Label9 = New Label()
        Me.SoundPathTextBox = New TextBox()
        Me.Button9 = New Button()
        Me.groupBoxBalls = New GroupBox()
        Me.labelLoadBalls = New Label()
        Me.BallsPathTextBox = New TextBox()
        Me.listBoxBalls = New ListBox()
        Me.ButtonLoadBalls = New Button()
        Me.labelBalls = New Label()
        Me.textBoxBalls = New TextBox()
        Me.ButtonSaveBalls = New Button()
        Me.ButtonSaveBalls1964 = New Button()
        Me.groupBoxBoots = New GroupBox()
        Me.labelLoadBoots = New Label()
        Me.BootsPathTextBox = New TextBox()
        Me.listBoxBoot = New ListBox()
        Me.ButtonLoadBoots = New Button()
        Me.labelBoot = New Label()
        Me.textBoxBoots = New TextBox()
        Me.ButtonSaveBoots = New Button()
        Me.ButtonSaveBoots1971 = New Button()
        Me.TabControl1 = New TabControl()
        Me.TabPage6 = New TabPage()
        Me.TabPage7 = New TabPage()
        Me.TabPage8 = New TabPage()
        Me.TabPage9 = New TabPage()
        Me.TabPage10 = New TabPage()
        Me.GroupBoxRelinkKits1 = New GroupBox()
        Me.labelLoadKits1 = New Label()
        Me.ButtonRelinkKitsdt0f1 = New Button()
        Me.ButtonRelinkKits1 = New Button()
        Me.groupBoxRelinkChant1 = New GroupBox()
        Me.labelLoadSound1 = New Label()
        Me.ButtonRelinkSound1 = New Button()
        Me.ButtonSaveChants19731 = New Button()
        Me.GroupBoxChantList = New GroupBox()
        Me.listBoxChantList = New ListBox()
        Me.groupBoxBalls1 = New GroupBox()
        Me.labelLoadBalls1 = New Label()
        Me.listBoxBalls1 = New ListBox()
        Me.labelBalls1 = New Label()
        Me.textBoxBalls1 = New TextBox()
        Me.ButtonSaveBalls1 = New Button()
        Me.ButtonSaveBalls19641 = New Button()
        Me.groupBoxBallsListdefault = New GroupBox()
        Me.listBoxBallsdefault = New ListBox()
        Me.groupBoxBoots1 = New GroupBox()
        Me.labelLoadBoots1 = New Label()
        Me.listBoxBoot1 = New ListBox()
        Me.ButtonLoadBoots1 = New Button()
        Me.ButtonLoadBootsNeu = New Button()
        Me.labelBoot1 = New Label()
        Me.textBoxBoots1 = New TextBox()
        Me.ButtonSaveBoots1 = New Button()
        Me.ButtonSaveBoots19711 = New Button()
        Me.groupBoxBootsDefault = New GroupBox()
        Me.listBoxBootDefault = New ListBox()
        Me.groupBoxRelinkOF = New GroupBox()
        Me.labelLoadOnlineDB = New Label()
        Me.Label19 = New Label()
        Me.textBoxPfadunnamed_4 = New TextBox()
        Me.ButtonSaveOnlineDB_4 = New Button()
        Me.ButtonSaveOnlineDB_1967 = New Button()
        Me.Label20 = New Label()
        Me.textBoxPfadunnamed_1967 = New TextBox()
        Me.groupBoxBannerRelink = New GroupBox()
        Me.listBoxTeams2 = New ListBox()
        Me.Label21 = New Label()
        Me.ComboBoxBannerRelink = New ComboBox()
        Me.ButtonSaveBanner_11 = New Button()
        Me.ButtonSaveBanner_1973 = New Button()
        Me.OFlabel = New Label()
        Me.txtboxof = New TextBox()
        Me.Button2 = New Button()
        Me.Lv = New ListView()
        Me.Column1 = New ColumnHeader()
        Me.Column2 = New ColumnHeader()
        Me.Column3 = New ColumnHeader()
        Me.Column4 = New ColumnHeader()
        Me.Column5 = New ColumnHeader()
        Me.Column6 = New ColumnHeader()
        Me.Begin = New TextBox()
        Me.Lenght = New TextBox()
        Me.MaxLenght = New TextBox()
        Me.unnamed = New TextBox()
        Me.Endunnamed = New TextBox()
        Me.BeginHex = New TextBox()
        Me.HeaderLenght = New TextBox()
        Me.DateiGr = New TextBox()
        Me.GroupBox1 = New GroupBox()
        Me.Label1 = New Label()
        Me.TextBox1 = New TextBox()
        Me.Button6 = New Button()
        Me.TextBox2 = New TextBox()
        Me.GroupBox2 = New GroupBox()
        Me.Label7 = New Label()
        Me.CheckBoxEng = New CheckBox()
        Me.CheckBoxFra = New CheckBox()
        Me.CheckBoxGer = New CheckBox()
        Me.CheckBoxIta = New CheckBox()
        Me.CheckBoxSpa = New CheckBox()
        Me.CheckBoxPor = New CheckBox()
        Me.Timer1 = New Timer(Me.components)
        Me.MenuStrip1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.tabControl.SuspendLayout()
        Me.tabPageAbilities.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage11.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.groupBoxPlayerDefault.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.groupBoxBasicSettings.SuspendLayout()
        Me.groupBoxErweitert.SuspendLayout()
        Me.groupBoxAbilities.SuspendLayout()
        Me.groupBoxMotion.SuspendLayout()
        Me.groupBoxHiddenSkills.SuspendLayout()
        Me.groupBoxposition.SuspendLayout()
        Me.groupBoxSpecial.SuspendLayout()
        Me.GroupBoxPCards.SuspendLayout()
        Me.GroupBoxSelectTeamLanguage.SuspendLayout()
        Me.GroupBoxTeamInfo.SuspendLayout()
        Me.groupBoxTeamSaveOnline.SuspendLayout()
        Me.groupBoxHomeStadium.SuspendLayout()
        Me.groupBoxRadarColor.SuspendLayout()
        Me.groupBoxLeagues.SuspendLayout()
        Me.groupBoxStadiums.SuspendLayout()
        Me.GroupBoxRelinkKits.SuspendLayout()
        Me.groupBoxRelinkChant.SuspendLayout()
        Me.groupBoxBalls.SuspendLayout()
        Me.groupBoxBoots.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        Me.GroupBoxRelinkKits1.SuspendLayout()
        Me.groupBoxRelinkChant1.SuspendLayout()
        Me.GroupBoxChantList.SuspendLayout()
        Me.groupBoxBalls1.SuspendLayout()
        Me.groupBoxBallsListdefault.SuspendLayout()
        Me.groupBoxBoots1.SuspendLayout()
        Me.groupBoxBootsDefault.SuspendLayout()
        Me.groupBoxRelinkOF.SuspendLayout()
        Me.groupBoxBannerRelink.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New ToolStripItem() {Me.DateiToolStripMenuItem, Me.PES2010OnlineDBSaveToolStripMenuItem, Me.StadiumToolStripMenuItem, Me.ToolsToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New Point(0, 0)
        Me.MenuStrip1.Size = New Size(1260, 24)
        '
        'DateiToolStripMenuItem
        '
        Me.DateiToolStripMenuItem.DropDownItems.AddRange(New ToolStripItem() {Me.OpenOFToolStripMenuItem, Me.OFLadenToolStripMenuItem, Me.ToolStripSeparator3, Me.SaveOFToolStripMenuItem, Me.SaveToolStripMenuItem})
        Me.DateiToolStripMenuItem.Text = "&File"
        '
        'OpenOFToolStripMenuItem
        '
        Me.OpenOFToolStripMenuItem.Text = "Open OF"
        '
        'OFLadenToolStripMenuItem
        '
        Me.OFLadenToolStripMenuItem.Text = "OF laden"
        '
        'ToolStripSeparator3
        '
        '
        'SaveOFToolStripMenuItem
        '
        Me.SaveOFToolStripMenuItem.Text = "Save OF"
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Text = "Save"
        '
        'PES2010OnlineDBSaveToolStripMenuItem
        '
        Me.PES2010OnlineDBSaveToolStripMenuItem.DropDownItems.AddRange(New ToolStripItem() {Me.OpenToolStripMenuItem, Me.SaveToolStripMenuItem1})
        Me.PES2010OnlineDBSaveToolStripMenuItem.Text = "PES2010 online DB"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Text = "Open unnamed_4.bin"
        '
        'SaveToolStripMenuItem1
        '
        Me.SaveToolStripMenuItem1.Text = "Save player"
        '
        'StadiumToolStripMenuItem
        '
        Me.StadiumToolStripMenuItem.DropDownItems.AddRange(New ToolStripItem() {Me.OpenToolStripMenuItem1})
        Me.StadiumToolStripMenuItem.Text = "Stadium"
        '
        'OpenToolStripMenuItem1
        '
        Me.OpenToolStripMenuItem1.Text = "Open PES2010.exe"
        '
        'ToolsToolStripMenuItem
        '
        Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New ToolStripItem() {Me.ExportToCSVToolStripMenuItem, Me.ExportTeamsToCSVToolStripMenuItem, Me.ExportStadiumToCSVToolStripMenuItem, Me.ToolStripSeparator1, Me.ZLiBRegToolStripMenuItem})
        Me.ToolsToolStripMenuItem.Text = "&Tools"
        '
        'ExportToCSVToolStripMenuItem
        '
        Me.ExportToCSVToolStripMenuItem.Text = "Export Players to CSV"
        '
        'ExportTeamsToCSVToolStripMenuItem
        '
        Me.ExportTeamsToCSVToolStripMenuItem.Text = "Export Teams to CSV"
        '
        'ExportStadiumToCSVToolStripMenuItem
        '
        Me.ExportStadiumToCSVToolStripMenuItem.Text = "Export Stadiums to CSV"
        '
        'ToolStripSeparator1
        '
        '
        'ZLiBRegToolStripMenuItem
        '
        Me.ZLiBRegToolStripMenuItem.Text = "ZLiB Reg"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New ToolStripItem() {Me.ReadMeToolStripMenuItem, Me.BannerRelinkTutorialToolStripMenuItem, Me.ToolStripSeparator6, Me.PesonlinedeToolStripMenuItem, Me.CheckForUpdateToolStripMenuItem, Me.ToolStripSeparator4, Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'ReadMeToolStripMenuItem
        '
        Me.ReadMeToolStripMenuItem.Text = "Read Me"
        '
        'BannerRelinkTutorialToolStripMenuItem
        '
        Me.BannerRelinkTutorialToolStripMenuItem.DropDownItems.AddRange(New ToolStripItem() {Me.GermanToolStripMenuItem, Me.EnglishToolStripMenuItem})
        Me.BannerRelinkTutorialToolStripMenuItem.Text = "Banner Relink Tutorial"
        '
        'GermanToolStripMenuItem
        '
        Me.GermanToolStripMenuItem.Text = "German"
        '
        'EnglishToolStripMenuItem
        '
        Me.EnglishToolStripMenuItem.Text = "English"
        '
        'ToolStripSeparator6
        '
        '
        'PesonlinedeToolStripMenuItem
        '
        Me.PesonlinedeToolStripMenuItem.Text = "pesonline.de"
        '
        'CheckForUpdateToolStripMenuItem
        '
        Me.CheckForUpdateToolStripMenuItem.Text = "Check for Update"
        '
        'ToolStripSeparator4
        '
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New ToolStripItem() {Me.ExportToolStripMenuItem, Me.ImportToolStripMenuItem, Me.ToolStripSeparator2, Me.UnpackToolStripMenuItem, Me.CompressToolStripMenuItem})
        Me.ContextMenuStrip1.Size = New Size(130, 98)
        '
        'ExportToolStripMenuItem
        '
        Me.ExportToolStripMenuItem.Text = "Export"
        '
        'ImportToolStripMenuItem
        '
        Me.ImportToolStripMenuItem.Text = "Import"
        '
        'UnpackToolStripMenuItem
        '
        Me.UnpackToolStripMenuItem.Text = "Unpack"
        '
        'CompressToolStripMenuItem
        '
        Me.CompressToolStripMenuItem.Text = "Compress"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New ToolStripItem() {Me.Status, Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New Point(0, 758)
        Me.StatusStrip1.Size = New Size(1260, 22)
        '
        'Status
        '
        Me.Status.Text = "Ready"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Text = ""
        '
        'textBoxPfad_PES2010_OF
        '
        Me.textBoxPfad_PES2010_OF.Location = New Point(8, 30)
        Me.textBoxPfad_PES2010_OF.Size = New Size(480, 20)
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New Point(496, 30)
        Me.ProgressBar1.Size = New Size(200, 20)
        '
        'labelloadof
        '
        Me.labelloadof.Location = New Point(704, 32)
        Me.labelloadof.Size = New Size(300, 20)
        Me.labelloadof.Text = "No OF loaded"
        '
        'tabControl
        '
        Me.tabControl.Controls.Add(Me.tabPageAbilities)
        Me.tabControl.Controls.Add(Me.TabPage2)
        Me.tabControl.Controls.Add(Me.TabPage3)
        Me.tabControl.Controls.Add(Me.TabPage4)
        Me.tabControl.Controls.Add(Me.TabPage5)
        Me.tabControl.Controls.Add(Me.TabPage11)
        Me.tabControl.Controls.Add(Me.TabPage1)
        Me.tabControl.Location = New Point(0, 56)
        Me.tabControl.Size = New Size(1260, 700)
        '
        'tabPageAbilities
        '
        Me.tabPageAbilities.Controls.Add(Me.comboBoxPlayerAuswahl)
        Me.tabPageAbilities.Controls.Add(Me.listBoxPlayerList)
        Me.tabPageAbilities.Controls.Add(Me.groupBoxPlayerDefault)
        Me.tabPageAbilities.Controls.Add(Me.comboBoxPlayers)
        Me.tabPageAbilities.Controls.Add(Me.searchPlayer)
        Me.tabPageAbilities.Controls.Add(Me.Button3)
        Me.tabPageAbilities.Controls.Add(Me.GroupBox3)
        Me.tabPageAbilities.Controls.Add(Me.groupBoxBasicSettings)
        Me.tabPageAbilities.Controls.Add(Me.groupBoxErweitert)
        Me.tabPageAbilities.Controls.Add(Me.ButtonSaveOFNew)
        Me.tabPageAbilities.Controls.Add(Me.ButtonSavePlayerOF)
        Me.tabPageAbilities.Controls.Add(Me.ButtonSavePlayerOnlineDB)
        Me.tabPageAbilities.Controls.Add(Me.groupBoxAbilities)
        Me.tabPageAbilities.Controls.Add(Me.groupBoxMotion)
        Me.tabPageAbilities.Controls.Add(Me.groupBoxHiddenSkills)
        Me.tabPageAbilities.Controls.Add(Me.groupBoxposition)
        Me.tabPageAbilities.Controls.Add(Me.groupBoxSpecial)
        Me.tabPageAbilities.Controls.Add(Me.GroupBoxPCards)
        Me.tabPageAbilities.Location = New Point(4, 22)
        Me.tabPageAbilities.Size = New Size(1252, 674)
        Me.tabPageAbilities.Text = "Player"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBoxSelectTeamLanguage)
        Me.TabPage2.Controls.Add(Me.listBoxTeamList)
        Me.TabPage2.Controls.Add(Me.loadTeamsButton)
        Me.TabPage2.Controls.Add(Me.GroupBoxTeamInfo)
        Me.TabPage2.Controls.Add(Me.groupBoxTeamSaveOnline)
        Me.TabPage2.Controls.Add(Me.groupBoxHomeStadium)
        Me.TabPage2.Controls.Add(Me.groupBoxRadarColor)
        Me.TabPage2.Location = New Point(4, 22)
        Me.TabPage2.Size = New Size(1252, 674)
        Me.TabPage2.Text = "Teams"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.groupBoxLeagues)
        Me.TabPage3.Controls.Add(Me.groupBoxStadiums)
        Me.TabPage3.Location = New Point(4, 22)
        Me.TabPage3.Size = New Size(1252, 674)
        Me.TabPage3.Text = "Leagues / Stadiums"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.GroupBoxRelinkKits)
        Me.TabPage4.Controls.Add(Me.groupBoxRelinkChant)
        Me.TabPage4.Controls.Add(Me.groupBoxBalls)
        Me.TabPage4.Controls.Add(Me.groupBoxBoots)
        Me.TabPage4.Location = New Point(4, 22)
        Me.TabPage4.Size = New Size(1252, 674)
        Me.TabPage4.Text = "Relink"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.TabControl1)
        Me.TabPage5.Location = New Point(4, 22)
        Me.TabPage5.Size = New Size(1252, 674)
        Me.TabPage5.Text = "Relink (new)"
        '
        'TabPage11
        '
        Me.TabPage11.Controls.Add(Me.groupBoxBannerRelink)
        Me.TabPage11.Location = New Point(4, 22)
        Me.TabPage11.Size = New Size(1252, 674)
        Me.TabPage11.Text = "Banner Relink"
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.OFlabel)
        Me.TabPage1.Controls.Add(Me.txtboxof)
        Me.TabPage1.Controls.Add(Me.Button2)
        Me.TabPage1.Controls.Add(Me.Lv)
        Me.TabPage1.Controls.Add(Me.Begin)
        Me.TabPage1.Controls.Add(Me.Lenght)
        Me.TabPage1.Controls.Add(Me.MaxLenght)
        Me.TabPage1.Controls.Add(Me.unnamed)
        Me.TabPage1.Controls.Add(Me.Endunnamed)
        Me.TabPage1.Controls.Add(Me.BeginHex)
        Me.TabPage1.Controls.Add(Me.HeaderLenght)
        Me.TabPage1.Controls.Add(Me.DateiGr)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Location = New Point(4, 22)
        Me.TabPage1.Size = New Size(1252, 674)
        Me.TabPage1.Text = "AFS Explorer"
        '
        'comboBoxPlayerAuswahl
        '
        Me.comboBoxPlayerAuswahl.Items.AddRange(New Object() {"Default Player Order", "Alphabetical Player Order"})
        Me.comboBoxPlayerAuswahl.Location = New Point(6, 6)
        Me.comboBoxPlayerAuswahl.Size = New Size(190, 21)
        '
        'listBoxPlayerList
        '
        Me.listBoxPlayerList.Location = New Point(6, 32)
        Me.listBoxPlayerList.Size = New Size(190, 238)
        '
        'groupBoxPlayerDefault
        '
        Me.groupBoxPlayerDefault.Controls.Add(Me.listboxPLayerDefault)
        Me.groupBoxPlayerDefault.Controls.Add(Me.listBoxSortetAlphaPlayer)
        Me.groupBoxPlayerDefault.Location = New Point(6, 274)
        Me.groupBoxPlayerDefault.Size = New Size(190, 200)
        Me.groupBoxPlayerDefault.Text = "Players"
        '
        'listboxPLayerDefault
        '
        Me.listboxPLayerDefault.Location = New Point(6, 18)
        Me.listboxPLayerDefault.Size = New Size(178, 173)
        '
        'listBoxSortetAlphaPlayer
        '
        Me.listBoxSortetAlphaPlayer.Location = New Point(6, 18)
        Me.listBoxSortetAlphaPlayer.Size = New Size(178, 173)
        Me.listBoxSortetAlphaPlayer.Sorted = True
        Me.listBoxSortetAlphaPlayer.Visible = False
        '
        'comboBoxPlayers
        '
        Me.comboBoxPlayers.Location = New Point(6, 480)
        Me.comboBoxPlayers.Size = New Size(190, 21)
        '
        'searchPlayer
        '
        Me.searchPlayer.Location = New Point(6, 506)
        Me.searchPlayer.Size = New Size(124, 20)
        '
        'Button3
        '
        Me.Button3.Location = New Point(134, 505)
        Me.Button3.Size = New Size(62, 23)
        Me.Button3.Text = "Search"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.listBoxPlayerAge)
        Me.GroupBox3.Controls.Add(Me.listBoxPlayerID)
        Me.GroupBox3.Location = New Point(6, 534)
        Me.GroupBox3.Size = New Size(190, 134)
        Me.GroupBox3.Text = "Age / ID"
        '
        'listBoxPlayerAge
        '
        Me.listBoxPlayerAge.Location = New Point(6, 18)
        Me.listBoxPlayerAge.Size = New Size(84, 108)
        '
        'listBoxPlayerID
        '
        Me.listBoxPlayerID.Location = New Point(98, 18)
        Me.listBoxPlayerID.Size = New Size(84, 108)
        '
        'groupBoxBasicSettings
        '
        Me.groupBoxBasicSettings.Controls.Add(Me.label3)
        Me.groupBoxBasicSettings.Controls.Add(Me.textBoxPlayerName)
        Me.groupBoxBasicSettings.Controls.Add(Me.label2)
        Me.groupBoxBasicSettings.Controls.Add(Me.textBoxPlayerShirtName)
        Me.groupBoxBasicSettings.Controls.Add(Me.Label4)
        Me.groupBoxBasicSettings.Controls.Add(Me.textBoxPlayerSpacing)
        Me.groupBoxBasicSettings.Controls.Add(Me.labelPlayerID)
        Me.groupBoxBasicSettings.Controls.Add(Me.textBoxPlayerID)
        Me.groupBoxBasicSettings.Controls.Add(Me.labelAge)
        Me.groupBoxBasicSettings.Controls.Add(Me.textBoxAge)
        Me.groupBoxBasicSettings.Controls.Add(Me.labelHeight)
        Me.groupBoxBasicSettings.Controls.Add(Me.textBoxHeight)
        Me.groupBoxBasicSettings.Controls.Add(Me.labelWeight)
        Me.groupBoxBasicSettings.Controls.Add(Me.textBoxWeight)
        Me.groupBoxBasicSettings.Controls.Add(Me.labelFoot)
        Me.groupBoxBasicSettings.Controls.Add(Me.comboBoxFoot)
        Me.groupBoxBasicSettings.Controls.Add(Me.labelSide)
        Me.groupBoxBasicSettings.Controls.Add(Me.comboBoxFavSide)
        Me.groupBoxBasicSettings.Controls.Add(Me.labelNationality)
        Me.groupBoxBasicSettings.Controls.Add(Me.comboBoxNationality)
        Me.groupBoxBasicSettings.Controls.Add(Me.labelInjuryTolerancy)
        Me.groupBoxBasicSettings.Controls.Add(Me.comboBoxInjuryTolerancy)
        Me.groupBoxBasicSettings.Controls.Add(Me.labelCondition)
        Me.groupBoxBasicSettings.Controls.Add(Me.comboBoxCondition)
        Me.groupBoxBasicSettings.Controls.Add(Me.labelWeakFootAcc)
        Me.groupBoxBasicSettings.Controls.Add(Me.comboBoxWeakFootAcc)
        Me.groupBoxBasicSettings.Controls.Add(Me.labelWeakFootFreq)
        Me.groupBoxBasicSettings.Controls.Add(Me.comboBoxWeakFootFreq)
        Me.groupBoxBasicSettings.Controls.Add(Me.labelCommentary)
        Me.groupBoxBasicSettings.Controls.Add(Me.textBoxCommentary)
        Me.groupBoxBasicSettings.Location = New Point(202, 6)
        Me.groupBoxBasicSettings.Size = New Size(330, 426)
        Me.groupBoxBasicSettings.Enabled = False
        Me.groupBoxBasicSettings.Text = "Basic Settings"
        '
        'label3
        '
        Me.label3.Location = New Point(8, 23)
        Me.label3.Size = New Size(128, 18)
        Me.label3.Text = "Name"
        '
        'textBoxPlayerName
        '
        Me.textBoxPlayerName.Location = New Point(140, 20)
        Me.textBoxPlayerName.Size = New Size(180, 20)
        '
        'label2
        '
        Me.label2.Location = New Point(8, 49)
        Me.label2.Size = New Size(128, 18)
        Me.label2.Text = "Shirt name"
        '
        'textBoxPlayerShirtName
        '
        Me.textBoxPlayerShirtName.Location = New Point(140, 46)
        Me.textBoxPlayerShirtName.Size = New Size(180, 20)
        '
        'Label4
        '
        Me.Label4.Location = New Point(8, 75)
        Me.Label4.Size = New Size(128, 18)
        Me.Label4.Text = "Spacing"
        '
        'textBoxPlayerSpacing
        '
        Me.textBoxPlayerSpacing.Location = New Point(140, 72)
        Me.textBoxPlayerSpacing.Size = New Size(50, 20)
        '
        'labelPlayerID
        '
        Me.labelPlayerID.Location = New Point(8, 101)
        Me.labelPlayerID.Size = New Size(128, 18)
        Me.labelPlayerID.Text = "Player ID"
        '
        'textBoxPlayerID
        '
        Me.textBoxPlayerID.Location = New Point(140, 98)
        Me.textBoxPlayerID.Size = New Size(80, 20)
        '
        'labelAge
        '
        Me.labelAge.Location = New Point(8, 127)
        Me.labelAge.Size = New Size(128, 18)
        Me.labelAge.Text = "Age"
        '
        'textBoxAge
        '
        Me.textBoxAge.Location = New Point(140, 124)
        Me.textBoxAge.Size = New Size(50, 20)
        '
        'labelHeight
        '
        Me.labelHeight.Location = New Point(8, 153)
        Me.labelHeight.Size = New Size(128, 18)
        Me.labelHeight.Text = "Height"
        '
        'textBoxHeight
        '
        Me.textBoxHeight.Location = New Point(140, 150)
        Me.textBoxHeight.Size = New Size(50, 20)
        '
        'labelWeight
        '
        Me.labelWeight.Location = New Point(8, 179)
        Me.labelWeight.Size = New Size(128, 18)
        Me.labelWeight.Text = "Weight"
        '
        'textBoxWeight
        '
        Me.textBoxWeight.Location = New Point(140, 176)
        Me.textBoxWeight.Size = New Size(50, 20)
        '
        'labelFoot
        '
        Me.labelFoot.Location = New Point(8, 205)
        Me.labelFoot.Size = New Size(128, 18)
        Me.labelFoot.Text = "Stronger foot"
        '
        'comboBoxFoot
        '
        Me.comboBoxFoot.Items.AddRange(New Object() {"0", "1"})
        Me.comboBoxFoot.Location = New Point(140, 202)
        Me.comboBoxFoot.Size = New Size(60, 21)
        '
        'labelSide
        '
        Me.labelSide.Location = New Point(8, 231)
        Me.labelSide.Size = New Size(128, 18)
        Me.labelSide.Text = "Favourite side"
        '
        'comboBoxFavSide
        '
        Me.comboBoxFavSide.Items.AddRange(New Object() {"0", "1", "2", "3"})
        Me.comboBoxFavSide.Location = New Point(140, 228)
        Me.comboBoxFavSide.Size = New Size(60, 21)
        '
        'labelNationality
        '
        Me.labelNationality.Location = New Point(8, 257)
        Me.labelNationality.Size = New Size(128, 18)
        Me.labelNationality.Text = "Nationality"
        '
        'comboBoxNationality
        '
        Me.comboBoxNationality.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63", "64", "65", "66", "67", "68", "69", "70", "71", "72", "73", "74", "75", "76", "77", "78", "79", "80", "81", "82", "83", "84", "85", "86", "87", "88", "89", "90", "91", "92", "93", "94", "95", "96", "97", "98", "99", "100", "101", "102", "103", "104", "105", "106", "107", "108", "109", "110", "111", "112", "113", "114", "115", "116", "117", "118", "119", "120", "121", "122", "123", "124", "125", "126", "127"})
        Me.comboBoxNationality.Location = New Point(140, 254)
        Me.comboBoxNationality.Size = New Size(60, 21)
        '
        'labelInjuryTolerancy
        '
        Me.labelInjuryTolerancy.Location = New Point(8, 283)
        Me.labelInjuryTolerancy.Size = New Size(128, 18)
        Me.labelInjuryTolerancy.Text = "Injury tolerancy"
        '
        'comboBoxInjuryTolerancy
        '
        Me.comboBoxInjuryTolerancy.Items.AddRange(New Object() {"0", "1", "2", "3"})
        Me.comboBoxInjuryTolerancy.Location = New Point(140, 280)
        Me.comboBoxInjuryTolerancy.Size = New Size(60, 21)
        '
        'labelCondition
        '
        Me.labelCondition.Location = New Point(8, 309)
        Me.labelCondition.Size = New Size(128, 18)
        Me.labelCondition.Text = "Condition"
        '
        'comboBoxCondition
        '
        Me.comboBoxCondition.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7"})
        Me.comboBoxCondition.Location = New Point(140, 306)
        Me.comboBoxCondition.Size = New Size(60, 21)
        '
        'labelWeakFootAcc
        '
        Me.labelWeakFootAcc.Location = New Point(8, 335)
        Me.labelWeakFootAcc.Size = New Size(128, 18)
        Me.labelWeakFootAcc.Text = "Weak foot accuracy"
        '
        'comboBoxWeakFootAcc
        '
        Me.comboBoxWeakFootAcc.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7"})
        Me.comboBoxWeakFootAcc.Location = New Point(140, 332)
        Me.comboBoxWeakFootAcc.Size = New Size(60, 21)
        '
        'labelWeakFootFreq
        '
        Me.labelWeakFootFreq.Location = New Point(8, 361)
        Me.labelWeakFootFreq.Size = New Size(128, 18)
        Me.labelWeakFootFreq.Text = "Weak foot frequency"
        '
        'comboBoxWeakFootFreq
        '
        Me.comboBoxWeakFootFreq.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7"})
        Me.comboBoxWeakFootFreq.Location = New Point(140, 358)
        Me.comboBoxWeakFootFreq.Size = New Size(60, 21)
        '
        'labelCommentary
        '
        Me.labelCommentary.Location = New Point(8, 387)
        Me.labelCommentary.Size = New Size(128, 18)
        Me.labelCommentary.Text = "Commentary"
        '
        'textBoxCommentary
        '
        Me.textBoxCommentary.Location = New Point(140, 384)
        Me.textBoxCommentary.Size = New Size(180, 20)
        '
        'groupBoxErweitert
        '
        Me.groupBoxErweitert.Controls.Add(Me.lablefaces)
        Me.groupBoxErweitert.Controls.Add(Me.listBoxFaces)
        Me.groupBoxErweitert.Controls.Add(Me.comboBoxFaces)
        Me.groupBoxErweitert.Controls.Add(Me.checkBoxFaces)
        Me.groupBoxErweitert.Controls.Add(Me.lableHair)
        Me.groupBoxErweitert.Controls.Add(Me.listBoxHair)
        Me.groupBoxErweitert.Controls.Add(Me.comboBoxHair)
        Me.groupBoxErweitert.Controls.Add(Me.checkBoxHair)
        Me.groupBoxErweitert.Controls.Add(Me.labelBoots)
        Me.groupBoxErweitert.Controls.Add(Me.listBoxBoots)
        Me.groupBoxErweitert.Controls.Add(Me.Button8)
        Me.groupBoxErweitert.Location = New Point(202, 436)
        Me.groupBoxErweitert.Size = New Size(330, 198)
        Me.groupBoxErweitert.Enabled = False
        Me.groupBoxErweitert.Text = "Face / Hair / Boots"
        '
        'lablefaces
        '
        Me.lablefaces.Location = New Point(8, 18)
        Me.lablefaces.Size = New Size(100, 18)
        Me.lablefaces.Text = "Face"
        '
        'listBoxFaces
        '
        Me.listBoxFaces.Location = New Point(8, 38)
        Me.listBoxFaces.Size = New Size(100, 95)
        '
        'comboBoxFaces
        '
        Me.comboBoxFaces.Location = New Point(8, 138)
        Me.comboBoxFaces.Size = New Size(100, 21)
        '
        'checkBoxFaces
        '
        Me.checkBoxFaces.Location = New Point(8, 164)
        Me.checkBoxFaces.Size = New Size(100, 20)
        Me.checkBoxFaces.Text = "Apply face"
        '
        'lableHair
        '
        Me.lableHair.Location = New Point(114, 18)
        Me.lableHair.Size = New Size(100, 18)
        Me.lableHair.Text = "Hair"
        '
        'listBoxHair
        '
        Me.listBoxHair.Location = New Point(114, 38)
        Me.listBoxHair.Size = New Size(100, 95)
        '
        'comboBoxHair
        '
        Me.comboBoxHair.Location = New Point(114, 138)
        Me.comboBoxHair.Size = New Size(100, 21)
        '
        'checkBoxHair
        '
        Me.checkBoxHair.Location = New Point(114, 164)
        Me.checkBoxHair.Size = New Size(100, 20)
        Me.checkBoxHair.Text = "Apply hair"
        '
        'labelBoots
        '
        Me.labelBoots.Location = New Point(220, 18)
        Me.labelBoots.Size = New Size(100, 18)
        Me.labelBoots.Text = "Boots"
        '
        'listBoxBoots
        '
        Me.listBoxBoots.Location = New Point(220, 38)
        Me.listBoxBoots.Size = New Size(100, 95)
        '
        'Button8
        '
        Me.Button8.Location = New Point(220, 136)
        Me.Button8.Size = New Size(100, 48)
        Me.Button8.Text = "Apply face / hair"
        '
        'ButtonSaveOFNew
        '
        Me.ButtonSaveOFNew.Location = New Point(202, 640)
        Me.ButtonSaveOFNew.Size = New Size(106, 26)
        Me.ButtonSaveOFNew.Text = "Save OF"
        '
        'ButtonSavePlayerOF
        '
        Me.ButtonSavePlayerOF.Location = New Point(312, 640)
        Me.ButtonSavePlayerOF.Size = New Size(106, 26)
        Me.ButtonSavePlayerOF.Text = "Save player"
        '
        'ButtonSavePlayerOnlineDB
        '
        Me.ButtonSavePlayerOnlineDB.Location = New Point(422, 640)
        Me.ButtonSavePlayerOnlineDB.Size = New Size(110, 26)
        Me.ButtonSavePlayerOnlineDB.Text = "Save to online DB"
        '
        'groupBoxAbilities
        '
        Me.groupBoxAbilities.Controls.Add(Me.labelAttack)
        Me.groupBoxAbilities.Controls.Add(Me.textBoxAttack)
        Me.groupBoxAbilities.Controls.Add(Me.listBoxPlayerAttack)
        Me.groupBoxAbilities.Controls.Add(Me.labelDefence)
        Me.groupBoxAbilities.Controls.Add(Me.textBoxDefence)
        Me.groupBoxAbilities.Controls.Add(Me.listBoxPLayerDefence)
        Me.groupBoxAbilities.Controls.Add(Me.labelBalance)
        Me.groupBoxAbilities.Controls.Add(Me.textBoxBalance)
        Me.groupBoxAbilities.Controls.Add(Me.listBoxPLayerBalance)
        Me.groupBoxAbilities.Controls.Add(Me.labelStamina)
        Me.groupBoxAbilities.Controls.Add(Me.textBoxStamina)
        Me.groupBoxAbilities.Controls.Add(Me.listBoxPlayerStamina)
        Me.groupBoxAbilities.Controls.Add(Me.labelSpeed)
        Me.groupBoxAbilities.Controls.Add(Me.textBoxSpeed)
        Me.groupBoxAbilities.Controls.Add(Me.listBoxPlayerSpeed)
        Me.groupBoxAbilities.Controls.Add(Me.labelAcceleration)
        Me.groupBoxAbilities.Controls.Add(Me.textBoxAcc)
        Me.groupBoxAbilities.Controls.Add(Me.listBoxPlayerAccerlation)
        Me.groupBoxAbilities.Controls.Add(Me.labelResponse)
        Me.groupBoxAbilities.Controls.Add(Me.textBoxResponse)
        Me.groupBoxAbilities.Controls.Add(Me.listBoxPlayerResponse)
        Me.groupBoxAbilities.Controls.Add(Me.labelAgility)
        Me.groupBoxAbilities.Controls.Add(Me.textBoxAgility)
        Me.groupBoxAbilities.Controls.Add(Me.listBoxPlayerAgility)
        Me.groupBoxAbilities.Controls.Add(Me.labelDribleAcc)
        Me.groupBoxAbilities.Controls.Add(Me.textBoxDribleAcc)
        Me.groupBoxAbilities.Controls.Add(Me.listBoxPlayerDribbAcc)
        Me.groupBoxAbilities.Controls.Add(Me.labelDribleSpeed)
        Me.groupBoxAbilities.Controls.Add(Me.textBoxDribleSpd)
        Me.groupBoxAbilities.Controls.Add(Me.listBoxPlayerDribSpeed)
        Me.groupBoxAbilities.Controls.Add(Me.labelShortPassAcc)
        Me.groupBoxAbilities.Controls.Add(Me.textBoxShortPassAcc)
        Me.groupBoxAbilities.Controls.Add(Me.listBoxPlayerShortPassAcc)
        Me.groupBoxAbilities.Controls.Add(Me.labelShortPassSpeed)
        Me.groupBoxAbilities.Controls.Add(Me.textBoxShortPassSpd)
        Me.groupBoxAbilities.Controls.Add(Me.listBoxPlayerShortPassSpeed)
        Me.groupBoxAbilities.Controls.Add(Me.labelLongPassAcc)
        Me.groupBoxAbilities.Controls.Add(Me.textBoxLongPassAcc)
        Me.groupBoxAbilities.Controls.Add(Me.listBoxPlayerLongPassAcc)
        Me.groupBoxAbilities.Controls.Add(Me.labelLongPassSpeed)
        Me.groupBoxAbilities.Controls.Add(Me.textBoxLongPassSpd)
        Me.groupBoxAbilities.Controls.Add(Me.listBoxPlayerLongPassSpeed)
        Me.groupBoxAbilities.Controls.Add(Me.labelShotAcc)
        Me.groupBoxAbilities.Controls.Add(Me.textBoxShotAcc)
        Me.groupBoxAbilities.Controls.Add(Me.listBoxPlayerShootAcc)
        Me.groupBoxAbilities.Controls.Add(Me.labelShotPower)
        Me.groupBoxAbilities.Controls.Add(Me.textBoxShotPwr)
        Me.groupBoxAbilities.Controls.Add(Me.listBoxPlayerShootPower)
        Me.groupBoxAbilities.Controls.Add(Me.labelShotTech)
        Me.groupBoxAbilities.Controls.Add(Me.textBoxShotTech)
        Me.groupBoxAbilities.Controls.Add(Me.listBoxPlayerShootTech)
        Me.groupBoxAbilities.Controls.Add(Me.labelFreeKickAcc)
        Me.groupBoxAbilities.Controls.Add(Me.textBoxFKAcc)
        Me.groupBoxAbilities.Controls.Add(Me.listBoxPlayerFreeKick)
        Me.groupBoxAbilities.Controls.Add(Me.labelCurlingSwerve)
        Me.groupBoxAbilities.Controls.Add(Me.textBoxSwerveCurving)
        Me.groupBoxAbilities.Controls.Add(Me.listBoxPlayerCurving)
        Me.groupBoxAbilities.Controls.Add(Me.labelHeading)
        Me.groupBoxAbilities.Controls.Add(Me.textBoxHeading)
        Me.groupBoxAbilities.Controls.Add(Me.listBoxPlayerHeading)
        Me.groupBoxAbilities.Controls.Add(Me.labelJump)
        Me.groupBoxAbilities.Controls.Add(Me.textBoxJump)
        Me.groupBoxAbilities.Controls.Add(Me.ListBoxPlayerJump)
        Me.groupBoxAbilities.Controls.Add(Me.labelTechnique)
        Me.groupBoxAbilities.Controls.Add(Me.textBoxTechnique)
        Me.groupBoxAbilities.Controls.Add(Me.listBoxPlayerTech)
        Me.groupBoxAbilities.Controls.Add(Me.labelAgression)
        Me.groupBoxAbilities.Controls.Add(Me.textBoxAgression)
        Me.groupBoxAbilities.Controls.Add(Me.listBoxPlayerAggression)
        Me.groupBoxAbilities.Controls.Add(Me.labelMentality)
        Me.groupBoxAbilities.Controls.Add(Me.textBoxMentality)
        Me.groupBoxAbilities.Controls.Add(Me.listBoxPlayerMentality)
        Me.groupBoxAbilities.Controls.Add(Me.labelGKSkill)
        Me.groupBoxAbilities.Controls.Add(Me.textBoxGKSkill)
        Me.groupBoxAbilities.Controls.Add(Me.listBoxPlayerGoalkeeperSkill)
        Me.groupBoxAbilities.Controls.Add(Me.labelTeamWork)
        Me.groupBoxAbilities.Controls.Add(Me.textBoxTeamWork)
        Me.groupBoxAbilities.Controls.Add(Me.listBoxPlayerTeamWork)
        Me.groupBoxAbilities.Location = New Point(538, 6)
        Me.groupBoxAbilities.Size = New Size(420, 468)
        Me.groupBoxAbilities.Enabled = False
        Me.groupBoxAbilities.Text = "Abilities"
        '
        'labelAttack
        '
        Me.labelAttack.Location = New Point(8, 26)
        Me.labelAttack.Size = New Size(112, 18)
        Me.labelAttack.Text = "Attack"
        '
        'textBoxAttack
        '
        Me.textBoxAttack.Location = New Point(122, 24)
        Me.textBoxAttack.Size = New Size(36, 20)
        '
        'listBoxPlayerAttack
        '
        Me.listBoxPlayerAttack.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63", "64", "65", "66", "67", "68", "69", "70", "71", "72", "73", "74", "75", "76", "77", "78", "79", "80", "81", "82", "83", "84", "85", "86", "87", "88", "89", "90", "91", "92", "93", "94", "95", "96", "97", "98", "99"})
        Me.listBoxPlayerAttack.Location = New Point(160, 20)
        Me.listBoxPlayerAttack.Size = New Size(46, 30)
        '
        'labelDefence
        '
        Me.labelDefence.Location = New Point(8, 60)
        Me.labelDefence.Size = New Size(112, 18)
        Me.labelDefence.Text = "Defence"
        '
        'textBoxDefence
        '
        Me.textBoxDefence.Location = New Point(122, 58)
        Me.textBoxDefence.Size = New Size(36, 20)
        '
        'listBoxPLayerDefence
        '
        Me.listBoxPLayerDefence.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63", "64", "65", "66", "67", "68", "69", "70", "71", "72", "73", "74", "75", "76", "77", "78", "79", "80", "81", "82", "83", "84", "85", "86", "87", "88", "89", "90", "91", "92", "93", "94", "95", "96", "97", "98", "99"})
        Me.listBoxPLayerDefence.Location = New Point(160, 54)
        Me.listBoxPLayerDefence.Size = New Size(46, 30)
        '
        'labelBalance
        '
        Me.labelBalance.Location = New Point(8, 94)
        Me.labelBalance.Size = New Size(112, 18)
        Me.labelBalance.Text = "Balance"
        '
        'textBoxBalance
        '
        Me.textBoxBalance.Location = New Point(122, 92)
        Me.textBoxBalance.Size = New Size(36, 20)
        '
        'listBoxPLayerBalance
        '
        Me.listBoxPLayerBalance.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63", "64", "65", "66", "67", "68", "69", "70", "71", "72", "73", "74", "75", "76", "77", "78", "79", "80", "81", "82", "83", "84", "85", "86", "87", "88", "89", "90", "91", "92", "93", "94", "95", "96", "97", "98", "99"})
        Me.listBoxPLayerBalance.Location = New Point(160, 88)
        Me.listBoxPLayerBalance.Size = New Size(46, 30)
        '
        'labelStamina
        '
        Me.labelStamina.Location = New Point(8, 128)
        Me.labelStamina.Size = New Size(112, 18)
        Me.labelStamina.Text = "Stamina"
        '
        'textBoxStamina
        '
        Me.textBoxStamina.Location = New Point(122, 126)
        Me.textBoxStamina.Size = New Size(36, 20)
        '
        'listBoxPlayerStamina
        '
        Me.listBoxPlayerStamina.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63", "64", "65", "66", "67", "68", "69", "70", "71", "72", "73", "74", "75", "76", "77", "78", "79", "80", "81", "82", "83", "84", "85", "86", "87", "88", "89", "90", "91", "92", "93", "94", "95", "96", "97", "98", "99"})
        Me.listBoxPlayerStamina.Location = New Point(160, 122)
        Me.listBoxPlayerStamina.Size = New Size(46, 30)
        '
        'labelSpeed
        '
        Me.labelSpeed.Location = New Point(8, 162)
        Me.labelSpeed.Size = New Size(112, 18)
        Me.labelSpeed.Text = "Top speed"
        '
        'textBoxSpeed
        '
        Me.textBoxSpeed.Location = New Point(122, 160)
        Me.textBoxSpeed.Size = New Size(36, 20)
        '
        'listBoxPlayerSpeed
        '
        Me.listBoxPlayerSpeed.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63", "64", "65", "66", "67", "68", "69", "70", "71", "72", "73", "74", "75", "76", "77", "78", "79", "80", "81", "82", "83", "84", "85", "86", "87", "88", "89", "90", "91", "92", "93", "94", "95", "96", "97", "98", "99"})
        Me.listBoxPlayerSpeed.Location = New Point(160, 156)
        Me.listBoxPlayerSpeed.Size = New Size(46, 30)
        '
        'labelAcceleration
        '
        Me.labelAcceleration.Location = New Point(8, 196)
        Me.labelAcceleration.Size = New Size(112, 18)
        Me.labelAcceleration.Text = "Acceleration"
        '
        'textBoxAcc
        '
        Me.textBoxAcc.Location = New Point(122, 194)
        Me.textBoxAcc.Size = New Size(36, 20)
        '
        'listBoxPlayerAccerlation
        '
        Me.listBoxPlayerAccerlation.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63", "64", "65", "66", "67", "68", "69", "70", "71", "72", "73", "74", "75", "76", "77", "78", "79", "80", "81", "82", "83", "84", "85", "86", "87", "88", "89", "90", "91", "92", "93", "94", "95", "96", "97", "98", "99"})
        Me.listBoxPlayerAccerlation.Location = New Point(160, 190)
        Me.listBoxPlayerAccerlation.Size = New Size(46, 30)
        '
        'labelResponse
        '
        Me.labelResponse.Location = New Point(8, 230)
        Me.labelResponse.Size = New Size(112, 18)
        Me.labelResponse.Text = "Response"
        '
        'textBoxResponse
        '
        Me.textBoxResponse.Location = New Point(122, 228)
        Me.textBoxResponse.Size = New Size(36, 20)
        '
        'listBoxPlayerResponse
        '
        Me.listBoxPlayerResponse.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63", "64", "65", "66", "67", "68", "69", "70", "71", "72", "73", "74", "75", "76", "77", "78", "79", "80", "81", "82", "83", "84", "85", "86", "87", "88", "89", "90", "91", "92", "93", "94", "95", "96", "97", "98", "99"})
        Me.listBoxPlayerResponse.Location = New Point(160, 224)
        Me.listBoxPlayerResponse.Size = New Size(46, 30)
        '
        'labelAgility
        '
        Me.labelAgility.Location = New Point(8, 264)
        Me.labelAgility.Size = New Size(112, 18)
        Me.labelAgility.Text = "Agility"
        '
        'textBoxAgility
        '
        Me.textBoxAgility.Location = New Point(122, 262)
        Me.textBoxAgility.Size = New Size(36, 20)
        '
        'listBoxPlayerAgility
        '
        Me.listBoxPlayerAgility.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63", "64", "65", "66", "67", "68", "69", "70", "71", "72", "73", "74", "75", "76", "77", "78", "79", "80", "81", "82", "83", "84", "85", "86", "87", "88", "89", "90", "91", "92", "93", "94", "95", "96", "97", "98", "99"})
        Me.listBoxPlayerAgility.Location = New Point(160, 258)
        Me.listBoxPlayerAgility.Size = New Size(46, 30)
        '
        'labelDribleAcc
        '
        Me.labelDribleAcc.Location = New Point(8, 298)
        Me.labelDribleAcc.Size = New Size(112, 18)
        Me.labelDribleAcc.Text = "Dribble accuracy"
        '
        'textBoxDribleAcc
        '
        Me.textBoxDribleAcc.Location = New Point(122, 296)
        Me.textBoxDribleAcc.Size = New Size(36, 20)
        '
        'listBoxPlayerDribbAcc
        '
        Me.listBoxPlayerDribbAcc.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63", "64", "65", "66", "67", "68", "69", "70", "71", "72", "73", "74", "75", "76", "77", "78", "79", "80", "81", "82", "83", "84", "85", "86", "87", "88", "89", "90", "91", "92", "93", "94", "95", "96", "97", "98", "99"})
        Me.listBoxPlayerDribbAcc.Location = New Point(160, 292)
        Me.listBoxPlayerDribbAcc.Size = New Size(46, 30)
        '
        'labelDribleSpeed
        '
        Me.labelDribleSpeed.Location = New Point(8, 332)
        Me.labelDribleSpeed.Size = New Size(112, 18)
        Me.labelDribleSpeed.Text = "Dribble speed"
        '
        'textBoxDribleSpd
        '
        Me.textBoxDribleSpd.Location = New Point(122, 330)
        Me.textBoxDribleSpd.Size = New Size(36, 20)
        '
        'listBoxPlayerDribSpeed
        '
        Me.listBoxPlayerDribSpeed.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63", "64", "65", "66", "67", "68", "69", "70", "71", "72", "73", "74", "75", "76", "77", "78", "79", "80", "81", "82", "83", "84", "85", "86", "87", "88", "89", "90", "91", "92", "93", "94", "95", "96", "97", "98", "99"})
        Me.listBoxPlayerDribSpeed.Location = New Point(160, 326)
        Me.listBoxPlayerDribSpeed.Size = New Size(46, 30)
        '
        'labelShortPassAcc
        '
        Me.labelShortPassAcc.Location = New Point(8, 366)
        Me.labelShortPassAcc.Size = New Size(112, 18)
        Me.labelShortPassAcc.Text = "Short pass accuracy"
        '
        'textBoxShortPassAcc
        '
        Me.textBoxShortPassAcc.Location = New Point(122, 364)
        Me.textBoxShortPassAcc.Size = New Size(36, 20)
        '
        'listBoxPlayerShortPassAcc
        '
        Me.listBoxPlayerShortPassAcc.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63", "64", "65", "66", "67", "68", "69", "70", "71", "72", "73", "74", "75", "76", "77", "78", "79", "80", "81", "82", "83", "84", "85", "86", "87", "88", "89", "90", "91", "92", "93", "94", "95", "96", "97", "98", "99"})
        Me.listBoxPlayerShortPassAcc.Location = New Point(160, 360)
        Me.listBoxPlayerShortPassAcc.Size = New Size(46, 30)
        '
        'labelShortPassSpeed
        '
        Me.labelShortPassSpeed.Location = New Point(8, 400)
        Me.labelShortPassSpeed.Size = New Size(112, 18)
        Me.labelShortPassSpeed.Text = "Short pass speed"
        '
        'textBoxShortPassSpd
        '
        Me.textBoxShortPassSpd.Location = New Point(122, 398)
        Me.textBoxShortPassSpd.Size = New Size(36, 20)
        '
        'listBoxPlayerShortPassSpeed
        '
        Me.listBoxPlayerShortPassSpeed.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63", "64", "65", "66", "67", "68", "69", "70", "71", "72", "73", "74", "75", "76", "77", "78", "79", "80", "81", "82", "83", "84", "85", "86", "87", "88", "89", "90", "91", "92", "93", "94", "95", "96", "97", "98", "99"})
        Me.listBoxPlayerShortPassSpeed.Location = New Point(160, 394)
        Me.listBoxPlayerShortPassSpeed.Size = New Size(46, 30)
        '
        'labelLongPassAcc
        '
        Me.labelLongPassAcc.Location = New Point(8, 434)
        Me.labelLongPassAcc.Size = New Size(112, 18)
        Me.labelLongPassAcc.Text = "Long pass accuracy"
        '
        'textBoxLongPassAcc
        '
        Me.textBoxLongPassAcc.Location = New Point(122, 432)
        Me.textBoxLongPassAcc.Size = New Size(36, 20)
        '
        'listBoxPlayerLongPassAcc
        '
        Me.listBoxPlayerLongPassAcc.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63", "64", "65", "66", "67", "68", "69", "70", "71", "72", "73", "74", "75", "76", "77", "78", "79", "80", "81", "82", "83", "84", "85", "86", "87", "88", "89", "90", "91", "92", "93", "94", "95", "96", "97", "98", "99"})
        Me.listBoxPlayerLongPassAcc.Location = New Point(160, 428)
        Me.listBoxPlayerLongPassAcc.Size = New Size(46, 30)
        '
        'labelLongPassSpeed
        '
        Me.labelLongPassSpeed.Location = New Point(214, 26)
        Me.labelLongPassSpeed.Size = New Size(112, 18)
        Me.labelLongPassSpeed.Text = "Long pass speed"
        '
        'textBoxLongPassSpd
        '
        Me.textBoxLongPassSpd.Location = New Point(328, 24)
        Me.textBoxLongPassSpd.Size = New Size(36, 20)
        '
        'listBoxPlayerLongPassSpeed
        '
        Me.listBoxPlayerLongPassSpeed.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63", "64", "65", "66", "67", "68", "69", "70", "71", "72", "73", "74", "75", "76", "77", "78", "79", "80", "81", "82", "83", "84", "85", "86", "87", "88", "89", "90", "91", "92", "93", "94", "95", "96", "97", "98", "99"})
        Me.listBoxPlayerLongPassSpeed.Location = New Point(366, 20)
        Me.listBoxPlayerLongPassSpeed.Size = New Size(46, 30)
        '
        'labelShotAcc
        '
        Me.labelShotAcc.Location = New Point(214, 60)
        Me.labelShotAcc.Size = New Size(112, 18)
        Me.labelShotAcc.Text = "Shot accuracy"
        '
        'textBoxShotAcc
        '
        Me.textBoxShotAcc.Location = New Point(328, 58)
        Me.textBoxShotAcc.Size = New Size(36, 20)
        '
        'listBoxPlayerShootAcc
        '
        Me.listBoxPlayerShootAcc.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63", "64", "65", "66", "67", "68", "69", "70", "71", "72", "73", "74", "75", "76", "77", "78", "79", "80", "81", "82", "83", "84", "85", "86", "87", "88", "89", "90", "91", "92", "93", "94", "95", "96", "97", "98", "99"})
        Me.listBoxPlayerShootAcc.Location = New Point(366, 54)
        Me.listBoxPlayerShootAcc.Size = New Size(46, 30)
        '
        'labelShotPower
        '
        Me.labelShotPower.Location = New Point(214, 94)
        Me.labelShotPower.Size = New Size(112, 18)
        Me.labelShotPower.Text = "Shot power"
        '
        'textBoxShotPwr
        '
        Me.textBoxShotPwr.Location = New Point(328, 92)
        Me.textBoxShotPwr.Size = New Size(36, 20)
        '
        'listBoxPlayerShootPower
        '
        Me.listBoxPlayerShootPower.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63", "64", "65", "66", "67", "68", "69", "70", "71", "72", "73", "74", "75", "76", "77", "78", "79", "80", "81", "82", "83", "84", "85", "86", "87", "88", "89", "90", "91", "92", "93", "94", "95", "96", "97", "98", "99"})
        Me.listBoxPlayerShootPower.Location = New Point(366, 88)
        Me.listBoxPlayerShootPower.Size = New Size(46, 30)
        '
        'labelShotTech
        '
        Me.labelShotTech.Location = New Point(214, 128)
        Me.labelShotTech.Size = New Size(112, 18)
        Me.labelShotTech.Text = "Shot technique"
        '
        'textBoxShotTech
        '
        Me.textBoxShotTech.Location = New Point(328, 126)
        Me.textBoxShotTech.Size = New Size(36, 20)
        '
        'listBoxPlayerShootTech
        '
        Me.listBoxPlayerShootTech.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63", "64", "65", "66", "67", "68", "69", "70", "71", "72", "73", "74", "75", "76", "77", "78", "79", "80", "81", "82", "83", "84", "85", "86", "87", "88", "89", "90", "91", "92", "93", "94", "95", "96", "97", "98", "99"})
        Me.listBoxPlayerShootTech.Location = New Point(366, 122)
        Me.listBoxPlayerShootTech.Size = New Size(46, 30)
        '
        'labelFreeKickAcc
        '
        Me.labelFreeKickAcc.Location = New Point(214, 162)
        Me.labelFreeKickAcc.Size = New Size(112, 18)
        Me.labelFreeKickAcc.Text = "Free kick accuracy"
        '
        'textBoxFKAcc
        '
        Me.textBoxFKAcc.Location = New Point(328, 160)
        Me.textBoxFKAcc.Size = New Size(36, 20)
        '
        'listBoxPlayerFreeKick
        '
        Me.listBoxPlayerFreeKick.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63", "64", "65", "66", "67", "68", "69", "70", "71", "72", "73", "74", "75", "76", "77", "78", "79", "80", "81", "82", "83", "84", "85", "86", "87", "88", "89", "90", "91", "92", "93", "94", "95", "96", "97", "98", "99"})
        Me.listBoxPlayerFreeKick.Location = New Point(366, 156)
        Me.listBoxPlayerFreeKick.Size = New Size(46, 30)
        '
        'labelCurlingSwerve
        '
        Me.labelCurlingSwerve.Location = New Point(214, 196)
        Me.labelCurlingSwerve.Size = New Size(112, 18)
        Me.labelCurlingSwerve.Text = "Swerve"
        '
        'textBoxSwerveCurving
        '
        Me.textBoxSwerveCurving.Location = New Point(328, 194)
        Me.textBoxSwerveCurving.Size = New Size(36, 20)
        '
        'listBoxPlayerCurving
        '
        Me.listBoxPlayerCurving.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63", "64", "65", "66", "67", "68", "69", "70", "71", "72", "73", "74", "75", "76", "77", "78", "79", "80", "81", "82", "83", "84", "85", "86", "87", "88", "89", "90", "91", "92", "93", "94", "95", "96", "97", "98", "99"})
        Me.listBoxPlayerCurving.Location = New Point(366, 190)
        Me.listBoxPlayerCurving.Size = New Size(46, 30)
        '
        'labelHeading
        '
        Me.labelHeading.Location = New Point(214, 230)
        Me.labelHeading.Size = New Size(112, 18)
        Me.labelHeading.Text = "Heading"
        '
        'textBoxHeading
        '
        Me.textBoxHeading.Location = New Point(328, 228)
        Me.textBoxHeading.Size = New Size(36, 20)
        '
        'listBoxPlayerHeading
        '
        Me.listBoxPlayerHeading.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63", "64", "65", "66", "67", "68", "69", "70", "71", "72", "73", "74", "75", "76", "77", "78", "79", "80", "81", "82", "83", "84", "85", "86", "87", "88", "89", "90", "91", "92", "93", "94", "95", "96", "97", "98", "99"})
        Me.listBoxPlayerHeading.Location = New Point(366, 224)
        Me.listBoxPlayerHeading.Size = New Size(46, 30)
        '
        'labelJump
        '
        Me.labelJump.Location = New Point(214, 264)
        Me.labelJump.Size = New Size(112, 18)
        Me.labelJump.Text = "Jump"
        '
        'textBoxJump
        '
        Me.textBoxJump.Location = New Point(328, 262)
        Me.textBoxJump.Size = New Size(36, 20)
        '
        'ListBoxPlayerJump
        '
        Me.ListBoxPlayerJump.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63", "64", "65", "66", "67", "68", "69", "70", "71", "72", "73", "74", "75", "76", "77", "78", "79", "80", "81", "82", "83", "84", "85", "86", "87", "88", "89", "90", "91", "92", "93", "94", "95", "96", "97", "98", "99"})
        Me.ListBoxPlayerJump.Location = New Point(366, 258)
        Me.ListBoxPlayerJump.Size = New Size(46, 30)
        '
        'labelTechnique
        '
        Me.labelTechnique.Location = New Point(214, 298)
        Me.labelTechnique.Size = New Size(112, 18)
        Me.labelTechnique.Text = "Technique"
        '
        'textBoxTechnique
        '
        Me.textBoxTechnique.Location = New Point(328, 296)
        Me.textBoxTechnique.Size = New Size(36, 20)
        '
        'listBoxPlayerTech
        '
        Me.listBoxPlayerTech.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63", "64", "65", "66", "67", "68", "69", "70", "71", "72", "73", "74", "75", "76", "77", "78", "79", "80", "81", "82", "83", "84", "85", "86", "87", "88", "89", "90", "91", "92", "93", "94", "95", "96", "97", "98", "99"})
        Me.listBoxPlayerTech.Location = New Point(366, 292)
        Me.listBoxPlayerTech.Size = New Size(46, 30)
        '
        'labelAgression
        '
        Me.labelAgression.Location = New Point(214, 332)
        Me.labelAgression.Size = New Size(112, 18)
        Me.labelAgression.Text = "Aggression"
        '
        'textBoxAgression
        '
        Me.textBoxAgression.Location = New Point(328, 330)
        Me.textBoxAgression.Size = New Size(36, 20)
        '
        'listBoxPlayerAggression
        '
        Me.listBoxPlayerAggression.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63", "64", "65", "66", "67", "68", "69", "70", "71", "72", "73", "74", "75", "76", "77", "78", "79", "80", "81", "82", "83", "84", "85", "86", "87", "88", "89", "90", "91", "92", "93", "94", "95", "96", "97", "98", "99"})
        Me.listBoxPlayerAggression.Location = New Point(366, 326)
        Me.listBoxPlayerAggression.Size = New Size(46, 30)
        '
        'labelMentality
        '
        Me.labelMentality.Location = New Point(214, 366)
        Me.labelMentality.Size = New Size(112, 18)
        Me.labelMentality.Text = "Mentality"
        '
        'textBoxMentality
        '
        Me.textBoxMentality.Location = New Point(328, 364)
        Me.textBoxMentality.Size = New Size(36, 20)
        '
        'listBoxPlayerMentality
        '
        Me.listBoxPlayerMentality.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63", "64", "65", "66", "67", "68", "69", "70", "71", "72", "73", "74", "75", "76", "77", "78", "79", "80", "81", "82", "83", "84", "85", "86", "87", "88", "89", "90", "91", "92", "93", "94", "95", "96", "97", "98", "99"})
        Me.listBoxPlayerMentality.Location = New Point(366, 360)
        Me.listBoxPlayerMentality.Size = New Size(46, 30)
        '
        'labelGKSkill
        '
        Me.labelGKSkill.Location = New Point(214, 400)
        Me.labelGKSkill.Size = New Size(112, 18)
        Me.labelGKSkill.Text = "Goalkeeper skill"
        '
        'textBoxGKSkill
        '
        Me.textBoxGKSkill.Location = New Point(328, 398)
        Me.textBoxGKSkill.Size = New Size(36, 20)
        '
        'listBoxPlayerGoalkeeperSkill
        '
        Me.listBoxPlayerGoalkeeperSkill.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63", "64", "65", "66", "67", "68", "69", "70", "71", "72", "73", "74", "75", "76", "77", "78", "79", "80", "81", "82", "83", "84", "85", "86", "87", "88", "89", "90", "91", "92", "93", "94", "95", "96", "97", "98", "99"})
        Me.listBoxPlayerGoalkeeperSkill.Location = New Point(366, 394)
        Me.listBoxPlayerGoalkeeperSkill.Size = New Size(46, 30)
        '
        'labelTeamWork
        '
        Me.labelTeamWork.Location = New Point(214, 434)
        Me.labelTeamWork.Size = New Size(112, 18)
        Me.labelTeamWork.Text = "Team work"
        '
        'textBoxTeamWork
        '
        Me.textBoxTeamWork.Location = New Point(328, 432)
        Me.textBoxTeamWork.Size = New Size(36, 20)
        '
        'listBoxPlayerTeamWork
        '
        Me.listBoxPlayerTeamWork.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63", "64", "65", "66", "67", "68", "69", "70", "71", "72", "73", "74", "75", "76", "77", "78", "79", "80", "81", "82", "83", "84", "85", "86", "87", "88", "89", "90", "91", "92", "93", "94", "95", "96", "97", "98", "99"})
        Me.listBoxPlayerTeamWork.Location = New Point(366, 428)
        Me.listBoxPlayerTeamWork.Size = New Size(46, 30)
        '
        'groupBoxMotion
        '
        Me.groupBoxMotion.Controls.Add(Me.labelDropKickStyle)
        Me.groupBoxMotion.Controls.Add(Me.comboBoxDKStyle)
        Me.groupBoxMotion.Controls.Add(Me.labelDribbleStyle)
        Me.groupBoxMotion.Controls.Add(Me.comboBoxDribbleStyle)
        Me.groupBoxMotion.Controls.Add(Me.labelFKStyle)
        Me.groupBoxMotion.Controls.Add(Me.comboBoxFKStyle)
        Me.groupBoxMotion.Controls.Add(Me.labelPenaltyStyle)
        Me.groupBoxMotion.Controls.Add(Me.comboBoxPKStyle)
        Me.groupBoxMotion.Controls.Add(Me.labelGoalCeleb1)
        Me.groupBoxMotion.Controls.Add(Me.comboBoxGoalCeleb1)
        Me.groupBoxMotion.Controls.Add(Me.labelGoalCelebration2)
        Me.groupBoxMotion.Controls.Add(Me.comboBoxGoalCeleb2)
        Me.groupBoxMotion.Location = New Point(538, 478)
        Me.groupBoxMotion.Size = New Size(420, 108)
        Me.groupBoxMotion.Enabled = False
        Me.groupBoxMotion.Text = "Motion"
        '
        'labelDropKickStyle
        '
        Me.labelDropKickStyle.Location = New Point(8, 23)
        Me.labelDropKickStyle.Size = New Size(128, 18)
        Me.labelDropKickStyle.Text = "Drop kick style"
        '
        'comboBoxDKStyle
        '
        Me.comboBoxDKStyle.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15"})
        Me.comboBoxDKStyle.Location = New Point(140, 20)
        Me.comboBoxDKStyle.Size = New Size(60, 21)
        '
        'labelDribbleStyle
        '
        Me.labelDribbleStyle.Location = New Point(8, 51)
        Me.labelDribbleStyle.Size = New Size(128, 18)
        Me.labelDribbleStyle.Text = "Dribble style"
        '
        'comboBoxDribbleStyle
        '
        Me.comboBoxDribbleStyle.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15"})
        Me.comboBoxDribbleStyle.Location = New Point(140, 48)
        Me.comboBoxDribbleStyle.Size = New Size(60, 21)
        '
        'labelFKStyle
        '
        Me.labelFKStyle.Location = New Point(8, 79)
        Me.labelFKStyle.Size = New Size(128, 18)
        Me.labelFKStyle.Text = "Free kick style"
        '
        'comboBoxFKStyle
        '
        Me.comboBoxFKStyle.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15"})
        Me.comboBoxFKStyle.Location = New Point(140, 76)
        Me.comboBoxFKStyle.Size = New Size(60, 21)
        '
        'labelPenaltyStyle
        '
        Me.labelPenaltyStyle.Location = New Point(214, 23)
        Me.labelPenaltyStyle.Size = New Size(128, 18)
        Me.labelPenaltyStyle.Text = "Penalty style"
        '
        'comboBoxPKStyle
        '
        Me.comboBoxPKStyle.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15"})
        Me.comboBoxPKStyle.Location = New Point(346, 20)
        Me.comboBoxPKStyle.Size = New Size(60, 21)
        '
        'labelGoalCeleb1
        '
        Me.labelGoalCeleb1.Location = New Point(214, 51)
        Me.labelGoalCeleb1.Size = New Size(128, 18)
        Me.labelGoalCeleb1.Text = "Goal celebration 1"
        '
        'comboBoxGoalCeleb1
        '
        Me.comboBoxGoalCeleb1.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31"})
        Me.comboBoxGoalCeleb1.Location = New Point(346, 48)
        Me.comboBoxGoalCeleb1.Size = New Size(60, 21)
        '
        'labelGoalCelebration2
        '
        Me.labelGoalCelebration2.Location = New Point(214, 79)
        Me.labelGoalCelebration2.Size = New Size(128, 18)
        Me.labelGoalCelebration2.Text = "Goal celebration 2"
        '
        'comboBoxGoalCeleb2
        '
        Me.comboBoxGoalCeleb2.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31"})
        Me.comboBoxGoalCeleb2.Location = New Point(346, 76)
        Me.comboBoxGoalCeleb2.Size = New Size(60, 21)
        '
        'groupBoxHiddenSkills
        '
        Me.groupBoxHiddenSkills.Controls.Add(Me.checkBoxQuickTurn)
        Me.groupBoxHiddenSkills.Controls.Add(Me.checkBoxScooping)
        Me.groupBoxHiddenSkills.Controls.Add(Me.checkBoxSuperSub)
        Me.groupBoxHiddenSkills.Location = New Point(538, 590)
        Me.groupBoxHiddenSkills.Size = New Size(420, 48)
        Me.groupBoxHiddenSkills.Enabled = False
        Me.groupBoxHiddenSkills.Text = "Hidden Skills"
        '
        'checkBoxQuickTurn
        '
        Me.checkBoxQuickTurn.Location = New Point(8, 20)
        Me.checkBoxQuickTurn.Size = New Size(130, 20)
        Me.checkBoxQuickTurn.Text = "Quick turn"
        '
        'checkBoxScooping
        '
        Me.checkBoxScooping.Location = New Point(144, 20)
        Me.checkBoxScooping.Size = New Size(130, 20)
        Me.checkBoxScooping.Text = "Scooping"
        '
        'checkBoxSuperSub
        '
        Me.checkBoxSuperSub.Location = New Point(280, 20)
        Me.checkBoxSuperSub.Size = New Size(130, 20)
        Me.checkBoxSuperSub.Text = "Super sub"
        '
        'groupBoxposition
        '
        Me.groupBoxposition.Controls.Add(Me.checkBoxPosGK)
        Me.groupBoxposition.Controls.Add(Me.checkBoxPosSW)
        Me.groupBoxposition.Controls.Add(Me.checkBoxPosCB)
        Me.groupBoxposition.Controls.Add(Me.checkBoxPosSB)
        Me.groupBoxposition.Controls.Add(Me.checkBoxPosDM)
        Me.groupBoxposition.Controls.Add(Me.checkBoxPosWB)
        Me.groupBoxposition.Controls.Add(Me.checkBoxPosCM)
        Me.groupBoxposition.Controls.Add(Me.checkBoxPosSM)
        Me.groupBoxposition.Controls.Add(Me.checkBoxPosAM)
        Me.groupBoxposition.Controls.Add(Me.checkBoxPosWF)
        Me.groupBoxposition.Controls.Add(Me.checkBoxPosSS)
        Me.groupBoxposition.Controls.Add(Me.checkBoxPosCF)
        Me.groupBoxposition.Controls.Add(Me.labelRegPos)
        Me.groupBoxposition.Controls.Add(Me.comboBoxRegPosition)
        Me.groupBoxposition.Location = New Point(964, 6)
        Me.groupBoxposition.Size = New Size(282, 128)
        Me.groupBoxposition.Enabled = False
        Me.groupBoxposition.Text = "Position"
        '
        'checkBoxPosGK
        '
        Me.checkBoxPosGK.Location = New Point(8, 20)
        Me.checkBoxPosGK.Size = New Size(60, 20)
        Me.checkBoxPosGK.Text = "GK"
        '
        'checkBoxPosSW
        '
        Me.checkBoxPosSW.Location = New Point(74, 20)
        Me.checkBoxPosSW.Size = New Size(60, 20)
        Me.checkBoxPosSW.Text = "SW"
        '
        'checkBoxPosCB
        '
        Me.checkBoxPosCB.Location = New Point(140, 20)
        Me.checkBoxPosCB.Size = New Size(60, 20)
        Me.checkBoxPosCB.Text = "CB"
        '
        'checkBoxPosSB
        '
        Me.checkBoxPosSB.Location = New Point(206, 20)
        Me.checkBoxPosSB.Size = New Size(60, 20)
        Me.checkBoxPosSB.Text = "SB"
        '
        'checkBoxPosDM
        '
        Me.checkBoxPosDM.Location = New Point(8, 44)
        Me.checkBoxPosDM.Size = New Size(60, 20)
        Me.checkBoxPosDM.Text = "DM"
        '
        'checkBoxPosWB
        '
        Me.checkBoxPosWB.Location = New Point(74, 44)
        Me.checkBoxPosWB.Size = New Size(60, 20)
        Me.checkBoxPosWB.Text = "WB"
        '
        'checkBoxPosCM
        '
        Me.checkBoxPosCM.Location = New Point(140, 44)
        Me.checkBoxPosCM.Size = New Size(60, 20)
        Me.checkBoxPosCM.Text = "CM"
        '
        'checkBoxPosSM
        '
        Me.checkBoxPosSM.Location = New Point(206, 44)
        Me.checkBoxPosSM.Size = New Size(60, 20)
        Me.checkBoxPosSM.Text = "SM"
        '
        'checkBoxPosAM
        '
        Me.checkBoxPosAM.Location = New Point(8, 68)
        Me.checkBoxPosAM.Size = New Size(60, 20)
        Me.checkBoxPosAM.Text = "AM"
        '
        'checkBoxPosWF
        '
        Me.checkBoxPosWF.Location = New Point(74, 68)
        Me.checkBoxPosWF.Size = New Size(60, 20)
        Me.checkBoxPosWF.Text = "WF"
        '
        'checkBoxPosSS
        '
        Me.checkBoxPosSS.Location = New Point(140, 68)
        Me.checkBoxPosSS.Size = New Size(60, 20)
        Me.checkBoxPosSS.Text = "SS"
        '
        'checkBoxPosCF
        '
        Me.checkBoxPosCF.Location = New Point(206, 68)
        Me.checkBoxPosCF.Size = New Size(60, 20)
        Me.checkBoxPosCF.Text = "CF"
        '
        'labelRegPos
        '
        Me.labelRegPos.Location = New Point(8, 99)
        Me.labelRegPos.Size = New Size(128, 18)
        Me.labelRegPos.Text = "Registered position"
        '
        'comboBoxRegPosition
        '
        Me.comboBoxRegPosition.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15"})
        Me.comboBoxRegPosition.Location = New Point(140, 96)
        Me.comboBoxRegPosition.Size = New Size(60, 21)
        '
        'groupBoxSpecial
        '
        Me.groupBoxSpecial.Controls.Add(Me.checkBoxDribling)
        Me.groupBoxSpecial.Controls.Add(Me.checkBoxTacticDribling)
        Me.groupBoxSpecial.Controls.Add(Me.checkBoxPositioning)
        Me.groupBoxSpecial.Controls.Add(Me.checkBoxReaction)
        Me.groupBoxSpecial.Controls.Add(Me.checkBoxPlaymaking)
        Me.groupBoxSpecial.Controls.Add(Me.checkBoxPassing)
        Me.groupBoxSpecial.Controls.Add(Me.checkBoxScoring)
        Me.groupBoxSpecial.Controls.Add(Me.checkBox1on1Scoring)
        Me.groupBoxSpecial.Controls.Add(Me.checkBoxPostPlayer)
        Me.groupBoxSpecial.Controls.Add(Me.checkBoxLines)
        Me.groupBoxSpecial.Controls.Add(Me.checkBoxMidleShooting)
        Me.groupBoxSpecial.Controls.Add(Me.checkBoxSide)
        Me.groupBoxSpecial.Controls.Add(Me.checkBoxCentre)
        Me.groupBoxSpecial.Controls.Add(Me.checkBoxPenalties)
        Me.groupBoxSpecial.Controls.Add(Me.checkBox1TouchPass)
        Me.groupBoxSpecial.Controls.Add(Me.checkBoxOutside)
        Me.groupBoxSpecial.Controls.Add(Me.checkBoxMarking)
        Me.groupBoxSpecial.Controls.Add(Me.checkBoxSliding)
        Me.groupBoxSpecial.Controls.Add(Me.checkBoxCovering)
        Me.groupBoxSpecial.Controls.Add(Me.checkBoxDLineControl)
        Me.groupBoxSpecial.Controls.Add(Me.checkBoxPenaltyStopper)
        Me.groupBoxSpecial.Controls.Add(Me.checkBox1on1Stopper)
        Me.groupBoxSpecial.Controls.Add(Me.checkBoxLongThrow)
        Me.groupBoxSpecial.Location = New Point(964, 138)
        Me.groupBoxSpecial.Size = New Size(282, 266)
        Me.groupBoxSpecial.Enabled = False
        Me.groupBoxSpecial.Text = "Special Abilities"
        '
        'checkBoxDribling
        '
        Me.checkBoxDribling.Location = New Point(8, 20)
        Me.checkBoxDribling.Size = New Size(130, 20)
        Me.checkBoxDribling.Text = "Dribbling"
        '
        'checkBoxTacticDribling
        '
        Me.checkBoxTacticDribling.Location = New Point(8, 40)
        Me.checkBoxTacticDribling.Size = New Size(130, 20)
        Me.checkBoxTacticDribling.Text = "Tactical dribble"
        '
        'checkBoxPositioning
        '
        Me.checkBoxPositioning.Location = New Point(8, 60)
        Me.checkBoxPositioning.Size = New Size(130, 20)
        Me.checkBoxPositioning.Text = "Positioning"
        '
        'checkBoxReaction
        '
        Me.checkBoxReaction.Location = New Point(8, 80)
        Me.checkBoxReaction.Size = New Size(130, 20)
        Me.checkBoxReaction.Text = "Reaction"
        '
        'checkBoxPlaymaking
        '
        Me.checkBoxPlaymaking.Location = New Point(8, 100)
        Me.checkBoxPlaymaking.Size = New Size(130, 20)
        Me.checkBoxPlaymaking.Text = "Playmaking"
        '
        'checkBoxPassing
        '
        Me.checkBoxPassing.Location = New Point(8, 120)
        Me.checkBoxPassing.Size = New Size(130, 20)
        Me.checkBoxPassing.Text = "Passing"
        '
        'checkBoxScoring
        '
        Me.checkBoxScoring.Location = New Point(8, 140)
        Me.checkBoxScoring.Size = New Size(130, 20)
        Me.checkBoxScoring.Text = "Scoring"
        '
        'checkBox1on1Scoring
        '
        Me.checkBox1on1Scoring.Location = New Point(8, 160)
        Me.checkBox1on1Scoring.Size = New Size(130, 20)
        Me.checkBox1on1Scoring.Text = "1-on-1 scoring"
        '
        'checkBoxPostPlayer
        '
        Me.checkBoxPostPlayer.Location = New Point(8, 180)
        Me.checkBoxPostPlayer.Size = New Size(130, 20)
        Me.checkBoxPostPlayer.Text = "Post player"
        '
        'checkBoxLines
        '
        Me.checkBoxLines.Location = New Point(8, 200)
        Me.checkBoxLines.Size = New Size(130, 20)
        Me.checkBoxLines.Text = "Lines"
        '
        'checkBoxMidleShooting
        '
        Me.checkBoxMidleShooting.Location = New Point(8, 220)
        Me.checkBoxMidleShooting.Size = New Size(130, 20)
        Me.checkBoxMidleShooting.Text = "Middle shooting"
        '
        'checkBoxSide
        '
        Me.checkBoxSide.Location = New Point(8, 240)
        Me.checkBoxSide.Size = New Size(130, 20)
        Me.checkBoxSide.Text = "Side"
        '
        'checkBoxCentre
        '
        Me.checkBoxCentre.Location = New Point(144, 20)
        Me.checkBoxCentre.Size = New Size(130, 20)
        Me.checkBoxCentre.Text = "Centre"
        '
        'checkBoxPenalties
        '
        Me.checkBoxPenalties.Location = New Point(144, 40)
        Me.checkBoxPenalties.Size = New Size(130, 20)
        Me.checkBoxPenalties.Text = "Penalties"
        '
        'checkBox1TouchPass
        '
        Me.checkBox1TouchPass.Location = New Point(144, 60)
        Me.checkBox1TouchPass.Size = New Size(130, 20)
        Me.checkBox1TouchPass.Text = "1-touch pass"
        '
        'checkBoxOutside
        '
        Me.checkBoxOutside.Location = New Point(144, 80)
        Me.checkBoxOutside.Size = New Size(130, 20)
        Me.checkBoxOutside.Text = "Outside"
        '
        'checkBoxMarking
        '
        Me.checkBoxMarking.Location = New Point(144, 100)
        Me.checkBoxMarking.Size = New Size(130, 20)
        Me.checkBoxMarking.Text = "Marking"
        '
        'checkBoxSliding
        '
        Me.checkBoxSliding.Location = New Point(144, 120)
        Me.checkBoxSliding.Size = New Size(130, 20)
        Me.checkBoxSliding.Text = "Sliding"
        '
        'checkBoxCovering
        '
        Me.checkBoxCovering.Location = New Point(144, 140)
        Me.checkBoxCovering.Size = New Size(130, 20)
        Me.checkBoxCovering.Text = "Covering"
        '
        'checkBoxDLineControl
        '
        Me.checkBoxDLineControl.Location = New Point(144, 160)
        Me.checkBoxDLineControl.Size = New Size(130, 20)
        Me.checkBoxDLineControl.Text = "D-line control"
        '
        'checkBoxPenaltyStopper
        '
        Me.checkBoxPenaltyStopper.Location = New Point(144, 180)
        Me.checkBoxPenaltyStopper.Size = New Size(130, 20)
        Me.checkBoxPenaltyStopper.Text = "Penalty stopper"
        '
        'checkBox1on1Stopper
        '
        Me.checkBox1on1Stopper.Location = New Point(144, 200)
        Me.checkBox1on1Stopper.Size = New Size(130, 20)
        Me.checkBox1on1Stopper.Text = "1-on-1 stopper"
        '
        'checkBoxLongThrow
        '
        Me.checkBoxLongThrow.Location = New Point(144, 220)
        Me.checkBoxLongThrow.Size = New Size(130, 20)
        Me.checkBoxLongThrow.Text = "Long throw"
        '
        'GroupBoxPCards
        '
        Me.GroupBoxPCards.Controls.Add(Me.checkBoxtrickster)
        Me.GroupBoxPCards.Controls.Add(Me.checkBoxanchorMan)
        Me.GroupBoxPCards.Controls.Add(Me.checkBoxclassic)
        Me.GroupBoxPCards.Controls.Add(Me.checkBoxdeepCover)
        Me.GroupBoxPCards.Controls.Add(Me.checkBoxoverlapping)
        Me.GroupBoxPCards.Controls.Add(Me.checkBoxfoxintheBox)
        Me.GroupBoxPCards.Controls.Add(Me.chackBoxtalisman)
        Me.GroupBoxPCards.Controls.Add(Me.checkBoxchasingBack)
        Me.GroupBoxPCards.Controls.Add(Me.checkBoxextraAttacker)
        Me.GroupBoxPCards.Controls.Add(Me.checkBoxfreeRoaming)
        Me.GroupBoxPCards.Controls.Add(Me.checkBoxdummyRun)
        Me.GroupBoxPCards.Controls.Add(Me.checkBoxcoalPoacer)
        Me.GroupBoxPCards.Controls.Add(Me.checkBoxenforcer)
        Me.GroupBoxPCards.Controls.Add(Me.checkBoxlongRanger)
        Me.GroupBoxPCards.Controls.Add(Me.checkBoxincisiveRun)
        Me.GroupBoxPCards.Controls.Add(Me.checkBoxcutBackPass)
        Me.GroupBoxPCards.Controls.Add(Me.checkBoxBoxtoBox)
        Me.GroupBoxPCards.Controls.Add(Me.checkBoxearlyCross)
        Me.GroupBoxPCards.Controls.Add(Me.checkBoxpinpointPass)
        Me.GroupBoxPCards.Controls.Add(Me.checkboxmazingRun)
        Me.GroupBoxPCards.Controls.Add(Me.checkBoxspeedMerchant)
        Me.GroupBoxPCards.Location = New Point(964, 408)
        Me.GroupBoxPCards.Size = New Size(282, 248)
        Me.GroupBoxPCards.Enabled = False
        Me.GroupBoxPCards.Text = "P-Cards"
        '
        'checkBoxtrickster
        '
        Me.checkBoxtrickster.Location = New Point(8, 20)
        Me.checkBoxtrickster.Size = New Size(130, 20)
        Me.checkBoxtrickster.Text = "Trickster"
        '
        'checkBoxanchorMan
        '
        Me.checkBoxanchorMan.Location = New Point(8, 40)
        Me.checkBoxanchorMan.Size = New Size(130, 20)
        Me.checkBoxanchorMan.Text = "Anchor man"
        '
        'checkBoxclassic
        '
        Me.checkBoxclassic.Location = New Point(8, 60)
        Me.checkBoxclassic.Size = New Size(130, 20)
        Me.checkBoxclassic.Text = "Classic No. 10"
        '
        'checkBoxdeepCover
        '
        Me.checkBoxdeepCover.Location = New Point(8, 80)
        Me.checkBoxdeepCover.Size = New Size(130, 20)
        Me.checkBoxdeepCover.Text = "Deep cover"
        '
        'checkBoxoverlapping
        '
        Me.checkBoxoverlapping.Location = New Point(8, 100)
        Me.checkBoxoverlapping.Size = New Size(130, 20)
        Me.checkBoxoverlapping.Text = "Overlapping"
        '
        'checkBoxfoxintheBox
        '
        Me.checkBoxfoxintheBox.Location = New Point(8, 120)
        Me.checkBoxfoxintheBox.Size = New Size(130, 20)
        Me.checkBoxfoxintheBox.Text = "Fox in the box"
        '
        'chackBoxtalisman
        '
        Me.chackBoxtalisman.Location = New Point(8, 140)
        Me.chackBoxtalisman.Size = New Size(130, 20)
        Me.chackBoxtalisman.Text = "Talisman"
        '
        'checkBoxchasingBack
        '
        Me.checkBoxchasingBack.Location = New Point(8, 160)
        Me.checkBoxchasingBack.Size = New Size(130, 20)
        Me.checkBoxchasingBack.Text = "Chasing back"
        '
        'checkBoxextraAttacker
        '
        Me.checkBoxextraAttacker.Location = New Point(8, 180)
        Me.checkBoxextraAttacker.Size = New Size(130, 20)
        Me.checkBoxextraAttacker.Text = "Extra attacker"
        '
        'checkBoxfreeRoaming
        '
        Me.checkBoxfreeRoaming.Location = New Point(8, 200)
        Me.checkBoxfreeRoaming.Size = New Size(130, 20)
        Me.checkBoxfreeRoaming.Text = "Free roaming"
        '
        'checkBoxdummyRun
        '
        Me.checkBoxdummyRun.Location = New Point(8, 220)
        Me.checkBoxdummyRun.Size = New Size(130, 20)
        Me.checkBoxdummyRun.Text = "Dummy run"
        '
        'checkBoxcoalPoacer
        '
        Me.checkBoxcoalPoacer.Location = New Point(144, 20)
        Me.checkBoxcoalPoacer.Size = New Size(130, 20)
        Me.checkBoxcoalPoacer.Text = "Goal poacher"
        '
        'checkBoxenforcer
        '
        Me.checkBoxenforcer.Location = New Point(144, 40)
        Me.checkBoxenforcer.Size = New Size(130, 20)
        Me.checkBoxenforcer.Text = "Enforcer"
        '
        'checkBoxlongRanger
        '
        Me.checkBoxlongRanger.Location = New Point(144, 60)
        Me.checkBoxlongRanger.Size = New Size(130, 20)
        Me.checkBoxlongRanger.Text = "Long ranger"
        '
        'checkBoxincisiveRun
        '
        Me.checkBoxincisiveRun.Location = New Point(144, 80)
        Me.checkBoxincisiveRun.Size = New Size(130, 20)
        Me.checkBoxincisiveRun.Text = "Incisive run"
        '
        'checkBoxcutBackPass
        '
        Me.checkBoxcutBackPass.Location = New Point(144, 100)
        Me.checkBoxcutBackPass.Size = New Size(130, 20)
        Me.checkBoxcutBackPass.Text = "Cut back pass"
        '
        'checkBoxBoxtoBox
        '
        Me.checkBoxBoxtoBox.Location = New Point(144, 120)
        Me.checkBoxBoxtoBox.Size = New Size(130, 20)
        Me.checkBoxBoxtoBox.Text = "Box to box"
        '
        'checkBoxearlyCross
        '
        Me.checkBoxearlyCross.Location = New Point(144, 140)
        Me.checkBoxearlyCross.Size = New Size(130, 20)
        Me.checkBoxearlyCross.Text = "Early cross"
        '
        'checkBoxpinpointPass
        '
        Me.checkBoxpinpointPass.Location = New Point(144, 160)
        Me.checkBoxpinpointPass.Size = New Size(130, 20)
        Me.checkBoxpinpointPass.Text = "Pinpoint pass"
        '
        'checkboxmazingRun
        '
        Me.checkboxmazingRun.Location = New Point(144, 180)
        Me.checkboxmazingRun.Size = New Size(130, 20)
        Me.checkboxmazingRun.Text = "Mazing run"
        '
        'checkBoxspeedMerchant
        '
        Me.checkBoxspeedMerchant.Location = New Point(144, 200)
        Me.checkBoxspeedMerchant.Size = New Size(130, 20)
        Me.checkBoxspeedMerchant.Text = "Speed merchant"
        '
        'GroupBoxSelectTeamLanguage
        '
        Me.GroupBoxSelectTeamLanguage.Controls.Add(Me.checkBoxSelectEnglish)
        Me.GroupBoxSelectTeamLanguage.Controls.Add(Me.checkBoxSelectFrance)
        Me.GroupBoxSelectTeamLanguage.Controls.Add(Me.checkBoxSelectGerman)
        Me.GroupBoxSelectTeamLanguage.Controls.Add(Me.checkBoxSelectItaly)
        Me.GroupBoxSelectTeamLanguage.Controls.Add(Me.checkBoxSelectSpain)
        Me.GroupBoxSelectTeamLanguage.Controls.Add(Me.checkBoxSelectPortugal)
        Me.GroupBoxSelectTeamLanguage.Controls.Add(Me.ButtonRefreshTeams)
        Me.GroupBoxSelectTeamLanguage.Location = New Point(6, 6)
        Me.GroupBoxSelectTeamLanguage.Size = New Size(250, 120)
        Me.GroupBoxSelectTeamLanguage.Text = "Team Language"
        '
        'checkBoxSelectEnglish
        '
        Me.checkBoxSelectEnglish.Location = New Point(8, 20)
        Me.checkBoxSelectEnglish.Size = New Size(110, 20)
        Me.checkBoxSelectEnglish.Text = "English"
        '
        'checkBoxSelectFrance
        '
        Me.checkBoxSelectFrance.Location = New Point(8, 44)
        Me.checkBoxSelectFrance.Size = New Size(110, 20)
        Me.checkBoxSelectFrance.Text = "France"
        '
        'checkBoxSelectGerman
        '
        Me.checkBoxSelectGerman.Location = New Point(8, 68)
        Me.checkBoxSelectGerman.Size = New Size(110, 20)
        Me.checkBoxSelectGerman.Text = "German"
        '
        'checkBoxSelectItaly
        '
        Me.checkBoxSelectItaly.Location = New Point(128, 20)
        Me.checkBoxSelectItaly.Size = New Size(110, 20)
        Me.checkBoxSelectItaly.Text = "Italy"
        '
        'checkBoxSelectSpain
        '
        Me.checkBoxSelectSpain.Location = New Point(128, 44)
        Me.checkBoxSelectSpain.Size = New Size(110, 20)
        Me.checkBoxSelectSpain.Text = "Spain"
        '
        'checkBoxSelectPortugal
        '
        Me.checkBoxSelectPortugal.Location = New Point(128, 68)
        Me.checkBoxSelectPortugal.Size = New Size(110, 20)
        Me.checkBoxSelectPortugal.Text = "Portugal"
        '
        'ButtonRefreshTeams
        '
        Me.ButtonRefreshTeams.Location = New Point(8, 90)
        Me.ButtonRefreshTeams.Size = New Size(110, 23)
        Me.ButtonRefreshTeams.Text = "Refresh Teams"
        '
        'listBoxTeamList
        '
        Me.listBoxTeamList.Location = New Point(6, 132)
        Me.listBoxTeamList.Size = New Size(250, 500)
        Me.listBoxTeamList.Enabled = False
        '
        'loadTeamsButton
        '
        Me.loadTeamsButton.Location = New Point(6, 638)
        Me.loadTeamsButton.Size = New Size(250, 26)
        Me.loadTeamsButton.Text = "Load Teams"
        '
        'GroupBoxTeamInfo
        '
        Me.GroupBoxTeamInfo.Controls.Add(Me.labelTeamName)
        Me.GroupBoxTeamInfo.Controls.Add(Me.textBoxTeamsRename)
        Me.GroupBoxTeamInfo.Controls.Add(Me.labelTeamNameShort)
        Me.GroupBoxTeamInfo.Controls.Add(Me.textBoxTeamsShortRename)
        Me.GroupBoxTeamInfo.Controls.Add(Me.labelTeamID)
        Me.GroupBoxTeamInfo.Controls.Add(Me.textBoxTeamID)
        Me.GroupBoxTeamInfo.Controls.Add(Me.listBoxTeamsShort)
        Me.GroupBoxTeamInfo.Controls.Add(Me.listBoxTeamID)
        Me.GroupBoxTeamInfo.Controls.Add(Me.ButtonSaveTeamOF)
        Me.GroupBoxTeamInfo.Location = New Point(262, 6)
        Me.GroupBoxTeamInfo.Size = New Size(420, 330)
        Me.GroupBoxTeamInfo.Enabled = False
        Me.GroupBoxTeamInfo.Text = "Team Info"
        '
        'labelTeamName
        '
        Me.labelTeamName.Location = New Point(8, 23)
        Me.labelTeamName.Size = New Size(110, 18)
        Me.labelTeamName.Text = "Team name"
        '
        'textBoxTeamsRename
        '
        Me.textBoxTeamsRename.Location = New Point(120, 20)
        Me.textBoxTeamsRename.Size = New Size(200, 20)
        '
        'labelTeamNameShort
        '
        Me.labelTeamNameShort.Location = New Point(8, 49)
        Me.labelTeamNameShort.Size = New Size(110, 18)
        Me.labelTeamNameShort.Text = "Short name"
        '
        'textBoxTeamsShortRename
        '
        Me.textBoxTeamsShortRename.Location = New Point(120, 46)
        Me.textBoxTeamsShortRename.Size = New Size(200, 20)
        '
        'labelTeamID
        '
        Me.labelTeamID.Location = New Point(8, 75)
        Me.labelTeamID.Size = New Size(110, 18)
        Me.labelTeamID.Text = "Team ID"
        '
        'textBoxTeamID
        '
        Me.textBoxTeamID.Location = New Point(120, 72)
        Me.textBoxTeamID.Size = New Size(80, 20)
        '
        'listBoxTeamsShort
        '
        Me.listBoxTeamsShort.Location = New Point(8, 100)
        Me.listBoxTeamsShort.Size = New Size(200, 186)
        '
        'listBoxTeamID
        '
        Me.listBoxTeamID.Location = New Point(214, 100)
        Me.listBoxTeamID.Size = New Size(106, 186)
        '
        'ButtonSaveTeamOF
        '
        Me.ButtonSaveTeamOF.Location = New Point(8, 294)
        Me.ButtonSaveTeamOF.Size = New Size(200, 26)
        Me.ButtonSaveTeamOF.Enabled = False
        Me.ButtonSaveTeamOF.Text = "Save Team (OF)"
        '
        'groupBoxTeamSaveOnline
        '
        Me.groupBoxTeamSaveOnline.Controls.Add(Me.TextBoxTeamPath)
        Me.groupBoxTeamSaveOnline.Controls.Add(Me.ButtonSaveTeamDB)
        Me.groupBoxTeamSaveOnline.Controls.Add(Me.ButtonSave1973)
        Me.groupBoxTeamSaveOnline.Controls.Add(Me.Label13)
        Me.groupBoxTeamSaveOnline.Controls.Add(Me.ChantsPathTextBox)
        Me.groupBoxTeamSaveOnline.Location = New Point(262, 340)
        Me.groupBoxTeamSaveOnline.Size = New Size(420, 110)
        Me.groupBoxTeamSaveOnline.Text = "Relink Team"
        '
        'TextBoxTeamPath
        '
        Me.TextBoxTeamPath.Location = New Point(8, 20)
        Me.TextBoxTeamPath.Size = New Size(400, 20)
        '
        'ButtonSaveTeamDB
        '
        Me.ButtonSaveTeamDB.Location = New Point(8, 46)
        Me.ButtonSaveTeamDB.Size = New Size(196, 26)
        Me.ButtonSaveTeamDB.Text = "Relink to unnamed_11.bin"
        '
        'ButtonSave1973
        '
        Me.ButtonSave1973.Location = New Point(212, 46)
        Me.ButtonSave1973.Size = New Size(196, 26)
        Me.ButtonSave1973.Text = "Relink to unnamed_1973.bin"
        '
        'Label13
        '
        Me.Label13.Location = New Point(8, 83)
        Me.Label13.Size = New Size(100, 18)
        Me.Label13.Text = "1973 file"
        '
        'ChantsPathTextBox
        '
        Me.ChantsPathTextBox.Location = New Point(110, 80)
        Me.ChantsPathTextBox.Size = New Size(298, 20)
        '
        'groupBoxHomeStadium
        '
        Me.groupBoxHomeStadium.Controls.Add(Me.listBoxHomeStadium)
        Me.groupBoxHomeStadium.Controls.Add(Me.comboBoxHomeStadium)
        Me.groupBoxHomeStadium.Controls.Add(Me.Label24)
        Me.groupBoxHomeStadium.Controls.Add(Me.TextBoxHomeStadium)
        Me.groupBoxHomeStadium.Location = New Point(688, 6)
        Me.groupBoxHomeStadium.Size = New Size(300, 330)
        Me.groupBoxHomeStadium.Text = "Home Stadium"
        '
        'listBoxHomeStadium
        '
        Me.listBoxHomeStadium.Location = New Point(8, 20)
        Me.listBoxHomeStadium.Size = New Size(100, 300)
        '
        'comboBoxHomeStadium
        '
        Me.comboBoxHomeStadium.Location = New Point(116, 20)
        Me.comboBoxHomeStadium.Size = New Size(176, 21)
        '
        'Label24
        '
        Me.Label24.Location = New Point(116, 52)
        Me.Label24.Size = New Size(176, 18)
        Me.Label24.Text = "Stadium number"
        '
        'TextBoxHomeStadium
        '
        Me.TextBoxHomeStadium.Location = New Point(116, 72)
        Me.TextBoxHomeStadium.Size = New Size(60, 20)
        '
        'groupBoxRadarColor
        '
        Me.groupBoxRadarColor.Controls.Add(Me.ButtonChangeColor)
        Me.groupBoxRadarColor.Controls.Add(Me.FilePathTextBox)
        Me.groupBoxRadarColor.Controls.Add(Me.Button5)
        Me.groupBoxRadarColor.Controls.Add(Me.Button7)
        Me.groupBoxRadarColor.Controls.Add(Me.ButtonSaveRadarDB)
        Me.groupBoxRadarColor.Location = New Point(688, 340)
        Me.groupBoxRadarColor.Size = New Size(300, 140)
        Me.groupBoxRadarColor.Enabled = False
        Me.groupBoxRadarColor.Text = "Radar Colour"
        '
        'ButtonChangeColor
        '
        Me.ButtonChangeColor.Location = New Point(8, 20)
        Me.ButtonChangeColor.Size = New Size(140, 26)
        Me.ButtonChangeColor.Text = "Change Color"
        '
        'FilePathTextBox
        '
        Me.FilePathTextBox.Location = New Point(8, 52)
        Me.FilePathTextBox.Size = New Size(250, 20)
        '
        'Button5
        '
        Me.Button5.Location = New Point(262, 51)
        Me.Button5.Size = New Size(30, 23)
        Me.Button5.Text = "..."
        '
        'Button7
        '
        Me.Button7.Location = New Point(8, 80)
        Me.Button7.Size = New Size(140, 26)
        Me.Button7.Text = "Write Radar"
        '
        'ButtonSaveRadarDB
        '
        Me.ButtonSaveRadarDB.Location = New Point(152, 80)
        Me.ButtonSaveRadarDB.Size = New Size(140, 26)
        Me.ButtonSaveRadarDB.Text = "Save Radar DB"
        '
        'groupBoxLeagues
        '
        Me.groupBoxLeagues.Controls.Add(Me.labelLeagues1)
        Me.groupBoxLeagues.Controls.Add(Me.listBoxLeagues)
        Me.groupBoxLeagues.Controls.Add(Me.labelLeagues2)
        Me.groupBoxLeagues.Controls.Add(Me.listboxLeague1)
        Me.groupBoxLeagues.Controls.Add(Me.textBoxLeagues)
        Me.groupBoxLeagues.Controls.Add(Me.labelLeagues3)
        Me.groupBoxLeagues.Controls.Add(Me.buttonSaveLeagues)
        Me.groupBoxLeagues.Location = New Point(6, 6)
        Me.groupBoxLeagues.Size = New Size(420, 500)
        Me.groupBoxLeagues.Enabled = False
        Me.groupBoxLeagues.Text = "Leagues"
        '
        'labelLeagues1
        '
        Me.labelLeagues1.Location = New Point(8, 20)
        Me.labelLeagues1.Size = New Size(200, 18)
        Me.labelLeagues1.Text = "Leagues in the OF"
        '
        'listBoxLeagues
        '
        Me.listBoxLeagues.Location = New Point(8, 40)
        Me.listBoxLeagues.Size = New Size(200, 380)
        '
        'labelLeagues2
        '
        Me.labelLeagues2.Location = New Point(214, 20)
        Me.labelLeagues2.Size = New Size(200, 18)
        Me.labelLeagues2.Text = "League"
        '
        'listboxLeague1
        '
        Me.listboxLeague1.Location = New Point(214, 40)
        Me.listboxLeague1.Size = New Size(200, 300)
        '
        'textBoxLeagues
        '
        Me.textBoxLeagues.Location = New Point(214, 348)
        Me.textBoxLeagues.Size = New Size(200, 20)
        '
        'labelLeagues3
        '
        Me.labelLeagues3.Location = New Point(214, 374)
        Me.labelLeagues3.Size = New Size(200, 18)
        Me.labelLeagues3.Text = ""
        '
        'buttonSaveLeagues
        '
        Me.buttonSaveLeagues.Location = New Point(214, 396)
        Me.buttonSaveLeagues.Size = New Size(200, 26)
        Me.buttonSaveLeagues.Text = "Save Leagues"
        '
        'groupBoxStadiums
        '
        Me.groupBoxStadiums.Controls.Add(Me.labelStadium)
        Me.groupBoxStadiums.Controls.Add(Me.textBoxPfadEXE)
        Me.groupBoxStadiums.Controls.Add(Me.listBoxStadium)
        Me.groupBoxStadiums.Controls.Add(Me.checkBoxStadium)
        Me.groupBoxStadiums.Controls.Add(Me.labelstadium2)
        Me.groupBoxStadiums.Controls.Add(Me.textBoxStadium)
        Me.groupBoxStadiums.Controls.Add(Me.ButtonStadium)
        Me.groupBoxStadiums.Location = New Point(432, 6)
        Me.groupBoxStadiums.Size = New Size(420, 500)
        Me.groupBoxStadiums.Text = "Stadiums"
        '
        'labelStadium
        '
        Me.labelStadium.Location = New Point(8, 20)
        Me.labelStadium.Size = New Size(200, 18)
        Me.labelStadium.Text = "PES2010.exe"
        '
        'textBoxPfadEXE
        '
        Me.textBoxPfadEXE.Location = New Point(8, 40)
        Me.textBoxPfadEXE.Size = New Size(400, 20)
        '
        'listBoxStadium
        '
        Me.listBoxStadium.Location = New Point(8, 66)
        Me.listBoxStadium.Size = New Size(200, 400)
        '
        'checkBoxStadium
        '
        Me.checkBoxStadium.Location = New Point(214, 66)
        Me.checkBoxStadium.Size = New Size(200, 20)
        Me.checkBoxStadium.Text = "Edit stadium name"
        '
        'labelstadium2
        '
        Me.labelstadium2.Location = New Point(214, 92)
        Me.labelstadium2.Size = New Size(200, 18)
        Me.labelstadium2.Text = "Stadium name"
        '
        'textBoxStadium
        '
        Me.textBoxStadium.Location = New Point(214, 112)
        Me.textBoxStadium.Size = New Size(200, 20)
        Me.textBoxStadium.Enabled = False
        '
        'ButtonStadium
        '
        Me.ButtonStadium.Location = New Point(214, 138)
        Me.ButtonStadium.Size = New Size(200, 26)
        Me.ButtonStadium.Text = "Save Stadiums"
        '
        'GroupBoxRelinkKits
        '
        Me.GroupBoxRelinkKits.Controls.Add(Me.labelLoadKits)
        Me.GroupBoxRelinkKits.Controls.Add(Me.Label10)
        Me.GroupBoxRelinkKits.Controls.Add(Me.KitsPathTextBox)
        Me.GroupBoxRelinkKits.Controls.Add(Me.ButtonRelinkKitsdt0f)
        Me.GroupBoxRelinkKits.Controls.Add(Me.ButtonRelinkKits)
        Me.GroupBoxRelinkKits.Controls.Add(Me.ButtonSave1975)
        Me.GroupBoxRelinkKits.Location = New Point(6, 6)
        Me.GroupBoxRelinkKits.Size = New Size(300, 150)
        Me.GroupBoxRelinkKits.Text = "Relink Kits"
        '
        'labelLoadKits
        '
        Me.labelLoadKits.Location = New Point(8, 20)
        Me.labelLoadKits.Size = New Size(280, 18)
        Me.labelLoadKits.Text = ""
        '
        'Label10
        '
        Me.Label10.Location = New Point(8, 44)
        Me.Label10.Size = New Size(280, 18)
        Me.Label10.Text = "unnamed_1975.bin"
        '
        'KitsPathTextBox
        '
        Me.KitsPathTextBox.Location = New Point(8, 64)
        Me.KitsPathTextBox.Size = New Size(250, 20)
        '
        'ButtonRelinkKitsdt0f
        '
        Me.ButtonRelinkKitsdt0f.Location = New Point(262, 63)
        Me.ButtonRelinkKitsdt0f.Size = New Size(30, 23)
        Me.ButtonRelinkKitsdt0f.Text = "..."
        '
        'ButtonRelinkKits
        '
        Me.ButtonRelinkKits.Location = New Point(8, 92)
        Me.ButtonRelinkKits.Size = New Size(140, 26)
        Me.ButtonRelinkKits.Text = "Relink Kits"
        '
        'ButtonSave1975
        '
        Me.ButtonSave1975.Location = New Point(152, 92)
        Me.ButtonSave1975.Size = New Size(140, 26)
        Me.ButtonSave1975.Text = "Save 1975"
        '
        'groupBoxRelinkChant
        '
        Me.groupBoxRelinkChant.Controls.Add(Me.labelLoadSound)
        Me.groupBoxRelinkChant.Controls.Add(Me.ListBoxLoadChants)
        Me.groupBoxRelinkChant.Controls.Add(Me.Button1)
        Me.groupBoxRelinkChant.Controls.Add(Me.Button4)
        Me.groupBoxRelinkChant.Controls.Add(Me.ButtonRelinkSound)
        Me.groupBoxRelinkChant.Controls.Add(Me.ButtonSaveChants1973)
        Me.groupBoxRelinkChant.Controls.Add(Me.Label9)
        Me.groupBoxRelinkChant.Controls.Add(Me.SoundPathTextBox)
        Me.groupBoxRelinkChant.Controls.Add(Me.Button9)
        Me.groupBoxRelinkChant.Location = New Point(312, 6)
        Me.groupBoxRelinkChant.Size = New Size(300, 330)
        Me.groupBoxRelinkChant.Enabled = False
        Me.groupBoxRelinkChant.Text = "Relink Chants"
        '
        'labelLoadSound
        '
        Me.labelLoadSound.Location = New Point(8, 20)
        Me.labelLoadSound.Size = New Size(280, 18)
        Me.labelLoadSound.Text = ""
        '
        'ListBoxLoadChants
        '
        Me.ListBoxLoadChants.Location = New Point(8, 40)
        Me.ListBoxLoadChants.Size = New Size(140, 240)
        '
        'Button1
        '
        Me.Button1.Location = New Point(156, 40)
        Me.Button1.Size = New Size(60, 26)
        Me.Button1.Text = "+"
        '
        'Button4
        '
        Me.Button4.Location = New Point(156, 70)
        Me.Button4.Size = New Size(60, 26)
        Me.Button4.Text = "-"
        '
        'ButtonRelinkSound
        '
        Me.ButtonRelinkSound.Location = New Point(156, 100)
        Me.ButtonRelinkSound.Size = New Size(136, 26)
        Me.ButtonRelinkSound.Text = "Relink Chants"
        '
        'ButtonSaveChants1973
        '
        Me.ButtonSaveChants1973.Location = New Point(156, 130)
        Me.ButtonSaveChants1973.Size = New Size(136, 26)
        Me.ButtonSaveChants1973.Text = "Save 1973"
        '
        'Label9
        '
        Me.Label9.Location = New Point(8, 286)
        Me.Label9.Size = New Size(100, 18)
        Me.Label9.Text = "Sound file"
        '
        'SoundPathTextBox
        '
        Me.SoundPathTextBox.Location = New Point(8, 304)
        Me.SoundPathTextBox.Size = New Size(250, 20)
        '
        'Button9
        '
        Me.Button9.Location = New Point(262, 303)
        Me.Button9.Size = New Size(30, 23)
        Me.Button9.Text = "..."
        '
        'groupBoxBalls
        '
        Me.groupBoxBalls.Controls.Add(Me.labelLoadBalls)
        Me.groupBoxBalls.Controls.Add(Me.BallsPathTextBox)
        Me.groupBoxBalls.Controls.Add(Me.listBoxBalls)
        Me.groupBoxBalls.Controls.Add(Me.ButtonLoadBalls)
        Me.groupBoxBalls.Controls.Add(Me.labelBalls)
        Me.groupBoxBalls.Controls.Add(Me.textBoxBalls)
        Me.groupBoxBalls.Controls.Add(Me.ButtonSaveBalls)
        Me.groupBoxBalls.Controls.Add(Me.ButtonSaveBalls1964)
        Me.groupBoxBalls.Location = New Point(618, 6)
        Me.groupBoxBalls.Size = New Size(300, 330)
        Me.groupBoxBalls.Enabled = False
        Me.groupBoxBalls.Text = "Balls"
        '
        'labelLoadBalls
        '
        Me.labelLoadBalls.Location = New Point(8, 20)
        Me.labelLoadBalls.Size = New Size(280, 18)
        Me.labelLoadBalls.Text = ""
        '
        'BallsPathTextBox
        '
        Me.BallsPathTextBox.Location = New Point(8, 40)
        Me.BallsPathTextBox.Size = New Size(284, 20)
        '
        'listBoxBalls
        '
        Me.listBoxBalls.Location = New Point(8, 66)
        Me.listBoxBalls.Size = New Size(140, 230)
        '
        'ButtonLoadBalls
        '
        Me.ButtonLoadBalls.Location = New Point(156, 66)
        Me.ButtonLoadBalls.Size = New Size(136, 26)
        Me.ButtonLoadBalls.Text = "Load Balls"
        '
        'labelBalls
        '
        Me.labelBalls.Location = New Point(156, 98)
        Me.labelBalls.Size = New Size(136, 18)
        Me.labelBalls.Text = "Ball name"
        '
        'textBoxBalls
        '
        Me.textBoxBalls.Location = New Point(156, 118)
        Me.textBoxBalls.Size = New Size(136, 20)
        '
        'ButtonSaveBalls
        '
        Me.ButtonSaveBalls.Location = New Point(156, 144)
        Me.ButtonSaveBalls.Size = New Size(136, 26)
        Me.ButtonSaveBalls.Text = "Save Balls"
        '
        'ButtonSaveBalls1964
        '
        Me.ButtonSaveBalls1964.Location = New Point(156, 174)
        Me.ButtonSaveBalls1964.Size = New Size(136, 26)
        Me.ButtonSaveBalls1964.Text = "Save 1964"
        '
        'groupBoxBoots
        '
        Me.groupBoxBoots.Controls.Add(Me.labelLoadBoots)
        Me.groupBoxBoots.Controls.Add(Me.BootsPathTextBox)
        Me.groupBoxBoots.Controls.Add(Me.listBoxBoot)
        Me.groupBoxBoots.Controls.Add(Me.ButtonLoadBoots)
        Me.groupBoxBoots.Controls.Add(Me.labelBoot)
        Me.groupBoxBoots.Controls.Add(Me.textBoxBoots)
        Me.groupBoxBoots.Controls.Add(Me.ButtonSaveBoots)
        Me.groupBoxBoots.Controls.Add(Me.ButtonSaveBoots1971)
        Me.groupBoxBoots.Location = New Point(924, 6)
        Me.groupBoxBoots.Size = New Size(300, 330)
        Me.groupBoxBoots.Enabled = False
        Me.groupBoxBoots.Text = "Boots"
        '
        'labelLoadBoots
        '
        Me.labelLoadBoots.Location = New Point(8, 20)
        Me.labelLoadBoots.Size = New Size(280, 18)
        Me.labelLoadBoots.Text = ""
        '
        'BootsPathTextBox
        '
        Me.BootsPathTextBox.Location = New Point(8, 40)
        Me.BootsPathTextBox.Size = New Size(284, 20)
        '
        'listBoxBoot
        '
        Me.listBoxBoot.Location = New Point(8, 66)
        Me.listBoxBoot.Size = New Size(140, 230)
        '
        'ButtonLoadBoots
        '
        Me.ButtonLoadBoots.Location = New Point(156, 66)
        Me.ButtonLoadBoots.Size = New Size(136, 26)
        Me.ButtonLoadBoots.Text = "Load Boots"
        '
        'labelBoot
        '
        Me.labelBoot.Location = New Point(156, 98)
        Me.labelBoot.Size = New Size(136, 18)
        Me.labelBoot.Text = "Boot name"
        '
        'textBoxBoots
        '
        Me.textBoxBoots.Location = New Point(156, 118)
        Me.textBoxBoots.Size = New Size(136, 20)
        '
        'ButtonSaveBoots
        '
        Me.ButtonSaveBoots.Location = New Point(156, 144)
        Me.ButtonSaveBoots.Size = New Size(136, 26)
        Me.ButtonSaveBoots.Text = "Save Boots"
        '
        'ButtonSaveBoots1971
        '
        Me.ButtonSaveBoots1971.Location = New Point(156, 174)
        Me.ButtonSaveBoots1971.Size = New Size(136, 26)
        Me.ButtonSaveBoots1971.Text = "Save 1971"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage8)
        Me.TabControl1.Controls.Add(Me.TabPage9)
        Me.TabControl1.Controls.Add(Me.TabPage10)
        Me.TabControl1.Location = New Point(4, 4)
        Me.TabControl1.Size = New Size(1240, 660)
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.GroupBoxRelinkKits1)
        Me.TabPage6.Location = New Point(4, 22)
        Me.TabPage6.Size = New Size(1232, 634)
        Me.TabPage6.Text = "Kits"
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.groupBoxRelinkChant1)
        Me.TabPage7.Controls.Add(Me.GroupBoxChantList)
        Me.TabPage7.Location = New Point(4, 22)
        Me.TabPage7.Size = New Size(1232, 634)
        Me.TabPage7.Text = "Chants"
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.groupBoxBalls1)
        Me.TabPage8.Controls.Add(Me.groupBoxBallsListdefault)
        Me.TabPage8.Location = New Point(4, 22)
        Me.TabPage8.Size = New Size(1232, 634)
        Me.TabPage8.Text = "Balls"
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.groupBoxBoots1)
        Me.TabPage9.Controls.Add(Me.groupBoxBootsDefault)
        Me.TabPage9.Location = New Point(4, 22)
        Me.TabPage9.Size = New Size(1232, 634)
        Me.TabPage9.Text = "Boots"
        '
        'TabPage10
        '
        Me.TabPage10.Controls.Add(Me.groupBoxRelinkOF)
        Me.TabPage10.Location = New Point(4, 22)
        Me.TabPage10.Size = New Size(1232, 634)
        Me.TabPage10.Text = "Online DB"
        '
        'GroupBoxRelinkKits1
        '
        Me.GroupBoxRelinkKits1.Controls.Add(Me.labelLoadKits1)
        Me.GroupBoxRelinkKits1.Controls.Add(Me.ButtonRelinkKitsdt0f1)
        Me.GroupBoxRelinkKits1.Controls.Add(Me.ButtonRelinkKits1)
        Me.GroupBoxRelinkKits1.Location = New Point(6, 6)
        Me.GroupBoxRelinkKits1.Size = New Size(300, 130)
        Me.GroupBoxRelinkKits1.Text = "Relink Kits"
        '
        'labelLoadKits1
        '
        Me.labelLoadKits1.Location = New Point(8, 20)
        Me.labelLoadKits1.Size = New Size(280, 18)
        Me.labelLoadKits1.Text = ""
        '
        'ButtonRelinkKitsdt0f1
        '
        Me.ButtonRelinkKitsdt0f1.Location = New Point(8, 44)
        Me.ButtonRelinkKitsdt0f1.Size = New Size(284, 26)
        Me.ButtonRelinkKitsdt0f1.Text = "Choose unnamed_1975.bin"
        '
        'ButtonRelinkKits1
        '
        Me.ButtonRelinkKits1.Location = New Point(8, 76)
        Me.ButtonRelinkKits1.Size = New Size(284, 26)
        Me.ButtonRelinkKits1.Text = "Relink Kits"
        '
        'groupBoxRelinkChant1
        '
        Me.groupBoxRelinkChant1.Controls.Add(Me.labelLoadSound1)
        Me.groupBoxRelinkChant1.Controls.Add(Me.ButtonRelinkSound1)
        Me.groupBoxRelinkChant1.Controls.Add(Me.ButtonSaveChants19731)
        Me.groupBoxRelinkChant1.Location = New Point(6, 6)
        Me.groupBoxRelinkChant1.Size = New Size(300, 130)
        Me.groupBoxRelinkChant1.Enabled = False
        Me.groupBoxRelinkChant1.Text = "Relink Chants"
        '
        'labelLoadSound1
        '
        Me.labelLoadSound1.Location = New Point(8, 20)
        Me.labelLoadSound1.Size = New Size(280, 18)
        Me.labelLoadSound1.Text = ""
        '
        'ButtonRelinkSound1
        '
        Me.ButtonRelinkSound1.Location = New Point(8, 44)
        Me.ButtonRelinkSound1.Size = New Size(284, 26)
        Me.ButtonRelinkSound1.Text = "Relink Chants"
        '
        'ButtonSaveChants19731
        '
        Me.ButtonSaveChants19731.Location = New Point(8, 76)
        Me.ButtonSaveChants19731.Size = New Size(284, 26)
        Me.ButtonSaveChants19731.Text = "Save 1973"
        '
        'GroupBoxChantList
        '
        Me.GroupBoxChantList.Controls.Add(Me.listBoxChantList)
        Me.GroupBoxChantList.Location = New Point(312, 6)
        Me.GroupBoxChantList.Size = New Size(300, 330)
        Me.GroupBoxChantList.Enabled = False
        Me.GroupBoxChantList.Text = "Chants"
        '
        'listBoxChantList
        '
        Me.listBoxChantList.Location = New Point(8, 20)
        Me.listBoxChantList.Size = New Size(284, 300)
        '
        'groupBoxBalls1
        '
        Me.groupBoxBalls1.Controls.Add(Me.labelLoadBalls1)
        Me.groupBoxBalls1.Controls.Add(Me.listBoxBalls1)
        Me.groupBoxBalls1.Controls.Add(Me.labelBalls1)
        Me.groupBoxBalls1.Controls.Add(Me.textBoxBalls1)
        Me.groupBoxBalls1.Controls.Add(Me.ButtonSaveBalls1)
        Me.groupBoxBalls1.Controls.Add(Me.ButtonSaveBalls19641)
        Me.groupBoxBalls1.Location = New Point(6, 6)
        Me.groupBoxBalls1.Size = New Size(300, 330)
        Me.groupBoxBalls1.Enabled = False
        Me.groupBoxBalls1.Text = "Balls"
        '
        'labelLoadBalls1
        '
        Me.labelLoadBalls1.Location = New Point(8, 20)
        Me.labelLoadBalls1.Size = New Size(280, 18)
        Me.labelLoadBalls1.Text = ""
        '
        'listBoxBalls1
        '
        Me.listBoxBalls1.Location = New Point(8, 40)
        Me.listBoxBalls1.Size = New Size(140, 280)
        '
        'labelBalls1
        '
        Me.labelBalls1.Location = New Point(156, 40)
        Me.labelBalls1.Size = New Size(136, 18)
        Me.labelBalls1.Text = "Ball name"
        '
        'textBoxBalls1
        '
        Me.textBoxBalls1.Location = New Point(156, 60)
        Me.textBoxBalls1.Size = New Size(136, 20)
        '
        'ButtonSaveBalls1
        '
        Me.ButtonSaveBalls1.Location = New Point(156, 86)
        Me.ButtonSaveBalls1.Size = New Size(136, 26)
        Me.ButtonSaveBalls1.Text = "Save Balls"
        '
        'ButtonSaveBalls19641
        '
        Me.ButtonSaveBalls19641.Location = New Point(156, 116)
        Me.ButtonSaveBalls19641.Size = New Size(136, 26)
        Me.ButtonSaveBalls19641.Text = "Save 1964"
        '
        'groupBoxBallsListdefault
        '
        Me.groupBoxBallsListdefault.Controls.Add(Me.listBoxBallsdefault)
        Me.groupBoxBallsListdefault.Location = New Point(312, 6)
        Me.groupBoxBallsListdefault.Size = New Size(200, 330)
        Me.groupBoxBallsListdefault.Enabled = False
        Me.groupBoxBallsListdefault.Text = "Default Balls"
        '
        'listBoxBallsdefault
        '
        Me.listBoxBallsdefault.Location = New Point(8, 20)
        Me.listBoxBallsdefault.Size = New Size(184, 300)
        '
        'groupBoxBoots1
        '
        Me.groupBoxBoots1.Controls.Add(Me.labelLoadBoots1)
        Me.groupBoxBoots1.Controls.Add(Me.listBoxBoot1)
        Me.groupBoxBoots1.Controls.Add(Me.ButtonLoadBoots1)
        Me.groupBoxBoots1.Controls.Add(Me.ButtonLoadBootsNeu)
        Me.groupBoxBoots1.Controls.Add(Me.labelBoot1)
        Me.groupBoxBoots1.Controls.Add(Me.textBoxBoots1)
        Me.groupBoxBoots1.Controls.Add(Me.ButtonSaveBoots1)
        Me.groupBoxBoots1.Controls.Add(Me.ButtonSaveBoots19711)
        Me.groupBoxBoots1.Location = New Point(6, 6)
        Me.groupBoxBoots1.Size = New Size(300, 330)
        Me.groupBoxBoots1.Enabled = False
        Me.groupBoxBoots1.Text = "Boots"
        '
        'labelLoadBoots1
        '
        Me.labelLoadBoots1.Location = New Point(8, 20)
        Me.labelLoadBoots1.Size = New Size(280, 18)
        Me.labelLoadBoots1.Text = ""
        '
        'listBoxBoot1
        '
        Me.listBoxBoot1.Location = New Point(8, 40)
        Me.listBoxBoot1.Size = New Size(140, 280)
        '
        'ButtonLoadBoots1
        '
        Me.ButtonLoadBoots1.Location = New Point(156, 40)
        Me.ButtonLoadBoots1.Size = New Size(136, 26)
        Me.ButtonLoadBoots1.Text = "Load Boots"
        '
        'ButtonLoadBootsNeu
        '
        Me.ButtonLoadBootsNeu.Location = New Point(156, 70)
        Me.ButtonLoadBootsNeu.Size = New Size(136, 26)
        Me.ButtonLoadBootsNeu.Text = "Load Boots (new)"
        '
        'labelBoot1
        '
        Me.labelBoot1.Location = New Point(156, 100)
        Me.labelBoot1.Size = New Size(136, 18)
        Me.labelBoot1.Text = "Boot name"
        '
        'textBoxBoots1
        '
        Me.textBoxBoots1.Location = New Point(156, 120)
        Me.textBoxBoots1.Size = New Size(136, 20)
        '
        'ButtonSaveBoots1
        '
        Me.ButtonSaveBoots1.Location = New Point(156, 146)
        Me.ButtonSaveBoots1.Size = New Size(136, 26)
        Me.ButtonSaveBoots1.Text = "Save Boots"
        '
        'ButtonSaveBoots19711
        '
        Me.ButtonSaveBoots19711.Location = New Point(156, 176)
        Me.ButtonSaveBoots19711.Size = New Size(136, 26)
        Me.ButtonSaveBoots19711.Text = "Save 1971"
        '
        'groupBoxBootsDefault
        '
        Me.groupBoxBootsDefault.Controls.Add(Me.listBoxBootDefault)
        Me.groupBoxBootsDefault.Location = New Point(312, 6)
        Me.groupBoxBootsDefault.Size = New Size(200, 330)
        Me.groupBoxBootsDefault.Enabled = False
        Me.groupBoxBootsDefault.Text = "Default Boots"
        '
        'listBoxBootDefault
        '
        Me.listBoxBootDefault.Location = New Point(8, 20)
        Me.listBoxBootDefault.Size = New Size(184, 300)
        '
        'groupBoxRelinkOF
        '
        Me.groupBoxRelinkOF.Controls.Add(Me.labelLoadOnlineDB)
        Me.groupBoxRelinkOF.Controls.Add(Me.Label19)
        Me.groupBoxRelinkOF.Controls.Add(Me.textBoxPfadunnamed_4)
        Me.groupBoxRelinkOF.Controls.Add(Me.ButtonSaveOnlineDB_4)
        Me.groupBoxRelinkOF.Controls.Add(Me.ButtonSaveOnlineDB_1967)
        Me.groupBoxRelinkOF.Controls.Add(Me.Label20)
        Me.groupBoxRelinkOF.Controls.Add(Me.textBoxPfadunnamed_1967)
        Me.groupBoxRelinkOF.Location = New Point(6, 6)
        Me.groupBoxRelinkOF.Size = New Size(420, 170)
        Me.groupBoxRelinkOF.Text = "Online DB"
        '
        'labelLoadOnlineDB
        '
        Me.labelLoadOnlineDB.Location = New Point(8, 20)
        Me.labelLoadOnlineDB.Size = New Size(400, 18)
        Me.labelLoadOnlineDB.Text = ""
        '
        'Label19
        '
        Me.Label19.Location = New Point(8, 44)
        Me.Label19.Size = New Size(400, 18)
        Me.Label19.Text = "unnamed_4.bin"
        '
        'textBoxPfadunnamed_4
        '
        Me.textBoxPfadunnamed_4.Location = New Point(8, 64)
        Me.textBoxPfadunnamed_4.Size = New Size(400, 20)
        '
        'ButtonSaveOnlineDB_4
        '
        Me.ButtonSaveOnlineDB_4.Location = New Point(8, 90)
        Me.ButtonSaveOnlineDB_4.Size = New Size(196, 26)
        Me.ButtonSaveOnlineDB_4.Text = "Save to unnamed_4.bin"
        '
        'ButtonSaveOnlineDB_1967
        '
        Me.ButtonSaveOnlineDB_1967.Location = New Point(212, 90)
        Me.ButtonSaveOnlineDB_1967.Size = New Size(196, 26)
        Me.ButtonSaveOnlineDB_1967.Text = "Save to unnamed_1967.bin"
        '
        'Label20
        '
        Me.Label20.Location = New Point(8, 122)
        Me.Label20.Size = New Size(400, 18)
        Me.Label20.Text = "unnamed_1967.bin"
        '
        'textBoxPfadunnamed_1967
        '
        Me.textBoxPfadunnamed_1967.Location = New Point(8, 142)
        Me.textBoxPfadunnamed_1967.Size = New Size(400, 20)
        '
        'groupBoxBannerRelink
        '
        Me.groupBoxBannerRelink.Controls.Add(Me.listBoxTeams2)
        Me.groupBoxBannerRelink.Controls.Add(Me.Label21)
        Me.groupBoxBannerRelink.Controls.Add(Me.ComboBoxBannerRelink)
        Me.groupBoxBannerRelink.Controls.Add(Me.ButtonSaveBanner_11)
        Me.groupBoxBannerRelink.Controls.Add(Me.ButtonSaveBanner_1973)
        Me.groupBoxBannerRelink.Location = New Point(6, 6)
        Me.groupBoxBannerRelink.Size = New Size(420, 520)
        Me.groupBoxBannerRelink.Enabled = False
        Me.groupBoxBannerRelink.Text = "Banner Relink"
        '
        'listBoxTeams2
        '
        Me.listBoxTeams2.Location = New Point(8, 20)
        Me.listBoxTeams2.Size = New Size(250, 490)
        '
        'Label21
        '
        Me.Label21.Location = New Point(266, 20)
        Me.Label21.Size = New Size(146, 18)
        Me.Label21.Text = "Banner file"
        '
        'ComboBoxBannerRelink
        '
        Me.ComboBoxBannerRelink.Items.AddRange(New Object() {"unnamed_11.bin", "unnamed_1973.bin"})
        Me.ComboBoxBannerRelink.Location = New Point(266, 40)
        Me.ComboBoxBannerRelink.Size = New Size(146, 21)
        '
        'ButtonSaveBanner_11
        '
        Me.ButtonSaveBanner_11.Location = New Point(266, 68)
        Me.ButtonSaveBanner_11.Size = New Size(146, 26)
        Me.ButtonSaveBanner_11.Text = "Relink unnamed_11.bin"
        '
        'ButtonSaveBanner_1973
        '
        Me.ButtonSaveBanner_1973.Location = New Point(266, 98)
        Me.ButtonSaveBanner_1973.Size = New Size(146, 26)
        Me.ButtonSaveBanner_1973.Text = "Relink unnamed_1973.bin"
        '
        'OFlabel
        '
        Me.OFlabel.Location = New Point(6, 9)
        Me.OFlabel.Size = New Size(80, 18)
        Me.OFlabel.Text = "Archive"
        '
        'txtboxof
        '
        Me.txtboxof.Location = New Point(90, 6)
        Me.txtboxof.Size = New Size(500, 20)
        '
        'Button2
        '
        Me.Button2.Location = New Point(596, 5)
        Me.Button2.Size = New Size(120, 23)
        Me.Button2.Text = "Open AFS"
        '
        'Lv
        '
        Me.Lv.Columns.AddRange(New ColumnHeader() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6})
        Me.Lv.Location = New Point(6, 34)
        Me.Lv.Size = New Size(710, 600)
        Me.Lv.View = View.Details
        Me.Lv.FullRowSelect = True
        Me.Lv.MultiSelect = False
        Me.Lv.ContextMenuStrip = Me.ContextMenuStrip1
        '
        'Column1
        '
        Me.Column1.Text = "Index"
        Me.Column1.Width = 60
        '
        'Column2
        '
        Me.Column2.Text = "File"
        Me.Column2.Width = 150
        '
        'Column3
        '
        Me.Column3.Text = "Begin"
        Me.Column3.Width = 110
        '
        'Column4
        '
        Me.Column4.Text = "Length"
        Me.Column4.Width = 110
        '
        'Column5
        '
        Me.Column5.Text = "Max length"
        Me.Column5.Width = 110
        '
        'Column6
        '
        Me.Column6.Text = "End"
        Me.Column6.Width = 110
        '
        'Begin
        '
        Me.Begin.Location = New Point(724, 34)
        Me.Begin.Size = New Size(200, 20)
        '
        'Lenght
        '
        Me.Lenght.Location = New Point(724, 60)
        Me.Lenght.Size = New Size(200, 20)
        '
        'MaxLenght
        '
        Me.MaxLenght.Location = New Point(724, 86)
        Me.MaxLenght.Size = New Size(200, 20)
        '
        'unnamed
        '
        Me.unnamed.Location = New Point(724, 112)
        Me.unnamed.Size = New Size(200, 20)
        '
        'Endunnamed
        '
        Me.Endunnamed.Location = New Point(724, 138)
        Me.Endunnamed.Size = New Size(200, 20)
        '
        'BeginHex
        '
        Me.BeginHex.Location = New Point(724, 164)
        Me.BeginHex.Size = New Size(200, 20)
        '
        'HeaderLenght
        '
        Me.HeaderLenght.Location = New Point(724, 190)
        Me.HeaderLenght.Size = New Size(200, 20)
        '
        'DateiGr
        '
        Me.DateiGr.Location = New Point(724, 216)
        Me.DateiGr.Size = New Size(200, 20)
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Controls.Add(Me.Button6)
        Me.GroupBox1.Controls.Add(Me.TextBox2)
        Me.GroupBox1.Location = New Point(724, 260)
        Me.GroupBox1.Size = New Size(300, 110)
        Me.GroupBox1.Text = "Number Converter"
        '
        'Label1
        '
        Me.Label1.Location = New Point(8, 22)
        Me.Label1.Size = New Size(80, 18)
        Me.Label1.Text = "Decimal"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New Point(90, 20)
        Me.TextBox1.Size = New Size(120, 20)
        '
        'Button6
        '
        Me.Button6.Location = New Point(216, 19)
        Me.Button6.Size = New Size(76, 23)
        Me.Button6.Text = "Convert"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New Point(90, 48)
        Me.TextBox2.Size = New Size(200, 20)
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.CheckBoxEng)
        Me.GroupBox2.Controls.Add(Me.CheckBoxFra)
        Me.GroupBox2.Controls.Add(Me.CheckBoxGer)
        Me.GroupBox2.Controls.Add(Me.CheckBoxIta)
        Me.GroupBox2.Controls.Add(Me.CheckBoxSpa)
        Me.GroupBox2.Controls.Add(Me.CheckBoxPor)
        Me.GroupBox2.Location = New Point(724, 380)
        Me.GroupBox2.Size = New Size(300, 110)
        Me.GroupBox2.Text = "Languages to load with the OF"
        '
        'Label7
        '
        Me.Label7.Location = New Point(8, 20)
        Me.Label7.Size = New Size(280, 18)
        Me.Label7.Text = "Team language"
        '
        'CheckBoxEng
        '
        Me.CheckBoxEng.Location = New Point(8, 40)
        Me.CheckBoxEng.Size = New Size(130, 20)
        Me.CheckBoxEng.Text = "English"
        '
        'CheckBoxFra
        '
        Me.CheckBoxFra.Location = New Point(8, 62)
        Me.CheckBoxFra.Size = New Size(130, 20)
        Me.CheckBoxFra.Text = "France"
        '
        'CheckBoxGer
        '
        Me.CheckBoxGer.Location = New Point(8, 84)
        Me.CheckBoxGer.Size = New Size(130, 20)
        Me.CheckBoxGer.Text = "German"
        '
        'CheckBoxIta
        '
        Me.CheckBoxIta.Location = New Point(148, 40)
        Me.CheckBoxIta.Size = New Size(130, 20)
        Me.CheckBoxIta.Text = "Italy"
        '
        'CheckBoxSpa
        '
        Me.CheckBoxSpa.Location = New Point(148, 62)
        Me.CheckBoxSpa.Size = New Size(130, 20)
        Me.CheckBoxSpa.Text = "Spain"
        '
        'CheckBoxPor
        '
        Me.CheckBoxPor.Location = New Point(148, 84)
        Me.CheckBoxPor.Size = New Size(130, 20)
        Me.CheckBoxPor.Text = "Portugal"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'Form1
        '
        Me.ClientSize = New Size(1260, 780)
        Me.Controls.Add(Me.textBoxPfad_PES2010_OF)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.labelloadof)
        Me.Controls.Add(Me.tabControl)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Text = "PES 2010 Editor"
        Me._ListOfPlayers = New List(Of ListOfPlayers)()
        Me._ListOfLeagues = New List(Of ListOfPlayers)()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.tabControl.ResumeLayout(False)
        Me.tabPageAbilities.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage11.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.groupBoxPlayerDefault.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.groupBoxBasicSettings.ResumeLayout(False)
        Me.groupBoxErweitert.ResumeLayout(False)
        Me.groupBoxAbilities.ResumeLayout(False)
        Me.groupBoxMotion.ResumeLayout(False)
        Me.groupBoxHiddenSkills.ResumeLayout(False)
        Me.groupBoxposition.ResumeLayout(False)
        Me.groupBoxSpecial.ResumeLayout(False)
        Me.GroupBoxPCards.ResumeLayout(False)
        Me.GroupBoxSelectTeamLanguage.ResumeLayout(False)
        Me.GroupBoxTeamInfo.ResumeLayout(False)
        Me.groupBoxTeamSaveOnline.ResumeLayout(False)
        Me.groupBoxHomeStadium.ResumeLayout(False)
        Me.groupBoxRadarColor.ResumeLayout(False)
        Me.groupBoxLeagues.ResumeLayout(False)
        Me.groupBoxStadiums.ResumeLayout(False)
        Me.GroupBoxRelinkKits.ResumeLayout(False)
        Me.groupBoxRelinkChant.ResumeLayout(False)
        Me.groupBoxBalls.ResumeLayout(False)
        Me.groupBoxBoots.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage9.ResumeLayout(False)
        Me.TabPage10.ResumeLayout(False)
        Me.GroupBoxRelinkKits1.ResumeLayout(False)
        Me.groupBoxRelinkChant1.ResumeLayout(False)
        Me.GroupBoxChantList.ResumeLayout(False)
        Me.groupBoxBalls1.ResumeLayout(False)
        Me.groupBoxBallsListdefault.ResumeLayout(False)
        Me.groupBoxBoots1.ResumeLayout(False)
        Me.groupBoxBootsDefault.ResumeLayout(False)
        Me.groupBoxRelinkOF.ResumeLayout(False)
        Me.groupBoxBannerRelink.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents StadiumToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents tabControl As System.Windows.Forms.TabControl
    Private WithEvents tabPageAbilities As System.Windows.Forms.TabPage
    Private WithEvents groupBoxMotion As System.Windows.Forms.GroupBox
    Private WithEvents comboBoxGoalCeleb2 As System.Windows.Forms.ComboBox
    Private WithEvents comboBoxGoalCeleb1 As System.Windows.Forms.ComboBox
    Private WithEvents labelGoalCeleb1 As System.Windows.Forms.Label
    Private WithEvents labelDropKickStyle As System.Windows.Forms.Label
    Private WithEvents labelGoalCelebration2 As System.Windows.Forms.Label
    Private WithEvents labelPenaltyStyle As System.Windows.Forms.Label
    Private WithEvents labelDribbleStyle As System.Windows.Forms.Label
    Private WithEvents comboBoxDKStyle As System.Windows.Forms.ComboBox
    Private WithEvents comboBoxDribbleStyle As System.Windows.Forms.ComboBox
    Private WithEvents labelFKStyle As System.Windows.Forms.Label
    Private WithEvents comboBoxFKStyle As System.Windows.Forms.ComboBox
    Private WithEvents comboBoxPKStyle As System.Windows.Forms.ComboBox
    Private WithEvents groupBoxposition As System.Windows.Forms.GroupBox
    Private WithEvents checkBoxPosAM As System.Windows.Forms.CheckBox
    Private WithEvents checkBoxPosDM As System.Windows.Forms.CheckBox
    Private WithEvents checkBoxPosCF As System.Windows.Forms.CheckBox
    Private WithEvents checkBoxPosSM As System.Windows.Forms.CheckBox
    Private WithEvents checkBoxPosSB As System.Windows.Forms.CheckBox
    Private WithEvents labelRegPos As System.Windows.Forms.Label
    Private WithEvents comboBoxRegPosition As System.Windows.Forms.ComboBox
    Private WithEvents checkBoxPosSS As System.Windows.Forms.CheckBox
    Private WithEvents checkBoxPosCM As System.Windows.Forms.CheckBox
    Private WithEvents checkBoxPosCB As System.Windows.Forms.CheckBox
    Private WithEvents checkBoxPosWF As System.Windows.Forms.CheckBox
    Private WithEvents checkBoxPosWB As System.Windows.Forms.CheckBox
    Private WithEvents checkBoxPosSW As System.Windows.Forms.CheckBox
    Private WithEvents checkBoxPosGK As System.Windows.Forms.CheckBox
    Private WithEvents groupBoxSpecial As System.Windows.Forms.GroupBox
    Private WithEvents checkBox1on1Stopper As System.Windows.Forms.CheckBox
    Private WithEvents checkBoxPenaltyStopper As System.Windows.Forms.CheckBox
    Private WithEvents checkBoxDLineControl As System.Windows.Forms.CheckBox
    Private WithEvents checkBoxCovering As System.Windows.Forms.CheckBox
    Private WithEvents checkBoxSliding As System.Windows.Forms.CheckBox
    Private WithEvents checkBoxMarking As System.Windows.Forms.CheckBox
    Private WithEvents checkBoxOutside As System.Windows.Forms.CheckBox
    Private WithEvents checkBox1TouchPass As System.Windows.Forms.CheckBox
    Private WithEvents checkBoxPenalties As System.Windows.Forms.CheckBox
    Private WithEvents checkBoxLongThrow As System.Windows.Forms.CheckBox
    Private WithEvents checkBoxCentre As System.Windows.Forms.CheckBox
    Private WithEvents checkBoxSide As System.Windows.Forms.CheckBox
    Private WithEvents checkBoxMidleShooting As System.Windows.Forms.CheckBox
    Private WithEvents checkBoxLines As System.Windows.Forms.CheckBox
    Private WithEvents checkBoxPostPlayer As System.Windows.Forms.CheckBox
    Private WithEvents checkBox1on1Scoring As System.Windows.Forms.CheckBox
End Class
