Partial Class frmGameOptions
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGameOptions))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.numInnings = New System.Windows.Forms.NumericUpDown()
        Me.rdoPitchCount2 = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.rdoEndurance2 = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.rdoPitchCount = New System.Windows.Forms.RadioButton()
        Me.rdoEndurance = New System.Windows.Forms.RadioButton()
        Me.numInnings2 = New System.Windows.Forms.NumericUpDown()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.lstTeams = New System.Windows.Forms.CheckedListBox()
        Me.numRosterSize2 = New System.Windows.Forms.NumericUpDown()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel37 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnTransfer = New System.Windows.Forms.Button()
        Me.btnSelectAll = New System.Windows.Forms.Button()
        Me.btnSelectNone = New System.Windows.Forms.Button()
        Me.chkUseDH2 = New System.Windows.Forms.CheckBox()
        Me.numInningsDoubleHeader2 = New System.Windows.Forms.NumericUpDown()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.chkUseExtraInningsRunnerOn2nd2 = New System.Windows.Forms.CheckBox()
        Me.chkUse3BatterMinimum2 = New System.Windows.Forms.CheckBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnV1 = New System.Windows.Forms.Button()
        Me.lblV1 = New System.Windows.Forms.Label()
        Me.cboPosV1 = New System.Windows.Forms.ComboBox()
        Me.lblRatV1 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnV2 = New System.Windows.Forms.Button()
        Me.lblV2 = New System.Windows.Forms.Label()
        Me.cboPosV2 = New System.Windows.Forms.ComboBox()
        Me.lblRatV2 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel9 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnV3 = New System.Windows.Forms.Button()
        Me.lblV3 = New System.Windows.Forms.Label()
        Me.cboPosV3 = New System.Windows.Forms.ComboBox()
        Me.lblRatV3 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel10 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnV4 = New System.Windows.Forms.Button()
        Me.lblV4 = New System.Windows.Forms.Label()
        Me.cboPosV4 = New System.Windows.Forms.ComboBox()
        Me.lblRatV4 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel11 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnV5 = New System.Windows.Forms.Button()
        Me.lblV5 = New System.Windows.Forms.Label()
        Me.cboPosV5 = New System.Windows.Forms.ComboBox()
        Me.lblRatV5 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel12 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnV6 = New System.Windows.Forms.Button()
        Me.lblV6 = New System.Windows.Forms.Label()
        Me.cboPosV6 = New System.Windows.Forms.ComboBox()
        Me.lblRatV6 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel13 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnV7 = New System.Windows.Forms.Button()
        Me.lblV7 = New System.Windows.Forms.Label()
        Me.cboPosV7 = New System.Windows.Forms.ComboBox()
        Me.lblRatV7 = New System.Windows.Forms.Label()
        Me.lstViewVisitor = New System.Windows.Forms.ListView()
        Me.TableLayoutPanel14 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnV8 = New System.Windows.Forms.Button()
        Me.lblV8 = New System.Windows.Forms.Label()
        Me.cboPosV8 = New System.Windows.Forms.ComboBox()
        Me.lblRatV8 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel15 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnV9 = New System.Windows.Forms.Button()
        Me.lblV9 = New System.Windows.Forms.Label()
        Me.cboPosV9 = New System.Windows.Forms.ComboBox()
        Me.lblRatV9 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel16 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnVP = New System.Windows.Forms.Button()
        Me.lblVP = New System.Windows.Forms.Label()
        Me.lblRatVP = New System.Windows.Forms.Label()
        Me.chkVUseDH = New System.Windows.Forms.CheckBox()
        Me.lblVisitor = New System.Windows.Forms.Label()
        Me.TableLayoutPanel28 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnDisplayPlayerV = New System.Windows.Forms.Button()
        Me.txtVLineupName = New System.Windows.Forms.TextBox()
        Me.cboPresetV = New System.Windows.Forms.ComboBox()
        Me.txtMedicalV = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel32 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblVCountTotal = New System.Windows.Forms.Label()
        Me.lblVCountOF = New System.Windows.Forms.Label()
        Me.lblVCountIF = New System.Windows.Forms.Label()
        Me.lblVCountCatchers = New System.Windows.Forms.Label()
        Me.lblVCountPitchers = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel17 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel18 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnH1 = New System.Windows.Forms.Button()
        Me.lblH1 = New System.Windows.Forms.Label()
        Me.cboPosH1 = New System.Windows.Forms.ComboBox()
        Me.lblRatH1 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel19 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnH2 = New System.Windows.Forms.Button()
        Me.lblH2 = New System.Windows.Forms.Label()
        Me.cboPosH2 = New System.Windows.Forms.ComboBox()
        Me.lblRatH2 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel20 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnH3 = New System.Windows.Forms.Button()
        Me.lblH3 = New System.Windows.Forms.Label()
        Me.cboPosH3 = New System.Windows.Forms.ComboBox()
        Me.lblRatH3 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel21 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnH4 = New System.Windows.Forms.Button()
        Me.lblH4 = New System.Windows.Forms.Label()
        Me.cboPosH4 = New System.Windows.Forms.ComboBox()
        Me.lblRatH4 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel22 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnH5 = New System.Windows.Forms.Button()
        Me.lblH5 = New System.Windows.Forms.Label()
        Me.cboPosH5 = New System.Windows.Forms.ComboBox()
        Me.lblRatH5 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel23 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnH6 = New System.Windows.Forms.Button()
        Me.lblH6 = New System.Windows.Forms.Label()
        Me.cboPosH6 = New System.Windows.Forms.ComboBox()
        Me.lblRatH6 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel24 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnH7 = New System.Windows.Forms.Button()
        Me.lblH7 = New System.Windows.Forms.Label()
        Me.cboPosH7 = New System.Windows.Forms.ComboBox()
        Me.lblRatH7 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel25 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnH8 = New System.Windows.Forms.Button()
        Me.lblH8 = New System.Windows.Forms.Label()
        Me.cboPosH8 = New System.Windows.Forms.ComboBox()
        Me.lblRatH8 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel26 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnH9 = New System.Windows.Forms.Button()
        Me.lblH9 = New System.Windows.Forms.Label()
        Me.cboPosH9 = New System.Windows.Forms.ComboBox()
        Me.lblRatH9 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel29 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnHP = New System.Windows.Forms.Button()
        Me.lblHP = New System.Windows.Forms.Label()
        Me.lblRatHP = New System.Windows.Forms.Label()
        Me.chkHUseDH = New System.Windows.Forms.CheckBox()
        Me.lblHome = New System.Windows.Forms.Label()
        Me.TableLayoutPanel30 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnDisplayPlayerH = New System.Windows.Forms.Button()
        Me.txtHLineupName = New System.Windows.Forms.TextBox()
        Me.cboPresetH = New System.Windows.Forms.ComboBox()
        Me.TableLayoutPanel31 = New System.Windows.Forms.TableLayoutPanel()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.txtMedicalH = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel33 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblHCountTotal = New System.Windows.Forms.Label()
        Me.lblHCountOF = New System.Windows.Forms.Label()
        Me.lblHCountIF = New System.Windows.Forms.Label()
        Me.lblHCountCatchers = New System.Windows.Forms.Label()
        Me.lblHCountPitchers = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.lstViewHome = New System.Windows.Forms.ListView()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel40 = New System.Windows.Forms.TableLayoutPanel()
        Me.WebBrowserV = New System.Windows.Forms.WebBrowser()
        Me.WebBrowserH = New System.Windows.Forms.WebBrowser()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblHomeTeam = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.numRosterSize = New System.Windows.Forms.NumericUpDown()
        Me.TableLayoutPanel36 = New System.Windows.Forms.TableLayoutPanel()
        Me.numInningsDoubleHeader = New System.Windows.Forms.NumericUpDown()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.chkUseDH = New System.Windows.Forms.CheckBox()
        Me.chkUse3BatterMinimum = New System.Windows.Forms.CheckBox()
        Me.chkUseExtraInningsRunnerOn2nd = New System.Windows.Forms.CheckBox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel38 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel39 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnSaveSettings = New System.Windows.Forms.Button()
        Me.chkCompileImmediately = New System.Windows.Forms.CheckBox()
        Me.chkDeleteAfterCompile = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel45 = New System.Windows.Forms.TableLayoutPanel()
        Me.numFbBrkBonus = New System.Windows.Forms.NumericUpDown()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.chkManualDiceRoll = New System.Windows.Forms.CheckBox()
        Me.chkInjuries = New System.Windows.Forms.CheckBox()
        Me.chkBallStrike = New System.Windows.Forms.CheckBox()
        Me.chkUseScheduleLineups = New System.Windows.Forms.CheckBox()
        Me.chkUseAsPlayedSchedule = New System.Windows.Forms.CheckBox()
        Me.chkDeadBallEra = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel51 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.numDeadBallEraRun = New System.Windows.Forms.NumericUpDown()
        Me.chkDisplayResultOnWinner = New System.Windows.Forms.CheckBox()
        Me.chkAutPlace = New System.Windows.Forms.CheckBox()
        Me.chkHold = New System.Windows.Forms.CheckBox()
        Me.chkFirstNames = New System.Windows.Forms.CheckBox()
        Me.chkDisplayFielder = New System.Windows.Forms.CheckBox()
        Me.chkDisplayPitcher = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel41 = New System.Windows.Forms.TableLayoutPanel()
        Me.rdoPitcherCenter = New System.Windows.Forms.RadioButton()
        Me.rdoPitcherRight = New System.Windows.Forms.RadioButton()
        Me.chkUseWeatherOuts = New System.Windows.Forms.CheckBox()
        Me.chkUsePitcherOverageRules = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel53 = New System.Windows.Forms.TableLayoutPanel()
        Me.numOverusage = New System.Windows.Forms.NumericUpDown()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel46 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel47 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.numPBPDelayNormal = New System.Windows.Forms.NumericUpDown()
        Me.numPBPDelayAutoPlay = New System.Windows.Forms.NumericUpDown()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.numPBPDelaySchedule = New System.Windows.Forms.NumericUpDown()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel48 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnSaveSettings2 = New System.Windows.Forms.Button()
        Me.TableLayoutPanel49 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblFont = New System.Windows.Forms.Label()
        Me.btnFont = New System.Windows.Forms.Button()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel50 = New System.Windows.Forms.TableLayoutPanel()
        Me.rdoPBPHighlightNo = New System.Windows.Forms.RadioButton()
        Me.rdoPBPHighlightYes = New System.Windows.Forms.RadioButton()
        Me.chkUseAutoPlayGraphics = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel27 = New System.Windows.Forms.TableLayoutPanel()
        Me.txtLineupV = New System.Windows.Forms.TextBox()
        Me.txtLineupH = New System.Windows.Forms.TextBox()
        Me.txtMessage = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel35 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel34 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel42 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel43 = New System.Windows.Forms.TableLayoutPanel()
        Me.rdoVCoachAI = New System.Windows.Forms.RadioButton()
        Me.rdoVCoachHum = New System.Windows.Forms.RadioButton()
        Me.TableLayoutPanel44 = New System.Windows.Forms.TableLayoutPanel()
        Me.rdoHCoachAI = New System.Windows.Forms.RadioButton()
        Me.rdoHCoachHum = New System.Windows.Forms.RadioButton()
        Me.TableLayoutPanel52 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.rdoGameNormal = New System.Windows.Forms.RadioButton()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.rdoGameHelper = New System.Windows.Forms.RadioButton()
        Me.rdoGameAuto = New System.Windows.Forms.RadioButton()
        Me.rdoGameRunSched = New System.Windows.Forms.RadioButton()
        Me.lblLeague = New System.Windows.Forms.Label()
        Me.txtInfo = New System.Windows.Forms.TextBox()
        Me.DblBufferedTable2 = New BrileNex.DblBufferedTable()
        Me.lblFieldPos1 = New System.Windows.Forms.Label()
        Me.lblFieldPos2 = New System.Windows.Forms.Label()
        Me.lblFieldPos3 = New System.Windows.Forms.Label()
        Me.lblFieldPos4 = New System.Windows.Forms.Label()
        Me.lblFieldPos5 = New System.Windows.Forms.Label()
        Me.lblFieldPos6 = New System.Windows.Forms.Label()
        Me.lblFieldPos7 = New System.Windows.Forms.Label()
        Me.lblFieldPos8 = New System.Windows.Forms.Label()
        Me.lblFieldPos9 = New System.Windows.Forms.Label()
        Me.lblPos9 = New System.Windows.Forms.Label()
        Me.lblPos2 = New System.Windows.Forms.Label()
        Me.lblPos6 = New System.Windows.Forms.Label()
        Me.lblPos3 = New System.Windows.Forms.Label()
        Me.lblPos4 = New System.Windows.Forms.Label()
        Me.lblPos5 = New System.Windows.Forms.Label()
        Me.lblPos7 = New System.Windows.Forms.Label()
        Me.lblPos8 = New System.Windows.Forms.Label()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tbBtnCancel = New System.Windows.Forms.ToolStripButton()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        CType(Me.numInnings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        CType(Me.numInnings2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        CType(Me.numRosterSize2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel37.SuspendLayout()
        CType(Me.numInningsDoubleHeader2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        Me.TableLayoutPanel8.SuspendLayout()
        Me.TableLayoutPanel9.SuspendLayout()
        Me.TableLayoutPanel10.SuspendLayout()
        Me.TableLayoutPanel11.SuspendLayout()
        Me.TableLayoutPanel12.SuspendLayout()
        Me.TableLayoutPanel13.SuspendLayout()
        Me.TableLayoutPanel14.SuspendLayout()
        Me.TableLayoutPanel15.SuspendLayout()
        Me.TableLayoutPanel16.SuspendLayout()
        Me.TableLayoutPanel28.SuspendLayout()
        Me.TableLayoutPanel32.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TableLayoutPanel17.SuspendLayout()
        Me.TableLayoutPanel18.SuspendLayout()
        Me.TableLayoutPanel19.SuspendLayout()
        Me.TableLayoutPanel20.SuspendLayout()
        Me.TableLayoutPanel21.SuspendLayout()
        Me.TableLayoutPanel22.SuspendLayout()
        Me.TableLayoutPanel23.SuspendLayout()
        Me.TableLayoutPanel24.SuspendLayout()
        Me.TableLayoutPanel25.SuspendLayout()
        Me.TableLayoutPanel26.SuspendLayout()
        Me.TableLayoutPanel29.SuspendLayout()
        Me.TableLayoutPanel30.SuspendLayout()
        Me.TableLayoutPanel31.SuspendLayout()
        Me.TableLayoutPanel33.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TableLayoutPanel40.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.numRosterSize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel36.SuspendLayout()
        CType(Me.numInningsDoubleHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        Me.TableLayoutPanel38.SuspendLayout()
        Me.TableLayoutPanel39.SuspendLayout()
        Me.TableLayoutPanel45.SuspendLayout()
        CType(Me.numFbBrkBonus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel51.SuspendLayout()
        CType(Me.numDeadBallEraRun, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel41.SuspendLayout()
        Me.TableLayoutPanel53.SuspendLayout()
        CType(Me.numOverusage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage7.SuspendLayout()
        Me.TableLayoutPanel46.SuspendLayout()
        Me.TableLayoutPanel47.SuspendLayout()
        CType(Me.numPBPDelayNormal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numPBPDelayAutoPlay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numPBPDelaySchedule, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel48.SuspendLayout()
        Me.TableLayoutPanel49.SuspendLayout()
        Me.TableLayoutPanel50.SuspendLayout()
        Me.TableLayoutPanel27.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel35.SuspendLayout()
        Me.TableLayoutPanel34.SuspendLayout()
        Me.TableLayoutPanel42.SuspendLayout()
        Me.TableLayoutPanel43.SuspendLayout()
        Me.TableLayoutPanel44.SuspendLayout()
        Me.TableLayoutPanel52.SuspendLayout()
        Me.DblBufferedTable2.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label1, 2)
        Me.Label1.Location = New System.Drawing.Point(166, 195)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(320, 65)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Innings"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Green
        Me.btnOK.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Chartreuse
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOK.Location = New System.Drawing.Point(170, 27)
        Me.btnOK.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOK.Name = "btnOK"
        Me.TableLayoutPanel42.SetRowSpan(Me.btnOK, 2)
        Me.btnOK.Size = New System.Drawing.Size(91, 44)
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "OK"
        '
        'numInnings
        '
        Me.numInnings.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.numInnings.Location = New System.Drawing.Point(3, 197)
        Me.numInnings.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.numInnings.Name = "numInnings"
        Me.numInnings.Size = New System.Drawing.Size(157, 30)
        Me.numInnings.TabIndex = 1
        Me.numInnings.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'rdoPitchCount2
        '
        Me.rdoPitchCount2.AutoSize = True
        Me.TableLayoutPanel5.SetColumnSpan(Me.rdoPitchCount2, 2)
        Me.rdoPitchCount2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rdoPitchCount2.Location = New System.Drawing.Point(3, 66)
        Me.rdoPitchCount2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.rdoPitchCount2.Name = "rdoPitchCount2"
        Me.rdoPitchCount2.Size = New System.Drawing.Size(471, 28)
        Me.rdoPitchCount2.TabIndex = 1
        Me.rdoPitchCount2.TabStop = True
        Me.rdoPitchCount2.Text = "Pitch Count"
        Me.rdoPitchCount2.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.TableLayoutPanel4.SetColumnSpan(Me.GroupBox2, 3)
        Me.GroupBox2.Controls.Add(Me.TableLayoutPanel5)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Location = New System.Drawing.Point(3, 326)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TableLayoutPanel4.SetRowSpan(Me.GroupBox2, 3)
        Me.GroupBox2.Size = New System.Drawing.Size(483, 158)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Fatigue System"
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 2
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.rdoPitchCount2, 0, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.rdoEndurance2, 0, 1)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(3, 25)
        Me.TableLayoutPanel5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 4
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(477, 131)
        Me.TableLayoutPanel5.TabIndex = 8
        '
        'rdoEndurance2
        '
        Me.rdoEndurance2.AutoSize = True
        Me.TableLayoutPanel5.SetColumnSpan(Me.rdoEndurance2, 2)
        Me.rdoEndurance2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rdoEndurance2.Location = New System.Drawing.Point(3, 34)
        Me.rdoEndurance2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.rdoEndurance2.Name = "rdoEndurance2"
        Me.rdoEndurance2.Size = New System.Drawing.Size(471, 28)
        Me.rdoEndurance2.TabIndex = 0
        Me.rdoEndurance2.TabStop = True
        Me.rdoEndurance2.Text = "Endurance"
        Me.rdoEndurance2.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.TableLayoutPanel4.SetColumnSpan(Me.Label2, 2)
        Me.Label2.Location = New System.Drawing.Point(166, 216)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(320, 54)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Innings"
        '
        'GroupBox1
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.GroupBox1, 3)
        Me.GroupBox1.Controls.Add(Me.TableLayoutPanel3)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(3, 327)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TableLayoutPanel1.SetRowSpan(Me.GroupBox1, 3)
        Me.GroupBox1.Size = New System.Drawing.Size(483, 191)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Fatigue System"
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.rdoPitchCount, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.rdoEndurance, 0, 1)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(3, 25)
        Me.TableLayoutPanel3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 4
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(477, 164)
        Me.TableLayoutPanel3.TabIndex = 3
        '
        'rdoPitchCount
        '
        Me.rdoPitchCount.AutoSize = True
        Me.TableLayoutPanel3.SetColumnSpan(Me.rdoPitchCount, 2)
        Me.rdoPitchCount.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rdoPitchCount.Location = New System.Drawing.Point(3, 84)
        Me.rdoPitchCount.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.rdoPitchCount.Name = "rdoPitchCount"
        Me.rdoPitchCount.Size = New System.Drawing.Size(471, 37)
        Me.rdoPitchCount.TabIndex = 1
        Me.rdoPitchCount.TabStop = True
        Me.rdoPitchCount.Text = "Pitch Count"
        Me.rdoPitchCount.UseVisualStyleBackColor = True
        '
        'rdoEndurance
        '
        Me.rdoEndurance.AutoSize = True
        Me.TableLayoutPanel3.SetColumnSpan(Me.rdoEndurance, 2)
        Me.rdoEndurance.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rdoEndurance.Location = New System.Drawing.Point(3, 43)
        Me.rdoEndurance.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.rdoEndurance.Name = "rdoEndurance"
        Me.rdoEndurance.Size = New System.Drawing.Size(471, 37)
        Me.rdoEndurance.TabIndex = 0
        Me.rdoEndurance.TabStop = True
        Me.rdoEndurance.Text = "Endurance"
        Me.rdoEndurance.UseVisualStyleBackColor = True
        '
        'numInnings2
        '
        Me.numInnings2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.numInnings2.Location = New System.Drawing.Point(3, 218)
        Me.numInnings2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.numInnings2.Name = "numInnings2"
        Me.numInnings2.Size = New System.Drawing.Size(157, 30)
        Me.numInnings2.TabIndex = 4
        Me.numInnings2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnSave
        '
        Me.btnSave.BackgroundImage = CType(resources.GetObject("btnSave.BackgroundImage"), System.Drawing.Image)
        Me.btnSave.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSave.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.btnSave.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Black
        Me.btnSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSave.Location = New System.Drawing.Point(83, 2)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(74, 38)
        Me.btnSave.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.btnSave, "Save This Team's Preferences")
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.TableLayoutPanel4)
        Me.TabPage2.Location = New System.Drawing.Point(4, 34)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabPage2.Size = New System.Drawing.Size(987, 544)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "All Team Preferences"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 6
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel4.Controls.Add(Me.GroupBox2, 0, 6)
        Me.TableLayoutPanel4.Controls.Add(Me.numInnings2, 0, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.Label2, 1, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.lstTeams, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.numRosterSize2, 0, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.Label24, 1, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.TableLayoutPanel37, 5, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.chkUseDH2, 3, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.numInningsDoubleHeader2, 0, 5)
        Me.TableLayoutPanel4.Controls.Add(Me.Label31, 1, 5)
        Me.TableLayoutPanel4.Controls.Add(Me.chkUseExtraInningsRunnerOn2nd2, 3, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.chkUse3BatterMinimum2, 3, 5)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(3, 2)
        Me.TableLayoutPanel4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 10
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(981, 540)
        Me.TableLayoutPanel4.TabIndex = 8
        '
        'lstTeams
        '
        Me.TableLayoutPanel4.SetColumnSpan(Me.lstTeams, 5)
        Me.lstTeams.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstTeams.FormattingEnabled = True
        Me.lstTeams.Location = New System.Drawing.Point(3, 2)
        Me.lstTeams.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lstTeams.Name = "lstTeams"
        Me.TableLayoutPanel4.SetRowSpan(Me.lstTeams, 3)
        Me.lstTeams.Size = New System.Drawing.Size(809, 158)
        Me.lstTeams.TabIndex = 9
        '
        'numRosterSize2
        '
        Me.numRosterSize2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.numRosterSize2.Location = New System.Drawing.Point(3, 167)
        Me.numRosterSize2.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.numRosterSize2.Name = "numRosterSize2"
        Me.numRosterSize2.Size = New System.Drawing.Size(157, 30)
        Me.numRosterSize2.TabIndex = 10
        Me.numRosterSize2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label24
        '
        Me.Label24.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(166, 162)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(157, 54)
        Me.Label24.TabIndex = 11
        Me.Label24.Text = "Roster Size"
        '
        'TableLayoutPanel37
        '
        Me.TableLayoutPanel37.ColumnCount = 3
        Me.TableLayoutPanel37.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel37.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel37.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel37.Controls.Add(Me.btnTransfer, 2, 0)
        Me.TableLayoutPanel37.Controls.Add(Me.btnSelectAll, 0, 0)
        Me.TableLayoutPanel37.Controls.Add(Me.btnSelectNone, 1, 0)
        Me.TableLayoutPanel37.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel37.Location = New System.Drawing.Point(818, 2)
        Me.TableLayoutPanel37.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TableLayoutPanel37.Name = "TableLayoutPanel37"
        Me.TableLayoutPanel37.RowCount = 2
        Me.TableLayoutPanel37.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 70.0!))
        Me.TableLayoutPanel37.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel37.Size = New System.Drawing.Size(160, 50)
        Me.TableLayoutPanel37.TabIndex = 12
        '
        'btnTransfer
        '
        Me.btnTransfer.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTransfer.BackgroundImage = CType(resources.GetObject("btnTransfer.BackgroundImage"), System.Drawing.Image)
        Me.btnTransfer.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnTransfer.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.btnTransfer.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Black
        Me.btnTransfer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTransfer.Location = New System.Drawing.Point(83, 2)
        Me.btnTransfer.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnTransfer.Name = "btnTransfer"
        Me.btnTransfer.Size = New System.Drawing.Size(74, 31)
        Me.btnTransfer.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.btnTransfer, "Transfer Preferences to Selected Teams")
        Me.btnTransfer.UseVisualStyleBackColor = True
        '
        'btnSelectAll
        '
        Me.btnSelectAll.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSelectAll.BackgroundImage = CType(resources.GetObject("btnSelectAll.BackgroundImage"), System.Drawing.Image)
        Me.btnSelectAll.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnSelectAll.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.btnSelectAll.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Black
        Me.btnSelectAll.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSelectAll.Location = New System.Drawing.Point(3, 2)
        Me.btnSelectAll.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnSelectAll.Name = "btnSelectAll"
        Me.btnSelectAll.Size = New System.Drawing.Size(34, 31)
        Me.btnSelectAll.TabIndex = 12
        Me.btnSelectAll.UseVisualStyleBackColor = True
        '
        'btnSelectNone
        '
        Me.btnSelectNone.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSelectNone.BackgroundImage = CType(resources.GetObject("btnSelectNone.BackgroundImage"), System.Drawing.Image)
        Me.btnSelectNone.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnSelectNone.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.btnSelectNone.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Black
        Me.btnSelectNone.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSelectNone.Location = New System.Drawing.Point(43, 2)
        Me.btnSelectNone.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnSelectNone.Name = "btnSelectNone"
        Me.btnSelectNone.Size = New System.Drawing.Size(34, 31)
        Me.btnSelectNone.TabIndex = 11
        Me.btnSelectNone.UseVisualStyleBackColor = True
        '
        'chkUseDH2
        '
        Me.chkUseDH2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkUseDH2.AutoSize = True
        Me.chkUseDH2.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.chkUseDH2.Location = New System.Drawing.Point(492, 164)
        Me.chkUseDH2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkUseDH2.Name = "chkUseDH2"
        Me.chkUseDH2.Size = New System.Drawing.Size(157, 50)
        Me.chkUseDH2.TabIndex = 3
        Me.chkUseDH2.Text = "Use DH?"
        Me.chkUseDH2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.chkUseDH2.UseVisualStyleBackColor = True
        '
        'numInningsDoubleHeader2
        '
        Me.numInningsDoubleHeader2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.numInningsDoubleHeader2.Location = New System.Drawing.Point(3, 272)
        Me.numInningsDoubleHeader2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.numInningsDoubleHeader2.Name = "numInningsDoubleHeader2"
        Me.numInningsDoubleHeader2.Size = New System.Drawing.Size(157, 30)
        Me.numInningsDoubleHeader2.TabIndex = 20
        Me.numInningsDoubleHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label31
        '
        Me.Label31.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label31.AutoSize = True
        Me.TableLayoutPanel4.SetColumnSpan(Me.Label31, 2)
        Me.Label31.Location = New System.Drawing.Point(166, 270)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(320, 54)
        Me.Label31.TabIndex = 21
        Me.Label31.Text = "Double-Header Innings"
        '
        'chkUseExtraInningsRunnerOn2nd2
        '
        Me.chkUseExtraInningsRunnerOn2nd2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkUseExtraInningsRunnerOn2nd2.AutoSize = True
        Me.chkUseExtraInningsRunnerOn2nd2.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.TableLayoutPanel4.SetColumnSpan(Me.chkUseExtraInningsRunnerOn2nd2, 3)
        Me.chkUseExtraInningsRunnerOn2nd2.Location = New System.Drawing.Point(492, 218)
        Me.chkUseExtraInningsRunnerOn2nd2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkUseExtraInningsRunnerOn2nd2.Name = "chkUseExtraInningsRunnerOn2nd2"
        Me.chkUseExtraInningsRunnerOn2nd2.Size = New System.Drawing.Size(486, 50)
        Me.chkUseExtraInningsRunnerOn2nd2.TabIndex = 22
        Me.chkUseExtraInningsRunnerOn2nd2.Text = "Extra Innings Start with Runner on 2nd"
        Me.chkUseExtraInningsRunnerOn2nd2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.chkUseExtraInningsRunnerOn2nd2.UseVisualStyleBackColor = True
        '
        'chkUse3BatterMinimum2
        '
        Me.chkUse3BatterMinimum2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkUse3BatterMinimum2.AutoSize = True
        Me.chkUse3BatterMinimum2.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.TableLayoutPanel4.SetColumnSpan(Me.chkUse3BatterMinimum2, 3)
        Me.chkUse3BatterMinimum2.Location = New System.Drawing.Point(492, 272)
        Me.chkUse3BatterMinimum2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkUse3BatterMinimum2.Name = "chkUse3BatterMinimum2"
        Me.chkUse3BatterMinimum2.Size = New System.Drawing.Size(486, 50)
        Me.chkUse3BatterMinimum2.TabIndex = 23
        Me.chkUse3BatterMinimum2.Text = "Pitchers Must Face Min 3 Batters"
        Me.chkUse3BatterMinimum2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.ToolTip1.SetToolTip(Me.chkUse3BatterMinimum2, "Pitchers must face a minimum of 3 batters or pitch to the end of the half-inning")
        Me.chkUse3BatterMinimum2.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.TabControl1, 3)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(35, 36)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabControl1.Name = "TabControl1"
        Me.TableLayoutPanel2.SetRowSpan(Me.TabControl1, 4)
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(995, 582)
        Me.TabControl1.TabIndex = 3
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.TableLayoutPanel6)
        Me.TabPage3.Location = New System.Drawing.Point(4, 34)
        Me.TabPage3.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(987, 544)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Visitor Roster/Lineup"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.ColumnCount = 6
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 2.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 2.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 2.0!))
        Me.TableLayoutPanel6.Controls.Add(Me.TableLayoutPanel7, 4, 3)
        Me.TableLayoutPanel6.Controls.Add(Me.TableLayoutPanel8, 4, 4)
        Me.TableLayoutPanel6.Controls.Add(Me.TableLayoutPanel9, 4, 5)
        Me.TableLayoutPanel6.Controls.Add(Me.TableLayoutPanel10, 4, 6)
        Me.TableLayoutPanel6.Controls.Add(Me.TableLayoutPanel11, 4, 7)
        Me.TableLayoutPanel6.Controls.Add(Me.TableLayoutPanel12, 4, 8)
        Me.TableLayoutPanel6.Controls.Add(Me.TableLayoutPanel13, 4, 9)
        Me.TableLayoutPanel6.Controls.Add(Me.lstViewVisitor, 1, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.TableLayoutPanel14, 4, 10)
        Me.TableLayoutPanel6.Controls.Add(Me.TableLayoutPanel15, 4, 11)
        Me.TableLayoutPanel6.Controls.Add(Me.TableLayoutPanel16, 4, 13)
        Me.TableLayoutPanel6.Controls.Add(Me.chkVUseDH, 4, 12)
        Me.TableLayoutPanel6.Controls.Add(Me.lblVisitor, 1, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.TableLayoutPanel28, 2, 14)
        Me.TableLayoutPanel6.Controls.Add(Me.txtVLineupName, 4, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.cboPresetV, 4, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.txtMedicalV, 1, 14)
        Me.TableLayoutPanel6.Controls.Add(Me.TableLayoutPanel32, 2, 15)
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
        Me.InitializeComponentPart7()
    End Sub
End Class
