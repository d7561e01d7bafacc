Partial Class frmDraft
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.MenuItem10 = New System.Windows.Forms.MenuItem()
        Me.mnuSave = New System.Windows.Forms.MenuItem()
        Me.mnuPrintPreview = New System.Windows.Forms.MenuItem()
        Me.mnuPrint = New System.Windows.Forms.MenuItem()
        Me.MenuItem8 = New System.Windows.Forms.MenuItem()
        Me.MenuItem16 = New System.Windows.Forms.MenuItem()
        Me.mnuImportRoster = New System.Windows.Forms.MenuItem()
        Me.mnuImportAll = New System.Windows.Forms.MenuItem()
        Me.MenuItem15 = New System.Windows.Forms.MenuItem()
        Me.mnuExportRoster = New System.Windows.Forms.MenuItem()
        Me.mnuExportAll = New System.Windows.Forms.MenuItem()
        Me.MenuItem18 = New System.Windows.Forms.MenuItem()
        Me.mnuXMLPlayerFile = New System.Windows.Forms.MenuItem()
        Me.mnuXMLRoster = New System.Windows.Forms.MenuItem()
        Me.mnuXMLRosterAll = New System.Windows.Forms.MenuItem()
        Me.MenuItem13 = New System.Windows.Forms.MenuItem()
        Me.mnuExit = New System.Windows.Forms.MenuItem()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.mnuAutoDraft = New System.Windows.Forms.MenuItem()
        Me.mnuAutoDraftFillRosters = New System.Windows.Forms.MenuItem()
        Me.mnuRandomDraft = New System.Windows.Forms.MenuItem()
        Me.MenuItem5 = New System.Windows.Forms.MenuItem()
        Me.mnuAutoPlace = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.MenuItem6 = New System.Windows.Forms.MenuItem()
        Me.mnuReleaseAllPlayers = New System.Windows.Forms.MenuItem()
        Me.mnuReleaseAllTeams = New System.Windows.Forms.MenuItem()
        Me.MenuItem3 = New System.Windows.Forms.MenuItem()
        Me.MenuItem4 = New System.Windows.Forms.MenuItem()
        Me.mnuReportRosterTeam = New System.Windows.Forms.MenuItem()
        Me.mnuReportRosterAll = New System.Windows.Forms.MenuItem()
        Me.MenuItem7 = New System.Windows.Forms.MenuItem()
        Me.mnuReportPlayers = New System.Windows.Forms.MenuItem()
        Me.mnuReportRookies = New System.Windows.Forms.MenuItem()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tbBtnExit = New System.Windows.Forms.ToolStripButton()
        Me.SaveToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnPrintPreview = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnPrint = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSplitButton1 = New System.Windows.Forms.ToolStripSplitButton()
        Me.tbBtnAutoSetRoster = New System.Windows.Forms.ToolStripSplitButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.txtTeamInitials = New System.Windows.Forms.ToolStripTextBox()
        Me.cboSwitch = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.tbBtnCancel = New System.Windows.Forms.ToolStripButton()
        Me.tbTxtAction = New System.Windows.Forms.ToolStripTextBox()
        Me.HelpToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ThisTeamToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AllPlayersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ActiveOnlyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AllTeamsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AllPlayersToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ActiveOnlyToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AutoSetThisRosterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AutoSetAllRosterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblFindPlayer = New System.Windows.Forms.Label()
        Me.txtSearch = New System.Windows.Forms.TextBox()
        Me.cmdSearch = New System.Windows.Forms.Button()
        Me.cboPos = New System.Windows.Forms.ComboBox()
        Me.cmdSelectBest = New System.Windows.Forms.Button()
        Me.btnEdit = New System.Windows.Forms.Button()
        Me.cmdDisplay = New System.Windows.Forms.Button()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnA = New System.Windows.Forms.Button()
        Me.btnB = New System.Windows.Forms.Button()
        Me.btnC = New System.Windows.Forms.Button()
        Me.btnD = New System.Windows.Forms.Button()
        Me.btnE = New System.Windows.Forms.Button()
        Me.btnF = New System.Windows.Forms.Button()
        Me.btnG = New System.Windows.Forms.Button()
        Me.btnH = New System.Windows.Forms.Button()
        Me.btnI = New System.Windows.Forms.Button()
        Me.btnJ = New System.Windows.Forms.Button()
        Me.btnKL = New System.Windows.Forms.Button()
        Me.btnL = New System.Windows.Forms.Button()
        Me.btnM = New System.Windows.Forms.Button()
        Me.btnN = New System.Windows.Forms.Button()
        Me.btnO = New System.Windows.Forms.Button()
        Me.btnPL = New System.Windows.Forms.Button()
        Me.btnQ = New System.Windows.Forms.Button()
        Me.btnR = New System.Windows.Forms.Button()
        Me.btnS = New System.Windows.Forms.Button()
        Me.btnT = New System.Windows.Forms.Button()
        Me.btnU = New System.Windows.Forms.Button()
        Me.btnV = New System.Windows.Forms.Button()
        Me.btnW = New System.Windows.Forms.Button()
        Me.btnX = New System.Windows.Forms.Button()
        Me.btnY = New System.Windows.Forms.Button()
        Me.btnZ = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.List1 = New System.Windows.Forms.ListBox()
        Me.VScroll1 = New System.Windows.Forms.VScrollBar()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.cmdAdd = New System.Windows.Forms.Button()
        Me.cmdRemove = New System.Windows.Forms.Button()
        Me.cmdTrade = New System.Windows.Forms.Button()
        Me.cboTrade = New System.Windows.Forms.ComboBox()
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblCurrentTeam = New System.Windows.Forms.Label()
        Me.lblTeam = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.List2 = New System.Windows.Forms.CheckedListBox()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.TableLayoutPanel11 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnDisplayAll = New System.Windows.Forms.Button()
        Me.btnDisplayP = New System.Windows.Forms.Button()
        Me.btnDisplayC = New System.Windows.Forms.Button()
        Me.btnDisplayIF = New System.Windows.Forms.Button()
        Me.btnDisplayOF = New System.Windows.Forms.Button()
        Me.TableLayoutPanel32 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblVCountPitchers = New System.Windows.Forms.Label()
        Me.lblVCountCatchers = New System.Windows.Forms.Label()
        Me.lblVCountIF = New System.Windows.Forms.Label()
        Me.lblVCountOF = New System.Windows.Forms.Label()
        Me.lblVCountTotal = New System.Windows.Forms.Label()
        Me.txtNotes = New System.Windows.Forms.TextBox()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.TableLayoutPanel9 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel12 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnPrevFirst = New System.Windows.Forms.Button()
        Me.btnPrev = New System.Windows.Forms.Button()
        Me.lblRecord = New System.Windows.Forms.Label()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.btnNextLast = New System.Windows.Forms.Button()
        Me.HScrollBar1 = New System.Windows.Forms.HScrollBar()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lstDraftOrder = New System.Windows.Forms.ListBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lstDraftTeams = New System.Windows.Forms.ListBox()
        Me.TableLayoutPanel10 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.btnInsert = New System.Windows.Forms.Button()
        Me.btnRemove = New System.Windows.Forms.Button()
        Me.btnClearRound = New System.Windows.Forms.Button()
        Me.btnClearAllRounds = New System.Windows.Forms.Button()
        Me.btnAutoSetupDraftOrder = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.numRounds = New System.Windows.Forms.NumericUpDown()
        Me.chkSerpentine = New System.Windows.Forms.CheckBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lstDraftManual = New System.Windows.Forms.ListBox()
        Me.btnDraftManualAdd = New System.Windows.Forms.Button()
        Me.btnDraftManualRemove = New System.Windows.Forms.Button()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.numBestAvailableTil = New System.Windows.Forms.NumericUpDown()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.txtSelection = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.ToolStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TableLayoutPanel8.SuspendLayout()
        Me.TableLayoutPanel11.SuspendLayout()
        Me.TableLayoutPanel32.SuspendLayout()
        Me.TableLayoutPanel9.SuspendLayout()
        Me.TableLayoutPanel12.SuspendLayout()
        Me.TableLayoutPanel10.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        CType(Me.numRounds, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numBestAvailableTil, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 250
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem10, Me.MenuItem1, Me.MenuItem3})
        '
        'MenuItem10
        '
        Me.MenuItem10.Index = 0
        Me.MenuItem10.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuSave, Me.mnuPrintPreview, Me.mnuPrint, Me.MenuItem8, Me.MenuItem16, Me.MenuItem15, Me.MenuItem18, Me.MenuItem13, Me.mnuExit})
        Me.MenuItem10.Text = "&File"
        '
        'mnuSave
        '
        Me.mnuSave.Index = 0
        Me.mnuSave.Text = "&Save"
        '
        'mnuPrintPreview
        '
        Me.mnuPrintPreview.Index = 1
        Me.mnuPrintPreview.Text = "Print Pre&view"
        '
        'mnuPrint
        '
        Me.mnuPrint.Index = 2
        Me.mnuPrint.Text = "&Print"
        '
        'MenuItem8
        '
        Me.MenuItem8.Index = 3
        Me.MenuItem8.Text = "-"
        '
        'MenuItem16
        '
        Me.MenuItem16.Index = 4
        Me.MenuItem16.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuImportRoster, Me.mnuImportAll})
        Me.MenuItem16.Text = "&Import"
        '
        'mnuImportRoster
        '
        Me.mnuImportRoster.Index = 0
        Me.mnuImportRoster.Text = "Team &Roster..."
        '
        'mnuImportAll
        '
        Me.mnuImportAll.Index = 1
        Me.mnuImportAll.Text = "&All Teams..."
        '
        'MenuItem15
        '
        Me.MenuItem15.Index = 5
        Me.MenuItem15.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuExportRoster, Me.mnuExportAll})
        Me.MenuItem15.Text = "&Export"
        '
        'mnuExportRoster
        '
        Me.mnuExportRoster.Index = 0
        Me.mnuExportRoster.Text = "Team &Roster..."
        '
        'mnuExportAll
        '
        Me.mnuExportAll.Index = 1
        Me.mnuExportAll.Text = "&All Teams..."
        '
        'MenuItem18
        '
        Me.MenuItem18.Index = 6
        Me.MenuItem18.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuXMLPlayerFile, Me.mnuXMLRoster, Me.mnuXMLRosterAll})
        Me.MenuItem18.Text = "&XML"
        '
        'mnuXMLPlayerFile
        '
        Me.mnuXMLPlayerFile.Index = 0
        Me.mnuXMLPlayerFile.Text = "Player File"
        Me.mnuXMLPlayerFile.Enabled = False
        '
        'mnuXMLRoster
        '
        Me.mnuXMLRoster.Index = 1
        Me.mnuXMLRoster.Text = "Team Roster"
        Me.mnuXMLRoster.Enabled = False
        '
        'mnuXMLRosterAll
        '
        Me.mnuXMLRosterAll.Index = 2
        Me.mnuXMLRosterAll.Text = "All Rosters"
        Me.mnuXMLRosterAll.Enabled = False
        '
        'MenuItem13
        '
        Me.MenuItem13.Index = 7
        Me.MenuItem13.Text = "-"
        '
        'mnuExit
        '
        Me.mnuExit.Index = 8
        Me.mnuExit.Text = "E&xit"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 1
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuAutoDraft, Me.mnuAutoDraftFillRosters, Me.mnuRandomDraft, Me.MenuItem5, Me.mnuAutoPlace, Me.MenuItem2, Me.MenuItem6})
        Me.MenuItem1.Text = "&Draft"
        '
        'mnuAutoDraft
        '
        Me.mnuAutoDraft.Index = 0
        Me.mnuAutoDraft.Text = "&Auto-Draft Best Available"
        '
        'mnuAutoDraftFillRosters
        '
        Me.mnuAutoDraftFillRosters.Index = 1
        Me.mnuAutoDraftFillRosters.Text = "Auto-Draft &Fill Rosters"
        '
        'mnuRandomDraft
        '
        Me.mnuRandomDraft.Index = 2
        Me.mnuRandomDraft.Text = "Ra&ndom Draft"
        Me.mnuRandomDraft.Enabled = False
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 3
        Me.MenuItem5.Text = "-"
        '
        'mnuAutoPlace
        '
        Me.mnuAutoPlace.Index = 4
        Me.mnuAutoPlace.Text = "Auto-&Place Original Rosters"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 5
        Me.MenuItem2.Text = "-"
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 6
        Me.MenuItem6.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuReleaseAllPlayers, Me.mnuReleaseAllTeams})
        Me.MenuItem6.Text = "&Release"
        '
        'mnuReleaseAllPlayers
        '
        Me.mnuReleaseAllPlayers.Index = 0
        Me.mnuReleaseAllPlayers.Text = "All Players of &This Team"
        '
        'mnuReleaseAllTeams
        '
        Me.mnuReleaseAllTeams.Index = 1
        Me.mnuReleaseAllTeams.Text = "All Players of &All Teams"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 2
        Me.MenuItem3.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem4, Me.MenuItem7})
        Me.MenuItem3.Text = "&Reports"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 0
        Me.MenuItem4.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuReportRosterTeam, Me.mnuReportRosterAll})
        Me.MenuItem4.Text = "R&osters"
        '
        'mnuReportRosterTeam
        '
        Me.mnuReportRosterTeam.Index = 0
        Me.mnuReportRosterTeam.Text = "This Team"
        Me.mnuReportRosterTeam.Enabled = False
        '
        'mnuReportRosterAll
        '
        Me.mnuReportRosterAll.Index = 1
        Me.mnuReportRosterAll.Text = "All Teams"
        Me.mnuReportRosterAll.Enabled = False
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 1
        Me.MenuItem7.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuReportPlayers, Me.mnuReportRookies})
        Me.MenuItem7.Text = "&Players"
        '
        'mnuReportPlayers
        '
        Me.mnuReportPlayers.Index = 0
        Me.mnuReportPlayers.Text = "All Players"
        Me.mnuReportPlayers.Enabled = False
        '
        'mnuReportRookies
        '
        Me.mnuReportRookies.Index = 1
        Me.mnuReportRookies.Text = "Rookies"
        Me.mnuReportRookies.Enabled = False
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tbBtnExit, Me.SaveToolStripButton, Me.tbBtnPrintPreview, Me.tbBtnPrint, Me.toolStripSeparator, Me.ToolStripSplitButton1, Me.tbBtnAutoSetRoster, Me.ToolStripSeparator1, Me.txtTeamInitials, Me.cboSwitch, Me.ToolStripSeparator2, Me.ProgressBar1, Me.tbBtnCancel, Me.tbTxtAction, Me.HelpToolStripButton})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1200, 25)
        Me.ToolStrip1.TabIndex = 1
        '
        'tbBtnExit
        '
        Me.tbBtnExit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbBtnExit.Name = "tbBtnExit"
        Me.tbBtnExit.Text = "Exit"
        '
        'SaveToolStripButton
        '
        Me.SaveToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.SaveToolStripButton.Name = "SaveToolStripButton"
        Me.SaveToolStripButton.Text = "&Save"
        '
        'tbBtnPrintPreview
        '
        Me.tbBtnPrintPreview.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbBtnPrintPreview.Name = "tbBtnPrintPreview"
        Me.tbBtnPrintPreview.Text = "Print Preview"
        '
        'tbBtnPrint
        '
        Me.tbBtnPrint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbBtnPrint.Name = "tbBtnPrint"
        Me.tbBtnPrint.Text = "&Print"
        '
        'toolStripSeparator
        '
        Me.toolStripSeparator.Name = "toolStripSeparator"
        '
        'ToolStripSplitButton1
        '
        Me.ToolStripSplitButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripSplitButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ThisTeamToolStripMenuItem, Me.AllTeamsToolStripMenuItem})
        Me.ToolStripSplitButton1.Name = "ToolStripSplitButton1"
        Me.ToolStripSplitButton1.Text = "Reports"
        '
        'tbBtnAutoSetRoster
        '
        Me.tbBtnAutoSetRoster.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbBtnAutoSetRoster.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AutoSetThisRosterToolStripMenuItem, Me.AutoSetAllRosterToolStripMenuItem})
        Me.tbBtnAutoSetRoster.Name = "tbBtnAutoSetRoster"
        Me.tbBtnAutoSetRoster.Text = "Auto-Set Active Roster"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        '
        'txtTeamInitials
        '
        Me.txtTeamInitials.ReadOnly = True
        Me.txtTeamInitials.Size = New System.Drawing.Size(50, 25)
        Me.txtTeamInitials.Name = "txtTeamInitials"
        '
        'cboSwitch
        '
        Me.cboSwitch.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSwitch.Size = New System.Drawing.Size(200, 25)
        Me.cboSwitch.Name = "cboSwitch"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Size = New System.Drawing.Size(100, 22)
        Me.ProgressBar1.Name = "ProgressBar1"
        '
        'tbBtnCancel
        '
        Me.tbBtnCancel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbBtnCancel.Enabled = False
        Me.tbBtnCancel.Name = "tbBtnCancel"
        Me.tbBtnCancel.Text = "Cancel"
        '
        'tbTxtAction
        '
        Me.tbTxtAction.ReadOnly = True
        Me.tbTxtAction.Size = New System.Drawing.Size(250, 25)
        Me.tbTxtAction.Name = "tbTxtAction"
        '
        'HelpToolStripButton
        '
        Me.HelpToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.HelpToolStripButton.Name = "HelpToolStripButton"
        Me.HelpToolStripButton.Text = "He&lp"
        '
        'ThisTeamToolStripMenuItem
        '
        Me.ThisTeamToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AllPlayersToolStripMenuItem, Me.ActiveOnlyToolStripMenuItem})
        Me.ThisTeamToolStripMenuItem.Name = "ThisTeamToolStripMenuItem"
        Me.ThisTeamToolStripMenuItem.Text = "This Team"
        '
        'AllPlayersToolStripMenuItem
        '
        Me.AllPlayersToolStripMenuItem.Name = "AllPlayersToolStripMenuItem"
        Me.AllPlayersToolStripMenuItem.Text = "All Players"
        '
        'ActiveOnlyToolStripMenuItem
        '
        Me.ActiveOnlyToolStripMenuItem.Name = "ActiveOnlyToolStripMenuItem"
        Me.ActiveOnlyToolStripMenuItem.Text = "Active Only"
        '
        'AllTeamsToolStripMenuItem
        '
        Me.AllTeamsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AllPlayersToolStripMenuItem1, Me.ActiveOnlyToolStripMenuItem1})
        Me.AllTeamsToolStripMenuItem.Name = "AllTeamsToolStripMenuItem"
        Me.AllTeamsToolStripMenuItem.Text = "All Teams"
        '
        'AllPlayersToolStripMenuItem1
        '
        Me.AllPlayersToolStripMenuItem1.Name = "AllPlayersToolStripMenuItem1"
        Me.AllPlayersToolStripMenuItem1.Text = "All Players"
        '
        'ActiveOnlyToolStripMenuItem1
        '
        Me.ActiveOnlyToolStripMenuItem1.Name = "ActiveOnlyToolStripMenuItem1"
        Me.ActiveOnlyToolStripMenuItem1.Text = "Active Only"
        '
        'AutoSetThisRosterToolStripMenuItem
        '
        Me.AutoSetThisRosterToolStripMenuItem.Name = "AutoSetThisRosterToolStripMenuItem"
        Me.AutoSetThisRosterToolStripMenuItem.Text = "This Team"
        '
        'AutoSetAllRosterToolStripMenuItem
        '
        Me.AutoSetAllRosterToolStripMenuItem.Name = "AutoSetAllRosterToolStripMenuItem"
        Me.AutoSetAllRosterToolStripMenuItem.Text = "All Teams"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.TableLayoutPanel1)
        Me.TabPage1.Controls.Add(Me.ListBox1)
        Me.TabPage1.Controls.Add(Me.ListBox2)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Text = "Rosters"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.WebBrowser1)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Text = "Report"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.TableLayoutPanel9)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Text = "Draft Order"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.TableLayoutPanel4)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Text = "Auto-Draft Log"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 45.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 55.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel7, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel8, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel11, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel3, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.List2, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel32, 2, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.txtNotes, 0, 5)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 6
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.TableLayoutPanel1.SetRowSpan(Me.Panel1, 2)
        Me.TableLayoutPanel1.SetColumnSpan(Me.txtNotes, 3)
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.ColumnCount = 7
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel7.Controls.Add(Me.lblFindPlayer, 0, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.txtSearch, 1, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.cmdSearch, 2, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.cboPos, 3, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.cmdSelectBest, 4, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.btnEdit, 5, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.cmdDisplay, 6, 0)
        Me.TableLayoutPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 1
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel7.Margin = New System.Windows.Forms.Padding(0)
        '
        'lblFindPlayer
        '
        Me.lblFindPlayer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblFindPlayer.AutoSize = True
        Me.lblFindPlayer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblFindPlayer.Name = "lblFindPlayer"
        Me.lblFindPlayer.TabIndex = 0
        Me.lblFindPlayer.Text = "Find:"
        '
        'txtSearch
        '
        Me.txtSearch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.TabIndex = 1
        '
        'cmdSearch
        '
        Me.cmdSearch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmdSearch.Name = "cmdSearch"
        Me.cmdSearch.TabIndex = 2
        Me.cmdSearch.Text = "Search"
        '
        'cboPos
        '
        Me.cboPos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboPos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPos.FormattingEnabled = True
        Me.cboPos.Items.AddRange(New Object() {"All", "P", "C", "1B", "2B", "3B", "SS", "LF", "CF", "RF"})
        Me.cboPos.Name = "cboPos"
        Me.cboPos.TabIndex = 3
        '
        'cmdSelectBest
        '
        Me.cmdSelectBest.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmdSelectBest.Name = "cmdSelectBest"
        Me.cmdSelectBest.TabIndex = 4
        Me.cmdSelectBest.Text = "Draft Best"
        '
        'btnEdit
        '
        Me.btnEdit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.TabIndex = 5
        Me.btnEdit.Text = "Edit"
        '
        'cmdDisplay
        '
        Me.cmdDisplay.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmdDisplay.Name = "cmdDisplay"
        Me.cmdDisplay.TabIndex = 6
        Me.cmdDisplay.Text = "Display"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 13
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.69!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.69!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.69!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.69!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.69!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.69!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.69!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.69!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.69!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.69!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.69!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.69!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.69!))
        Me.TableLayoutPanel2.Controls.Add(Me.btnA, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnB, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnC, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnD, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnE, 4, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnF, 5, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnG, 6, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnH, 7, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnI, 8, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnJ, 9, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnKL, 10, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnL, 11, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnM, 12, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnN, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.btnO, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.btnPL, 2, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.btnQ, 3, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.btnR, 4, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.btnS, 5, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.btnT, 6, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.btnU, 7, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.btnV, 8, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.btnW, 9, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.btnX, 10, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.btnY, 11, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.btnZ, 12, 1)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(0)
        '
        'btnA
        '
        Me.btnA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnA.Margin = New System.Windows.Forms.Padding(1)
        Me.btnA.Name = "btnA"
        Me.btnA.Tag = "1"
        Me.btnA.TabIndex = 7
        Me.btnA.Text = "A"
        '
        'btnB
        '
        Me.btnB.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnB.Margin = New System.Windows.Forms.Padding(1)
        Me.btnB.Name = "btnB"
        Me.btnB.Tag = "2"
        Me.btnB.TabIndex = 8
        Me.btnB.Text = "B"
        '
        'btnC
        '
        Me.btnC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnC.Margin = New System.Windows.Forms.Padding(1)
        Me.btnC.Name = "btnC"
        Me.btnC.Tag = "3"
        Me.btnC.TabIndex = 9
        Me.btnC.Text = "C"
        '
        'btnD
        '
        Me.btnD.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnD.Margin = New System.Windows.Forms.Padding(1)
        Me.btnD.Name = "btnD"
        Me.btnD.Tag = "4"
        Me.btnD.TabIndex = 10
        Me.btnD.Text = "D"
        '
        'btnE
        '
        Me.btnE.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnE.Margin = New System.Windows.Forms.Padding(1)
        Me.btnE.Name = "btnE"
        Me.btnE.Tag = "5"
        Me.btnE.TabIndex = 11
        Me.btnE.Text = "E"
        '
        'btnF
        '
        Me.btnF.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnF.Margin = New System.Windows.Forms.Padding(1)
        Me.btnF.Name = "btnF"
        Me.btnF.Tag = "6"
        Me.btnF.TabIndex = 12
        Me.btnF.Text = "F"
        '
        'btnG
        '
        Me.btnG.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnG.Margin = New System.Windows.Forms.Padding(1)
        Me.btnG.Name = "btnG"
        Me.btnG.Tag = "7"
        Me.btnG.TabIndex = 13
        Me.btnG.Text = "G"
        '
        'btnH
        '
        Me.btnH.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnH.Margin = New System.Windows.Forms.Padding(1)
        Me.btnH.Name = "btnH"
        Me.btnH.Tag = "8"
        Me.btnH.TabIndex = 14
        Me.btnH.Text = "H"
        '
        'btnI
        '
        Me.btnI.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnI.Margin = New System.Windows.Forms.Padding(1)
        Me.btnI.Name = "btnI"
        Me.btnI.Tag = "9"
        Me.btnI.TabIndex = 15
        Me.btnI.Text = "I"
        '
        'btnJ
        '
        Me.btnJ.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnJ.Margin = New System.Windows.Forms.Padding(1)
        Me.btnJ.Name = "btnJ"
        Me.btnJ.Tag = "10"
        Me.btnJ.TabIndex = 16
        Me.btnJ.Text = "J"
        '
        'btnKL
        '
        Me.btnKL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnKL.Margin = New System.Windows.Forms.Padding(1)
        Me.btnKL.Name = "btnKL"
        Me.btnKL.Tag = "11"
        Me.btnKL.TabIndex = 17
        Me.btnKL.Text = "K"
        '
        'btnL
        '
        Me.btnL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnL.Margin = New System.Windows.Forms.Padding(1)
        Me.btnL.Name = "btnL"
        Me.btnL.Tag = "12"
        Me.btnL.TabIndex = 18
        Me.btnL.Text = "L"
        '
        'btnM
        '
        Me.btnM.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnM.Margin = New System.Windows.Forms.Padding(1)
        Me.btnM.Name = "btnM"
        Me.btnM.Tag = "13"
        Me.btnM.TabIndex = 19
        Me.btnM.Text = "M"
        '
        'btnN
        '
        Me.btnN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnN.Margin = New System.Windows.Forms.Padding(1)
        Me.btnN.Name = "btnN"
        Me.btnN.Tag = "14"
        Me.btnN.TabIndex = 20
        Me.btnN.Text = "N"
        '
        'btnO
        '
        Me.btnO.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnO.Margin = New System.Windows.Forms.Padding(1)
        Me.btnO.Name = "btnO"
        Me.btnO.Tag = "15"
        Me.btnO.TabIndex = 21
        Me.btnO.Text = "O"
        '
        'btnPL
        '
        Me.btnPL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnPL.Margin = New System.Windows.Forms.Padding(1)
        Me.btnPL.Name = "btnPL"
        Me.btnPL.Tag = "16"
        Me.btnPL.TabIndex = 22
        Me.btnPL.Text = "P"
        '
        'btnQ
        '
        Me.btnQ.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnQ.Margin = New System.Windows.Forms.Padding(1)
        Me.btnQ.Name = "btnQ"
        Me.btnQ.Tag = "17"
        Me.btnQ.TabIndex = 23
        Me.btnQ.Text = "Q"
        '
        'btnR
        '
        Me.btnR.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnR.Margin = New System.Windows.Forms.Padding(1)
        Me.btnR.Name = "btnR"
        Me.btnR.Tag = "18"
        Me.btnR.TabIndex = 24
        Me.btnR.Text = "R"
        '
        'btnS
        '
        Me.btnS.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnS.Margin = New System.Windows.Forms.Padding(1)
        Me.btnS.Name = "btnS"
        Me.btnS.Tag = "19"
        Me.btnS.TabIndex = 25
        Me.btnS.Text = "S"
        '
        'btnT
        '
        Me.btnT.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnT.Margin = New System.Windows.Forms.Padding(1)
        Me.btnT.Name = "btnT"
        Me.btnT.Tag = "20"
        Me.btnT.TabIndex = 26
        Me.btnT.Text = "T"
        '
        'btnU
        '
        Me.btnU.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnU.Margin = New System.Windows.Forms.Padding(1)
        Me.btnU.Name = "btnU"
        Me.btnU.Tag = "21"
        Me.btnU.TabIndex = 27
        Me.btnU.Text = "U"
        '
        'btnV
        '
        Me.btnV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnV.Margin = New System.Windows.Forms.Padding(1)
        Me.btnV.Name = "btnV"
        Me.btnV.Tag = "22"
        Me.btnV.TabIndex = 28
        Me.btnV.Text = "V"
        '
        'btnW
        '
        Me.btnW.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnW.Margin = New System.Windows.Forms.Padding(1)
        Me.btnW.Name = "btnW"
        Me.btnW.Tag = "23"
        Me.btnW.TabIndex = 29
        Me.btnW.Text = "W"
        '
        'btnX
        '
        Me.btnX.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnX.Margin = New System.Windows.Forms.Padding(1)
        Me.btnX.Name = "btnX"
        Me.btnX.Tag = "24"
        Me.btnX.TabIndex = 30
        Me.btnX.Text = "X"
        '
        'btnY
        '
        Me.btnY.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnY.Margin = New System.Windows.Forms.Padding(1)
        Me.btnY.Name = "btnY"
        Me.btnY.Tag = "25"
        Me.btnY.TabIndex = 31
        Me.btnY.Text = "Y"
        '
        'btnZ
        '
        Me.btnZ.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnZ.Margin = New System.Windows.Forms.Padding(1)
        Me.btnZ.Name = "btnZ"
        Me.btnZ.Tag = "26"
        Me.btnZ.TabIndex = 32
        Me.btnZ.Text = "Z"
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 33
        Me.Label1.Text = "Player"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.List1)
        Me.Panel1.Controls.Add(Me.VScroll1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Name = "Panel1"
        '
        'List1
        '
        Me.List1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.List1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.List1.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.List1.FormattingEnabled = True
        Me.List1.IntegralHeight = False
        Me.List1.ItemHeight = 16
        Me.List1.Name = "List1"
        Me.List1.TabIndex = 34
        '
        'VScroll1
        '
        Me.VScroll1.LargeChange = 15
        Me.VScroll1.Dock = System.Windows.Forms.DockStyle.Right
        Me.VScroll1.Minimum = 1
        Me.VScroll1.Value = 1
        Me.VScroll1.Name = "VScroll1"
        Me.VScroll1.TabIndex = 35
        '
        'ListBox1
        '
        Me.ListBox1.Visible = False
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.TabIndex = 36
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.cmdAdd, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.cmdRemove, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.cmdTrade, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.cboTrade, 0, 3)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 5
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        '
        'cmdAdd
        '
        Me.cmdAdd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.TabIndex = 37
        Me.cmdAdd.Text = "Add >>"
        '
        'cmdRemove
        '
        Me.cmdRemove.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmdRemove.Name = "cmdRemove"
        Me.cmdRemove.TabIndex = 38
        Me.cmdRemove.Text = "<< Remove"
        '
        'cmdTrade
        '
        Me.cmdTrade.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmdTrade.Name = "cmdTrade"
        Me.cmdTrade.TabIndex = 39
        Me.cmdTrade.Text = "Trade To >>"
        '
        'cboTrade
        '
        Me.cboTrade.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboTrade.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTrade.FormattingEnabled = True
        Me.cboTrade.Name = "cboTrade"
        Me.cboTrade.TabIndex = 40
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.ColumnCount = 2
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel8.Controls.Add(Me.lblCurrentTeam, 0, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.lblTeam, 1, 0)
        Me.TableLayoutPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RowCount = 1
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel8.Margin = New System.Windows.Forms.Padding(0)
        '
        'lblCurrentTeam
        '
        Me.lblCurrentTeam.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCurrentTeam.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCurrentTeam.Name = "lblCurrentTeam"
        Me.lblCurrentTeam.TabIndex = 41
        Me.lblCurrentTeam.Text = ""
        '
        'lblTeam
        '
        Me.lblTeam.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTeam.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTeam.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblTeam.Name = "lblTeam"
        Me.lblTeam.TabIndex = 42
        Me.lblTeam.Text = ""
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 43
        Me.Label2.Text = "Player"
        '
        'List2
        '
        Me.List2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.List2.CheckOnClick = True
        Me.List2.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.List2.FormattingEnabled = True
        Me.List2.IntegralHeight = False
        Me.List2.Name = "List2"
        Me.List2.TabIndex = 44
        '
        'ListBox2
        '
        Me.ListBox2.Visible = False
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.TabIndex = 45
        '
        'TableLayoutPanel11
        '
        Me.TableLayoutPanel11.ColumnCount = 5
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel11.Controls.Add(Me.btnDisplayAll, 0, 0)
        Me.TableLayoutPanel11.Controls.Add(Me.btnDisplayP, 1, 0)
        Me.TableLayoutPanel11.Controls.Add(Me.btnDisplayC, 2, 0)
        Me.TableLayoutPanel11.Controls.Add(Me.btnDisplayIF, 3, 0)
        Me.TableLayoutPanel11.Controls.Add(Me.btnDisplayOF, 4, 0)
        Me.TableLayoutPanel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel11.Name = "TableLayoutPanel11"
        Me.TableLayoutPanel11.RowCount = 1
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        '
        'btnDisplayAll
        '
        Me.btnDisplayAll.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnDisplayAll.Name = "btnDisplayAll"
        Me.btnDisplayAll.Tag = "0"
        Me.btnDisplayAll.TabIndex = 46
        Me.btnDisplayAll.Text = "All"
        '
        'btnDisplayP
        '
        Me.btnDisplayP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnDisplayP.Name = "btnDisplayP"
        Me.btnDisplayP.Tag = "1"
        Me.btnDisplayP.TabIndex = 47
        Me.btnDisplayP.Text = "P"
        '
        'btnDisplayC
        '
        Me.btnDisplayC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnDisplayC.Name = "btnDisplayC"
        Me.btnDisplayC.Tag = "2"
        Me.btnDisplayC.TabIndex = 48
        Me.btnDisplayC.Text = "C"
        '
        'btnDisplayIF
        '
        Me.btnDisplayIF.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnDisplayIF.Name = "btnDisplayIF"
        Me.btnDisplayIF.Tag = "3"
        Me.btnDisplayIF.TabIndex = 49
        Me.btnDisplayIF.Text = "IF"
        '
        'btnDisplayOF
        '
        Me.btnDisplayOF.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnDisplayOF.Name = "btnDisplayOF"
        Me.btnDisplayOF.Tag = "7"
        Me.btnDisplayOF.TabIndex = 50
        Me.btnDisplayOF.Text = "OF"
        '
        'TableLayoutPanel32
        '
        Me.TableLayoutPanel32.ColumnCount = 5
        Me.TableLayoutPanel32.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel32.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel32.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel32.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel32.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel32.Controls.Add(Me.lblVCountPitchers, 0, 0)
        Me.TableLayoutPanel32.Controls.Add(Me.lblVCountCatchers, 1, 0)
        Me.TableLayoutPanel32.Controls.Add(Me.lblVCountIF, 2, 0)
        Me.TableLayoutPanel32.Controls.Add(Me.lblVCountOF, 3, 0)
        Me.TableLayoutPanel32.Controls.Add(Me.lblVCountTotal, 4, 0)
        Me.TableLayoutPanel32.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel32.Name = "TableLayoutPanel32"
        Me.TableLayoutPanel32.RowCount = 1
        Me.TableLayoutPanel32.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel32.Margin = New System.Windows.Forms.Padding(0)
        '
        'lblVCountPitchers
        '
        Me.lblVCountPitchers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblVCountPitchers.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblVCountPitchers.Name = "lblVCountPitchers"
        Me.lblVCountPitchers.TabIndex = 51
        Me.lblVCountPitchers.Text = ""
        '
        'lblVCountCatchers
        '
        Me.lblVCountCatchers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblVCountCatchers.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblVCountCatchers.Name = "lblVCountCatchers"
        Me.lblVCountCatchers.TabIndex = 52
        Me.lblVCountCatchers.Text = ""
        '
        'lblVCountIF
        '
        Me.lblVCountIF.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblVCountIF.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblVCountIF.Name = "lblVCountIF"
        Me.lblVCountIF.TabIndex = 53
        Me.lblVCountIF.Text = ""
        '
        'lblVCountOF
        '
        Me.lblVCountOF.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblVCountOF.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblVCountOF.Name = "lblVCountOF"
        Me.lblVCountOF.TabIndex = 54
        Me.lblVCountOF.Text = ""
        '
        'lblVCountTotal
        '
        Me.lblVCountTotal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblVCountTotal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblVCountTotal.Name = "lblVCountTotal"
        Me.lblVCountTotal.TabIndex = 55
        Me.lblVCountTotal.Text = ""
        '
        'txtNotes
        '
        Me.txtNotes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNotes.Multiline = True
        Me.txtNotes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.TabIndex = 56
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.TabIndex = 57
        '
        'TableLayoutPanel9
        '
        Me.TableLayoutPanel9.ColumnCount = 4
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 170.0!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 34.0!))
        Me.TableLayoutPanel9.Controls.Add(Me.TableLayoutPanel12, 0, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.HScrollBar1, 0, 1)
        Me.TableLayoutPanel9.Controls.Add(Me.Label3, 0, 2)
        Me.TableLayoutPanel9.Controls.Add(Me.Label8, 2, 2)
        Me.TableLayoutPanel9.Controls.Add(Me.Label9, 3, 2)
        Me.TableLayoutPanel9.Controls.Add(Me.lstDraftOrder, 0, 3)
        Me.TableLayoutPanel9.Controls.Add(Me.TableLayoutPanel10, 1, 3)
        Me.TableLayoutPanel9.Controls.Add(Me.lstDraftTeams, 2, 3)
        Me.TableLayoutPanel9.Controls.Add(Me.lstDraftManual, 3, 3)
        Me.TableLayoutPanel9.Controls.Add(Me.btnDraftManualAdd, 3, 4)
        Me.TableLayoutPanel9.Controls.Add(Me.btnDraftManualRemove, 3, 5)
        Me.TableLayoutPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel9.Name = "TableLayoutPanel9"
        Me.TableLayoutPanel9.RowCount = 6
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.TableLayoutPanel9.SetColumnSpan(Me.TableLayoutPanel12, 4)
        Me.TableLayoutPanel9.SetColumnSpan(Me.HScrollBar1, 4)
        Me.TableLayoutPanel9.SetRowSpan(Me.lstDraftOrder, 3)
        Me.TableLayoutPanel9.SetRowSpan(Me.TableLayoutPanel10, 3)
        Me.TableLayoutPanel9.SetRowSpan(Me.lstDraftTeams, 3)
        '
        'TableLayoutPanel12
        '
        Me.TableLayoutPanel12.ColumnCount = 5
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel12.Controls.Add(Me.btnPrevFirst, 0, 0)
        Me.TableLayoutPanel12.Controls.Add(Me.btnPrev, 1, 0)
        Me.TableLayoutPanel12.Controls.Add(Me.lblRecord, 2, 0)
        Me.TableLayoutPanel12.Controls.Add(Me.btnNext, 3, 0)
        Me.TableLayoutPanel12.Controls.Add(Me.btnNextLast, 4, 0)
        Me.TableLayoutPanel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel12.Name = "TableLayoutPanel12"
        Me.TableLayoutPanel12.RowCount = 1
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel12.Margin = New System.Windows.Forms.Padding(0)
        '
        'btnPrevFirst
        '
        Me.btnPrevFirst.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnPrevFirst.Name = "btnPrevFirst"
        Me.btnPrevFirst.Tag = "-100"
        Me.btnPrevFirst.TabIndex = 58
        Me.btnPrevFirst.Text = "|<"
        '
        'btnPrev
        '
        Me.btnPrev.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnPrev.Name = "btnPrev"
        Me.btnPrev.Tag = "-1"
        Me.btnPrev.TabIndex = 59
        Me.btnPrev.Text = "<"
        '
        'lblRecord
        '
        Me.lblRecord.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRecord.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblRecord.Name = "lblRecord"
        Me.lblRecord.TabIndex = 60
        Me.lblRecord.Text = "Round 1"
        '
        'btnNext
        '
        Me.btnNext.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Tag = "1"
        Me.btnNext.TabIndex = 61
        Me.btnNext.Text = ">"
        '
        'btnNextLast
        '
        Me.btnNextLast.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnNextLast.Name = "btnNextLast"
        Me.btnNextLast.Tag = "100"
        Me.btnNextLast.TabIndex = 62
        Me.btnNextLast.Text = ">|"
        '
        'HScrollBar1
        '
        Me.HScrollBar1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HScrollBar1.LargeChange = 1
        Me.HScrollBar1.Maximum = 100
        Me.HScrollBar1.Minimum = 1
        Me.HScrollBar1.Value = 1
        Me.HScrollBar1.Name = "HScrollBar1"
        Me.HScrollBar1.TabIndex = 63
        '
        'Label3
        '
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 64
        Me.Label3.Text = "Draft Order (this round)"
        '
        'Label8
        '
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 65
        Me.Label8.Text = "Teams"
        '
        'Label9
        '
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 66
        Me.Label9.Text = "Manual Draft Teams"
        '
        'lstDraftOrder
        '
        Me.lstDraftOrder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstDraftOrder.FormattingEnabled = True
        Me.lstDraftOrder.IntegralHeight = False
        Me.lstDraftOrder.Name = "lstDraftOrder"
        Me.lstDraftOrder.TabIndex = 67
        '
        'lstDraftTeams
        '
        Me.lstDraftTeams.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstDraftTeams.FormattingEnabled = True
        Me.lstDraftTeams.IntegralHeight = False
        Me.lstDraftTeams.Name = "lstDraftTeams"
        Me.lstDraftTeams.TabIndex = 68
        '
        'lstDraftManual
        '
        Me.lstDraftManual.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstDraftManual.FormattingEnabled = True
        Me.lstDraftManual.IntegralHeight = False
        Me.lstDraftManual.Name = "lstDraftManual"
        Me.lstDraftManual.TabIndex = 69
        '
        'btnDraftManualAdd
        '
        Me.btnDraftManualAdd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnDraftManualAdd.Name = "btnDraftManualAdd"
        Me.btnDraftManualAdd.TabIndex = 70
        Me.btnDraftManualAdd.Text = "Add Team to Manual List"
        '
        'btnDraftManualRemove
        '
        Me.btnDraftManualRemove.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnDraftManualRemove.Name = "btnDraftManualRemove"
        Me.btnDraftManualRemove.TabIndex = 71
        Me.btnDraftManualRemove.Text = "Remove Team from Manual List"
        '
        'TableLayoutPanel10
        '
        Me.TableLayoutPanel10.ColumnCount = 1
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel10.Controls.Add(Me.btnAdd, 0, 0)
        Me.TableLayoutPanel10.Controls.Add(Me.btnInsert, 0, 1)
        Me.TableLayoutPanel10.Controls.Add(Me.btnRemove, 0, 2)
        Me.TableLayoutPanel10.Controls.Add(Me.btnClearRound, 0, 3)
        Me.TableLayoutPanel10.Controls.Add(Me.btnClearAllRounds, 0, 4)
        Me.TableLayoutPanel10.Controls.Add(Me.btnAutoSetupDraftOrder, 0, 5)
        Me.TableLayoutPanel10.Controls.Add(Me.Label14, 0, 6)
        Me.TableLayoutPanel10.Controls.Add(Me.numRounds, 0, 7)
        Me.TableLayoutPanel10.Controls.Add(Me.chkSerpentine, 0, 8)
        Me.TableLayoutPanel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel10.Name = "TableLayoutPanel10"
        Me.TableLayoutPanel10.RowCount = 10
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        '
        'btnAdd
        '
        Me.btnAdd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.TabIndex = 72
        Me.btnAdd.Text = "<< Add"
        '
        'btnInsert
        '
        Me.btnInsert.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnInsert.Name = "btnInsert"
        Me.btnInsert.TabIndex = 73
        Me.btnInsert.Text = "<< Insert"
        '
        'btnRemove
        '
        Me.btnRemove.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.TabIndex = 74
        Me.btnRemove.Text = "Remove"
        '
        'btnClearRound
        '
        Me.btnClearRound.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnClearRound.Name = "btnClearRound"
        Me.btnClearRound.TabIndex = 75
        Me.btnClearRound.Text = "Clear Round"
        '
        'btnClearAllRounds
        '
        Me.btnClearAllRounds.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnClearAllRounds.Name = "btnClearAllRounds"
        Me.btnClearAllRounds.TabIndex = 76
        Me.btnClearAllRounds.Text = "Clear All Rounds"
        '
        'btnAutoSetupDraftOrder
        '
        Me.btnAutoSetupDraftOrder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAutoSetupDraftOrder.Name = "btnAutoSetupDraftOrder"
        Me.btnAutoSetupDraftOrder.TabIndex = 77
        Me.btnAutoSetupDraftOrder.Text = "Auto-Setup Rounds"
        '
        'Label14
        '
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label14.Name = "Label14"
        Me.Label14.TabIndex = 78
        Me.Label14.Text = "Number of Rounds"
        '
        'numRounds
        '
        Me.numRounds.Dock = System.Windows.Forms.DockStyle.Fill
        Me.numRounds.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.numRounds.Name = "numRounds"
        Me.numRounds.TabIndex = 79
        '
        'chkSerpentine
        '
        Me.chkSerpentine.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkSerpentine.Name = "chkSerpentine"
        Me.chkSerpentine.TabIndex = 80
        Me.chkSerpentine.Text = "Serpentine"
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 1
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.TableLayoutPanel5, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.TableLayoutPanel6, 0, 1)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 2
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 3
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.Label15, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.numBestAvailableTil, 1, 0)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 1
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.Margin = New System.Windows.Forms.Padding(0)
        '
        'Label15
        '
        Me.Label15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label15.AutoSize = True
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label15.Name = "Label15"
        Me.Label15.TabIndex = 81
        Me.Label15.Text = "Take the best available player through round"
        '
        'numBestAvailableTil
        '
        Me.numBestAvailableTil.Dock = System.Windows.Forms.DockStyle.Fill
        Me.numBestAvailableTil.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.numBestAvailableTil.Name = "numBestAvailableTil"
        Me.numBestAvailableTil.TabIndex = 82
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.ColumnCount = 2
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel6.Controls.Add(Me.txtSelection, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.TextBox1, 1, 0)
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 1
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        '
        'txtSelection
        '
        Me.txtSelection.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSelection.Multiline = True
        Me.txtSelection.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtSelection.Name = "txtSelection"
        Me.txtSelection.TabIndex = 83
        '
        'TextBox1
        '
        Me.TextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox1.Multiline = True
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.TabIndex = 84
        '
        'frmDraft
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1200, 760)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Menu = Me.MainMenu1
        Me.Name = "frmDraft"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Team Management / Draft"
        CType(Me.numRounds, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numBestAvailableTil, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel10.ResumeLayout(False)
        Me.TableLayoutPanel10.PerformLayout()
        Me.TableLayoutPanel12.ResumeLayout(False)
        Me.TableLayoutPanel9.ResumeLayout(False)
        Me.TableLayoutPanel9.PerformLayout()
        Me.TableLayoutPanel32.ResumeLayout(False)
        Me.TableLayoutPanel11.ResumeLayout(False)
        Me.TableLayoutPanel8.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.TableLayoutPanel7.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
