Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.Calendar1 = New System.Windows.Forms.MonthCalendar()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.MenuItem10 = New System.Windows.Forms.MenuItem()
        Me.MenuItem11 = New System.Windows.Forms.MenuItem()
        Me.MenuItem12 = New System.Windows.Forms.MenuItem()
        Me.MenuItem13 = New System.Windows.Forms.MenuItem()
        Me.MenuItem14 = New System.Windows.Forms.MenuItem()
        Me.MenuItem15 = New System.Windows.Forms.MenuItem()
        Me.MenuItem16 = New System.Windows.Forms.MenuItem()
        Me.MenuItem17 = New System.Windows.Forms.MenuItem()
        Me.MenuItem18 = New System.Windows.Forms.MenuItem()
        Me.MenuItem19 = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.MenuItem3 = New System.Windows.Forms.MenuItem()
        Me.MenuItem4 = New System.Windows.Forms.MenuItem()
        Me.MenuItem5 = New System.Windows.Forms.MenuItem()
        Me.MenuItem6 = New System.Windows.Forms.MenuItem()
        Me.MenuItem7 = New System.Windows.Forms.MenuItem()
        Me.MenuItem8 = New System.Windows.Forms.MenuItem()
        Me.MenuItem9 = New System.Windows.Forms.MenuItem()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel10 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel11 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel12 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel13 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel9 = New System.Windows.Forms.TableLayoutPanel()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip2 = New System.Windows.Forms.ToolTip(Me.components)
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.WebBrowser2 = New System.Windows.Forms.WebBrowser()
        Me.btnAltKolor = New System.Windows.Forms.Button()
        Me.btnBackground = New System.Windows.Forms.Button()
        Me.btnCloneSched = New System.Windows.Forms.Button()
        Me.btnDeleteGameFromSchedule = New System.Windows.Forms.Button()
        Me.btnDiv1 = New System.Windows.Forms.Button()
        Me.btnDiv2 = New System.Windows.Forms.Button()
        Me.btnDiv3 = New System.Windows.Forms.Button()
        Me.btnDiv4 = New System.Windows.Forms.Button()
        Me.btnDiv5 = New System.Windows.Forms.Button()
        Me.btnDiv6 = New System.Windows.Forms.Button()
        Me.btnDiv7 = New System.Windows.Forms.Button()
        Me.btnDiv8 = New System.Windows.Forms.Button()
        Me.btnForeground = New System.Windows.Forms.Button()
        Me.btnHome = New System.Windows.Forms.Button()
        Me.btnJumpTo = New System.Windows.Forms.Button()
        Me.btnNextGame = New System.Windows.Forms.Button()
        Me.btnPrevGame = New System.Windows.Forms.Button()
        Me.btnReady = New System.Windows.Forms.Button()
        Me.btnResume = New System.Windows.Forms.Button()
        Me.btnSaveGameToSchedule = New System.Windows.Forms.Button()
        Me.btnSetFirst = New System.Windows.Forms.Button()
        Me.btnSetJumpToDate = New System.Windows.Forms.Button()
        Me.btnShowBox = New System.Windows.Forms.Button()
        Me.btnVisitor = New System.Windows.Forms.Button()
        Me.grpSchedule = New System.Windows.Forms.GroupBox()
        Me.lblFileName = New System.Windows.Forms.Label()
        Me.lblJumpDate = New System.Windows.Forms.Label()
        Me.lblNewVersion = New System.Windows.Forms.Label()
        Me.lblOldVersion = New System.Windows.Forms.Label()
        Me.lblPlayThrough = New System.Windows.Forms.Label()
        Me.lblProgramIDCode = New System.Windows.Forms.Label()
        Me.lblTeamPicture = New System.Windows.Forms.Label()
        Me.lblTeams = New System.Windows.Forms.Label()
        Me.lblToday2 = New System.Windows.Forms.Label()
        Me.lstSched2 = New System.Windows.Forms.ListView()
        Me.lstSchedule = New System.Windows.Forms.CheckedListBox()
        Me.lstTeams = New System.Windows.Forms.ListBox()
        Me.mnuAbout = New System.Windows.Forms.MenuItem()
        Me.mnuActivate = New System.Windows.Forms.MenuItem()
        Me.mnuBackColor = New System.Windows.Forms.MenuItem()
        Me.mnuBallpark = New System.Windows.Forms.MenuItem()
        Me.mnuCSVPlayerDatabase = New System.Windows.Forms.MenuItem()
        Me.mnuCSVTeamRoster = New System.Windows.Forms.MenuItem()
        Me.mnuContextXLSTeamRoster = New System.Windows.Forms.MenuItem()
        Me.mnuCopyTeam = New System.Windows.Forms.MenuItem()
        Me.mnuDemoMessage = New System.Windows.Forms.MenuItem()
        Me.mnuDisplayStats = New System.Windows.Forms.MenuItem()
        Me.mnuDraft = New System.Windows.Forms.MenuItem()
        Me.mnuExit = New System.Windows.Forms.MenuItem()
        Me.mnuFile = New System.Windows.Forms.MenuItem()
        Me.mnuFile0 = New System.Windows.Forms.MenuItem()
        Me.mnuFile1 = New System.Windows.Forms.MenuItem()
        Me.mnuFile2 = New System.Windows.Forms.MenuItem()
        Me.mnuFile3 = New System.Windows.Forms.MenuItem()
        Me.mnuFile4 = New System.Windows.Forms.MenuItem()
        Me.mnuForeColor = New System.Windows.Forms.MenuItem()
        Me.mnuHelp = New System.Windows.Forms.MenuItem()
        Me.mnuImportAllColors = New System.Windows.Forms.MenuItem()
        Me.mnuImportAllTeams = New System.Windows.Forms.MenuItem()
        Me.mnuImportPlayers = New System.Windows.Forms.MenuItem()
        Me.mnuImportSchedule = New System.Windows.Forms.MenuItem()
        Me.mnuImportWeather = New System.Windows.Forms.MenuItem()
        Me.mnuLineups = New System.Windows.Forms.MenuItem()
        Me.mnuOpen = New System.Windows.Forms.MenuItem()
        Me.mnuOptions = New System.Windows.Forms.MenuItem()
        Me.mnuOrganizationCopy = New System.Windows.Forms.MenuItem()
        Me.mnuOrganizationCreateNew = New System.Windows.Forms.MenuItem()
        Me.mnuPasteTeam = New System.Windows.Forms.MenuItem()
        Me.mnuPlayerEditor = New System.Windows.Forms.MenuItem()
        Me.mnuRotation = New System.Windows.Forms.MenuItem()
        Me.mnuSave = New System.Windows.Forms.MenuItem()
        Me.mnuSchedule = New System.Windows.Forms.MenuItem()
        Me.mnuSetGameOptions = New System.Windows.Forms.MenuItem()
        Me.mnuSettings = New System.Windows.Forms.MenuItem()
        Me.mnuTeamInfoSelectedTeam = New System.Windows.Forms.MenuItem()
        Me.mnuUpdate = New System.Windows.Forms.MenuItem()
        Me.mnuWebSupport = New System.Windows.Forms.MenuItem()
        Me.mnuXLSAllRostersWBorders = New System.Windows.Forms.MenuItem()
        Me.mnuXLSAllRostersWOBorders = New System.Windows.Forms.MenuItem()
        Me.mnuXLSAllTeams = New System.Windows.Forms.MenuItem()
        Me.mnuXLSPlayerBorders = New System.Windows.Forms.MenuItem()
        Me.mnuXLSPlayersWOBorders = New System.Windows.Forms.MenuItem()
        Me.mnuXLSTeamDefense = New System.Windows.Forms.MenuItem()
        Me.mnuXLSTeamRoster = New System.Windows.Forms.MenuItem()
        Me.mnuXLSTeamRosterWBorders = New System.Windows.Forms.MenuItem()
        Me.mnuXLSTeamRosterWOBorders = New System.Windows.Forms.MenuItem()
        Me.picTeamLogo = New System.Windows.Forms.PictureBox()
        Me.picTeamPicture = New System.Windows.Forms.PictureBox()
        Me.pnlBoxScore = New System.Windows.Forms.Panel()
        Me.rdoUseAsPlayedSched = New System.Windows.Forms.RadioButton()
        Me.rdoUseOriginalSched = New System.Windows.Forms.RadioButton()
        Me.tbBtnBallPark = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnBoardGame = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnCloseBox = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnDataImporter = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnDraft = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnHelp = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnLineup = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnManager = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnMedical = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnMeld = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnOpen = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnPlayByPlay = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnPlayerEditor = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnRotation = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnSchedule = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnSettings = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnStats = New System.Windows.Forms.ToolStripButton()
        Me.tbTxtInfo = New System.Windows.Forms.ToolStripTextBox()
        Me.tblJumpTo = New System.Windows.Forms.TableLayoutPanel()
        Me.tblSched = New System.Windows.Forms.TableLayoutPanel()
        Me.txtDemoInfo = New System.Windows.Forms.TextBox()
        Me.txtDivision = New System.Windows.Forms.TextBox()
        Me.txtLeague = New System.Windows.Forms.TextBox()
        Me.txtLeagueInitials = New System.Windows.Forms.TextBox()
        Me.txtSeason = New System.Windows.Forms.TextBox()
        Me.txtStartDate = New System.Windows.Forms.TextBox()
        Me.txtTeamCity = New System.Windows.Forms.TextBox()
        Me.txtTeamEdit = New System.Windows.Forms.TextBox()
        Me.txtTeamInitials = New System.Windows.Forms.TextBox()
        Me.txtTeamNickname = New System.Windows.Forms.TextBox()
        Me.ToolStrip1.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.pnlBoxScore.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.grpSchedule.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel10.SuspendLayout()
        Me.TableLayoutPanel11.SuspendLayout()
        Me.TableLayoutPanel12.SuspendLayout()
        Me.TableLayoutPanel13.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        Me.TableLayoutPanel8.SuspendLayout()
        Me.TableLayoutPanel9.SuspendLayout()
        Me.tblJumpTo.SuspendLayout()
        Me.tblSched.SuspendLayout()
        CType(Me.picTeamPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeamLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFile, Me.MenuItem7, Me.MenuItem16, Me.MenuItem14, Me.MenuItem1, Me.MenuItem5, Me.MenuItem10})
        '
        'mnuFile
        '
        Me.mnuFile.Index = 0
        Me.mnuFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuOpen, Me.MenuItem3, Me.mnuFile0, Me.mnuFile1, Me.mnuFile2, Me.mnuFile3, Me.mnuFile4, Me.MenuItem6, Me.mnuSave, Me.MenuItem8, Me.mnuExit})
        Me.mnuFile.Text = "&File"
        '
        'mnuOpen
        '
        Me.mnuOpen.Index = 0
        Me.mnuOpen.Text = "&Open..."
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 1
        Me.MenuItem3.Text = "-"
        '
        'mnuFile0
        '
        Me.mnuFile0.Index = 2
        Me.mnuFile0.Text = ""
        Me.mnuFile0.Tag = "1"
        '
        'mnuFile1
        '
        Me.mnuFile1.Index = 3
        Me.mnuFile1.Text = ""
        Me.mnuFile1.Tag = "2"
        '
        'mnuFile2
        '
        Me.mnuFile2.Index = 4
        Me.mnuFile2.Text = ""
        Me.mnuFile2.Tag = "3"
        '
        'mnuFile3
        '
        Me.mnuFile3.Index = 5
        Me.mnuFile3.Text = ""
        Me.mnuFile3.Tag = "4"
        '
        'mnuFile4
        '
        Me.mnuFile4.Index = 6
        Me.mnuFile4.Text = ""
        Me.mnuFile4.Tag = "5"
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 7
        Me.MenuItem6.Text = "-"
        '
        'mnuSave
        '
        Me.mnuSave.Index = 8
        Me.mnuSave.Text = "&Save"
        '
        'MenuItem8
        '
        Me.MenuItem8.Index = 9
        Me.MenuItem8.Text = "-"
        '
        'mnuExit
        '
        Me.mnuExit.Index = 10
        Me.mnuExit.Text = "E&xit"
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 1
        Me.MenuItem7.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuCopyTeam, Me.mnuPasteTeam, Me.MenuItem18, Me.mnuBackColor, Me.mnuForeColor})
        Me.MenuItem7.Text = "&Edit"
        '
        'mnuCopyTeam
        '
        Me.mnuCopyTeam.Index = 0
        Me.mnuCopyTeam.Text = "&Copy Team"
        '
        'mnuPasteTeam
        '
        Me.mnuPasteTeam.Index = 1
        Me.mnuPasteTeam.Text = "&Paste Team"
        Me.mnuPasteTeam.Enabled = False
        '
        'MenuItem18
        '
        Me.MenuItem18.Index = 2
        Me.MenuItem18.Text = "-"
        '
        'mnuBackColor
        '
        Me.mnuBackColor.Index = 3
        Me.mnuBackColor.Text = "&Background Color..."
        '
        'mnuForeColor
        '
        Me.mnuForeColor.Index = 4
        Me.mnuForeColor.Text = "&Foreground Color..."
        '
        'MenuItem16
        '
        Me.MenuItem16.Index = 2
        Me.MenuItem16.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuOrganizationCreateNew, Me.mnuOrganizationCopy})
        Me.MenuItem16.Text = "&Organization"
        '
        'mnuOrganizationCreateNew
        '
        Me.mnuOrganizationCreateNew.Index = 0
        Me.mnuOrganizationCreateNew.Text = "Create &New..."
        '
        'mnuOrganizationCopy
        '
        Me.mnuOrganizationCopy.Index = 1
        Me.mnuOrganizationCopy.Text = "&Copy To..."
        '
        'MenuItem14
        '
        Me.MenuItem14.Index = 3
        Me.MenuItem14.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuImportAllTeams, Me.mnuTeamInfoSelectedTeam, Me.mnuImportAllColors, Me.mnuImportWeather, Me.MenuItem15, Me.mnuImportPlayers, Me.mnuImportSchedule})
        Me.MenuItem14.Text = "&Import"
        '
        'mnuImportAllTeams
        '
        Me.mnuImportAllTeams.Index = 0
        Me.mnuImportAllTeams.Text = "All &Teams..."
        '
        'mnuTeamInfoSelectedTeam
        '
        Me.mnuTeamInfoSelectedTeam.Index = 1
        Me.mnuTeamInfoSelectedTeam.Text = "Team &Info for Selected Team..."
        '
        'mnuImportAllColors
        '
        Me.mnuImportAllColors.Index = 2
        Me.mnuImportAllColors.Text = "All &Colors..."
        '
        'mnuImportWeather
        '
        Me.mnuImportWeather.Index = 3
        Me.mnuImportWeather.Text = "&Weather..."
        '
        'MenuItem15
        '
        Me.MenuItem15.Index = 4
        Me.MenuItem15.Text = "-"
        '
        'mnuImportPlayers
        '
        Me.mnuImportPlayers.Index = 5
        Me.mnuImportPlayers.Text = "&Players..."
        '
        'mnuImportSchedule
        '
        Me.mnuImportSchedule.Index = 6
        Me.mnuImportSchedule.Text = "&Schedule (CSV)..."
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 4
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuCSVPlayerDatabase, Me.mnuCSVTeamRoster, Me.MenuItem2, Me.MenuItem4})
        Me.MenuItem1.Text = "E&xport"
        '
        'mnuCSVPlayerDatabase
        '
        Me.mnuCSVPlayerDatabase.Index = 0
        Me.mnuCSVPlayerDatabase.Text = "CSV Player Database"
        '
        'mnuCSVTeamRoster
        '
        Me.mnuCSVTeamRoster.Index = 1
        Me.mnuCSVTeamRoster.Text = "CSV Team Roster"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 2
        Me.MenuItem2.Text = "-"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 3
        Me.MenuItem4.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuXLSTeamRoster, Me.mnuXLSTeamDefense, Me.mnuXLSAllTeams})
        Me.MenuItem4.Text = "Excel"
        '
        'mnuXLSTeamRoster
        '
        Me.mnuXLSTeamRoster.Index = 0
        Me.mnuXLSTeamRoster.Text = "Team Roster"
        '
        'mnuXLSTeamDefense
        '
        Me.mnuXLSTeamDefense.Index = 1
        Me.mnuXLSTeamDefense.Text = "Team Defense"
        '
        'mnuXLSAllTeams
        '
        Me.mnuXLSAllTeams.Index = 2
        Me.mnuXLSAllTeams.Text = "All Teams"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 5
        Me.MenuItem5.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuSchedule, Me.mnuDisplayStats, Me.mnuLineups, Me.mnuRotation, Me.mnuDraft, Me.mnuPlayerEditor, Me.mnuBallpark, Me.mnuSettings, Me.MenuItem9, Me.mnuSetGameOptions, Me.mnuOptions})
        Me.MenuItem5.Text = "&Modules"
        '
        'mnuSchedule
        '
        Me.mnuSchedule.Index = 0
        Me.mnuSchedule.Text = "&Schedule"
        '
        'mnuDisplayStats
        '
        Me.mnuDisplayStats.Index = 1
        Me.mnuDisplayStats.Text = "S&tats"
        '
        'mnuLineups
        '
        Me.mnuLineups.Index = 2
        Me.mnuLineups.Text = "&Lineups"
        '
        'mnuRotation
        '
        Me.mnuRotation.Index = 3
        Me.mnuRotation.Text = "&Rotation"
        '
        'mnuDraft
        '
        Me.mnuDraft.Index = 4
        Me.mnuDraft.Text = "&Draft"
        '
        'mnuPlayerEditor
        '
        Me.mnuPlayerEditor.Index = 5
        Me.mnuPlayerEditor.Text = "&Player Editor"
        '
        'mnuBallpark
        '
        Me.mnuBallpark.Index = 6
        Me.mnuBallpark.Text = "&Ballpark"
        '
        'mnuSettings
        '
        Me.mnuSettings.Index = 7
        Me.mnuSettings.Text = "S&ettings"
        '
        'MenuItem9
        '
        Me.MenuItem9.Index = 8
        Me.MenuItem9.Text = "-"
        '
        'mnuSetGameOptions
        '
        Me.mnuSetGameOptions.Index = 9
        Me.mnuSetGameOptions.Text = "Game Options"
        '
        'mnuOptions
        '
        Me.mnuOptions.Index = 10
        Me.mnuOptions.Text = "Options"
        '
        'MenuItem10
        '
        Me.MenuItem10.Index = 6
        Me.MenuItem10.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuHelp, Me.mnuWebSupport, Me.MenuItem13, Me.mnuUpdate, Me.MenuItem17, Me.mnuActivate, Me.mnuDemoMessage, Me.MenuItem19, Me.mnuAbout})
        Me.MenuItem10.Text = "&Help"
        '
        'mnuHelp
        '
        Me.mnuHelp.Index = 0
        Me.mnuHelp.Text = "&Help"
        '
        'mnuWebSupport
        '
        Me.mnuWebSupport.Index = 1
        Me.mnuWebSupport.Text = "&Web Support"
        '
        'MenuItem13
        '
        Me.MenuItem13.Index = 2
        Me.MenuItem13.Text = "-"
        '
        'mnuUpdate
        '
        Me.mnuUpdate.Index = 3
        Me.mnuUpdate.Text = "Check for &Update"
        '
        'MenuItem17
        '
        Me.MenuItem17.Index = 4
        Me.MenuItem17.Text = "-"
        '
        'mnuActivate
        '
        Me.mnuActivate.Index = 5
        Me.mnuActivate.Text = "Activate Program"
        '
        'mnuDemoMessage
        '
        Me.mnuDemoMessage.Index = 6
        Me.mnuDemoMessage.Text = "Demo Message"
        '
        'MenuItem19
        '
        Me.MenuItem19.Index = 7
        Me.MenuItem19.Text = "-"
        '
        'mnuAbout
        '
        Me.mnuAbout.Index = 8
        Me.mnuAbout.Text = "&About"
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuContextXLSTeamRoster, Me.MenuItem11, Me.MenuItem12})
        '
        'mnuContextXLSTeamRoster
        '
        Me.mnuContextXLSTeamRoster.Index = 0
        Me.mnuContextXLSTeamRoster.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuXLSTeamRosterWBorders, Me.mnuXLSTeamRosterWOBorders})
        Me.mnuContextXLSTeamRoster.Text = "Team Roster"
        '
        'mnuXLSTeamRosterWBorders
        '
        Me.mnuXLSTeamRosterWBorders.Index = 0
        Me.mnuXLSTeamRosterWBorders.Text = "With Borders"
        '
        'mnuXLSTeamRosterWOBorders
        '
        Me.mnuXLSTeamRosterWOBorders.Index = 1
        Me.mnuXLSTeamRosterWOBorders.Text = "Without Borders"
        '
        'MenuItem11
        '
        Me.MenuItem11.Index = 1
        Me.MenuItem11.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuXLSAllRostersWBorders, Me.mnuXLSAllRostersWOBorders})
        Me.MenuItem11.Text = "All Rosters"
        '
        'mnuXLSAllRostersWBorders
        '
        Me.mnuXLSAllRostersWBorders.Index = 0
        Me.mnuXLSAllRostersWBorders.Text = "With Borders"
        '
        'mnuXLSAllRostersWOBorders
        '
        Me.mnuXLSAllRostersWOBorders.Index = 1
        Me.mnuXLSAllRostersWOBorders.Text = "Without Borders"
        '
        'MenuItem12
        '
        Me.MenuItem12.Index = 2
        Me.MenuItem12.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuXLSPlayerBorders, Me.mnuXLSPlayersWOBorders})
        Me.MenuItem12.Text = "Players"
        '
        'mnuXLSPlayerBorders
        '
        Me.mnuXLSPlayerBorders.Index = 0
        Me.mnuXLSPlayerBorders.Text = "With Borders"
        '
        'mnuXLSPlayersWOBorders
        '
        Me.mnuXLSPlayersWOBorders.Index = 1
        Me.mnuXLSPlayersWOBorders.Text = "Without Borders"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tbBtnOpen, Me.ToolStripSeparator1, Me.tbBtnBoardGame, Me.tbBtnSchedule, Me.tbBtnStats, Me.tbBtnRotation, Me.tbBtnLineup, Me.tbBtnDraft, Me.tbBtnPlayerEditor, Me.tbBtnBallPark, Me.tbBtnSettings, Me.tbBtnMedical, Me.tbBtnManager, Me.tbBtnDataImporter, Me.tbBtnMeld, Me.tbBtnPlayByPlay, Me.tbBtnHelp, Me.ToolStripSeparator3, Me.ProgressBar1, Me.tbTxtInfo})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1280, 25)
        Me.ToolStrip1.TabIndex = 0
        '
        'tbBtnOpen
        '
        Me.tbBtnOpen.Name = "tbBtnOpen"
        Me.tbBtnOpen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbBtnOpen.Text = "Open"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        '
        'tbBtnBoardGame
        '
        Me.tbBtnBoardGame.Name = "tbBtnBoardGame"
        Me.tbBtnBoardGame.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbBtnBoardGame.Text = "Board Game"
        '
        'tbBtnSchedule
        '
        Me.tbBtnSchedule.Name = "tbBtnSchedule"
        Me.tbBtnSchedule.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbBtnSchedule.Text = "Schedule"
        '
        'tbBtnStats
        '
        Me.tbBtnStats.Name = "tbBtnStats"
        Me.tbBtnStats.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbBtnStats.Text = "Stats"
        '
        'tbBtnRotation
        '
        Me.tbBtnRotation.Name = "tbBtnRotation"
        Me.tbBtnRotation.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbBtnRotation.Text = "Rotation"
        '
        'tbBtnLineup
        '
        Me.tbBtnLineup.Name = "tbBtnLineup"
        Me.tbBtnLineup.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbBtnLineup.Text = "Lineup"
        '
        'tbBtnDraft
        '
        Me.tbBtnDraft.Name = "tbBtnDraft"
        Me.tbBtnDraft.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbBtnDraft.Text = "Draft"
        '
        'tbBtnPlayerEditor
        '
        Me.tbBtnPlayerEditor.Name = "tbBtnPlayerEditor"
        Me.tbBtnPlayerEditor.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbBtnPlayerEditor.Text = "Player Editor"
        '
        'tbBtnBallPark
        '
        Me.tbBtnBallPark.Name = "tbBtnBallPark"
        Me.tbBtnBallPark.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbBtnBallPark.Text = "Ballpark"
        '
        'tbBtnSettings
        '
        Me.tbBtnSettings.Name = "tbBtnSettings"
        Me.tbBtnSettings.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbBtnSettings.Text = "Settings"
        '
        'tbBtnMedical
        '
        Me.tbBtnMedical.Name = "tbBtnMedical"
        Me.tbBtnMedical.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbBtnMedical.Text = "Medical"
        '
        'tbBtnManager
        '
        Me.tbBtnManager.Name = "tbBtnManager"
        Me.tbBtnManager.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbBtnManager.Text = "Manager"
        Me.tbBtnManager.Visible = False
        '
        'tbBtnDataImporter
        '
        Me.tbBtnDataImporter.Name = "tbBtnDataImporter"
        Me.tbBtnDataImporter.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbBtnDataImporter.Text = "Data Importer"
        Me.tbBtnDataImporter.Visible = False
        '
        'tbBtnMeld
        '
        Me.tbBtnMeld.Name = "tbBtnMeld"
        Me.tbBtnMeld.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbBtnMeld.Text = "Meld"
        Me.tbBtnMeld.Visible = False
        '
        'tbBtnPlayByPlay
        '
        Me.tbBtnPlayByPlay.Name = "tbBtnPlayByPlay"
        Me.tbBtnPlayByPlay.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbBtnPlayByPlay.Text = "Play-by-Play"
        Me.tbBtnPlayByPlay.Visible = False
        '
        'tbBtnHelp
        '
        Me.tbBtnHelp.Name = "tbBtnHelp"
        Me.tbBtnHelp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbBtnHelp.Text = "Help"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Name = "ProgressBar1"
        '
        'tbTxtInfo
        '
        Me.tbTxtInfo.Name = "tbTxtInfo"
        Me.ProgressBar1.Size = New System.Drawing.Size(100, 22)
        Me.tbTxtInfo.Size = New System.Drawing.Size(400, 25)
        Me.tbTxtInfo.ReadOnly = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 34!))
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100!))
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel4, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 2, 0)
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100!))
        Me.TableLayoutPanel2.RowCount = 8
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 120!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 70!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40!))
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.Controls.Add(Me.Label2, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.txtLeague, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel10, 0, 1)
        Me.TableLayoutPanel2.SetColumnSpan(Me.TableLayoutPanel10, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label1, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.txtSeason, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label4, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.txtDivision, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel7, 0, 4)
        Me.TableLayoutPanel2.SetColumnSpan(Me.TableLayoutPanel7, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.lstTeams, 0, 5)
        Me.TableLayoutPanel2.SetColumnSpan(Me.lstTeams, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel5, 0, 6)
        Me.TableLayoutPanel2.SetColumnSpan(Me.TableLayoutPanel5, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.lblTeams, 0, 7)
        Me.TableLayoutPanel2.SetColumnSpan(Me.lblTeams, 2)
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "League"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtLeague
        '
        Me.txtLeague.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtLeague.Name = "txtLeague"
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Season"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSeason
        '
        Me.txtSeason.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSeason.Name = "txtSeason"
        '
        'Label4
        '
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Division"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDivision
        '
        Me.txtDivision.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDivision.Name = "txtDivision"
        '
        'TableLayoutPanel10
        '
        Me.TableLayoutPanel10.ColumnCount = 2
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90!))
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100!))
        Me.TableLayoutPanel10.RowCount = 1
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100!))
        Me.TableLayoutPanel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel10.Name = "TableLayoutPanel10"
        Me.TableLayoutPanel10.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel10.Controls.Add(Me.Label7, 0, 0)
        Me.TableLayoutPanel10.Controls.Add(Me.txtLeagueInitials, 1, 0)
        '
        'Label7
        '
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "Initials"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtLeagueInitials
        '
        Me.txtLeagueInitials.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtLeagueInitials.Name = "txtLeagueInitials"
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.ColumnCount = 4
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25!))
        Me.TableLayoutPanel7.RowCount = 2
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50!))
        Me.TableLayoutPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.Controls.Add(Me.btnDiv1, 0, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.btnDiv2, 1, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.btnDiv3, 2, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.btnDiv4, 3, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.btnDiv5, 0, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.btnDiv6, 1, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.btnDiv7, 2, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.btnDiv8, 3, 1)
        '
        'btnDiv1
        '
        Me.btnDiv1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnDiv1.Name = "btnDiv1"
        Me.btnDiv1.Text = "Division 1"
        Me.btnDiv1.BackColor = System.Drawing.Color.White
        Me.btnDiv1.Tag = "1"
        '
        'btnDiv2
        '
        Me.btnDiv2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnDiv2.Name = "btnDiv2"
        Me.btnDiv2.Text = "Division 2"
        Me.btnDiv2.BackColor = System.Drawing.Color.White
        Me.btnDiv2.Tag = "2"
        '
        'btnDiv3
        '
        Me.btnDiv3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnDiv3.Name = "btnDiv3"
        Me.btnDiv3.Text = "Division 3"
        Me.btnDiv3.BackColor = System.Drawing.Color.White
        Me.btnDiv3.Tag = "3"
        '
        'btnDiv4
        '
        Me.btnDiv4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnDiv4.Name = "btnDiv4"
        Me.btnDiv4.Text = "Division 4"
        Me.btnDiv4.BackColor = System.Drawing.Color.White
        Me.btnDiv4.Tag = "4"
        '
        'btnDiv5
        '
        Me.btnDiv5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnDiv5.Name = "btnDiv5"
        Me.btnDiv5.Text = "Division 5"
        Me.btnDiv5.BackColor = System.Drawing.Color.White
        Me.btnDiv5.Tag = "5"
        '
        'btnDiv6
        '
        Me.btnDiv6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnDiv6.Name = "btnDiv6"
        Me.btnDiv6.Text = "Division 6"
        Me.btnDiv6.BackColor = System.Drawing.Color.White
        Me.btnDiv6.Tag = "6"
        '
        'btnDiv7
        '
        Me.btnDiv7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnDiv7.Name = "btnDiv7"
        Me.btnDiv7.Text = "Division 7"
        Me.btnDiv7.BackColor = System.Drawing.Color.White
        Me.btnDiv7.Tag = "7"
        '
        'btnDiv8
        '
        Me.btnDiv8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnDiv8.Name = "btnDiv8"
        Me.btnDiv8.Text = "Division 8"
        Me.btnDiv8.BackColor = System.Drawing.Color.White
        Me.btnDiv8.Tag = "8"
        '
        'lstTeams
        '
        Me.lstTeams.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstTeams.Name = "lstTeams"
        Me.lstTeams.IntegralHeight = False
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 2
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50!))
        Me.TableLayoutPanel5.RowCount = 2
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50!))
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.Controls.Add(Me.btnVisitor, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.btnHome, 1, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.btnReady, 0, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.btnResume, 1, 1)
        '
        'btnVisitor
        '
        Me.btnVisitor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnVisitor.Name = "btnVisitor"
        Me.btnVisitor.Text = "Visitor"
        Me.btnVisitor.UseVisualStyleBackColor = True
        '
        'btnHome
        '
        Me.btnHome.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnHome.Name = "btnHome"
        Me.btnHome.Text = "Home"
        Me.btnHome.UseVisualStyleBackColor = True
        '
        'btnReady
        '
        Me.btnReady.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnReady.Name = "btnReady"
        Me.btnReady.Text = "Ready"
        Me.btnReady.UseVisualStyleBackColor = True
        '
        'btnResume
        '
        Me.btnResume.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnResume.Name = "btnResume"
        Me.btnResume.Text = "Resume Game"
        Me.btnResume.UseVisualStyleBackColor = True
        '
        'lblTeams
        '
        Me.lblTeams.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTeams.Name = "lblTeams"
        Me.lblTeams.Text = ""
        Me.lblTeams.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100!))
        Me.TableLayoutPanel4.RowCount = 9
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 110!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 110!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 130!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100!))
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.Controls.Add(Me.Label3, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.txtTeamEdit, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.TableLayoutPanel3, 0, 1)
        Me.TableLayoutPanel4.SetColumnSpan(Me.TableLayoutPanel3, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.Label8, 0, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.txtTeamCity, 1, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.Label9, 0, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.txtTeamNickname, 1, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.TableLayoutPanel13, 0, 4)
        Me.TableLayoutPanel4.SetColumnSpan(Me.TableLayoutPanel13, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.lblTeamPicture, 0, 5)
        Me.TableLayoutPanel4.Controls.Add(Me.picTeamPicture, 1, 5)
        Me.TableLayoutPanel4.Controls.Add(Me.Label6, 0, 6)
        Me.TableLayoutPanel4.Controls.Add(Me.picTeamLogo, 1, 6)
        Me.TableLayoutPanel4.Controls.Add(Me.TableLayoutPanel6, 0, 7)
        Me.TableLayoutPanel4.SetColumnSpan(Me.TableLayoutPanel6, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.TableLayoutPanel12, 0, 8)
        Me.TableLayoutPanel4.SetColumnSpan(Me.TableLayoutPanel12, 2)
        '
        'Label3
        '
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Team"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTeamEdit
        '
        Me.txtTeamEdit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTeamEdit.Name = "txtTeamEdit"
        '
        'Label8
        '
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "City"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTeamCity
        '
        Me.txtTeamCity.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTeamCity.Name = "txtTeamCity"
        '
        'Label9
        '
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "Nickname"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTeamNickname
        '
        Me.txtTeamNickname.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTeamNickname.Name = "txtTeamNickname"
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100!))
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100!))
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label5, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.txtTeamInitials, 1, 0)
        '
        'Label5
        '
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Initials"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTeamInitials
        '
        Me.txtTeamInitials.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTeamInitials.Name = "txtTeamInitials"
        '
        'TableLayoutPanel13
        '
        Me.TableLayoutPanel13.ColumnCount = 3
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33!))
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33!))
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33!))
        Me.TableLayoutPanel13.RowCount = 1
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100!))
        Me.TableLayoutPanel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel13.Name = "TableLayoutPanel13"
        Me.TableLayoutPanel13.Controls.Add(Me.btnForeground, 0, 0)
        Me.TableLayoutPanel13.Controls.Add(Me.btnBackground, 1, 0)
        Me.TableLayoutPanel13.Controls.Add(Me.btnAltKolor, 2, 0)
        '
        'btnForeground
        '
        Me.btnForeground.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnForeground.Name = "btnForeground"
        Me.btnForeground.Text = "Foreground"
        Me.btnForeground.UseVisualStyleBackColor = True
        '
        'btnBackground
        '
        Me.btnBackground.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnBackground.Name = "btnBackground"
        Me.btnBackground.Text = "Background"
        Me.btnBackground.UseVisualStyleBackColor = True
        '
        'btnAltKolor
        '
        Me.btnAltKolor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAltKolor.Name = "btnAltKolor"
        Me.btnAltKolor.Text = "Alt Color"
        Me.btnAltKolor.UseVisualStyleBackColor = True
        '
        'lblTeamPicture
        '
        Me.lblTeamPicture.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTeamPicture.Name = "lblTeamPicture"
        Me.lblTeamPicture.Text = "Uniform"
        Me.lblTeamPicture.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "Logo"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'picTeamPicture
        '
        Me.picTeamPicture.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picTeamPicture.Name = "picTeamPicture"
        Me.picTeamPicture.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picTeamPicture.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picTeamPicture.TabStop = False
        '
        'picTeamLogo
        '
        Me.picTeamLogo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picTeamLogo.Name = "picTeamLogo"
        Me.picTeamLogo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picTeamLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picTeamLogo.TabStop = False
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.ColumnCount = 2
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 80!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20!))
        Me.TableLayoutPanel6.RowCount = 4
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25!))
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.Controls.Add(Me.txtDemoInfo, 0, 0)
        Me.TableLayoutPanel6.SetRowSpan(Me.txtDemoInfo, 4)
        Me.TableLayoutPanel6.Controls.Add(Me.lblProgramIDCode, 1, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.lblFileName, 1, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.lblOldVersion, 1, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.lblNewVersion, 1, 3)
        '
        'txtDemoInfo
        '
        Me.txtDemoInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDemoInfo.Name = "txtDemoInfo"
        Me.txtDemoInfo.Multiline = True
        Me.txtDemoInfo.ReadOnly = True
        Me.txtDemoInfo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        '
        'lblProgramIDCode
        '
        Me.lblProgramIDCode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblProgramIDCode.Name = "lblProgramIDCode"
        Me.lblProgramIDCode.Text = ""
        Me.lblProgramIDCode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblFileName
        '
        Me.lblFileName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblFileName.Name = "lblFileName"
        Me.lblFileName.Text = ""
        Me.lblFileName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOldVersion
        '
        Me.lblOldVersion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblOldVersion.Name = "lblOldVersion"
        Me.lblOldVersion.Text = ""
        Me.lblOldVersion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNewVersion
        '
        Me.lblNewVersion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblNewVersion.Name = "lblNewVersion"
        Me.lblNewVersion.Text = ""
        Me.lblNewVersion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel12
        '
        Me.TableLayoutPanel12.ColumnCount = 1
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100!))
        Me.TableLayoutPanel12.RowCount = 1
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100!))
        Me.TableLayoutPanel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel12.Name = "TableLayoutPanel12"
        Me.TableLayoutPanel12.Controls.Add(Me.WebBrowser2, 0, 0)
        '
        'WebBrowser2
        '
        Me.WebBrowser2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser2.Name = "WebBrowser2"
        Me.WebBrowser2.MinimumSize = New System.Drawing.Size(20, 20)
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Controls.Add(Me.Calendar1)
        Me.Panel1.Controls.Add(Me.grpSchedule)
        Me.Panel1.Controls.Add(Me.lstSchedule)
        '
        'Calendar1
        '
        Me.Calendar1.Location = New System.Drawing.Point(10, 10)
        Me.Calendar1.MaxSelectionCount = 1
        Me.Calendar1.ShowToday = False
        Me.Calendar1.Name = "Calendar1"
        '
        'lstSchedule
        '
        Me.lstSchedule.Location = New System.Drawing.Point(10, 10)
        Me.lstSchedule.Size = New System.Drawing.Size(100, 40)
        Me.lstSchedule.Visible = False
        Me.lstSchedule.Name = "lstSchedule"
        '
        'grpSchedule
        '
        Me.grpSchedule.Controls.Add(Me.tblSched)
        Me.grpSchedule.Location = New System.Drawing.Point(10, 220)
        Me.grpSchedule.Size = New System.Drawing.Size(300, 520)
        Me.grpSchedule.Name = "grpSchedule"
        Me.grpSchedule.TabStop = False
        Me.grpSchedule.Text = "Schedule"
        '
        'tblSched
        '
        Me.tblSched.ColumnCount = 1
        Me.tblSched.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100!))
        Me.tblSched.RowCount = 6
        Me.tblSched.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24!))
        Me.tblSched.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 66!))
        Me.tblSched.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100!))
        Me.tblSched.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 56!))
        Me.tblSched.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 66!))
        Me.tblSched.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28!))
        Me.tblSched.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblSched.Name = "tblSched"
        Me.tblSched.Controls.Add(Me.lblToday2, 0, 0)
        Me.tblSched.Controls.Add(Me.TableLayoutPanel8, 0, 1)
        Me.tblSched.Controls.Add(Me.lstSched2, 0, 2)
        Me.tblSched.Controls.Add(Me.TableLayoutPanel11, 0, 3)
        Me.tblSched.Controls.Add(Me.tblJumpTo, 0, 4)
        Me.tblSched.Controls.Add(Me.TableLayoutPanel9, 0, 5)
        '
        'lblToday2
        '
        Me.lblToday2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblToday2.Name = "lblToday2"
        Me.lblToday2.Text = ""
        Me.lblToday2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.ColumnCount = 3
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33!))
        Me.TableLayoutPanel8.RowCount = 2
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50!))
        Me.TableLayoutPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.Controls.Add(Me.btnPrevGame, 0, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.btnNextGame, 1, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.btnShowBox, 2, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.btnSaveGameToSchedule, 0, 1)
        Me.TableLayoutPanel8.Controls.Add(Me.btnDeleteGameFromSchedule, 1, 1)
        Me.TableLayoutPanel8.Controls.Add(Me.btnCloneSched, 2, 1)
        '
        'btnPrevGame
        '
        Me.btnPrevGame.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnPrevGame.Name = "btnPrevGame"
        Me.btnPrevGame.Text = "< Prev"
        Me.btnPrevGame.UseVisualStyleBackColor = True
        '
        'btnNextGame
        '
        Me.btnNextGame.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnNextGame.Name = "btnNextGame"
        Me.btnNextGame.Text = "Next >"
        Me.btnNextGame.UseVisualStyleBackColor = True
        '
        'btnShowBox
        '
        Me.btnShowBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnShowBox.Name = "btnShowBox"
        Me.btnShowBox.Text = "Box Score"
        Me.btnShowBox.UseVisualStyleBackColor = True
        '
        'btnSaveGameToSchedule
        '
        Me.btnSaveGameToSchedule.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSaveGameToSchedule.Name = "btnSaveGameToSchedule"
        Me.btnSaveGameToSchedule.Text = "Add Game"
        Me.btnSaveGameToSchedule.UseVisualStyleBackColor = True
        '
        'btnDeleteGameFromSchedule
        '
        Me.btnDeleteGameFromSchedule.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnDeleteGameFromSchedule.Name = "btnDeleteGameFromSchedule"
        Me.btnDeleteGameFromSchedule.Text = "Delete Game"
        Me.btnDeleteGameFromSchedule.UseVisualStyleBackColor = True
        '
        'btnCloneSched
        '
        Me.btnCloneSched.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnCloneSched.Name = "btnCloneSched"
        Me.btnCloneSched.Text = "Clone"
        Me.btnCloneSched.UseVisualStyleBackColor = True
        '
        'lstSched2
        '
        Me.lstSched2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstSched2.Name = "lstSched2"
        Me.lstSched2.CheckBoxes = True
        Me.lstSched2.HideSelection = False
        Me.lstSched2.MultiSelect = False
        Me.lstSched2.UseCompatibleStateImageBehavior = False
        Me.lstSched2.View = System.Windows.Forms.View.List
        '
        'TableLayoutPanel11
        '
        Me.TableLayoutPanel11.ColumnCount = 2
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50!))
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50!))
        Me.TableLayoutPanel11.RowCount = 2
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50!))
        Me.TableLayoutPanel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel11.Name = "TableLayoutPanel11"
        Me.TableLayoutPanel11.Controls.Add(Me.Label15, 0, 0)
        Me.TableLayoutPanel11.Controls.Add(Me.Label16, 1, 0)
        Me.TableLayoutPanel11.Controls.Add(Me.rdoUseOriginalSched, 0, 1)
        Me.TableLayoutPanel11.Controls.Add(Me.rdoUseAsPlayedSched, 1, 1)
        '
        'Label15
        '
        Me.Label15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label15.Name = "Label15"
        Me.Label15.Text = "Original"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label16.Name = "Label16"
        Me.Label16.Text = "As played"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rdoUseOriginalSched
        '
        Me.rdoUseOriginalSched.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rdoUseOriginalSched.Name = "rdoUseOriginalSched"
        Me.rdoUseOriginalSched.Text = "Original schedule"
        Me.rdoUseOriginalSched.UseVisualStyleBackColor = True
        '
        'rdoUseAsPlayedSched
        '
        Me.rdoUseAsPlayedSched.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rdoUseAsPlayedSched.Name = "rdoUseAsPlayedSched"
        Me.rdoUseAsPlayedSched.Text = "As-played schedule"
        Me.rdoUseAsPlayedSched.UseVisualStyleBackColor = True
        '
        'tblJumpTo
        '
        Me.tblJumpTo.ColumnCount = 2
        Me.tblJumpTo.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50!))
        Me.tblJumpTo.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50!))
        Me.tblJumpTo.RowCount = 2
        Me.tblJumpTo.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50!))
        Me.tblJumpTo.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50!))
        Me.tblJumpTo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblJumpTo.Name = "tblJumpTo"
        Me.tblJumpTo.Controls.Add(Me.btnJumpTo, 0, 0)
        Me.tblJumpTo.Controls.Add(Me.lblJumpDate, 1, 0)
        Me.tblJumpTo.Controls.Add(Me.btnSetJumpToDate, 0, 1)
        Me.tblJumpTo.Controls.Add(Me.btnSetFirst, 1, 1)
        '
        'btnJumpTo
        '
        Me.btnJumpTo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnJumpTo.Name = "btnJumpTo"
        Me.btnJumpTo.Text = "Jump To"
        Me.btnJumpTo.UseVisualStyleBackColor = True
        '
        'lblJumpDate
        '
        Me.lblJumpDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblJumpDate.Name = "lblJumpDate"
        Me.lblJumpDate.Text = ""
        Me.lblJumpDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnSetJumpToDate
        '
        Me.btnSetJumpToDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSetJumpToDate.Name = "btnSetJumpToDate"
        Me.btnSetJumpToDate.Text = "Set Jump Date"
        Me.btnSetJumpToDate.UseVisualStyleBackColor = True
        '
        'btnSetFirst
        '
        Me.btnSetFirst.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSetFirst.Name = "btnSetFirst"
        Me.btnSetFirst.Text = "Set First Day"
        Me.btnSetFirst.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel9
        '
        Me.TableLayoutPanel9.ColumnCount = 2
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50!))
        Me.TableLayoutPanel9.RowCount = 1
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100!))
        Me.TableLayoutPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel9.Name = "TableLayoutPanel9"
        Me.TableLayoutPanel9.Controls.Add(Me.txtStartDate, 0, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.lblPlayThrough, 1, 0)
        '
        'txtStartDate
        '
        Me.txtStartDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtStartDate.Name = "txtStartDate"
        '
        'lblPlayThrough
        '
        Me.lblPlayThrough.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPlayThrough.Name = "lblPlayThrough"
        Me.lblPlayThrough.Text = ""
        Me.lblPlayThrough.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlBoxScore
        '
        Me.pnlBoxScore.Controls.Add(Me.WebBrowser1)
        Me.pnlBoxScore.Controls.Add(Me.ToolStrip2)
        Me.pnlBoxScore.Location = New System.Drawing.Point(0, 25)
        Me.pnlBoxScore.Size = New System.Drawing.Size(400, 300)
        Me.pnlBoxScore.Name = "pnlBoxScore"
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tbBtnCloseBox})
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Dock = System.Windows.Forms.DockStyle.Top
        '
        'tbBtnCloseBox
        '
        Me.tbBtnCloseBox.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbBtnCloseBox.Name = "tbBtnCloseBox"
        Me.tbBtnCloseBox.Text = "Close"
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = ""
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1280, 800)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.pnlBoxScore)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Menu = Me.MainMenu1
        Me.Name = "Form1"
        Me.Text = "Form1"
        CType(Me.picTeamLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeamPicture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tblSched.ResumeLayout(False)
        Me.tblJumpTo.ResumeLayout(False)
        Me.TableLayoutPanel9.ResumeLayout(False)
        Me.TableLayoutPanel8.ResumeLayout(False)
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel13.ResumeLayout(False)
        Me.TableLayoutPanel12.ResumeLayout(False)
        Me.TableLayoutPanel11.ResumeLayout(False)
        Me.TableLayoutPanel10.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.grpSchedule.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.pnlBoxScore.ResumeLayout(False)
        Me.pnlBoxScore.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
