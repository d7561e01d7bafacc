Partial Class frmStats
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.chkPitcherHitting = New System.Windows.Forms.CheckBox()
        Me.chkTeamOnly = New System.Windows.Forms.CheckBox()
        Me.chkQualifiers = New System.Windows.Forms.CheckBox()
        Me.chkAllTeamPlayers = New System.Windows.Forms.CheckBox()
        Me.chkBoxTeamOnly = New System.Windows.Forms.CheckBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.cboPlayer = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtStatABtot = New System.Windows.Forms.TextBox()
        Me.txtStatRTot = New System.Windows.Forms.TextBox()
        Me.txtStatHitstot = New System.Windows.Forms.TextBox()
        Me.txtStatRBItot = New System.Windows.Forms.TextBox()
        Me.txtStatDOtot = New System.Windows.Forms.TextBox()
        Me.txtStatTRtot = New System.Windows.Forms.TextBox()
        Me.txtStatHRtot = New System.Windows.Forms.TextBox()
        Me.txtStatBBtot = New System.Windows.Forms.TextBox()
        Me.txtStatSOtot = New System.Windows.Forms.TextBox()
        Me.txtStatSBtot = New System.Windows.Forms.TextBox()
        Me.txtStatCStot = New System.Windows.Forms.TextBox()
        Me.txtStatSACtot = New System.Windows.Forms.TextBox()
        Me.txtStatSFtot = New System.Windows.Forms.TextBox()
        Me.txtStatHBPtot = New System.Windows.Forms.TextBox()
        Me.txtStatGIDPtot = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtStatABL = New System.Windows.Forms.TextBox()
        Me.txtStatHitsL = New System.Windows.Forms.TextBox()
        Me.txtStatRBIL = New System.Windows.Forms.TextBox()
        Me.txtStatDOL = New System.Windows.Forms.TextBox()
        Me.txtStatTRL = New System.Windows.Forms.TextBox()
        Me.txtStatHRL = New System.Windows.Forms.TextBox()
        Me.txtStatBBL = New System.Windows.Forms.TextBox()
        Me.txtStatSOL = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtStatABR = New System.Windows.Forms.TextBox()
        Me.txtStatHitsR = New System.Windows.Forms.TextBox()
        Me.txtStatRBIR = New System.Windows.Forms.TextBox()
        Me.txtStatDOR = New System.Windows.Forms.TextBox()
        Me.txtStatTRR = New System.Windows.Forms.TextBox()
        Me.txtStatHRR = New System.Windows.Forms.TextBox()
        Me.txtStatBBR = New System.Windows.Forms.TextBox()
        Me.txtStatSOR = New System.Windows.Forms.TextBox()
        Me.txtAddAB = New System.Windows.Forms.TextBox()
        Me.txtAddRuns = New System.Windows.Forms.TextBox()
        Me.txtAddHits = New System.Windows.Forms.TextBox()
        Me.txtAddRBI = New System.Windows.Forms.TextBox()
        Me.txtAddDO = New System.Windows.Forms.TextBox()
        Me.txtAddTR = New System.Windows.Forms.TextBox()
        Me.txtAddHR = New System.Windows.Forms.TextBox()
        Me.txtAddBB = New System.Windows.Forms.TextBox()
        Me.txtAddSO = New System.Windows.Forms.TextBox()
        Me.txtAddSB = New System.Windows.Forms.TextBox()
        Me.txtAddCS = New System.Windows.Forms.TextBox()
        Me.txtAddSAC = New System.Windows.Forms.TextBox()
        Me.txtAddSF = New System.Windows.Forms.TextBox()
        Me.txtAddHBP = New System.Windows.Forms.TextBox()
        Me.txtAddGIDP = New System.Windows.Forms.TextBox()
        Me.btnAddtoStats = New System.Windows.Forms.Button()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.rdoAddToLeft = New System.Windows.Forms.RadioButton()
        Me.rdoAddToRight = New System.Windows.Forms.RadioButton()
        Me.btnSaveHandStats = New System.Windows.Forms.Button()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.txtStatGtot = New System.Windows.Forms.TextBox()
        Me.txtAddG = New System.Windows.Forms.TextBox()
        Me.txtStatGStot = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.txtAddGS = New System.Windows.Forms.TextBox()
        Me.chkAllowMultipleEdits = New System.Windows.Forms.CheckBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.cboPitcher = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.txtStatPHits = New System.Windows.Forms.TextBox()
        Me.txtStatPRuns = New System.Windows.Forms.TextBox()
        Me.txtStatPER = New System.Windows.Forms.TextBox()
        Me.txtStatPBB = New System.Windows.Forms.TextBox()
        Me.txtStatPSO = New System.Windows.Forms.TextBox()
        Me.txtStatPHR = New System.Windows.Forms.TextBox()
        Me.txtStatPHB = New System.Windows.Forms.TextBox()
        Me.txtStatWins = New System.Windows.Forms.TextBox()
        Me.txtStatLoss = New System.Windows.Forms.TextBox()
        Me.txtStatSaves = New System.Windows.Forms.TextBox()
        Me.txtStatBF = New System.Windows.Forms.TextBox()
        Me.txtStatPitch = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.txtStatPBBL = New System.Windows.Forms.TextBox()
        Me.txtStatPSOL = New System.Windows.Forms.TextBox()
        Me.txtStatPHRL = New System.Windows.Forms.TextBox()
        Me.txtStatPHBL = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.txtStatPBBR = New System.Windows.Forms.TextBox()
        Me.txtStatPSOR = New System.Windows.Forms.TextBox()
        Me.txtStatPHRR = New System.Windows.Forms.TextBox()
        Me.txtStatPHBR = New System.Windows.Forms.TextBox()
        Me.txtAddPHits = New System.Windows.Forms.TextBox()
        Me.txtAddPRuns = New System.Windows.Forms.TextBox()
        Me.txtAddPER = New System.Windows.Forms.TextBox()
        Me.txtAddPBB = New System.Windows.Forms.TextBox()
        Me.txtAddPSO = New System.Windows.Forms.TextBox()
        Me.txtAddPHR = New System.Windows.Forms.TextBox()
        Me.txtAddPHB = New System.Windows.Forms.TextBox()
        Me.txtAddWins = New System.Windows.Forms.TextBox()
        Me.txtAddLoss = New System.Windows.Forms.TextBox()
        Me.txtAddSaves = New System.Windows.Forms.TextBox()
        Me.txtAddBF = New System.Windows.Forms.TextBox()
        Me.txtAddPitch = New System.Windows.Forms.TextBox()
        Me.btnAddtoStatsP = New System.Windows.Forms.Button()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.btnSaveHandStatsP = New System.Windows.Forms.Button()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtStatPHitsL = New System.Windows.Forms.TextBox()
        Me.txtStatPHitsR = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.txtStatBFL = New System.Windows.Forms.TextBox()
        Me.txtStatBFR = New System.Windows.Forms.TextBox()
        Me.txtStatPitchL = New System.Windows.Forms.TextBox()
        Me.txtStatPitchR = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.txtStatWP = New System.Windows.Forms.TextBox()
        Me.txtStatBK = New System.Windows.Forms.TextBox()
        Me.txtAddWP = New System.Windows.Forms.TextBox()
        Me.txtAddBK = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.txtStatIPBigTot = New System.Windows.Forms.TextBox()
        Me.txtStatIPSmallTot = New System.Windows.Forms.TextBox()
        Me.txtAddIPBig = New System.Windows.Forms.TextBox()
        Me.txtAddIPSmall = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.txtStatPGtot = New System.Windows.Forms.TextBox()
        Me.txtStatPGStot = New System.Windows.Forms.TextBox()
        Me.txtAddPG = New System.Windows.Forms.TextBox()
        Me.txtAddPGS = New System.Windows.Forms.TextBox()
        Me.chkAllowMultipleEditsP = New System.Windows.Forms.CheckBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.txtStatCG = New System.Windows.Forms.TextBox()
        Me.txtStatSHO = New System.Windows.Forms.TextBox()
        Me.txtAddSHO = New System.Windows.Forms.TextBox()
        Me.txtAddCG = New System.Windows.Forms.TextBox()
        Me.rdoAddToLeftP = New System.Windows.Forms.RadioButton()
        Me.rdoAddToRightP = New System.Windows.Forms.RadioButton()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.cboFielder = New System.Windows.Forms.ComboBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.txtFieldPO = New System.Windows.Forms.TextBox()
        Me.txtFieldA = New System.Windows.Forms.TextBox()
        Me.txtFieldE = New System.Windows.Forms.TextBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.txtFieldG = New System.Windows.Forms.TextBox()
        Me.cboPosition = New System.Windows.Forms.ComboBox()
        Me.txtFieldAddG = New System.Windows.Forms.TextBox()
        Me.txtFieldAddPO = New System.Windows.Forms.TextBox()
        Me.txtFieldAddA = New System.Windows.Forms.TextBox()
        Me.txtFieldAddE = New System.Windows.Forms.TextBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.btnSaveHandStatsField = New System.Windows.Forms.Button()
        Me.btnAddtoStatsField = New System.Windows.Forms.Button()
        Me.txtFieldPB = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.chkAllowMultipleEditsFielder = New System.Windows.Forms.CheckBox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.tbBtnSelectAll = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnSelectNone = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnSelectLg1 = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnSelectLg2 = New System.Windows.Forms.ToolStripButton()
        Me.lstTeams = New System.Windows.Forms.ListView()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.lstSpecialReportsPitch = New System.Windows.Forms.ListBox()
        Me.lstSpecialReportsHit = New System.Windows.Forms.ListBox()
        Me.lstSpecialReportsField = New System.Windows.Forms.ListBox()
        Me.btnGenerate = New System.Windows.Forms.Button()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel9 = New System.Windows.Forms.TableLayoutPanel()
        Me.lstExtractedReportsTeam = New System.Windows.Forms.ListBox()
        Me.TableLayoutPanel10 = New System.Windows.Forms.TableLayoutPanel()
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip()
        Me.tbBtnSelectAllExtracted = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnSelectNoneExtracted = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnSelectLg1Extracted = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnSelectLg2Extracted = New System.Windows.Forms.ToolStripButton()
        Me.lstTeamsExtracted = New System.Windows.Forms.ListView()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.lstExtractedReportsPitch = New System.Windows.Forms.ListBox()
        Me.lstExtractedReportsHit = New System.Windows.Forms.ListBox()
        Me.lstExtractedReportsField = New System.Windows.Forms.ListBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.btnGenerateExtracted = New System.Windows.Forms.Button()
        Me.ToolTip2 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tbBtnExit = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnOpenFile = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnPrintPreview = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnPrint = New System.Windows.Forms.ToolStripButton()
        Me.tbTxtTeamName = New System.Windows.Forms.ToolStripTextBox()
        Me.tbCboTeams = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.ToolStripProgressBar2 = New System.Windows.Forms.ToolStripProgressBar()
        Me.tbBtnCompile = New System.Windows.Forms.ToolStripSplitButton()
        Me.CompileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CompileAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tbBtnSchedule = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnBoxMiniPrev = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnMiniBoxScore = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnBoxMiniNext = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnBoxPrev = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnBoxScore = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnBoxNext = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnGameLog = New System.Windows.Forms.ToolStripSplitButton()
        Me.GameLogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExtendedGameLogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tbBtnGameLogExtendedHTML = New System.Windows.Forms.ToolStripMenuItem()
        Me.tbBtnGameLogExtendedCSV = New System.Windows.Forms.ToolStripMenuItem()
        Me.tbBtnSeasonStats = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnStandings = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnLgStats = New System.Windows.Forms.ToolStripSplitButton()
        Me.HittingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PitchingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FieldingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tbBtnLgLeaders = New System.Windows.Forms.ToolStripSplitButton()
        Me.HittingToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PitchingToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FieldingToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSplitButton1 = New System.Windows.Forms.ToolStripSplitButton()
        Me.mnuCompareHitting = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCompareHittingTeam = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCompareHittingLeague = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuComparePitching = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuComparePitchingTeam = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuComparePitchingLeague = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCompareFielding = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCompareFieldingTeam = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCompareFieldingLeague = New System.Windows.Forms.ToolStripMenuItem()
        Me.tbTxtInfo = New System.Windows.Forms.ToolStripTextBox()
        Me.mnuCompileAll = New System.Windows.Forms.MenuItem()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.MenuItem4 = New System.Windows.Forms.MenuItem()
        Me.mnuResetStats = New System.Windows.Forms.MenuItem()
        Me.mnuDeleteFiles = New System.Windows.Forms.MenuItem()
        Me.mnuCompile = New System.Windows.Forms.MenuItem()
        Me.mnuOpenStyleSheet = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.mnuSaveStyleSheet = New System.Windows.Forms.MenuItem()
        Me.MenuItem7 = New System.Windows.Forms.MenuItem()
        Me.mnuSSHide = New System.Windows.Forms.MenuItem()
        Me.MenuItem6 = New System.Windows.Forms.MenuItem()
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.mnuOpen = New System.Windows.Forms.MenuItem()
        Me.MenuItem3 = New System.Windows.Forms.MenuItem()
        Me.MenuItem9 = New System.Windows.Forms.MenuItem()
        Me.mnuSaveAs = New System.Windows.Forms.MenuItem()
        Me.MenuItem10 = New System.Windows.Forms.MenuItem()
        Me.mnuPrint = New System.Windows.Forms.MenuItem()
        Me.mnuExit = New System.Windows.Forms.MenuItem()
        Me.MenuItem5 = New System.Windows.Forms.MenuItem()
        Me.mnuDisplayStats = New System.Windows.Forms.MenuItem()
        Me.mnuShowStats = New System.Windows.Forms.MenuItem()
        Me.mnuLeagueStats = New System.Windows.Forms.MenuItem()
        Me.mnuShowLeagueStatsAll = New System.Windows.Forms.MenuItem()
        Me.mnuShowLeagueStats1 = New System.Windows.Forms.MenuItem()
        Me.mnuShowLeagueStats2 = New System.Windows.Forms.MenuItem()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblFileName = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        Me.TableLayoutPanel8.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TableLayoutPanel9.SuspendLayout()
        Me.TableLayoutPanel10.SuspendLayout()
        Me.ToolStrip3.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.SuspendLayout()
        'chkPitcherHitting
        Me.chkPitcherHitting.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.chkPitcherHitting.AutoSize = True
        Me.chkPitcherHitting.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPitcherHitting.Location = New System.Drawing.Point(1214, 4)
        Me.chkPitcherHitting.Margin = New System.Windows.Forms.Padding(4)
        Me.chkPitcherHitting.Name = "chkPitcherHitting"
        Me.chkPitcherHitting.Size = New System.Drawing.Size(190, 40)
        Me.chkPitcherHitting.TabIndex = 8
        Me.chkPitcherHitting.Text = "Include Pitcher Hitting Records"
        Me.ToolTip1.SetToolTip(Me.chkPitcherHitting, "Include pitcher hitting stats in report")
        Me.chkPitcherHitting.UseVisualStyleBackColor = True
        'chkTeamOnly
        Me.chkTeamOnly.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.chkTeamOnly.AutoSize = True
        Me.chkTeamOnly.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTeamOnly.Location = New System.Drawing.Point(819, 3)
        Me.chkTeamOnly.Name = "chkTeamOnly"
        Me.chkTeamOnly.Size = New System.Drawing.Size(191, 42)
        Me.chkTeamOnly.TabIndex = 11
        Me.chkTeamOnly.Text = "Include only stats for this team"
        Me.ToolTip1.SetToolTip(Me.chkTeamOnly, "Include only stats for players while playing for this team")
        Me.chkTeamOnly.UseVisualStyleBackColor = True
        'chkQualifiers
        Me.chkQualifiers.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.chkQualifiers.AutoSize = True
        Me.chkQualifiers.Checked = True
        Me.chkQualifiers.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkQualifiers.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkQualifiers.Location = New System.Drawing.Point(622, 3)
        Me.chkQualifiers.Name = "chkQualifiers"
        Me.chkQualifiers.Size = New System.Drawing.Size(191, 42)
        Me.chkQualifiers.TabIndex = 12
        Me.chkQualifiers.Text = "Show Qualifiers Only"
        Me.ToolTip1.SetToolTip(Me.chkQualifiers, "For leader boards, show only qualifying players (e.g., 3.1 PA per game played by t" &
        "eam)")
        Me.chkQualifiers.UseVisualStyleBackColor = True
        'chkAllTeamPlayers
        Me.chkAllTeamPlayers.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.chkAllTeamPlayers.AutoSize = True
        Me.chkAllTeamPlayers.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAllTeamPlayers.Location = New System.Drawing.Point(1016, 3)
        Me.chkAllTeamPlayers.Name = "chkAllTeamPlayers"
        Me.chkAllTeamPlayers.Size = New System.Drawing.Size(191, 42)
        Me.chkAllTeamPlayers.TabIndex = 13
        Me.chkAllTeamPlayers.Text = "Include All Players"
        Me.ToolTip1.SetToolTip(Me.chkAllTeamPlayers, "Include all players who played for this team during the season")
        Me.chkAllTeamPlayers.UseVisualStyleBackColor = True
        'chkBoxTeamOnly
        Me.chkBoxTeamOnly.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.chkBoxTeamOnly.AutoSize = True
        Me.chkBoxTeamOnly.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBoxTeamOnly.Location = New System.Drawing.Point(425, 3)
        Me.chkBoxTeamOnly.Name = "chkBoxTeamOnly"
        Me.chkBoxTeamOnly.Size = New System.Drawing.Size(191, 42)
        Me.chkBoxTeamOnly.TabIndex = 11
        Me.chkBoxTeamOnly.Text = "Box for this team only"
        Me.ToolTip1.SetToolTip(Me.chkBoxTeamOnly, "Show Box Scores for this team only when using next and previous buttons")
        Me.chkBoxTeamOnly.UseVisualStyleBackColor = True
        'TabControl1
        Me.TableLayoutPanel4.SetColumnSpan(Me.TabControl1, 6)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(4, 52)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1400, 922)
        Me.TabControl1.TabIndex = 9
        'TabPage1
        Me.TabPage1.Controls.Add(Me.WebBrowser1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 34)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage1.Size = New System.Drawing.Size(1392, 884)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Stats Display"
        Me.TabPage1.UseVisualStyleBackColor = True
        'WebBrowser1
        Me.WebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser1.Location = New System.Drawing.Point(4, 4)
        Me.WebBrowser1.Margin = New System.Windows.Forms.Padding(4)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(29, 25)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(1384, 876)
        Me.WebBrowser1.TabIndex = 3
        'TabPage2
        Me.TabPage2.BackColor = System.Drawing.Color.Gainsboro
        Me.TabPage2.Controls.Add(Me.TableLayoutPanel1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 34)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage2.Size = New System.Drawing.Size(1392, 884)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Hitting Editor"
        'TableLayoutPanel1
        Me.TableLayoutPanel1.ColumnCount = 20
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 9.000829!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.00046!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.00126!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.00046!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.00046!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.00046!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.00046!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.00046!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.00046!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.00046!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.00046!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.00046!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.00046!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.00046!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.00046!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.00046!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.00046!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.00046!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.00046!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 0.9900993!))
        Me.TableLayoutPanel1.Controls.Add(Me.cboPlayer, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 5, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 4, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 6, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label7, 7, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label8, 8, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label9, 9, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label10, 10, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label11, 11, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label12, 12, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label13, 13, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label14, 14, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label15, 15, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label16, 16, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label17, 17, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.txtStatABtot, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.txtStatRTot, 4, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.txtStatHitstot, 5, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.txtStatRBItot, 6, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.txtStatDOtot, 7, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.txtStatTRtot, 8, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.txtStatHRtot, 9, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.txtStatBBtot, 10, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.txtStatSOtot, 11, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.txtStatSBtot, 12, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.txtStatCStot, 13, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.txtStatSACtot, 14, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.txtStatSFtot, 15, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.txtStatHBPtot, 16, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.txtStatGIDPtot, 17, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.txtStatABL, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.txtStatHitsL, 5, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.txtStatRBIL, 6, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.txtStatDOL, 7, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.txtStatTRL, 8, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.txtStatHRL, 9, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.txtStatBBL, 10, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.txtStatSOL, 11, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label18, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.txtStatABR, 3, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.txtStatHitsR, 5, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.txtStatRBIR, 6, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.txtStatDOR, 7, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.txtStatTRR, 8, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.txtStatHRR, 9, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.txtStatBBR, 10, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.txtStatSOR, 11, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.txtAddAB, 3, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.txtAddRuns, 4, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.txtAddHits, 5, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.txtAddRBI, 6, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.txtAddDO, 7, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.txtAddTR, 8, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.txtAddHR, 9, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.txtAddBB, 10, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.txtAddSO, 11, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.txtAddSB, 12, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.txtAddCS, 13, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.txtAddSAC, 14, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.txtAddSF, 15, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.txtAddHBP, 16, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.txtAddGIDP, 17, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.btnAddtoStats, 18, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label19, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 13, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.btnSaveHandStats, 18, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label40, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.txtStatGtot, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.txtAddG, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.txtStatGStot, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label49, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.txtAddGS, 2, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.chkAllowMultipleEdits, 11, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(4, 4)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 9
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.76471!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.235292!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.235292!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.235292!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.235292!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.235292!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.76471!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.76471!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 23.52941!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1384, 876)
        Me.TableLayoutPanel1.TabIndex = 0
        'cboPlayer
        Me.cboPlayer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.SetColumnSpan(Me.cboPlayer, 7)
        Me.cboPlayer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPlayer.FormattingEnabled = True
        Me.cboPlayer.Location = New System.Drawing.Point(4, 4)
        Me.cboPlayer.Margin = New System.Windows.Forms.Padding(4)
        Me.cboPlayer.Name = "cboPlayer"
        Me.cboPlayer.Size = New System.Drawing.Size(530, 33)
        Me.cboPlayer.TabIndex = 0
        'Label5
        Me.Label5.AutoSize = True
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(404, 103)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(61, 72)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Hits"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        'Label4
        Me.Label4.AutoSize = True
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(335, 103)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(61, 72)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Runs"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        'Label3
        Me.Label3.AutoSize = True
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(266, 103)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(61, 72)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "AB"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        'Label6
        Me.Label6.AutoSize = True
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(473, 103)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(61, 72)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "RBI"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        'Label7
        Me.Label7.AutoSize = True
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(542, 103)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(61, 72)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "DO"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        'Label8
        Me.Label8.AutoSize = True
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(611, 103)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(61, 72)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "TR"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        'Label9
        Me.Label9.AutoSize = True
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(680, 103)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(61, 72)
        Me.Label9.TabIndex = 10
        Me.Label9.Text = "HR"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        'Label10
        Me.Label10.AutoSize = True
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(749, 103)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(61, 72)
        Me.Label10.TabIndex = 11
        Me.Label10.Text = "BB"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        'Label11
        Me.Label11.AutoSize = True
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(818, 103)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(61, 72)
        Me.Label11.TabIndex = 12
        Me.Label11.Text = "SO"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        'Label12
        Me.Label12.AutoSize = True
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(887, 103)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(61, 72)
        Me.Label12.TabIndex = 13
        Me.Label12.Text = "SB"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        'Label13
        Me.Label13.AutoSize = True
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(956, 103)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(61, 72)
        Me.Label13.TabIndex = 14
        Me.Label13.Text = "CS"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        'Label14
        Me.Label14.AutoSize = True
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(1025, 103)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(61, 72)
        Me.Label14.TabIndex = 15
        Me.Label14.Text = "SAC"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        'Label15
        Me.Label15.AutoSize = True
        Me.Label15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(1094, 103)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(61, 72)
        Me.Label15.TabIndex = 16
        Me.Label15.Text = "SF"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        'Label16
        Me.Label16.AutoSize = True
        Me.Label16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(1163, 103)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(61, 72)
        Me.Label16.TabIndex = 17
        Me.Label16.Text = "HBP"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        'Label17
        Me.Label17.AutoSize = True
        Me.Label17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(1232, 103)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(61, 72)
        Me.Label17.TabIndex = 18
        Me.Label17.Text = "GIDP"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        'Label1
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(4, 247)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(116, 72)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "vs LHP:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        'txtStatABtot
        Me.txtStatABtot.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStatABtot.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtStatABtot.Location = New System.Drawing.Point(266, 179)
        Me.txtStatABtot.Margin = New System.Windows.Forms.Padding(4)
        Me.txtStatABtot.Multiline = True
        Me.txtStatABtot.Name = "txtStatABtot"
        Me.txtStatABtot.ReadOnly = True
        Me.txtStatABtot.Size = New System.Drawing.Size(61, 64)
        Me.txtStatABtot.TabIndex = 44
        'txtStatRTot
        Me.txtStatRTot.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStatRTot.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtStatRTot.Location = New System.Drawing.Point(335, 179)
        Me.txtStatRTot.Margin = New System.Windows.Forms.Padding(4)
        Me.txtStatRTot.Multiline = True
        Me.txtStatRTot.Name = "txtStatRTot"
        Me.txtStatRTot.Size = New System.Drawing.Size(61, 64)
        Me.txtStatRTot.TabIndex = 36
        'txtStatHitstot
        Me.txtStatHitstot.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStatHitstot.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtStatHitstot.Location = New System.Drawing.Point(404, 179)
        Me.txtStatHitstot.Margin = New System.Windows.Forms.Padding(4)
        Me.txtStatHitstot.Multiline = True
        Me.txtStatHitstot.Name = "txtStatHitstot"
        Me.txtStatHitstot.ReadOnly = True
        Me.txtStatHitstot.Size = New System.Drawing.Size(61, 64)
        Me.txtStatHitstot.TabIndex = 45
        'txtStatRBItot
        Me.txtStatRBItot.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStatRBItot.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtStatRBItot.Location = New System.Drawing.Point(473, 179)
        Me.txtStatRBItot.Margin = New System.Windows.Forms.Padding(4)
        Me.txtStatRBItot.Multiline = True
        Me.txtStatRBItot.Name = "txtStatRBItot"
        Me.txtStatRBItot.ReadOnly = True
        Me.txtStatRBItot.Size = New System.Drawing.Size(61, 64)
        Me.txtStatRBItot.TabIndex = 46
        'txtStatDOtot
        Me.txtStatDOtot.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStatDOtot.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtStatDOtot.Location = New System.Drawing.Point(542, 179)
        Me.txtStatDOtot.Margin = New System.Windows.Forms.Padding(4)
        Me.txtStatDOtot.Multiline = True
        Me.txtStatDOtot.Name = "txtStatDOtot"
        Me.txtStatDOtot.ReadOnly = True
        Me.txtStatDOtot.Size = New System.Drawing.Size(61, 64)
        Me.txtStatDOtot.TabIndex = 47
        'txtStatTRtot
        Me.txtStatTRtot.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStatTRtot.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtStatTRtot.Location = New System.Drawing.Point(611, 179)
        Me.txtStatTRtot.Margin = New System.Windows.Forms.Padding(4)
        Me.txtStatTRtot.Multiline = True
        Me.txtStatTRtot.Name = "txtStatTRtot"
        Me.txtStatTRtot.ReadOnly = True
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

End Class
