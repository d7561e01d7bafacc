Partial Class frmSettings
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tbBtnExit = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnHelp = New System.Windows.Forms.ToolStripButton()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblLeague = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.txtMessage = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel34 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblHomeTeam = New System.Windows.Forms.Label()
        Me.numInnings = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.numInningsDoubleHeader = New System.Windows.Forms.NumericUpDown()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.numRosterSize = New System.Windows.Forms.NumericUpDown()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.chkUseDH = New System.Windows.Forms.CheckBox()
        Me.chkUseExtraInningsRunnerOn2nd = New System.Windows.Forms.CheckBox()
        Me.chkUse3BatterMinimum = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.rdoEndurance = New System.Windows.Forms.RadioButton()
        Me.rdoPitchCount = New System.Windows.Forms.RadioButton()
        Me.TableLayoutPanel36 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.lstTeams = New System.Windows.Forms.CheckedListBox()
        Me.TableLayoutPanel37 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnSelectAll = New System.Windows.Forms.Button()
        Me.btnSelectNone = New System.Windows.Forms.Button()
        Me.btnTransfer = New System.Windows.Forms.Button()
        Me.numRosterSize2 = New System.Windows.Forms.NumericUpDown()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.chkUseDH2 = New System.Windows.Forms.CheckBox()
        Me.numInnings2 = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.chkUseExtraInningsRunnerOn2nd2 = New System.Windows.Forms.CheckBox()
        Me.numInningsDoubleHeader2 = New System.Windows.Forms.NumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.chkUse3BatterMinimum2 = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.rdoEndurance2 = New System.Windows.Forms.RadioButton()
        Me.rdoPitchCount2 = New System.Windows.Forms.RadioButton()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel38 = New System.Windows.Forms.TableLayoutPanel()
        Me.chkCompileImmediately = New System.Windows.Forms.CheckBox()
        Me.chkDeleteAfterCompile = New System.Windows.Forms.CheckBox()
        Me.chkAutPlace = New System.Windows.Forms.CheckBox()
        Me.chkHold = New System.Windows.Forms.CheckBox()
        Me.chkFirstNames = New System.Windows.Forms.CheckBox()
        Me.chkDisplayFielder = New System.Windows.Forms.CheckBox()
        Me.chkDisplayPitcher = New System.Windows.Forms.CheckBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.rdoPitcherCenter = New System.Windows.Forms.RadioButton()
        Me.rdoPitcherRight = New System.Windows.Forms.RadioButton()
        Me.chkUseScheduleLineups = New System.Windows.Forms.CheckBox()
        Me.chkManualDiceRoll = New System.Windows.Forms.CheckBox()
        Me.chkDisplayResultOnWinner = New System.Windows.Forms.CheckBox()
        Me.chkInjuries = New System.Windows.Forms.CheckBox()
        Me.chkUseAsPlayedSchedule = New System.Windows.Forms.CheckBox()
        Me.chkUseWeatherOuts = New System.Windows.Forms.CheckBox()
        Me.chkBallStrike = New System.Windows.Forms.CheckBox()
        Me.chkUseAutoPlayGraphics = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel()
        Me.numFbBrkBonus = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel51 = New System.Windows.Forms.TableLayoutPanel()
        Me.chkDeadBallEra = New System.Windows.Forms.CheckBox()
        Me.numDeadBallEraRun = New System.Windows.Forms.NumericUpDown()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel53 = New System.Windows.Forms.TableLayoutPanel()
        Me.chkUsePitcherOverageRules = New System.Windows.Forms.CheckBox()
        Me.numOverusage = New System.Windows.Forms.NumericUpDown()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel39 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnSaveSettings = New System.Windows.Forms.Button()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel31 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.numPBPDelayNormal = New System.Windows.Forms.NumericUpDown()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.numPBPDelayAutoPlay = New System.Windows.Forms.NumericUpDown()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.numPBPDelaySchedule = New System.Windows.Forms.NumericUpDown()
        Me.TableLayoutPanel10 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.lblFont = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel50 = New System.Windows.Forms.TableLayoutPanel()
        Me.rdoPBPHighlightYes = New System.Windows.Forms.RadioButton()
        Me.rdoPBPHighlightNo = New System.Windows.Forms.RadioButton()
        Me.TableLayoutPanel9 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnSaveSettings2 = New System.Windows.Forms.Button()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel11 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.numWildCardLg1 = New System.Windows.Forms.NumericUpDown()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.numWildCardLg2 = New System.Windows.Forms.NumericUpDown()
        Me.TableLayoutPanel13 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnSaveSettings3 = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.ToolStrip1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TableLayoutPanel34.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.numInnings, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numInningsDoubleHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numRosterSize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TableLayoutPanel36.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.TableLayoutPanel37.SuspendLayout()
        CType(Me.numRosterSize2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numInnings2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numInningsDoubleHeader2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TableLayoutPanel38.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        CType(Me.numFbBrkBonus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel51.SuspendLayout()
        CType(Me.numDeadBallEraRun, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel53.SuspendLayout()
        CType(Me.numOverusage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel39.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TableLayoutPanel8.SuspendLayout()
        Me.TableLayoutPanel31.SuspendLayout()
        CType(Me.numPBPDelayNormal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numPBPDelayAutoPlay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numPBPDelaySchedule, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel10.SuspendLayout()
        Me.TableLayoutPanel50.SuspendLayout()
        Me.TableLayoutPanel9.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TableLayoutPanel11.SuspendLayout()
        CType(Me.numWildCardLg1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numWildCardLg2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel13.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tbBtnExit, Me.tbBtnHelp})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(760, 25)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tbBtnExit
        '
        Me.tbBtnExit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbBtnExit.Name = "tbBtnExit"
        Me.tbBtnExit.Text = "Exit"
        Me.tbBtnExit.ToolTipText = "Save team options and close"
        '
        'tbBtnHelp
        '
        Me.tbBtnHelp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbBtnHelp.Name = "tbBtnHelp"
        Me.tbBtnHelp.Text = "Help"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.lblLeague, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.TabControl1, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.txtMessage, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel34, 0, 3)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 4
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'lblLeague
        '
        Me.lblLeague.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLeague.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLeague.Name = "lblLeague"
        Me.lblLeague.TabIndex = 0
        Me.lblLeague.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.TabIndex = 1
        '
        'txtMessage
        '
        Me.txtMessage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.ReadOnly = True
        Me.txtMessage.TabIndex = 2
        '
        'TableLayoutPanel34
        '
        Me.TableLayoutPanel34.ColumnCount = 2
        Me.TableLayoutPanel34.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel34.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel34.Controls.Add(Me.btnOK, 1, 0)
        Me.TableLayoutPanel34.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel34.Name = "TableLayoutPanel34"
        Me.TableLayoutPanel34.RowCount = 1
        Me.TableLayoutPanel34.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel34.TabIndex = 3
        '
        'btnOK
        '
        Me.btnOK.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnOK.Name = "btnOK"
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "OK"
        Me.ToolTip1.SetToolTip(Me.btnOK, "Save team options and close")
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.TableLayoutPanel1)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Team Options"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.lblHomeTeam, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.numInnings, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.numInningsDoubleHeader, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label8, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.numRosterSize, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label23, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.chkUseDH, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.chkUseExtraInningsRunnerOn2nd, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.chkUse3BatterMinimum, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox1, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel36, 0, 8)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 10
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'lblHomeTeam
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.lblHomeTeam, 2)
        Me.lblHomeTeam.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblHomeTeam.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHomeTeam.Name = "lblHomeTeam"
        Me.lblHomeTeam.TabIndex = 0
        Me.lblHomeTeam.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'numInnings
        '
        Me.numInnings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.numInnings.Name = "numInnings"
        Me.numInnings.TabIndex = 1
        Me.numInnings.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Innings"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'numInningsDoubleHeader
        '
        Me.numInningsDoubleHeader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.numInningsDoubleHeader.Name = "numInningsDoubleHeader"
        Me.numInningsDoubleHeader.TabIndex = 3
        Me.numInningsDoubleHeader.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label8
        '
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "Double-Header Innings"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'numRosterSize
        '
        Me.numRosterSize.Dock = System.Windows.Forms.DockStyle.Fill
        Me.numRosterSize.Name = "numRosterSize"
        Me.numRosterSize.TabIndex = 5
        Me.numRosterSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label23
        '
        Me.Label23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label23.Name = "Label23"
        Me.Label23.TabIndex = 6
        Me.Label23.Text = "Roster Size"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkUseDH
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.chkUseDH, 2)
        Me.chkUseDH.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkUseDH.Name = "chkUseDH"
        Me.chkUseDH.TabIndex = 7
        Me.chkUseDH.Text = "Use DH?"
        Me.chkUseDH.UseVisualStyleBackColor = True
        '
        'chkUseExtraInningsRunnerOn2nd
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.chkUseExtraInningsRunnerOn2nd, 2)
        Me.chkUseExtraInningsRunnerOn2nd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkUseExtraInningsRunnerOn2nd.Name = "chkUseExtraInningsRunnerOn2nd"
        Me.chkUseExtraInningsRunnerOn2nd.TabIndex = 8
        Me.chkUseExtraInningsRunnerOn2nd.Text = "Extra Innings Start with Runner on 2nd"
        Me.chkUseExtraInningsRunnerOn2nd.UseVisualStyleBackColor = True
        '
        'chkUse3BatterMinimum
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.chkUse3BatterMinimum, 2)
        Me.chkUse3BatterMinimum.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkUse3BatterMinimum.Name = "chkUse3BatterMinimum"
        Me.chkUse3BatterMinimum.TabIndex = 9
        Me.chkUse3BatterMinimum.Text = "Pitchers Must Face Min 3 Batters"
        Me.ToolTip1.SetToolTip(Me.chkUse3BatterMinimum, "Pitchers must face a minimum of 3 batters or pitch to the end of the half-inning")
        Me.chkUse3BatterMinimum.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.GroupBox1, 2)
        Me.GroupBox1.Controls.Add(Me.TableLayoutPanel3)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabIndex = 10
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Fatigue System"
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.rdoEndurance, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.rdoPitchCount, 1, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.TabIndex = 0
        '
        'rdoEndurance
        '
        Me.rdoEndurance.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rdoEndurance.Name = "rdoEndurance"
        Me.rdoEndurance.TabIndex = 0
        Me.rdoEndurance.TabStop = True
        Me.rdoEndurance.Text = "Endurance"
        Me.rdoEndurance.UseVisualStyleBackColor = True
        '
        'rdoPitchCount
        '
        Me.rdoPitchCount.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rdoPitchCount.Name = "rdoPitchCount"
        Me.rdoPitchCount.TabIndex = 1
        Me.rdoPitchCount.TabStop = True
        Me.rdoPitchCount.Text = "Pitch Count"
        Me.rdoPitchCount.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel36
        '
        Me.TableLayoutPanel36.ColumnCount = 2
        Me.TableLayoutPanel1.SetColumnSpan(Me.TableLayoutPanel36, 2)
        Me.TableLayoutPanel36.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel36.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel36.Controls.Add(Me.btnSave, 0, 0)
        Me.TableLayoutPanel36.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel36.Name = "TableLayoutPanel36"
        Me.TableLayoutPanel36.RowCount = 1
        Me.TableLayoutPanel36.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel36.TabIndex = 11
        '
        'btnSave
        '
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSave.Name = "btnSave"
        Me.btnSave.TabIndex = 0
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.TableLayoutPanel4)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Transfer Options"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 4
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 60.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.lstTeams, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.TableLayoutPanel37, 3, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.numRosterSize2, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.Label24, 1, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.chkUseDH2, 2, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.numInnings2, 0, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.Label2, 1, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.chkUseExtraInningsRunnerOn2nd2, 2, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.numInningsDoubleHeader2, 0, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.Label7, 1, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.chkUse3BatterMinimum2, 2, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.GroupBox2, 0, 4)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 5
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel4.TabIndex = 0
        '
        'lstTeams
        '
        Me.TableLayoutPanel4.SetColumnSpan(Me.lstTeams, 3)
        Me.lstTeams.CheckOnClick = True
        Me.lstTeams.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstTeams.FormattingEnabled = True
        Me.lstTeams.MultiColumn = True
        Me.lstTeams.ColumnWidth = 180
        Me.lstTeams.Name = "lstTeams"
        Me.lstTeams.TabIndex = 0
        '
        'TableLayoutPanel37
        '
        Me.TableLayoutPanel37.ColumnCount = 1
        Me.TableLayoutPanel37.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel37.Controls.Add(Me.btnSelectAll, 0, 0)
        Me.TableLayoutPanel37.Controls.Add(Me.btnSelectNone, 0, 1)
        Me.TableLayoutPanel37.Controls.Add(Me.btnTransfer, 0, 2)
        Me.TableLayoutPanel37.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel37.Name = "TableLayoutPanel37"
        Me.TableLayoutPanel37.RowCount = 4
        Me.TableLayoutPanel37.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel37.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel37.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel37.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel37.TabIndex = 1
        '
        'btnSelectAll
        '
        Me.btnSelectAll.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSelectAll.Name = "btnSelectAll"
        Me.btnSelectAll.TabIndex = 0
        Me.btnSelectAll.Text = "Select All"
        Me.btnSelectAll.UseVisualStyleBackColor = True
        '
        'btnSelectNone
        '
        Me.btnSelectNone.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSelectNone.Name = "btnSelectNone"
        Me.btnSelectNone.TabIndex = 1
        Me.btnSelectNone.Text = "Select None"
        Me.btnSelectNone.UseVisualStyleBackColor = True
        '
        'btnTransfer
        '
        Me.btnTransfer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnTransfer.Name = "btnTransfer"
        Me.btnTransfer.TabIndex = 2
        Me.btnTransfer.Text = "Transfer to Checked Teams"
        Me.ToolTip1.SetToolTip(Me.btnTransfer, "Copy the saved options of this team to every checked team")
        Me.btnTransfer.UseVisualStyleBackColor = True
        '
        'numRosterSize2
        '
        Me.numRosterSize2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.numRosterSize2.Name = "numRosterSize2"
        Me.numRosterSize2.TabIndex = 2
        Me.numRosterSize2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label24
        '
        Me.Label24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label24.Name = "Label24"
        Me.Label24.TabIndex = 3
        Me.Label24.Text = "Roster Size"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkUseDH2
        '
        Me.TableLayoutPanel4.SetColumnSpan(Me.chkUseDH2, 2)
        Me.chkUseDH2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkUseDH2.Name = "chkUseDH2"
        Me.chkUseDH2.TabIndex = 4
        Me.chkUseDH2.Text = "Use DH?"
        Me.chkUseDH2.UseVisualStyleBackColor = True
        '
        'numInnings2
        '
        Me.numInnings2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.numInnings2.Name = "numInnings2"
        Me.numInnings2.TabIndex = 5
        Me.numInnings2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Innings"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkUseExtraInningsRunnerOn2nd2
        '
        Me.TableLayoutPanel4.SetColumnSpan(Me.chkUseExtraInningsRunnerOn2nd2, 2)
        Me.chkUseExtraInningsRunnerOn2nd2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkUseExtraInningsRunnerOn2nd2.Name = "chkUseExtraInningsRunnerOn2nd2"
        Me.chkUseExtraInningsRunnerOn2nd2.TabIndex = 7
        Me.chkUseExtraInningsRunnerOn2nd2.Text = "Extra Innings Start with Runner on 2nd"
        Me.chkUseExtraInningsRunnerOn2nd2.UseVisualStyleBackColor = True
        '
        'numInningsDoubleHeader2
        '
        Me.numInningsDoubleHeader2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.numInningsDoubleHeader2.Name = "numInningsDoubleHeader2"
        Me.numInningsDoubleHeader2.TabIndex = 8
        Me.numInningsDoubleHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "Double-Header Innings"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkUse3BatterMinimum2
        '
        Me.TableLayoutPanel4.SetColumnSpan(Me.chkUse3BatterMinimum2, 2)
        Me.chkUse3BatterMinimum2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkUse3BatterMinimum2.Name = "chkUse3BatterMinimum2"
        Me.chkUse3BatterMinimum2.TabIndex = 10
        Me.chkUse3BatterMinimum2.Text = "Pitchers Must Face Min 3 Batters"
        Me.chkUse3BatterMinimum2.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.TableLayoutPanel4.SetColumnSpan(Me.GroupBox2, 2)
        Me.GroupBox2.Controls.Add(Me.TableLayoutPanel5)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabIndex = 11
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Fatigue System"
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 2
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.rdoEndurance2, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.rdoPitchCount2, 1, 0)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 1
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.TabIndex = 0
        '
        'rdoEndurance2
        '
        Me.rdoEndurance2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rdoEndurance2.Name = "rdoEndurance2"
        Me.rdoEndurance2.TabIndex = 0
        Me.rdoEndurance2.TabStop = True
        Me.rdoEndurance2.Text = "Endurance"
        Me.rdoEndurance2.UseVisualStyleBackColor = True
        '
        'rdoPitchCount2
        '
        Me.rdoPitchCount2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rdoPitchCount2.Name = "rdoPitchCount2"
        Me.rdoPitchCount2.TabIndex = 1
        Me.rdoPitchCount2.TabStop = True
        Me.rdoPitchCount2.Text = "Pitch Count"
        Me.rdoPitchCount2.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.TableLayoutPanel38)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.TabIndex = 2
        Me.TabPage5.Text = "Settings"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel38
        '
        Me.TableLayoutPanel38.AutoScroll = True
        Me.TableLayoutPanel38.ColumnCount = 2
        Me.TableLayoutPanel38.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel38.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel38.Controls.Add(Me.chkCompileImmediately, 0, 0)
        Me.TableLayoutPanel38.Controls.Add(Me.chkDeleteAfterCompile, 0, 1)
        Me.TableLayoutPanel38.Controls.Add(Me.chkAutPlace, 0, 2)
        Me.TableLayoutPanel38.Controls.Add(Me.chkHold, 0, 3)
        Me.TableLayoutPanel38.Controls.Add(Me.chkFirstNames, 0, 4)
        Me.TableLayoutPanel38.Controls.Add(Me.chkDisplayFielder, 0, 5)
        Me.TableLayoutPanel38.Controls.Add(Me.chkDisplayPitcher, 0, 6)
        Me.TableLayoutPanel38.Controls.Add(Me.GroupBox3, 0, 7)
        Me.TableLayoutPanel38.Controls.Add(Me.chkUseScheduleLineups, 1, 0)
        Me.TableLayoutPanel38.Controls.Add(Me.chkManualDiceRoll, 1, 1)
        Me.TableLayoutPanel38.Controls.Add(Me.chkDisplayResultOnWinner, 1, 2)
        Me.TableLayoutPanel38.Controls.Add(Me.chkInjuries, 1, 3)
        Me.TableLayoutPanel38.Controls.Add(Me.chkUseAsPlayedSchedule, 1, 4)
        Me.TableLayoutPanel38.Controls.Add(Me.chkUseWeatherOuts, 1, 5)
        Me.TableLayoutPanel38.Controls.Add(Me.chkBallStrike, 1, 6)
        Me.TableLayoutPanel38.Controls.Add(Me.chkUseAutoPlayGraphics, 1, 7)
        Me.TableLayoutPanel38.Controls.Add(Me.TableLayoutPanel7, 0, 8)
        Me.TableLayoutPanel38.Controls.Add(Me.TableLayoutPanel51, 1, 8)
        Me.TableLayoutPanel38.Controls.Add(Me.TableLayoutPanel53, 0, 9)
        Me.TableLayoutPanel38.Controls.Add(Me.TableLayoutPanel39, 0, 10)
        Me.TableLayoutPanel38.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel38.Name = "TableLayoutPanel38"
        Me.TableLayoutPanel38.RowCount = 12
        Me.TableLayoutPanel38.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel38.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel38.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel38.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel38.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel38.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel38.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel38.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 56.0!))
        Me.TableLayoutPanel38.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.TableLayoutPanel38.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.TableLayoutPanel38.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel38.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel38.TabIndex = 0
        '
        'chkCompileImmediately
        '
        Me.chkCompileImmediately.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkCompileImmediately.Name = "chkCompileImmediately"
        Me.chkCompileImmediately.TabIndex = 0
        Me.chkCompileImmediately.Text = "Compile Stats Immediately"
        Me.chkCompileImmediately.UseVisualStyleBackColor = True
        '
        'chkDeleteAfterCompile
        '
        Me.chkDeleteAfterCompile.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkDeleteAfterCompile.Name = "chkDeleteAfterCompile"
        Me.chkDeleteAfterCompile.TabIndex = 1
        Me.chkDeleteAfterCompile.Text = "Delete Game Stats After Compile"
        Me.chkDeleteAfterCompile.UseVisualStyleBackColor = True
        '
        'chkAutPlace
        '
        Me.chkAutPlace.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkAutPlace.Name = "chkAutPlace"
        Me.chkAutPlace.TabIndex = 2
        Me.chkAutPlace.Text = "Auto-Place Lineups"
        Me.chkAutPlace.UseVisualStyleBackColor = True
        '
        'chkHold
        '
        Me.chkHold.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkHold.Name = "chkHold"
        Me.chkHold.TabIndex = 3
        Me.chkHold.Text = "Auto-Hold Lineups"
        Me.chkHold.UseVisualStyleBackColor = True
        '
        'chkFirstNames
        '
        Me.chkFirstNames.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkFirstNames.Name = "chkFirstNames"
        Me.chkFirstNames.TabIndex = 4
        Me.chkFirstNames.Text = "Display First Names"
        Me.chkFirstNames.UseVisualStyleBackColor = True
        '
        'chkDisplayFielder
        '
        Me.chkDisplayFielder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkDisplayFielder.Name = "chkDisplayFielder"
        Me.chkDisplayFielder.TabIndex = 5
        Me.chkDisplayFielder.Text = "Display Fielder"
        Me.chkDisplayFielder.UseVisualStyleBackColor = True
        '
        'chkDisplayPitcher
        '
        Me.chkDisplayPitcher.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkDisplayPitcher.Name = "chkDisplayPitcher"
        Me.chkDisplayPitcher.TabIndex = 6
        Me.chkDisplayPitcher.Text = "Display Pitcher"
        Me.chkDisplayPitcher.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.TableLayoutPanel6)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabIndex = 7
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Pitcher Position"
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.ColumnCount = 2
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel6.Controls.Add(Me.rdoPitcherCenter, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.rdoPitcherRight, 1, 0)
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 1
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.TabIndex = 0
        '
        'rdoPitcherCenter
        '
        Me.rdoPitcherCenter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rdoPitcherCenter.Name = "rdoPitcherCenter"
        Me.rdoPitcherCenter.TabIndex = 0
        Me.rdoPitcherCenter.TabStop = True
        Me.rdoPitcherCenter.Text = "Center"
        Me.rdoPitcherCenter.UseVisualStyleBackColor = True
        '
        'rdoPitcherRight
        '
        Me.rdoPitcherRight.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rdoPitcherRight.Name = "rdoPitcherRight"
        Me.rdoPitcherRight.TabIndex = 1
        Me.rdoPitcherRight.TabStop = True
        Me.rdoPitcherRight.Text = "Right"
        Me.rdoPitcherRight.UseVisualStyleBackColor = True
        '
        'chkUseScheduleLineups
        '
        Me.chkUseScheduleLineups.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkUseScheduleLineups.Name = "chkUseScheduleLineups"
        Me.chkUseScheduleLineups.TabIndex = 8
        Me.chkUseScheduleLineups.Text = "Use Schedule Lineups"
        Me.chkUseScheduleLineups.UseVisualStyleBackColor = True
        '
        'chkManualDiceRoll
        '
        Me.chkManualDiceRoll.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkManualDiceRoll.Name = "chkManualDiceRoll"
        Me.chkManualDiceRoll.TabIndex = 9
        Me.chkManualDiceRoll.Text = "Manual Dice Roll"
        Me.chkManualDiceRoll.UseVisualStyleBackColor = True
        '
        'chkDisplayResultOnWinner
        '
        Me.chkDisplayResultOnWinner.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkDisplayResultOnWinner.Name = "chkDisplayResultOnWinner"
        Me.chkDisplayResultOnWinner.TabIndex = 10
        Me.chkDisplayResultOnWinner.Text = "Display Result on Non-Winning Player"
        Me.chkDisplayResultOnWinner.UseVisualStyleBackColor = True
        '
        'chkInjuries
        '
        Me.chkInjuries.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkInjuries.Name = "chkInjuries"
        Me.chkInjuries.TabIndex = 11
        Me.chkInjuries.Text = "Use Injuries"
        Me.chkInjuries.UseVisualStyleBackColor = True
        '
        'chkUseAsPlayedSchedule
        '
        Me.chkUseAsPlayedSchedule.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkUseAsPlayedSchedule.Name = "chkUseAsPlayedSchedule"
        Me.chkUseAsPlayedSchedule.TabIndex = 12
        Me.chkUseAsPlayedSchedule.Text = "Use As-Played Schedule"
        Me.chkUseAsPlayedSchedule.UseVisualStyleBackColor = True
        '
        'chkUseWeatherOuts
        '
        Me.chkUseWeatherOuts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkUseWeatherOuts.Name = "chkUseWeatherOuts"
        Me.chkUseWeatherOuts.TabIndex = 13
        Me.chkUseWeatherOuts.Text = "Use Weather Results and Outs"
        Me.chkUseWeatherOuts.UseVisualStyleBackColor = True
        '
        'chkBallStrike
        '
        Me.chkBallStrike.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkBallStrike.Name = "chkBallStrike"
        Me.chkBallStrike.TabIndex = 14
        Me.chkBallStrike.Text = "Use Ball/Strike Influence"
        Me.chkBallStrike.UseVisualStyleBackColor = True
        '
        'chkUseAutoPlayGraphics
        '
        Me.chkUseAutoPlayGraphics.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkUseAutoPlayGraphics.Name = "chkUseAutoPlayGraphics"
        Me.chkUseAutoPlayGraphics.TabIndex = 15
        Me.chkUseAutoPlayGraphics.Text = "Use Auto-Play Graphics"
        Me.chkUseAutoPlayGraphics.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.ColumnCount = 2
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel7.Controls.Add(Me.numFbBrkBonus, 0, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.Label3, 1, 0)
        Me.TableLayoutPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel7.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 1
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel7.TabIndex = 16
        '
        'numFbBrkBonus
        '
        Me.numFbBrkBonus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.numFbBrkBonus.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.numFbBrkBonus.Name = "numFbBrkBonus"
        Me.numFbBrkBonus.TabIndex = 0
        Me.numFbBrkBonus.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Frequency Break Bonus"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel51
        '
        Me.TableLayoutPanel51.ColumnCount = 3
        Me.TableLayoutPanel51.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel51.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.TableLayoutPanel51.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel51.Controls.Add(Me.chkDeadBallEra, 0, 0)
        Me.TableLayoutPanel51.Controls.Add(Me.numDeadBallEraRun, 1, 0)
        Me.TableLayoutPanel51.Controls.Add(Me.Label22, 2, 0)
        Me.TableLayoutPanel51.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel51.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel51.Name = "TableLayoutPanel51"
        Me.TableLayoutPanel51.RowCount = 1
        Me.TableLayoutPanel51.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel51.TabIndex = 17
        '
        'chkDeadBallEra
        '
        Me.chkDeadBallEra.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkDeadBallEra.Name = "chkDeadBallEra"
        Me.chkDeadBallEra.TabIndex = 0
        Me.chkDeadBallEra.Text = "Dead Ball Era"
        Me.chkDeadBallEra.UseVisualStyleBackColor = True
        '
        'numDeadBallEraRun
        '
        Me.numDeadBallEraRun.Dock = System.Windows.Forms.DockStyle.Fill
        Me.numDeadBallEraRun.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.numDeadBallEraRun.Name = "numDeadBallEraRun"
        Me.numDeadBallEraRun.TabIndex = 1
        Me.numDeadBallEraRun.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label22
        '
        Me.Label22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label22.Name = "Label22"
        Me.Label22.TabIndex = 2
        Me.Label22.Text = "Run Setting"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel53
        '
        Me.TableLayoutPanel53.ColumnCount = 3
        Me.TableLayoutPanel38.SetColumnSpan(Me.TableLayoutPanel53, 2)
        Me.TableLayoutPanel53.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel53.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel53.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel53.Controls.Add(Me.chkUsePitcherOverageRules, 0, 0)
        Me.TableLayoutPanel53.Controls.Add(Me.numOverusage, 1, 0)
        Me.TableLayoutPanel53.Controls.Add(Me.Label29, 2, 0)
        Me.TableLayoutPanel53.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel53.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel53.Name = "TableLayoutPanel53"
        Me.TableLayoutPanel53.RowCount = 1
        Me.TableLayoutPanel53.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel53.TabIndex = 18
        '
        'chkUsePitcherOverageRules
        '
        Me.chkUsePitcherOverageRules.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkUsePitcherOverageRules.Name = "chkUsePitcherOverageRules"
        Me.chkUsePitcherOverageRules.TabIndex = 0
        Me.chkUsePitcherOverageRules.Text = "Use Pitcher Overuse Rules"
        Me.chkUsePitcherOverageRules.UseVisualStyleBackColor = True
        '
        'numOverusage
        '
        Me.numOverusage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.numOverusage.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numOverusage.Name = "numOverusage"
        Me.numOverusage.TabIndex = 1
        Me.numOverusage.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label29
        '
        Me.Label29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label29.Name = "Label29"
        Me.Label29.TabIndex = 2
        Me.Label29.Text = "Overuse Limit"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel39
        '
        Me.TableLayoutPanel39.ColumnCount = 2
        Me.TableLayoutPanel38.SetColumnSpan(Me.TableLayoutPanel39, 2)
        Me.TableLayoutPanel39.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
        Me.TableLayoutPanel39.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel39.Controls.Add(Me.btnSaveSettings, 0, 0)
        Me.TableLayoutPanel39.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel39.Name = "TableLayoutPanel39"
        Me.TableLayoutPanel39.RowCount = 1
        Me.TableLayoutPanel39.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel39.TabIndex = 19
        '
        'btnSaveSettings
        '
        Me.btnSaveSettings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSaveSettings.Name = "btnSaveSettings"
        Me.btnSaveSettings.TabIndex = 0
        Me.btnSaveSettings.Text = "Save Settings"
        Me.btnSaveSettings.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.TableLayoutPanel8)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.TabIndex = 3
        Me.TabPage3.Text = "Play-by-Play"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.ColumnCount = 1
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel8.Controls.Add(Me.Label41, 0, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.TableLayoutPanel31, 0, 1)
        Me.TableLayoutPanel8.Controls.Add(Me.TableLayoutPanel10, 0, 2)
        Me.TableLayoutPanel8.Controls.Add(Me.Label4, 0, 3)
        Me.TableLayoutPanel8.Controls.Add(Me.TableLayoutPanel50, 0, 4)
        Me.TableLayoutPanel8.Controls.Add(Me.TableLayoutPanel9, 0, 5)
        Me.TableLayoutPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RowCount = 7
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel8.TabIndex = 0
        '
        'Label41
        '
        Me.Label41.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label41.Name = "Label41"
        Me.Label41.TabIndex = 0
        Me.Label41.Text = "Play-by-Play Delay (seconds)"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel31
        '
        Me.TableLayoutPanel31.ColumnCount = 3
        Me.TableLayoutPanel31.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.TableLayoutPanel31.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel31.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel31.Controls.Add(Me.Label44, 0, 0)
        Me.TableLayoutPanel31.Controls.Add(Me.numPBPDelayNormal, 1, 0)
        Me.TableLayoutPanel31.Controls.Add(Me.Label43, 0, 1)
        Me.TableLayoutPanel31.Controls.Add(Me.numPBPDelayAutoPlay, 1, 1)
        Me.TableLayoutPanel31.Controls.Add(Me.Label42, 0, 2)
        Me.TableLayoutPanel31.Controls.Add(Me.numPBPDelaySchedule, 1, 2)
        Me.TableLayoutPanel31.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel31.Name = "TableLayoutPanel31"
        Me.TableLayoutPanel31.RowCount = 3
        Me.TableLayoutPanel31.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel31.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel31.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel31.TabIndex = 1
        '
        'Label44
        '
        Me.Label44.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label44.Name = "Label44"
        Me.Label44.TabIndex = 0
        Me.Label44.Text = "Normal Game"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'numPBPDelayNormal
        '
        Me.numPBPDelayNormal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.numPBPDelayNormal.Name = "numPBPDelayNormal"
        Me.numPBPDelayNormal.TabIndex = 1
        Me.numPBPDelayNormal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label43
        '
        Me.Label43.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label43.Name = "Label43"
        Me.Label43.TabIndex = 2
        Me.Label43.Text = "Auto Play"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'numPBPDelayAutoPlay
        '
        Me.numPBPDelayAutoPlay.Dock = System.Windows.Forms.DockStyle.Fill
        Me.numPBPDelayAutoPlay.Name = "numPBPDelayAutoPlay"
        Me.numPBPDelayAutoPlay.TabIndex = 3
        Me.numPBPDelayAutoPlay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label42
        '
        Me.Label42.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label42.Name = "Label42"
        Me.Label42.TabIndex = 4
        Me.Label42.Text = "Run Schedule"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'numPBPDelaySchedule
        '
        Me.numPBPDelaySchedule.Dock = System.Windows.Forms.DockStyle.Fill
        Me.numPBPDelaySchedule.Name = "numPBPDelaySchedule"
        Me.numPBPDelaySchedule.TabIndex = 5
        Me.numPBPDelaySchedule.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TableLayoutPanel10
        '
        Me.TableLayoutPanel10.ColumnCount = 3
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel10.Controls.Add(Me.Label21, 0, 0)
        Me.TableLayoutPanel10.Controls.Add(Me.lblFont, 1, 0)
        Me.TableLayoutPanel10.Controls.Add(Me.Button1, 2, 0)
        Me.TableLayoutPanel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel10.Name = "TableLayoutPanel10"
        Me.TableLayoutPanel10.RowCount = 1
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel10.TabIndex = 2
        '
        'Label21
        '
        Me.Label21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label21.Name = "Label21"
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "Play-by-Play Font Size"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblFont
        '
        Me.lblFont.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblFont.Name = "lblFont"
        Me.lblFont.TabIndex = 1
        Me.lblFont.Text = "Play-by-Play"
        Me.lblFont.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button1
        '
        Me.Button1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button1.Name = "Button1"
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "Font..."
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Highlight Play-by-Play"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel50
        '
        Me.TableLayoutPanel50.ColumnCount = 3
        Me.TableLayoutPanel50.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel50.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel50.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel50.Controls.Add(Me.rdoPBPHighlightYes, 0, 0)
        Me.TableLayoutPanel50.Controls.Add(Me.rdoPBPHighlightNo, 1, 0)
        Me.TableLayoutPanel50.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel50.Name = "TableLayoutPanel50"
        Me.TableLayoutPanel50.RowCount = 1
        Me.TableLayoutPanel50.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel50.TabIndex = 4
        '
        'rdoPBPHighlightYes
        '
        Me.rdoPBPHighlightYes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rdoPBPHighlightYes.Name = "rdoPBPHighlightYes"
        Me.rdoPBPHighlightYes.TabIndex = 0
        Me.rdoPBPHighlightYes.TabStop = True
        Me.rdoPBPHighlightYes.Text = "Yes"
        Me.rdoPBPHighlightYes.UseVisualStyleBackColor = True
        '
        'rdoPBPHighlightNo
        '
        Me.rdoPBPHighlightNo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rdoPBPHighlightNo.Name = "rdoPBPHighlightNo"
        Me.rdoPBPHighlightNo.TabIndex = 1
        Me.rdoPBPHighlightNo.TabStop = True
        Me.rdoPBPHighlightNo.Text = "No"
        Me.rdoPBPHighlightNo.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel9
        '
        Me.TableLayoutPanel9.ColumnCount = 2
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel9.Controls.Add(Me.btnSaveSettings2, 0, 0)
        Me.TableLayoutPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel9.Name = "TableLayoutPanel9"
        Me.TableLayoutPanel9.RowCount = 1
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel9.TabIndex = 5
        '
        'btnSaveSettings2
        '
        Me.btnSaveSettings2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSaveSettings2.Name = "btnSaveSettings2"
        Me.btnSaveSettings2.TabIndex = 0
        Me.btnSaveSettings2.Text = "Save Settings"
        Me.btnSaveSettings2.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.TableLayoutPanel11)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.TabIndex = 4
        Me.TabPage4.Text = "League"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel11
        '
        Me.TableLayoutPanel11.ColumnCount = 3
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel11.Controls.Add(Me.Label9, 0, 0)
        Me.TableLayoutPanel11.Controls.Add(Me.Label5, 0, 1)
        Me.TableLayoutPanel11.Controls.Add(Me.numWildCardLg1, 1, 1)
        Me.TableLayoutPanel11.Controls.Add(Me.Label6, 0, 2)
        Me.TableLayoutPanel11.Controls.Add(Me.numWildCardLg2, 1, 2)
        Me.TableLayoutPanel11.Controls.Add(Me.TableLayoutPanel13, 0, 3)
        Me.TableLayoutPanel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel11.Name = "TableLayoutPanel11"
        Me.TableLayoutPanel11.RowCount = 5
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel11.TabIndex = 0
        '
        'Label9
        '
        Me.TableLayoutPanel11.SetColumnSpan(Me.Label9, 2)
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Wild Card Teams"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "League 1"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'numWildCardLg1
        '
        Me.numWildCardLg1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.numWildCardLg1.Maximum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.numWildCardLg1.Name = "numWildCardLg1"
        Me.numWildCardLg1.TabIndex = 2
        Me.numWildCardLg1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "League 2"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'numWildCardLg2
        '
        Me.numWildCardLg2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.numWildCardLg2.Maximum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.numWildCardLg2.Name = "numWildCardLg2"
        Me.numWildCardLg2.TabIndex = 4
        Me.numWildCardLg2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TableLayoutPanel13
        '
        Me.TableLayoutPanel13.ColumnCount = 2
        Me.TableLayoutPanel11.SetColumnSpan(Me.TableLayoutPanel13, 2)
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel13.Controls.Add(Me.btnSaveSettings3, 0, 0)
        Me.TableLayoutPanel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel13.Name = "TableLayoutPanel13"
        Me.TableLayoutPanel13.RowCount = 1
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel13.TabIndex = 5
        '
        'btnSaveSettings3
        '
        Me.btnSaveSettings3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSaveSettings3.Name = "btnSaveSettings3"
        Me.btnSaveSettings3.TabIndex = 0
        Me.btnSaveSettings3.Text = "Save"
        Me.btnSaveSettings3.UseVisualStyleBackColor = True
        '
        'frmSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(760, 620)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Name = "frmSettings"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Team Settings"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TableLayoutPanel34.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.numInnings, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numInningsDoubleHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numRosterSize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel36.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel37.ResumeLayout(False)
        CType(Me.numRosterSize2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numInnings2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numInningsDoubleHeader2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.TableLayoutPanel38.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel7.ResumeLayout(False)
        CType(Me.numFbBrkBonus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel51.ResumeLayout(False)
        CType(Me.numDeadBallEraRun, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel53.ResumeLayout(False)
        CType(Me.numOverusage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel39.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TableLayoutPanel8.ResumeLayout(False)
        Me.TableLayoutPanel31.ResumeLayout(False)
        CType(Me.numPBPDelayNormal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numPBPDelayAutoPlay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numPBPDelaySchedule, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel10.ResumeLayout(False)
        Me.TableLayoutPanel50.ResumeLayout(False)
        Me.TableLayoutPanel9.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TableLayoutPanel11.ResumeLayout(False)
        CType(Me.numWildCardLg1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numWildCardLg2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel13.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
