Partial Class frmGame
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.tmrPBP = New System.Windows.Forms.Timer(Me.components)
        Me.tmrMoveBall = New System.Windows.Forms.Timer(Me.components)
        Me.MainMenu1 = New System.Windows.Forms.MainMenu()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.mnuDisplayStats = New System.Windows.Forms.MenuItem()
        Me.mnuExit = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.mnuAutoPlayOptions = New System.Windows.Forms.MenuItem()
        Me.mnuAutoPlayThroughInning = New System.Windows.Forms.MenuItem()
        Me.mnuAutoPlayThroughInning3 = New System.Windows.Forms.MenuItem()
        Me.mnuAutoPlayThroughInning4 = New System.Windows.Forms.MenuItem()
        Me.mnuAutoPlayThroughInning5 = New System.Windows.Forms.MenuItem()
        Me.mnuAutoPlayThroughInning6 = New System.Windows.Forms.MenuItem()
        Me.mnuAutoPlayThroughInning7 = New System.Windows.Forms.MenuItem()
        Me.mnuAutoPlayRestOfGame = New System.Windows.Forms.MenuItem()
        Me.mnuProgrammer = New System.Windows.Forms.MenuItem()
        Me.mnuProgrammerFrame = New System.Windows.Forms.MenuItem()
        Me.mnuProgrammerHideFrame = New System.Windows.Forms.MenuItem()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tbBtnExit = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnStats = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnRotations = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnHelp = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnDisplayRN = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnCopyPBP = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnDisplayPlayerView = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.tbLblInfo = New System.Windows.Forms.ToolStripTextBox()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.sttLblCBS = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.sttLblRN = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.sttLblPrk = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.sttLblShadowRunners = New System.Windows.Forms.ToolStripStatusLabel()
        Me.sttLblShadowOuts = New System.Windows.Forms.ToolStripStatusLabel()
        Me.sttLblShadowScored = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tsLblPBPRecord = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tsLblPBPTypKey = New System.Windows.Forms.ToolStripStatusLabel()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.pnlWeb = New System.Windows.Forms.Panel()
        Me.tbBtnCloseBox = New System.Windows.Forms.ToolStripButton()
        Me.tblMain = New System.Windows.Forms.TableLayoutPanel()
        Me.tblScoreboard = New System.Windows.Forms.TableLayoutPanel()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TabControl3 = New System.Windows.Forms.TabControl()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lblScoreBoardV = New System.Windows.Forms.Label()
        Me.lblScoreV1 = New System.Windows.Forms.Label()
        Me.lblScoreV2 = New System.Windows.Forms.Label()
        Me.lblScoreV3 = New System.Windows.Forms.Label()
        Me.lblScoreV4 = New System.Windows.Forms.Label()
        Me.lblScoreV5 = New System.Windows.Forms.Label()
        Me.lblScoreV6 = New System.Windows.Forms.Label()
        Me.lblScoreV7 = New System.Windows.Forms.Label()
        Me.lblScoreV8 = New System.Windows.Forms.Label()
        Me.lblScoreV9 = New System.Windows.Forms.Label()
        Me.lblScoreV0 = New System.Windows.Forms.Label()
        Me.lblScoreVT = New System.Windows.Forms.Label()
        Me.lblHitsV = New System.Windows.Forms.Label()
        Me.lblErrorsV = New System.Windows.Forms.Label()
        Me.picPosV = New System.Windows.Forms.PictureBox()
        Me.picPosVArrow = New System.Windows.Forms.PictureBox()
        Me.BorderLabelV = New BrileNex.BorderLabel()
        Me.picLogoV = New System.Windows.Forms.PictureBox()
        Me.lblScoreBoardH = New System.Windows.Forms.Label()
        Me.lblScoreH1 = New System.Windows.Forms.Label()
        Me.lblScoreH2 = New System.Windows.Forms.Label()
        Me.lblScoreH3 = New System.Windows.Forms.Label()
        Me.lblScoreH4 = New System.Windows.Forms.Label()
        Me.lblScoreH5 = New System.Windows.Forms.Label()
        Me.lblScoreH6 = New System.Windows.Forms.Label()
        Me.lblScoreH7 = New System.Windows.Forms.Label()
        Me.lblScoreH8 = New System.Windows.Forms.Label()
        Me.lblScoreH9 = New System.Windows.Forms.Label()
        Me.lblScoreH0 = New System.Windows.Forms.Label()
        Me.lblScoreHT = New System.Windows.Forms.Label()
        Me.lblHitsH = New System.Windows.Forms.Label()
        Me.lblErrorsH = New System.Windows.Forms.Label()
        Me.picPosH = New System.Windows.Forms.PictureBox()
        Me.picPosHArrow = New System.Windows.Forms.PictureBox()
        Me.BorderLabelH = New BrileNex.BorderLabel()
        Me.picLogoH = New System.Windows.Forms.PictureBox()
        Me.picMatchWinner = New System.Windows.Forms.PictureBox()
        Me.lblInning = New System.Windows.Forms.Label()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.picBall1 = New System.Windows.Forms.PictureBox()
        Me.picBall2 = New System.Windows.Forms.PictureBox()
        Me.picBall3 = New System.Windows.Forms.PictureBox()
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel()
        Me.picStrike1 = New System.Windows.Forms.PictureBox()
        Me.picStrike2 = New System.Windows.Forms.PictureBox()
        Me.TableLayoutPanel9 = New System.Windows.Forms.TableLayoutPanel()
        Me.picOut1 = New System.Windows.Forms.PictureBox()
        Me.picOut2 = New System.Windows.Forms.PictureBox()
        Me.picOut3 = New System.Windows.Forms.PictureBox()
        Me.lblDate = New System.Windows.Forms.Label()
        Me.picWeatherWind = New System.Windows.Forms.PictureBox()
        Me.picWeatherTemp = New System.Windows.Forms.PictureBox()
        Me.picWeatherRain = New System.Windows.Forms.PictureBox()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblOMatch = New System.Windows.Forms.Label()
        Me.lblDMatch = New System.Windows.Forms.Label()
        Me.picPitch = New System.Windows.Forms.PictureBox()
        Me.picPitchGuessO = New System.Windows.Forms.PictureBox()
        Me.picPitchGuessD = New System.Windows.Forms.PictureBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.tblVisitorNew = New System.Windows.Forms.TableLayoutPanel()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.tblHomeNew = New System.Windows.Forms.TableLayoutPanel()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.lstBenchVStats = New System.Windows.Forms.ListBox()
        Me.lstBullpenVStats = New System.Windows.Forms.ListBox()
        Me.lstBenchHStats = New System.Windows.Forms.ListBox()
        Me.lstBullpenHStats = New System.Windows.Forms.ListBox()
        Me.lblVName = New System.Windows.Forms.Label()
        Me.picLineupV = New System.Windows.Forms.PictureBox()
        Me.btnV1 = New System.Windows.Forms.Button()
        Me.lblPlatoon1V = New System.Windows.Forms.Label()
        Me.cboPosV1 = New System.Windows.Forms.ComboBox()
        Me.lblRatV1 = New System.Windows.Forms.Label()
        Me.btnV2 = New System.Windows.Forms.Button()
        Me.lblPlatoon2V = New System.Windows.Forms.Label()
        Me.cboPosV2 = New System.Windows.Forms.ComboBox()
        Me.lblRatV2 = New System.Windows.Forms.Label()
        Me.btnV3 = New System.Windows.Forms.Button()
        Me.lblPlatoon3V = New System.Windows.Forms.Label()
        Me.cboPosV3 = New System.Windows.Forms.ComboBox()
        Me.lblRatV3 = New System.Windows.Forms.Label()
        Me.btnV4 = New System.Windows.Forms.Button()
        Me.lblPlatoon4V = New System.Windows.Forms.Label()
        Me.cboPosV4 = New System.Windows.Forms.ComboBox()
        Me.lblRatV4 = New System.Windows.Forms.Label()
        Me.btnV5 = New System.Windows.Forms.Button()
        Me.lblPlatoon5V = New System.Windows.Forms.Label()
        Me.cboPosV5 = New System.Windows.Forms.ComboBox()
        Me.lblRatV5 = New System.Windows.Forms.Label()
        Me.btnV6 = New System.Windows.Forms.Button()
        Me.lblPlatoon6V = New System.Windows.Forms.Label()
        Me.cboPosV6 = New System.Windows.Forms.ComboBox()
        Me.lblRatV6 = New System.Windows.Forms.Label()
        Me.btnV7 = New System.Windows.Forms.Button()
        Me.lblPlatoon7V = New System.Windows.Forms.Label()
        Me.cboPosV7 = New System.Windows.Forms.ComboBox()
        Me.lblRatV7 = New System.Windows.Forms.Label()
        Me.btnV8 = New System.Windows.Forms.Button()
        Me.lblPlatoon8V = New System.Windows.Forms.Label()
        Me.cboPosV8 = New System.Windows.Forms.ComboBox()
        Me.lblRatV8 = New System.Windows.Forms.Label()
        Me.btnV9 = New System.Windows.Forms.Button()
        Me.lblPlatoon9V = New System.Windows.Forms.Label()
        Me.cboPosV9 = New System.Windows.Forms.ComboBox()
        Me.lblRatV9 = New System.Windows.Forms.Label()
        Me.btnVP = New System.Windows.Forms.Button()
        Me.lblPitcherV = New System.Windows.Forms.Label()
        Me.lblVPitLR = New System.Windows.Forms.Label()
        Me.lblRatPV = New System.Windows.Forms.Label()
        Me.prgPitcherV = New System.Windows.Forms.ProgressBar()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblVBalls = New System.Windows.Forms.Label()
        Me.lblVStrikes = New System.Windows.Forms.Label()
        Me.lblVTotalPitches = New System.Windows.Forms.Label()
        Me.lblPitchesPAV = New System.Windows.Forms.Label()
        Me.lblVBattersFaced = New System.Windows.Forms.Label()
        Me.lstBenchV = New System.Windows.Forms.ListBox()
        Me.lstBullpenV = New System.Windows.Forms.ListBox()
        Me.BorderLabelVName = New BrileNex.BorderLabel()
        Me.lblHName = New System.Windows.Forms.Label()
        Me.picLineupH = New System.Windows.Forms.PictureBox()
        Me.btnH1 = New System.Windows.Forms.Button()
        Me.lblPlatoon1H = New System.Windows.Forms.Label()
        Me.cboPosH1 = New System.Windows.Forms.ComboBox()
        Me.lblRatH1 = New System.Windows.Forms.Label()
        Me.btnH2 = New System.Windows.Forms.Button()
        Me.lblPlatoon2H = New System.Windows.Forms.Label()
        Me.cboPosH2 = New System.Windows.Forms.ComboBox()
        Me.lblRatH2 = New System.Windows.Forms.Label()
        Me.btnH3 = New System.Windows.Forms.Button()
        Me.lblPlatoon3H = New System.Windows.Forms.Label()
        Me.cboPosH3 = New System.Windows.Forms.ComboBox()
        Me.lblRatH3 = New System.Windows.Forms.Label()
        Me.btnH4 = New System.Windows.Forms.Button()
        Me.lblPlatoon4H = New System.Windows.Forms.Label()
        Me.cboPosH4 = New System.Windows.Forms.ComboBox()
        Me.lblRatH4 = New System.Windows.Forms.Label()
        Me.btnH5 = New System.Windows.Forms.Button()
        Me.lblPlatoon5H = New System.Windows.Forms.Label()
        Me.cboPosH5 = New System.Windows.Forms.ComboBox()
        Me.lblRatH5 = New System.Windows.Forms.Label()
        Me.btnH6 = New System.Windows.Forms.Button()
        Me.lblPlatoon6H = New System.Windows.Forms.Label()
        Me.cboPosH6 = New System.Windows.Forms.ComboBox()
        Me.lblRatH6 = New System.Windows.Forms.Label()
        Me.btnH7 = New System.Windows.Forms.Button()
        Me.lblPlatoon7H = New System.Windows.Forms.Label()
        Me.cboPosH7 = New System.Windows.Forms.ComboBox()
        Me.lblRatH7 = New System.Windows.Forms.Label()
        Me.btnH8 = New System.Windows.Forms.Button()
        Me.lblPlatoon8H = New System.Windows.Forms.Label()
        Me.cboPosH8 = New System.Windows.Forms.ComboBox()
        Me.lblRatH8 = New System.Windows.Forms.Label()
        Me.btnH9 = New System.Windows.Forms.Button()
        Me.lblPlatoon9H = New System.Windows.Forms.Label()
        Me.cboPosH9 = New System.Windows.Forms.ComboBox()
        Me.lblRatH9 = New System.Windows.Forms.Label()
        Me.btnHP = New System.Windows.Forms.Button()
        Me.lblPitcherH = New System.Windows.Forms.Label()
        Me.lblHPitLR = New System.Windows.Forms.Label()
        Me.lblRatPH = New System.Windows.Forms.Label()
        Me.prgPitcherH = New System.Windows.Forms.ProgressBar()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblHBalls = New System.Windows.Forms.Label()
        Me.lblHStrikes = New System.Windows.Forms.Label()
        Me.lblHTotalPitches = New System.Windows.Forms.Label()
        Me.lblPitchesPAH = New System.Windows.Forms.Label()
        Me.lblHBattersFaced = New System.Windows.Forms.Label()
        Me.lstBenchH = New System.Windows.Forms.ListBox()
        Me.lstBullpenH = New System.Windows.Forms.ListBox()
        Me.BorderLabelHName = New BrileNex.BorderLabel()
        Me.chkAutoPosition = New System.Windows.Forms.CheckBox()
        Me.tblDefense = New System.Windows.Forms.TableLayoutPanel()
        Me.btnPos1 = New System.Windows.Forms.Button()
        Me.lblPosInfo1 = New System.Windows.Forms.Label()
        Me.btnPos2 = New System.Windows.Forms.Button()
        Me.lblPosInfo2 = New System.Windows.Forms.Label()
        Me.btnPos3 = New System.Windows.Forms.Button()
        Me.lblPosInfo3 = New System.Windows.Forms.Label()
        Me.btnPos4 = New System.Windows.Forms.Button()
        Me.lblPosInfo4 = New System.Windows.Forms.Label()
        Me.btnPos5 = New System.Windows.Forms.Button()
        Me.lblPosInfo5 = New System.Windows.Forms.Label()
        Me.btnPos6 = New System.Windows.Forms.Button()
        Me.lblPosInfo6 = New System.Windows.Forms.Label()
        Me.btnPos7 = New System.Windows.Forms.Button()
        Me.lblPosInfo7 = New System.Windows.Forms.Label()
        Me.btnPos8 = New System.Windows.Forms.Button()
        Me.lblPosInfo8 = New System.Windows.Forms.Label()
        Me.btnPos9 = New System.Windows.Forms.Button()
        Me.lblPosInfo9 = New System.Windows.Forms.Label()
        Me.btnPosAll = New System.Windows.Forms.Button()
        Me.btnPosAllOutfield = New System.Windows.Forms.Button()
        Me.btnPosHold = New System.Windows.Forms.Button()
        Me.btnPosHold2 = New System.Windows.Forms.Button()
        Me.btnPosHold3 = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.lblScoring = New System.Windows.Forms.Label()
        Me.pnlDiceHolder = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel11 = New System.Windows.Forms.TableLayoutPanel()
        Me.pnlListHolder = New System.Windows.Forms.Panel()
        Me.rtfPBP = New System.Windows.Forms.RichTextBox()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.picStadium = New System.Windows.Forms.PictureBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.grpProgrammer = New System.Windows.Forms.GroupBox()
        Me.tblManualDice = New System.Windows.Forms.TableLayoutPanel()
        Me.tblDiceHolder = New System.Windows.Forms.TableLayoutPanel()
        Me.tblDice = New System.Windows.Forms.TableLayoutPanel()
        Me.tblDiceZ = New System.Windows.Forms.TableLayoutPanel()
        Me.picD10a = New System.Windows.Forms.PictureBox()
        Me.picD10b = New System.Windows.Forms.PictureBox()
        Me.picD20 = New System.Windows.Forms.PictureBox()
        Me.picD6a = New System.Windows.Forms.PictureBox()
        Me.picD6b = New System.Windows.Forms.PictureBox()
        Me.picD10aZ = New System.Windows.Forms.PictureBox()
        Me.picD10bZ = New System.Windows.Forms.PictureBox()
        Me.picD20Z = New System.Windows.Forms.PictureBox()
        Me.picD6aZ = New System.Windows.Forms.PictureBox()
        Me.picD6bZ = New System.Windows.Forms.PictureBox()
        Me.pnlButtonHolder = New System.Windows.Forms.Panel()
        Me.numPBP = New System.Windows.Forms.NumericUpDown()
        Me.btnDisplayPlayer = New System.Windows.Forms.Button()
        Me.btnReplay = New System.Windows.Forms.Button()
        Me.btnPause = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnPHitSlot = New System.Windows.Forms.Button()
        Me.btnSubstitute = New System.Windows.Forms.Button()
        Me.btnReset = New System.Windows.Forms.Button()
        Me.btnContinue = New System.Windows.Forms.Button()
        Me.btnDefender = New System.Windows.Forms.Button()
        Me.btnRunPlay = New System.Windows.Forms.Button()
        Me.btnRoll1 = New System.Windows.Forms.Button()
        Me.btnRollDice = New System.Windows.Forms.Button()
        Me.btnGetCount = New System.Windows.Forms.Button()
        Me.btnBegin = New System.Windows.Forms.Button()
        Me.tblListHolder = New System.Windows.Forms.TableLayoutPanel()
        Me.lblOffDef = New System.Windows.Forms.Label()
        Me.lstOStrategy = New System.Windows.Forms.ListBox()
        Me.lstOStrategy2 = New System.Windows.Forms.ListBox()
        Me.lstOStrategy3 = New System.Windows.Forms.ListBox()
        Me.lstOStrategySteal = New System.Windows.Forms.ListBox()
        Me.lstDStrategy = New System.Windows.Forms.ListBox()
        Me.lstDStrategy2 = New System.Windows.Forms.ListBox()
        Me.lstDStrategySteal = New System.Windows.Forms.ListBox()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.lstResultNumber = New System.Windows.Forms.ListBox()
        Me.tblDiceClone = New System.Windows.Forms.TableLayoutPanel()
        Me.picD10aClone = New System.Windows.Forms.PictureBox()
        Me.picD10bClone = New System.Windows.Forms.PictureBox()
        Me.picD20Clone = New System.Windows.Forms.PictureBox()
        Me.picD6aClone = New System.Windows.Forms.PictureBox()
        Me.picD6bClone = New System.Windows.Forms.PictureBox()
        Me.cboDefender = New System.Windows.Forms.ComboBox()
        Me.picFielder1 = New System.Windows.Forms.PictureBox()
        Me.picFielder2 = New System.Windows.Forms.PictureBox()
        Me.picFielder3 = New System.Windows.Forms.PictureBox()
        Me.picFielder4 = New System.Windows.Forms.PictureBox()
        Me.picFielder5 = New System.Windows.Forms.PictureBox()
        Me.picFielder6 = New System.Windows.Forms.PictureBox()
        Me.picFielder7 = New System.Windows.Forms.PictureBox()
        Me.picFielder8 = New System.Windows.Forms.PictureBox()
        Me.picFielder9 = New System.Windows.Forms.PictureBox()
        Me.picFielderOverlay = New System.Windows.Forms.PictureBox()
        Me.picBall = New System.Windows.Forms.PictureBox()
        Me.lblAdjustments = New System.Windows.Forms.Label()
        Me.lblFielder3 = New System.Windows.Forms.Label()
        Me.lblFielder4 = New System.Windows.Forms.Label()
        Me.lblFielder5 = New System.Windows.Forms.Label()
        Me.lblFielder6 = New System.Windows.Forms.Label()
        Me.picHold = New System.Windows.Forms.PictureBox()
        Me.picHold2 = New System.Windows.Forms.PictureBox()
        Me.picHold3 = New System.Windows.Forms.PictureBox()
        Me.pnlRunner1 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblRunner1 = New System.Windows.Forms.Label()
        Me.lblRunnerSpeed1 = New System.Windows.Forms.Label()
        Me.lblRunnerSteal1 = New System.Windows.Forms.Label()
        Me.lblRunner1Err = New System.Windows.Forms.Label()
        Me.btnRunnerAdvance1 = New System.Windows.Forms.Button()
        Me.pnlRunner2 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblRunner2 = New System.Windows.Forms.Label()
        Me.lblRunnerSpeed2 = New System.Windows.Forms.Label()
        Me.lblRunnerSteal2 = New System.Windows.Forms.Label()
        Me.lblRunner2Err = New System.Windows.Forms.Label()
        Me.btnRunnerAdvance2 = New System.Windows.Forms.Button()
        Me.pnlRunner3 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblRunner3 = New System.Windows.Forms.Label()
        Me.lblRunnerSpeed3 = New System.Windows.Forms.Label()
        Me.lblRunnerSteal3 = New System.Windows.Forms.Label()
        Me.lblRunner3Err = New System.Windows.Forms.Label()
        Me.btnRunnerAdvance3 = New System.Windows.Forms.Button()
        Me.pnlBatterL = New System.Windows.Forms.TableLayoutPanel()
        Me.lblBatterL = New System.Windows.Forms.Label()
        Me.lblBatterLAdjustments = New System.Windows.Forms.Label()
        Me.pnlBatterR = New System.Windows.Forms.TableLayoutPanel()
        Me.lblBatterR = New System.Windows.Forms.Label()
        Me.lblBatterRAdjustments = New System.Windows.Forms.Label()
        Me.pnlPitcher = New System.Windows.Forms.TableLayoutPanel()
        Me.lblPitcher = New System.Windows.Forms.Label()
        Me.lblPitcherAdjustments = New System.Windows.Forms.Label()
        Me.pnlFielder = New System.Windows.Forms.TableLayoutPanel()
        Me.lblFielder = New System.Windows.Forms.Label()
        Me.lblFielderAdjustments = New System.Windows.Forms.Label()
        Me.wbPitcher = New System.Windows.Forms.WebBrowser()
        Me.wbHitter = New System.Windows.Forms.WebBrowser()
        Me.wbFielder = New System.Windows.Forms.WebBrowser()
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip()
        Me.tbBtnClosePlayerDisplay = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnRaiseLower = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnDisplayPlayerP = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnDisplayPlayerH = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnDisplayPlayerF = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnTurnOffPlayerView = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.TableLayoutPanel10 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtProgrammerRN = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtProgrammerDF = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.numProgrammerBall = New System.Windows.Forms.NumericUpDown()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.numProgrammerStrike = New System.Windows.Forms.NumericUpDown()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtProgrammerD20z = New System.Windows.Forms.TextBox()
        Me.cboPlayType = New System.Windows.Forms.ComboBox()
        Me.rdoProgrammerBall = New System.Windows.Forms.RadioButton()
        Me.rdoProgrammerStrike = New System.Windows.Forms.RadioButton()
        Me.rdoProgrammerNeither = New System.Windows.Forms.RadioButton()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.lblX = New System.Windows.Forms.Label()
        Me.lblY = New System.Windows.Forms.Label()
        Me.lblH = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.cboManual10a = New System.Windows.Forms.ComboBox()
        Me.cboManual10b = New System.Windows.Forms.ComboBox()
        Me.cboManual20 = New System.Windows.Forms.ComboBox()
        Me.cboManual6a = New System.Windows.Forms.ComboBox()
        Me.cboManual6b = New System.Windows.Forms.ComboBox()
        Me.btnManualOK = New System.Windows.Forms.Button()
        Me.ToolStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.pnlWeb.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.tblMain.SuspendLayout()
        Me.tblScoreboard.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TableLayoutPanel8.SuspendLayout()
        Me.TableLayoutPanel9.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabControl3.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.tblVisitorNew.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.tblHomeNew.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.tblDefense.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.pnlDiceHolder.SuspendLayout()
        Me.tblDiceHolder.SuspendLayout()
        Me.tblDice.SuspendLayout()
        Me.tblDiceZ.SuspendLayout()
        Me.TableLayoutPanel11.SuspendLayout()
        Me.pnlButtonHolder.SuspendLayout()
        Me.pnlListHolder.SuspendLayout()
        Me.tblListHolder.SuspendLayout()
        Me.tblDiceClone.SuspendLayout()
        Me.pnlRunner1.SuspendLayout()
        Me.pnlRunner2.SuspendLayout()
        Me.pnlRunner3.SuspendLayout()
        Me.pnlBatterL.SuspendLayout()
        Me.pnlBatterR.SuspendLayout()
        Me.pnlPitcher.SuspendLayout()
        Me.pnlFielder.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.ToolStrip3.SuspendLayout()
        Me.grpProgrammer.SuspendLayout()
        Me.TableLayoutPanel10.SuspendLayout()
        Me.tblManualDice.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        '
        'Timer1
        '
        Me.Timer1.Interval = 100
        '
        'Timer2
        '
        Me.Timer2.Interval = 100
        '
        'Timer3
        '
        Me.Timer3.Interval = 100
        '
        'tmrPBP
        '
        Me.tmrPBP.Interval = 100
        '
        'tmrMoveBall
        '
        Me.tmrMoveBall.Interval = 40
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem2, Me.mnuProgrammer})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuDisplayStats, Me.mnuExit})
        Me.MenuItem1.Text = "&Game"
        '
        'mnuDisplayStats
        '
        Me.mnuDisplayStats.Index = 0
        Me.mnuDisplayStats.Text = "&Stats"
        '
        'mnuExit
        '
        Me.mnuExit.Index = 1
        Me.mnuExit.Text = "E&xit"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 1
        Me.MenuItem2.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuAutoPlayOptions})
        Me.MenuItem2.Text = "&Options"
        '
        'mnuAutoPlayOptions
        '
        Me.mnuAutoPlayOptions.Index = 0
        Me.mnuAutoPlayOptions.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuAutoPlayThroughInning, Me.mnuAutoPlayRestOfGame})
        Me.mnuAutoPlayOptions.Text = "&AutoPlay"
        '
        'mnuAutoPlayThroughInning
        '
        Me.mnuAutoPlayThroughInning.Index = 0
        Me.mnuAutoPlayThroughInning.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuAutoPlayThroughInning3, Me.mnuAutoPlayThroughInning4, Me.mnuAutoPlayThroughInning5, Me.mnuAutoPlayThroughInning6, Me.mnuAutoPlayThroughInning7})
        Me.mnuAutoPlayThroughInning.Text = "Through inning"
        '
        'mnuAutoPlayThroughInning3
        '
        Me.mnuAutoPlayThroughInning3.Index = 0
        Me.mnuAutoPlayThroughInning3.Tag = "3"
        Me.mnuAutoPlayThroughInning3.Text = "3"
        '
        'mnuAutoPlayThroughInning4
        '
        Me.mnuAutoPlayThroughInning4.Index = 1
        Me.mnuAutoPlayThroughInning4.Tag = "4"
        Me.mnuAutoPlayThroughInning4.Text = "4"
        '
        'mnuAutoPlayThroughInning5
        '
        Me.mnuAutoPlayThroughInning5.Index = 2
        Me.mnuAutoPlayThroughInning5.Tag = "5"
        Me.mnuAutoPlayThroughInning5.Text = "5"
        '
        'mnuAutoPlayThroughInning6
        '
        Me.mnuAutoPlayThroughInning6.Index = 3
        Me.mnuAutoPlayThroughInning6.Tag = "6"
        Me.mnuAutoPlayThroughInning6.Text = "6"
        '
        'mnuAutoPlayThroughInning7
        '
        Me.mnuAutoPlayThroughInning7.Index = 4
        Me.mnuAutoPlayThroughInning7.Tag = "7"
        Me.mnuAutoPlayThroughInning7.Text = "7"
        '
        'mnuAutoPlayRestOfGame
        '
        Me.mnuAutoPlayRestOfGame.Index = 1
        Me.mnuAutoPlayRestOfGame.Text = "Rest of game"
        '
        'mnuProgrammer
        '
        Me.mnuProgrammer.Index = 2
        Me.mnuProgrammer.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuProgrammerFrame, Me.mnuProgrammerHideFrame})
        Me.mnuProgrammer.Text = "&Programmer"
        '
        'mnuProgrammerFrame
        '
        Me.mnuProgrammerFrame.Index = 0
        Me.mnuProgrammerFrame.Text = "Show"
        '
        'mnuProgrammerHideFrame
        '
        Me.mnuProgrammerHideFrame.Index = 1
        Me.mnuProgrammerHideFrame.Text = "Hide"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tbBtnExit, Me.ToolStripSeparator1, Me.tbBtnStats, Me.tbBtnRotations, Me.tbBtnHelp, Me.tbBtnDisplayRN, Me.tbBtnCopyPBP, Me.tbBtnDisplayPlayerView, Me.ToolStripSeparator3, Me.ProgressBar1, Me.tbLblInfo})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1180, 25)
        Me.ToolStrip1.TabIndex = 0
        '
        'tbBtnExit
        '
        Me.tbBtnExit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbBtnExit.Name = "tbBtnExit"
        Me.tbBtnExit.Text = "Exit"
        '
        'tbBtnStats
        '
        Me.tbBtnStats.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbBtnStats.Name = "tbBtnStats"
        Me.tbBtnStats.Text = "Stats"
        '
        'tbBtnRotations
        '
        Me.tbBtnRotations.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbBtnRotations.Name = "tbBtnRotations"
        Me.tbBtnRotations.Text = "Rotations"
        '
        'tbBtnHelp
        '
        Me.tbBtnHelp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbBtnHelp.Name = "tbBtnHelp"
        Me.tbBtnHelp.Text = "Help"
        '
        'tbBtnDisplayRN
        '
        Me.tbBtnDisplayRN.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbBtnDisplayRN.Name = "tbBtnDisplayRN"
        Me.tbBtnDisplayRN.Text = "Result Numbers"
        '
        'tbBtnCopyPBP
        '
        Me.tbBtnCopyPBP.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbBtnCopyPBP.Name = "tbBtnCopyPBP"
        Me.tbBtnCopyPBP.Text = "Copy PBP"
        '
        'tbBtnDisplayPlayerView
        '
        Me.tbBtnDisplayPlayerView.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbBtnDisplayPlayerView.Name = "tbBtnDisplayPlayerView"
        Me.tbBtnDisplayPlayerView.Text = "Player View"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(100, 22)
        '
        'tbLblInfo
        '
        Me.tbLblInfo.Name = "tbLblInfo"
        Me.tbLblInfo.ReadOnly = True
        Me.tbLblInfo.Size = New System.Drawing.Size(400, 25)
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.sttLblCBS, Me.ToolStripStatusLabel2, Me.sttLblRN, Me.ToolStripStatusLabel3, Me.sttLblPrk, Me.ToolStripStatusLabel4, Me.sttLblShadowRunners, Me.sttLblShadowOuts, Me.sttLblShadowScored, Me.tsLblPBPRecord, Me.tsLblPBPTypKey})
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1180, 22)
        Me.StatusStrip1.TabIndex = 2
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Text = "CBS"
        '
        'sttLblCBS
        '
        Me.sttLblCBS.Name = "sttLblCBS"
        Me.sttLblCBS.Text = "0"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Text = "RN"
        '
        'sttLblRN
        '
        Me.sttLblRN.Name = "sttLblRN"
        Me.sttLblRN.Text = ""
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Text = "Park"
        '
        'sttLblPrk
        '
        Me.sttLblPrk.Name = "sttLblPrk"
        Me.sttLblPrk.Text = ""
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Text = "Shadow"
        '
        'sttLblShadowRunners
        '
        Me.sttLblShadowRunners.Name = "sttLblShadowRunners"
        Me.sttLblShadowRunners.Text = ""
        '
        'sttLblShadowOuts
        '
        Me.sttLblShadowOuts.Name = "sttLblShadowOuts"
        Me.sttLblShadowOuts.Text = ""
        '
        'sttLblShadowScored
        '
        Me.sttLblShadowScored.Name = "sttLblShadowScored"
        Me.sttLblShadowScored.Text = ""
        '
        'tsLblPBPRecord
        '
        Me.tsLblPBPRecord.Name = "tsLblPBPRecord"
        Me.tsLblPBPRecord.Text = ""
        '
        'tsLblPBPTypKey
        '
        Me.tsLblPBPTypKey.Name = "tsLblPBPTypKey"
        Me.tsLblPBPTypKey.Text = ""
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser1.Name = "WebBrowser1"
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tbBtnCloseBox})
        Me.ToolStrip2.Name = "ToolStrip2"
        '
        'pnlWeb
        '
        Me.pnlWeb.Controls.Add(Me.WebBrowser1)
        Me.pnlWeb.Controls.Add(Me.ToolStrip2)
        Me.pnlWeb.Location = New System.Drawing.Point(0, 0)
        Me.pnlWeb.Name = "pnlWeb"
        Me.pnlWeb.Size = New System.Drawing.Size(10, 10)
        Me.pnlWeb.TabIndex = 3
        '
        'tbBtnCloseBox
        '
        Me.tbBtnCloseBox.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbBtnCloseBox.Name = "tbBtnCloseBox"
        Me.tbBtnCloseBox.Text = "Close"
        '
        'tblMain
        '
        Me.tblMain.Controls.Add(Me.tblScoreboard, 0, 0)
        Me.tblMain.SetColumnSpan(Me.tblScoreboard, 3)
        Me.tblMain.Controls.Add(Me.TabControl2, 0, 1)
        Me.tblMain.Controls.Add(Me.TableLayoutPanel1, 1, 1)
        Me.tblMain.Controls.Add(Me.TabControl3, 2, 1)
        Me.tblMain.ColumnCount = 3
        Me.tblMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 28.0!))
        Me.tblMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 44.0!))
        Me.tblMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 28.0!))
        Me.tblMain.RowCount = 2
        Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblMain.Name = "tblMain"
        Me.tblMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblMain.TabIndex = 1
        '
        'tblScoreboard
        '
        Me.tblScoreboard.Controls.Add(Me.Label22, 0, 0)
        Me.tblScoreboard.Controls.Add(Me.Label1, 1, 0)
        Me.tblScoreboard.Controls.Add(Me.Label2, 2, 0)
        Me.tblScoreboard.Controls.Add(Me.Label3, 3, 0)
        Me.tblScoreboard.Controls.Add(Me.Label4, 4, 0)
        Me.tblScoreboard.Controls.Add(Me.Label5, 5, 0)
        Me.tblScoreboard.Controls.Add(Me.Label6, 6, 0)
        Me.tblScoreboard.Controls.Add(Me.Label7, 7, 0)
        Me.tblScoreboard.Controls.Add(Me.Label8, 8, 0)
        Me.tblScoreboard.Controls.Add(Me.Label9, 9, 0)
        Me.tblScoreboard.Controls.Add(Me.Label10, 10, 0)
        Me.tblScoreboard.Controls.Add(Me.Label11, 11, 0)
        Me.tblScoreboard.Controls.Add(Me.Label12, 12, 0)
        Me.tblScoreboard.Controls.Add(Me.Label13, 13, 0)
        Me.tblScoreboard.Controls.Add(Me.lblScoreBoardV, 0, 1)
        Me.tblScoreboard.Controls.Add(Me.lblScoreV1, 1, 1)
        Me.tblScoreboard.Controls.Add(Me.lblScoreV2, 2, 1)
        Me.tblScoreboard.Controls.Add(Me.lblScoreV3, 3, 1)
        Me.tblScoreboard.Controls.Add(Me.lblScoreV4, 4, 1)
        Me.tblScoreboard.Controls.Add(Me.lblScoreV5, 5, 1)
        Me.tblScoreboard.Controls.Add(Me.lblScoreV6, 6, 1)
        Me.tblScoreboard.Controls.Add(Me.lblScoreV7, 7, 1)
        Me.tblScoreboard.Controls.Add(Me.lblScoreV8, 8, 1)
        Me.tblScoreboard.Controls.Add(Me.lblScoreV9, 9, 1)
        Me.tblScoreboard.Controls.Add(Me.lblScoreV0, 10, 1)
        Me.tblScoreboard.Controls.Add(Me.lblScoreVT, 11, 1)
        Me.tblScoreboard.Controls.Add(Me.lblHitsV, 12, 1)
        Me.tblScoreboard.Controls.Add(Me.lblErrorsV, 13, 1)
        Me.tblScoreboard.Controls.Add(Me.picPosV, 14, 1)
        Me.tblScoreboard.Controls.Add(Me.picPosVArrow, 15, 1)
        Me.tblScoreboard.Controls.Add(Me.BorderLabelV, 17, 1)
        Me.tblScoreboard.Controls.Add(Me.picLogoV, 18, 1)
        Me.tblScoreboard.Controls.Add(Me.lblScoreBoardH, 0, 2)
        Me.tblScoreboard.Controls.Add(Me.lblScoreH1, 1, 2)
        Me.tblScoreboard.Controls.Add(Me.lblScoreH2, 2, 2)
        Me.tblScoreboard.Controls.Add(Me.lblScoreH3, 3, 2)
        Me.tblScoreboard.Controls.Add(Me.lblScoreH4, 4, 2)
        Me.tblScoreboard.Controls.Add(Me.lblScoreH5, 5, 2)
        Me.tblScoreboard.Controls.Add(Me.lblScoreH6, 6, 2)
        Me.tblScoreboard.Controls.Add(Me.lblScoreH7, 7, 2)
        Me.tblScoreboard.Controls.Add(Me.lblScoreH8, 8, 2)
        Me.tblScoreboard.Controls.Add(Me.lblScoreH9, 9, 2)
        Me.tblScoreboard.Controls.Add(Me.lblScoreH0, 10, 2)
        Me.tblScoreboard.Controls.Add(Me.lblScoreHT, 11, 2)
        Me.tblScoreboard.Controls.Add(Me.lblHitsH, 12, 2)
        Me.tblScoreboard.Controls.Add(Me.lblErrorsH, 13, 2)
        Me.tblScoreboard.Controls.Add(Me.picPosH, 14, 2)
        Me.tblScoreboard.Controls.Add(Me.picPosHArrow, 15, 2)
        Me.tblScoreboard.Controls.Add(Me.BorderLabelH, 17, 2)
        Me.tblScoreboard.Controls.Add(Me.picLogoH, 18, 2)
        Me.tblScoreboard.Controls.Add(Me.picMatchWinner, 16, 1)
        Me.tblScoreboard.Controls.Add(Me.lblInning, 0, 3)
        Me.tblScoreboard.Controls.Add(Me.TableLayoutPanel3, 1, 3)
        Me.tblScoreboard.SetColumnSpan(Me.TableLayoutPanel3, 3)
        Me.tblScoreboard.Controls.Add(Me.TableLayoutPanel8, 4, 3)
        Me.tblScoreboard.SetColumnSpan(Me.TableLayoutPanel8, 3)
        Me.tblScoreboard.Controls.Add(Me.TableLayoutPanel9, 7, 3)
        Me.tblScoreboard.SetColumnSpan(Me.TableLayoutPanel9, 3)
        Me.tblScoreboard.Controls.Add(Me.lblDate, 10, 3)
        Me.tblScoreboard.SetColumnSpan(Me.lblDate, 4)
        Me.tblScoreboard.Controls.Add(Me.picWeatherWind, 14, 3)
        Me.tblScoreboard.Controls.Add(Me.picWeatherTemp, 15, 3)
        Me.tblScoreboard.Controls.Add(Me.picWeatherRain, 16, 3)
        Me.tblScoreboard.Controls.Add(Me.TableLayoutPanel6, 17, 3)
        Me.tblScoreboard.SetColumnSpan(Me.TableLayoutPanel6, 2)
        Me.tblScoreboard.ColumnCount = 19
        Me.tblScoreboard.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblScoreboard.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblScoreboard.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblScoreboard.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblScoreboard.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblScoreboard.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblScoreboard.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblScoreboard.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblScoreboard.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblScoreboard.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblScoreboard.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblScoreboard.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblScoreboard.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblScoreboard.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblScoreboard.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblScoreboard.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblScoreboard.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblScoreboard.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblScoreboard.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblScoreboard.RowCount = 4
        Me.tblScoreboard.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblScoreboard.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblScoreboard.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblScoreboard.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblScoreboard.AutoSize = True
        Me.tblScoreboard.Name = "tblScoreboard"
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage3)
        Me.TabControl2.Controls.Add(Me.TabPage4)
        Me.TabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Controls.Add(Me.TabControl1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblScoring, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.pnlDiceHolder, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel11, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.pnlListHolder, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.rtfPBP, 0, 5)
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowCount = 6
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'TabControl3
        '
        Me.TabControl3.Controls.Add(Me.TabPage7)
        Me.TabControl3.Controls.Add(Me.TabPage8)
        Me.TabControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl3.Name = "TabControl3"
        Me.TabControl3.SelectedIndex = 0
        '
        'Label22
        '
        Me.Label22.AutoSize = False
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(160, 16)
        Me.Label22.Text = ""
        '
        'Label1
        '
        Me.Label1.AutoSize = False
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(28, 16)
        Me.Label1.Text = "1"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = False
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(28, 16)
        Me.Label2.Text = "2"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.AutoSize = False
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(28, 16)
        Me.Label3.Text = "3"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.AutoSize = False
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(28, 16)
        Me.Label4.Text = "4"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.AutoSize = False
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(28, 16)
        Me.Label5.Text = "5"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.AutoSize = False
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(28, 16)
        Me.Label6.Text = "6"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.AutoSize = False
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(28, 16)
        Me.Label7.Text = "7"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.AutoSize = False
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(28, 16)
        Me.Label8.Text = "8"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.AutoSize = False
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(28, 16)
        Me.Label9.Text = "9"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.AutoSize = False
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(28, 16)
        Me.Label10.Text = "10+"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.AutoSize = False
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(28, 16)
        Me.Label11.Text = "R"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.AutoSize = False
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(28, 16)
        Me.Label12.Text = "H"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.AutoSize = False
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(28, 16)
        Me.Label13.Text = "E"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblScoreBoardV
        '
        Me.lblScoreBoardV.AutoSize = False
        Me.lblScoreBoardV.Name = "lblScoreBoardV"
        Me.lblScoreBoardV.Size = New System.Drawing.Size(160, 24)
        Me.lblScoreBoardV.Text = ""
        Me.lblScoreBoardV.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblScoreV1
        '
        Me.lblScoreV1.AutoSize = False
        Me.lblScoreV1.Name = "lblScoreV1"
        Me.lblScoreV1.Size = New System.Drawing.Size(28, 24)
        Me.lblScoreV1.Text = ""
        Me.lblScoreV1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblScoreV1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblScoreV2
        '
        Me.lblScoreV2.AutoSize = False
        Me.lblScoreV2.Name = "lblScoreV2"
        Me.lblScoreV2.Size = New System.Drawing.Size(28, 24)
        Me.lblScoreV2.Text = ""
        Me.lblScoreV2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblScoreV2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblScoreV3
        '
        Me.lblScoreV3.AutoSize = False
        Me.lblScoreV3.Name = "lblScoreV3"
        Me.lblScoreV3.Size = New System.Drawing.Size(28, 24)
        Me.lblScoreV3.Text = ""
        Me.lblScoreV3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblScoreV3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblScoreV4
        '
        Me.lblScoreV4.AutoSize = False
        Me.lblScoreV4.Name = "lblScoreV4"
        Me.lblScoreV4.Size = New System.Drawing.Size(28, 24)
        Me.lblScoreV4.Text = ""
        Me.lblScoreV4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblScoreV4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblScoreV5
        '
        Me.lblScoreV5.AutoSize = False
        Me.lblScoreV5.Name = "lblScoreV5"
        Me.lblScoreV5.Size = New System.Drawing.Size(28, 24)
        Me.lblScoreV5.Text = ""
        Me.lblScoreV5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblScoreV5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblScoreV6
        '
        Me.lblScoreV6.AutoSize = False
        Me.lblScoreV6.Name = "lblScoreV6"
        Me.lblScoreV6.Size = New System.Drawing.Size(28, 24)
        Me.lblScoreV6.Text = ""
        Me.lblScoreV6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblScoreV6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblScoreV7
        '
        Me.lblScoreV7.AutoSize = False
        Me.lblScoreV7.Name = "lblScoreV7"
        Me.lblScoreV7.Size = New System.Drawing.Size(28, 24)
        Me.lblScoreV7.Text = ""
        Me.lblScoreV7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblScoreV7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblScoreV8
        '
        Me.lblScoreV8.AutoSize = False
        Me.lblScoreV8.Name = "lblScoreV8"
        Me.lblScoreV8.Size = New System.Drawing.Size(28, 24)
        Me.lblScoreV8.Text = ""
        Me.lblScoreV8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblScoreV8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblScoreV9
        '
        Me.lblScoreV9.AutoSize = False
        Me.lblScoreV9.Name = "lblScoreV9"
        Me.lblScoreV9.Size = New System.Drawing.Size(28, 24)
        Me.lblScoreV9.Text = ""
        Me.lblScoreV9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblScoreV9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblScoreV0
        '
        Me.lblScoreV0.AutoSize = False
        Me.lblScoreV0.Name = "lblScoreV0"
        Me.lblScoreV0.Size = New System.Drawing.Size(28, 24)
        Me.lblScoreV0.Text = ""
        Me.lblScoreV0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblScoreV0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblScoreVT
        '
        Me.lblScoreVT.AutoSize = False
        Me.lblScoreVT.Name = "lblScoreVT"
        Me.lblScoreVT.Size = New System.Drawing.Size(28, 24)
        Me.lblScoreVT.Text = ""
        Me.lblScoreVT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblScoreVT.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblHitsV
        '
        Me.lblHitsV.AutoSize = False
        Me.lblHitsV.Name = "lblHitsV"
        Me.lblHitsV.Size = New System.Drawing.Size(28, 24)
        Me.lblHitsV.Text = ""
        Me.lblHitsV.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblHitsV.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblErrorsV
        '
        Me.lblErrorsV.AutoSize = False
        Me.lblErrorsV.Name = "lblErrorsV"
        Me.lblErrorsV.Size = New System.Drawing.Size(28, 24)
        Me.lblErrorsV.Text = ""
        Me.lblErrorsV.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblErrorsV.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picPosV
        '
        Me.picPosV.Name = "picPosV"
        Me.picPosV.Size = New System.Drawing.Size(12, 12)
        Me.picPosV.BackColor = System.Drawing.Color.Yellow
        Me.picPosV.Anchor = System.Windows.Forms.AnchorStyles.None
        '
        'picPosVArrow
        '
        Me.picPosVArrow.Name = "picPosVArrow"
        Me.picPosVArrow.Size = New System.Drawing.Size(12, 12)
        Me.picPosVArrow.BackColor = System.Drawing.Color.Orange
        Me.picPosVArrow.Anchor = System.Windows.Forms.AnchorStyles.None
        '
        'BorderLabelV
        '
        Me.BorderLabelV.AutoSize = False
        Me.BorderLabelV.Name = "BorderLabelV"
        Me.BorderLabelV.Size = New System.Drawing.Size(160, 24)
        Me.BorderLabelV.Text = ""
        '
        'picLogoV
        '
        Me.picLogoV.Name = "picLogoV"
        Me.picLogoV.Size = New System.Drawing.Size(24, 24)
        Me.picLogoV.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'lblScoreBoardH
        '
        Me.lblScoreBoardH.AutoSize = False
        Me.lblScoreBoardH.Name = "lblScoreBoardH"
        Me.lblScoreBoardH.Size = New System.Drawing.Size(160, 24)
        Me.lblScoreBoardH.Text = ""
        Me.lblScoreBoardH.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblScoreH1
        '
        Me.lblScoreH1.AutoSize = False
        Me.lblScoreH1.Name = "lblScoreH1"
        Me.lblScoreH1.Size = New System.Drawing.Size(28, 24)
        Me.lblScoreH1.Text = ""
        Me.lblScoreH1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblScoreH1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblScoreH2
        '
        Me.lblScoreH2.AutoSize = False
        Me.lblScoreH2.Name = "lblScoreH2"
        Me.lblScoreH2.Size = New System.Drawing.Size(28, 24)
        Me.lblScoreH2.Text = ""
        Me.lblScoreH2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblScoreH2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblScoreH3
        '
        Me.lblScoreH3.AutoSize = False
        Me.lblScoreH3.Name = "lblScoreH3"
        Me.lblScoreH3.Size = New System.Drawing.Size(28, 24)
        Me.lblScoreH3.Text = ""
        Me.lblScoreH3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblScoreH3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblScoreH4
        '
        Me.lblScoreH4.AutoSize = False
        Me.lblScoreH4.Name = "lblScoreH4"
        Me.lblScoreH4.Size = New System.Drawing.Size(28, 24)
        Me.lblScoreH4.Text = ""
        Me.lblScoreH4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblScoreH4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblScoreH5
        '
        Me.lblScoreH5.AutoSize = False
        Me.lblScoreH5.Name = "lblScoreH5"
        Me.lblScoreH5.Size = New System.Drawing.Size(28, 24)
        Me.lblScoreH5.Text = ""
        Me.lblScoreH5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblScoreH5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblScoreH6
        '
        Me.lblScoreH6.AutoSize = False
        Me.lblScoreH6.Name = "lblScoreH6"
        Me.lblScoreH6.Size = New System.Drawing.Size(28, 24)
        Me.lblScoreH6.Text = ""
        Me.lblScoreH6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblScoreH6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblScoreH7
        '
        Me.lblScoreH7.AutoSize = False
        Me.lblScoreH7.Name = "lblScoreH7"
        Me.lblScoreH7.Size = New System.Drawing.Size(28, 24)
        Me.lblScoreH7.Text = ""
        Me.lblScoreH7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblScoreH7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblScoreH8
        '
        Me.lblScoreH8.AutoSize = False
        Me.lblScoreH8.Name = "lblScoreH8"
        Me.lblScoreH8.Size = New System.Drawing.Size(28, 24)
        Me.lblScoreH8.Text = ""
        Me.lblScoreH8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblScoreH8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblScoreH9
        '
        Me.lblScoreH9.AutoSize = False
        Me.lblScoreH9.Name = "lblScoreH9"
        Me.lblScoreH9.Size = New System.Drawing.Size(28, 24)
        Me.lblScoreH9.Text = ""
        Me.lblScoreH9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblScoreH9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblScoreH0
        '
        Me.lblScoreH0.AutoSize = False
        Me.lblScoreH0.Name = "lblScoreH0"
        Me.lblScoreH0.Size = New System.Drawing.Size(28, 24)
        Me.lblScoreH0.Text = ""
        Me.lblScoreH0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblScoreH0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblScoreHT
        '
        Me.lblScoreHT.AutoSize = False
        Me.lblScoreHT.Name = "lblScoreHT"
        Me.lblScoreHT.Size = New System.Drawing.Size(28, 24)
        Me.lblScoreHT.Text = ""
        Me.lblScoreHT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblScoreHT.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblHitsH
        '
        Me.lblHitsH.AutoSize = False
        Me.lblHitsH.Name = "lblHitsH"
        Me.lblHitsH.Size = New System.Drawing.Size(28, 24)
        Me.lblHitsH.Text = ""
        Me.lblHitsH.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblHitsH.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblErrorsH
        '
        Me.lblErrorsH.AutoSize = False
        Me.lblErrorsH.Name = "lblErrorsH"
        Me.lblErrorsH.Size = New System.Drawing.Size(28, 24)
        Me.lblErrorsH.Text = ""
        Me.lblErrorsH.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblErrorsH.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picPosH
        '
        Me.picPosH.Name = "picPosH"
        Me.picPosH.Size = New System.Drawing.Size(12, 12)
        Me.picPosH.BackColor = System.Drawing.Color.Yellow
        Me.picPosH.Anchor = System.Windows.Forms.AnchorStyles.None
        '
        'picPosHArrow
        '
        Me.picPosHArrow.Name = "picPosHArrow"
        Me.picPosHArrow.Size = New System.Drawing.Size(12, 12)
        Me.picPosHArrow.BackColor = System.Drawing.Color.Orange
        Me.picPosHArrow.Anchor = System.Windows.Forms.AnchorStyles.None
        '
        'BorderLabelH
        '
        Me.BorderLabelH.AutoSize = False
        Me.BorderLabelH.Name = "BorderLabelH"
        Me.BorderLabelH.Size = New System.Drawing.Size(160, 24)
        Me.BorderLabelH.Text = ""
        '
        'picLogoH
        '
        Me.picLogoH.Name = "picLogoH"
        Me.picLogoH.Size = New System.Drawing.Size(24, 24)
        Me.picLogoH.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'picMatchWinner
        '
        Me.picMatchWinner.Name = "picMatchWinner"
        Me.picMatchWinner.Size = New System.Drawing.Size(16, 16)
        Me.picMatchWinner.BackColor = System.Drawing.Color.Gold
        Me.picMatchWinner.Visible = False
        '
        'lblInning
        '
        Me.lblInning.AutoSize = False
        Me.lblInning.Name = "lblInning"
        Me.lblInning.Size = New System.Drawing.Size(160, 24)
        Me.lblInning.Text = "1"
        Me.lblInning.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.Controls.Add(Me.picBall1, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.picBall2, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.picBall3, 2, 0)
        Me.TableLayoutPanel3.ColumnCount = 3
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel3.AutoSize = True
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        '
        'picBall1
        '
        Me.picBall1.Name = "picBall1"
        Me.picBall1.Size = New System.Drawing.Size(12, 12)
        Me.picBall1.BackColor = System.Drawing.Color.LimeGreen
        '
        'picBall2
        '
        Me.picBall2.Name = "picBall2"
        Me.picBall2.Size = New System.Drawing.Size(12, 12)
        Me.picBall2.BackColor = System.Drawing.Color.LimeGreen
        '
        'picBall3
        '
        Me.picBall3.Name = "picBall3"
        Me.picBall3.Size = New System.Drawing.Size(12, 12)
        Me.picBall3.BackColor = System.Drawing.Color.LimeGreen
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.Controls.Add(Me.picStrike1, 0, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.picStrike2, 1, 0)
        Me.TableLayoutPanel8.ColumnCount = 2
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel8.RowCount = 1
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel8.AutoSize = True
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        '
        'picStrike1
        '
        Me.picStrike1.Name = "picStrike1"
        Me.picStrike1.Size = New System.Drawing.Size(12, 12)
        Me.picStrike1.BackColor = System.Drawing.Color.Yellow
        '
        'picStrike2
        '
        Me.picStrike2.Name = "picStrike2"
        Me.picStrike2.Size = New System.Drawing.Size(12, 12)
        Me.picStrike2.BackColor = System.Drawing.Color.Yellow
        '
        'TableLayoutPanel9
        '
        Me.TableLayoutPanel9.Controls.Add(Me.picOut1, 0, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.picOut2, 1, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.picOut3, 2, 0)
        Me.TableLayoutPanel9.ColumnCount = 3
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel9.RowCount = 1
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel9.AutoSize = True
        Me.TableLayoutPanel9.Name = "TableLayoutPanel9"
        '
        'picOut1
        '
        Me.picOut1.Name = "picOut1"
        Me.picOut1.Size = New System.Drawing.Size(12, 12)
        Me.picOut1.BackColor = System.Drawing.Color.Red
        '
        'picOut2
        '
        Me.picOut2.Name = "picOut2"
        Me.picOut2.Size = New System.Drawing.Size(12, 12)
        Me.picOut2.BackColor = System.Drawing.Color.Red
        '
        'picOut3
        '
        Me.picOut3.Name = "picOut3"
        Me.picOut3.Size = New System.Drawing.Size(12, 12)
        Me.picOut3.BackColor = System.Drawing.Color.Red
        '
        'lblDate
        '
        Me.lblDate.AutoSize = False
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(120, 20)
        Me.lblDate.Text = ""
        '
        'picWeatherWind
        '
        Me.picWeatherWind.Name = "picWeatherWind"
        Me.picWeatherWind.Size = New System.Drawing.Size(16, 16)
        Me.picWeatherWind.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'picWeatherTemp
        '
        Me.picWeatherTemp.Name = "picWeatherTemp"
        Me.picWeatherTemp.Size = New System.Drawing.Size(16, 16)
        Me.picWeatherTemp.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'picWeatherRain
        '
        Me.picWeatherRain.Name = "picWeatherRain"
        Me.picWeatherRain.Size = New System.Drawing.Size(16, 16)
        Me.picWeatherRain.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.Controls.Add(Me.lblOMatch, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.lblDMatch, 1, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.picPitch, 2, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.picPitchGuessO, 3, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.picPitchGuessD, 4, 0)
        Me.TableLayoutPanel6.ColumnCount = 5
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel6.RowCount = 1
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel6.AutoSize = True
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        '
        'lblOMatch
        '
        Me.lblOMatch.AutoSize = True
        Me.lblOMatch.Name = "lblOMatch"
        Me.lblOMatch.Text = ""
        '
        'lblDMatch
        '
        Me.lblDMatch.AutoSize = True
        Me.lblDMatch.Name = "lblDMatch"
        Me.lblDMatch.Text = ""
        '
        'picPitch
        '
        Me.picPitch.Name = "picPitch"
        Me.picPitch.Size = New System.Drawing.Size(16, 16)
        Me.picPitch.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'picPitchGuessO
        '
        Me.picPitchGuessO.Name = "picPitchGuessO"
        Me.picPitchGuessO.Size = New System.Drawing.Size(16, 16)
        Me.picPitchGuessO.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'picPitchGuessD
        '
        Me.picPitchGuessD.Name = "picPitchGuessD"
        Me.picPitchGuessD.Size = New System.Drawing.Size(16, 16)
        Me.picPitchGuessD.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.tblVisitorNew)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Text = "Visitor"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'tblVisitorNew
        '
        Me.tblVisitorNew.Controls.Add(Me.lblVName, 0, 0)
        Me.tblVisitorNew.SetColumnSpan(Me.lblVName, 5)
        Me.tblVisitorNew.Controls.Add(Me.picLineupV, 0, 1)
        Me.tblVisitorNew.Controls.Add(Me.btnV1, 1, 1)
        Me.tblVisitorNew.Controls.Add(Me.lblPlatoon1V, 2, 1)
        Me.tblVisitorNew.Controls.Add(Me.cboPosV1, 3, 1)
        Me.tblVisitorNew.Controls.Add(Me.lblRatV1, 4, 1)
        Me.tblVisitorNew.Controls.Add(Me.btnV2, 1, 2)
        Me.tblVisitorNew.Controls.Add(Me.lblPlatoon2V, 2, 2)
        Me.tblVisitorNew.Controls.Add(Me.cboPosV2, 3, 2)
        Me.tblVisitorNew.Controls.Add(Me.lblRatV2, 4, 2)
        Me.tblVisitorNew.Controls.Add(Me.btnV3, 1, 3)
        Me.tblVisitorNew.Controls.Add(Me.lblPlatoon3V, 2, 3)
        Me.tblVisitorNew.Controls.Add(Me.cboPosV3, 3, 3)
        Me.tblVisitorNew.Controls.Add(Me.lblRatV3, 4, 3)
        Me.tblVisitorNew.Controls.Add(Me.btnV4, 1, 4)
        Me.tblVisitorNew.Controls.Add(Me.lblPlatoon4V, 2, 4)
        Me.tblVisitorNew.Controls.Add(Me.cboPosV4, 3, 4)
        Me.tblVisitorNew.Controls.Add(Me.lblRatV4, 4, 4)
        Me.tblVisitorNew.Controls.Add(Me.btnV5, 1, 5)
        Me.tblVisitorNew.Controls.Add(Me.lblPlatoon5V, 2, 5)
        Me.tblVisitorNew.Controls.Add(Me.cboPosV5, 3, 5)
        Me.tblVisitorNew.Controls.Add(Me.lblRatV5, 4, 5)
        Me.tblVisitorNew.Controls.Add(Me.btnV6, 1, 6)
        Me.tblVisitorNew.Controls.Add(Me.lblPlatoon6V, 2, 6)
        Me.tblVisitorNew.Controls.Add(Me.cboPosV6, 3, 6)
        Me.tblVisitorNew.Controls.Add(Me.lblRatV6, 4, 6)
        Me.tblVisitorNew.Controls.Add(Me.btnV7, 1, 7)
        Me.tblVisitorNew.Controls.Add(Me.lblPlatoon7V, 2, 7)
        Me.tblVisitorNew.Controls.Add(Me.cboPosV7, 3, 7)
        Me.tblVisitorNew.Controls.Add(Me.lblRatV7, 4, 7)
        Me.tblVisitorNew.Controls.Add(Me.btnV8, 1, 8)
        Me.tblVisitorNew.Controls.Add(Me.lblPlatoon8V, 2, 8)
        Me.tblVisitorNew.Controls.Add(Me.cboPosV8, 3, 8)
        Me.tblVisitorNew.Controls.Add(Me.lblRatV8, 4, 8)
        Me.tblVisitorNew.Controls.Add(Me.btnV9, 1, 9)
        Me.tblVisitorNew.Controls.Add(Me.lblPlatoon9V, 2, 9)
        Me.tblVisitorNew.Controls.Add(Me.cboPosV9, 3, 9)
        Me.tblVisitorNew.Controls.Add(Me.lblRatV9, 4, 9)
        Me.tblVisitorNew.Controls.Add(Me.btnVP, 1, 10)
        Me.tblVisitorNew.Controls.Add(Me.lblPitcherV, 2, 10)
        Me.tblVisitorNew.Controls.Add(Me.lblVPitLR, 3, 10)
        Me.tblVisitorNew.Controls.Add(Me.lblRatPV, 4, 10)
        Me.tblVisitorNew.Controls.Add(Me.prgPitcherV, 0, 11)
        Me.tblVisitorNew.SetColumnSpan(Me.prgPitcherV, 5)
        Me.tblVisitorNew.Controls.Add(Me.TableLayoutPanel5, 0, 12)
        Me.tblVisitorNew.SetColumnSpan(Me.TableLayoutPanel5, 5)
        Me.tblVisitorNew.Controls.Add(Me.lstBenchV, 0, 13)
        Me.tblVisitorNew.SetColumnSpan(Me.lstBenchV, 3)
        Me.tblVisitorNew.Controls.Add(Me.lstBullpenV, 3, 13)
        Me.tblVisitorNew.SetColumnSpan(Me.lstBullpenV, 2)
        Me.tblVisitorNew.Controls.Add(Me.BorderLabelVName, 0, 15)
        Me.tblVisitorNew.SetColumnSpan(Me.BorderLabelVName, 5)
        Me.tblVisitorNew.ColumnCount = 7
        Me.tblVisitorNew.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblVisitorNew.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblVisitorNew.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblVisitorNew.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblVisitorNew.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblVisitorNew.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblVisitorNew.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblVisitorNew.RowCount = 16
        Me.tblVisitorNew.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblVisitorNew.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblVisitorNew.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblVisitorNew.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblVisitorNew.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblVisitorNew.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblVisitorNew.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblVisitorNew.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblVisitorNew.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblVisitorNew.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblVisitorNew.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblVisitorNew.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblVisitorNew.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblVisitorNew.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblVisitorNew.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblVisitorNew.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblVisitorNew.Name = "tblVisitorNew"
        Me.tblVisitorNew.AutoScroll = True
        Me.tblVisitorNew.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.TableLayoutPanel7)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Text = "Bench"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.Controls.Add(Me.lstBenchVStats, 0, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.lstBullpenVStats, 0, 1)
        Me.TableLayoutPanel7.ColumnCount = 1
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel7.RowCount = 2
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.tblHomeNew)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Text = "Home"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'tblHomeNew
        '
        Me.tblHomeNew.Controls.Add(Me.lblHName, 0, 0)
        Me.tblHomeNew.SetColumnSpan(Me.lblHName, 5)
        Me.tblHomeNew.Controls.Add(Me.picLineupH, 0, 1)
        Me.tblHomeNew.Controls.Add(Me.btnH1, 1, 1)
        Me.tblHomeNew.Controls.Add(Me.lblPlatoon1H, 2, 1)
        Me.tblHomeNew.Controls.Add(Me.cboPosH1, 3, 1)
        Me.tblHomeNew.Controls.Add(Me.lblRatH1, 4, 1)
        Me.tblHomeNew.Controls.Add(Me.btnH2, 1, 2)
        Me.tblHomeNew.Controls.Add(Me.lblPlatoon2H, 2, 2)
        Me.tblHomeNew.Controls.Add(Me.cboPosH2, 3, 2)
        Me.tblHomeNew.Controls.Add(Me.lblRatH2, 4, 2)
        Me.tblHomeNew.Controls.Add(Me.btnH3, 1, 3)
        Me.tblHomeNew.Controls.Add(Me.lblPlatoon3H, 2, 3)
        Me.tblHomeNew.Controls.Add(Me.cboPosH3, 3, 3)
        Me.tblHomeNew.Controls.Add(Me.lblRatH3, 4, 3)
        Me.tblHomeNew.Controls.Add(Me.btnH4, 1, 4)
        Me.tblHomeNew.Controls.Add(Me.lblPlatoon4H, 2, 4)
        Me.tblHomeNew.Controls.Add(Me.cboPosH4, 3, 4)
        Me.tblHomeNew.Controls.Add(Me.lblRatH4, 4, 4)
        Me.tblHomeNew.Controls.Add(Me.btnH5, 1, 5)
        Me.tblHomeNew.Controls.Add(Me.lblPlatoon5H, 2, 5)
        Me.tblHomeNew.Controls.Add(Me.cboPosH5, 3, 5)
        Me.tblHomeNew.Controls.Add(Me.lblRatH5, 4, 5)
        Me.tblHomeNew.Controls.Add(Me.btnH6, 1, 6)
        Me.tblHomeNew.Controls.Add(Me.lblPlatoon6H, 2, 6)
        Me.tblHomeNew.Controls.Add(Me.cboPosH6, 3, 6)
        Me.tblHomeNew.Controls.Add(Me.lblRatH6, 4, 6)
        Me.tblHomeNew.Controls.Add(Me.btnH7, 1, 7)
        Me.tblHomeNew.Controls.Add(Me.lblPlatoon7H, 2, 7)
        Me.tblHomeNew.Controls.Add(Me.cboPosH7, 3, 7)
        Me.tblHomeNew.Controls.Add(Me.lblRatH7, 4, 7)
        Me.tblHomeNew.Controls.Add(Me.btnH8, 1, 8)
        Me.tblHomeNew.Controls.Add(Me.lblPlatoon8H, 2, 8)
        Me.tblHomeNew.Controls.Add(Me.cboPosH8, 3, 8)
        Me.tblHomeNew.Controls.Add(Me.lblRatH8, 4, 8)
        Me.tblHomeNew.Controls.Add(Me.btnH9, 1, 9)
        Me.tblHomeNew.Controls.Add(Me.lblPlatoon9H, 2, 9)
        Me.tblHomeNew.Controls.Add(Me.cboPosH9, 3, 9)
        Me.tblHomeNew.Controls.Add(Me.lblRatH9, 4, 9)
        Me.tblHomeNew.Controls.Add(Me.btnHP, 1, 10)
        Me.tblHomeNew.Controls.Add(Me.lblPitcherH, 2, 10)
        Me.tblHomeNew.Controls.Add(Me.lblHPitLR, 3, 10)
        Me.tblHomeNew.Controls.Add(Me.lblRatPH, 4, 10)
        Me.tblHomeNew.Controls.Add(Me.prgPitcherH, 0, 11)
        Me.tblHomeNew.SetColumnSpan(Me.prgPitcherH, 5)
        Me.tblHomeNew.Controls.Add(Me.TableLayoutPanel2, 0, 12)
        Me.tblHomeNew.SetColumnSpan(Me.TableLayoutPanel2, 5)
        Me.tblHomeNew.Controls.Add(Me.lstBenchH, 0, 13)
        Me.tblHomeNew.SetColumnSpan(Me.lstBenchH, 3)
        Me.tblHomeNew.Controls.Add(Me.lstBullpenH, 3, 13)
        Me.tblHomeNew.SetColumnSpan(Me.lstBullpenH, 2)
        Me.tblHomeNew.Controls.Add(Me.BorderLabelHName, 0, 15)
        Me.tblHomeNew.SetColumnSpan(Me.BorderLabelHName, 5)
        Me.tblHomeNew.Controls.Add(Me.chkAutoPosition, 1, 14)
        Me.tblHomeNew.SetColumnSpan(Me.chkAutoPosition, 4)
        Me.tblHomeNew.Controls.Add(Me.tblDefense, 6, 0)
        Me.tblHomeNew.SetRowSpan(Me.tblDefense, 15)
        Me.tblHomeNew.ColumnCount = 7
        Me.tblHomeNew.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblHomeNew.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblHomeNew.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblHomeNew.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblHomeNew.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblHomeNew.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblHomeNew.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblHomeNew.RowCount = 16
        Me.tblHomeNew.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblHomeNew.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblHomeNew.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblHomeNew.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblHomeNew.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblHomeNew.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblHomeNew.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblHomeNew.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblHomeNew.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblHomeNew.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblHomeNew.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblHomeNew.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblHomeNew.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblHomeNew.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblHomeNew.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblHomeNew.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblHomeNew.Name = "tblHomeNew"
        Me.tblHomeNew.AutoScroll = True
        Me.tblHomeNew.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.TableLayoutPanel4)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Text = "Bench"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.Controls.Add(Me.lstBenchHStats, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.lstBullpenHStats, 0, 1)
        Me.TableLayoutPanel4.ColumnCount = 1
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.RowCount = 2
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'lstBenchVStats
        '
        Me.lstBenchVStats.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstBenchVStats.FormattingEnabled = True
        Me.lstBenchVStats.Name = "lstBenchVStats"
        '
        'lstBullpenVStats
        '
        Me.lstBullpenVStats.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstBullpenVStats.FormattingEnabled = True
        Me.lstBullpenVStats.Name = "lstBullpenVStats"
        '
        'lstBenchHStats
        '
        Me.lstBenchHStats.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstBenchHStats.FormattingEnabled = True
        Me.lstBenchHStats.Name = "lstBenchHStats"
        '
        'lstBullpenHStats
        '
        Me.lstBullpenHStats.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstBullpenHStats.FormattingEnabled = True
        Me.lstBullpenHStats.Name = "lstBullpenHStats"
        '
        'lblVName
        '
        Me.lblVName.AutoSize = False
        Me.lblVName.Name = "lblVName"
        Me.lblVName.Size = New System.Drawing.Size(220, 24)
        Me.lblVName.Text = ""
        Me.lblVName.Margin = New System.Windows.Forms.Padding(1)
        '
        'picLineupV
        '
        Me.picLineupV.Name = "picLineupV"
        Me.picLineupV.Size = New System.Drawing.Size(16, 16)
        Me.picLineupV.Margin = New System.Windows.Forms.Padding(1)
        Me.picLineupV.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'btnV1
        '
        Me.btnV1.Name = "btnV1"
        Me.btnV1.Size = New System.Drawing.Size(22, 22)
        Me.btnV1.Text = ""
        Me.btnV1.UseVisualStyleBackColor = True
        Me.btnV1.Margin = New System.Windows.Forms.Padding(1)
        Me.btnV1.Tag = "1"
        '
        'lblPlatoon1V
        '
        Me.lblPlatoon1V.AutoSize = False
        Me.lblPlatoon1V.Name = "lblPlatoon1V"
        Me.lblPlatoon1V.Size = New System.Drawing.Size(100, 22)
        Me.lblPlatoon1V.Text = ""
        Me.lblPlatoon1V.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblPlatoon1V.Margin = New System.Windows.Forms.Padding(1)
        Me.lblPlatoon1V.Tag = "1"
        Me.lblPlatoon1V.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboPosV1
        '
        Me.cboPosV1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPosV1.FormattingEnabled = True
        Me.cboPosV1.Items.AddRange(New Object() {"Pos", "P", "C", "1B", "2B", "3B", "SS", "LF", "CF", "RF", "DH", "PH", "PR"})
        Me.cboPosV1.Margin = New System.Windows.Forms.Padding(1)
        Me.cboPosV1.Name = "cboPosV1"
        Me.cboPosV1.Size = New System.Drawing.Size(50, 21)
        Me.cboPosV1.Tag = "1"
        '
        'lblRatV1
        '
        Me.lblRatV1.AutoSize = False
        Me.lblRatV1.Name = "lblRatV1"
        Me.lblRatV1.Size = New System.Drawing.Size(30, 22)
        Me.lblRatV1.Text = ""
        Me.lblRatV1.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRatV1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnV2
        '
        Me.btnV2.Name = "btnV2"
        Me.btnV2.Size = New System.Drawing.Size(22, 22)
        Me.btnV2.Text = ""
        Me.btnV2.UseVisualStyleBackColor = True
        Me.btnV2.Margin = New System.Windows.Forms.Padding(1)
        Me.btnV2.Tag = "2"
        '
        'lblPlatoon2V
        '
        Me.lblPlatoon2V.AutoSize = False
        Me.lblPlatoon2V.Name = "lblPlatoon2V"
        Me.lblPlatoon2V.Size = New System.Drawing.Size(100, 22)
        Me.lblPlatoon2V.Text = ""
        Me.lblPlatoon2V.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblPlatoon2V.Margin = New System.Windows.Forms.Padding(1)
        Me.lblPlatoon2V.Tag = "2"
        Me.lblPlatoon2V.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboPosV2
        '
        Me.cboPosV2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPosV2.FormattingEnabled = True
        Me.cboPosV2.Items.AddRange(New Object() {"Pos", "P", "C", "1B", "2B", "3B", "SS", "LF", "CF", "RF", "DH", "PH", "PR"})
        Me.cboPosV2.Margin = New System.Windows.Forms.Padding(1)
        Me.cboPosV2.Name = "cboPosV2"
        Me.cboPosV2.Size = New System.Drawing.Size(50, 21)
        Me.cboPosV2.Tag = "2"
        '
        'lblRatV2
        '
        Me.lblRatV2.AutoSize = False
        Me.lblRatV2.Name = "lblRatV2"
        Me.lblRatV2.Size = New System.Drawing.Size(30, 22)
        Me.lblRatV2.Text = ""
        Me.lblRatV2.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRatV2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnV3
        '
        Me.btnV3.Name = "btnV3"
        Me.btnV3.Size = New System.Drawing.Size(22, 22)
        Me.btnV3.Text = ""
        Me.btnV3.UseVisualStyleBackColor = True
        Me.btnV3.Margin = New System.Windows.Forms.Padding(1)
        Me.btnV3.Tag = "3"
        '
        'lblPlatoon3V
        '
        Me.lblPlatoon3V.AutoSize = False
        Me.lblPlatoon3V.Name = "lblPlatoon3V"
        Me.lblPlatoon3V.Size = New System.Drawing.Size(100, 22)
        Me.lblPlatoon3V.Text = ""
        Me.lblPlatoon3V.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblPlatoon3V.Margin = New System.Windows.Forms.Padding(1)
        Me.lblPlatoon3V.Tag = "3"
        Me.lblPlatoon3V.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboPosV3
        '
        Me.cboPosV3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPosV3.FormattingEnabled = True
        Me.cboPosV3.Items.AddRange(New Object() {"Pos", "P", "C", "1B", "2B", "3B", "SS", "LF", "CF", "RF", "DH", "PH", "PR"})
        Me.cboPosV3.Margin = New System.Windows.Forms.Padding(1)
        Me.cboPosV3.Name = "cboPosV3"
        Me.cboPosV3.Size = New System.Drawing.Size(50, 21)
        Me.cboPosV3.Tag = "3"
        '
        'lblRatV3
        '
        Me.lblRatV3.AutoSize = False
        Me.lblRatV3.Name = "lblRatV3"
        Me.lblRatV3.Size = New System.Drawing.Size(30, 22)
        Me.lblRatV3.Text = ""
        Me.lblRatV3.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRatV3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnV4
        '
        Me.btnV4.Name = "btnV4"
        Me.btnV4.Size = New System.Drawing.Size(22, 22)
        Me.btnV4.Text = ""
        Me.btnV4.UseVisualStyleBackColor = True
        Me.btnV4.Margin = New System.Windows.Forms.Padding(1)
        Me.btnV4.Tag = "4"
        '
        'lblPlatoon4V
        '
        Me.lblPlatoon4V.AutoSize = False
        Me.lblPlatoon4V.Name = "lblPlatoon4V"
        Me.lblPlatoon4V.Size = New System.Drawing.Size(100, 22)
        Me.lblPlatoon4V.Text = ""
        Me.lblPlatoon4V.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblPlatoon4V.Margin = New System.Windows.Forms.Padding(1)
        Me.lblPlatoon4V.Tag = "4"
        Me.lblPlatoon4V.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboPosV4
        '
        Me.cboPosV4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPosV4.FormattingEnabled = True
        Me.cboPosV4.Items.AddRange(New Object() {"Pos", "P", "C", "1B", "2B", "3B", "SS", "LF", "CF", "RF", "DH", "PH", "PR"})
        Me.cboPosV4.Margin = New System.Windows.Forms.Padding(1)
        Me.cboPosV4.Name = "cboPosV4"
        Me.cboPosV4.Size = New System.Drawing.Size(50, 21)
        Me.cboPosV4.Tag = "4"
        '
        'lblRatV4
        '
        Me.lblRatV4.AutoSize = False
        Me.lblRatV4.Name = "lblRatV4"
        Me.lblRatV4.Size = New System.Drawing.Size(30, 22)
        Me.lblRatV4.Text = ""
        Me.lblRatV4.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRatV4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnV5
        '
        Me.btnV5.Name = "btnV5"
        Me.btnV5.Size = New System.Drawing.Size(22, 22)
        Me.btnV5.Text = ""
        Me.btnV5.UseVisualStyleBackColor = True
        Me.btnV5.Margin = New System.Windows.Forms.Padding(1)
        Me.btnV5.Tag = "5"
        '
        'lblPlatoon5V
        '
        Me.lblPlatoon5V.AutoSize = False
        Me.lblPlatoon5V.Name = "lblPlatoon5V"
        Me.lblPlatoon5V.Size = New System.Drawing.Size(100, 22)
        Me.lblPlatoon5V.Text = ""
        Me.lblPlatoon5V.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblPlatoon5V.Margin = New System.Windows.Forms.Padding(1)
        Me.lblPlatoon5V.Tag = "5"
        Me.lblPlatoon5V.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboPosV5
        '
        Me.cboPosV5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPosV5.FormattingEnabled = True
        Me.cboPosV5.Items.AddRange(New Object() {"Pos", "P", "C", "1B", "2B", "3B", "SS", "LF", "CF", "RF", "DH", "PH", "PR"})
        Me.cboPosV5.Margin = New System.Windows.Forms.Padding(1)
        Me.cboPosV5.Name = "cboPosV5"
        Me.cboPosV5.Size = New System.Drawing.Size(50, 21)
        Me.cboPosV5.Tag = "5"
        '
        'lblRatV5
        '
        Me.lblRatV5.AutoSize = False
        Me.lblRatV5.Name = "lblRatV5"
        Me.lblRatV5.Size = New System.Drawing.Size(30, 22)
        Me.lblRatV5.Text = ""
        Me.lblRatV5.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRatV5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnV6
        '
        Me.btnV6.Name = "btnV6"
        Me.btnV6.Size = New System.Drawing.Size(22, 22)
        Me.btnV6.Text = ""
        Me.btnV6.UseVisualStyleBackColor = True
        Me.btnV6.Margin = New System.Windows.Forms.Padding(1)
        Me.btnV6.Tag = "6"
        '
        'lblPlatoon6V
        '
        Me.lblPlatoon6V.AutoSize = False
        Me.lblPlatoon6V.Name = "lblPlatoon6V"
        Me.lblPlatoon6V.Size = New System.Drawing.Size(100, 22)
        Me.lblPlatoon6V.Text = ""
        Me.lblPlatoon6V.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblPlatoon6V.Margin = New System.Windows.Forms.Padding(1)
        Me.lblPlatoon6V.Tag = "6"
        Me.lblPlatoon6V.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboPosV6
        '
        Me.cboPosV6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPosV6.FormattingEnabled = True
        Me.cboPosV6.Items.AddRange(New Object() {"Pos", "P", "C", "1B", "2B", "3B", "SS", "LF", "CF", "RF", "DH", "PH", "PR"})
        Me.cboPosV6.Margin = New System.Windows.Forms.Padding(1)
        Me.cboPosV6.Name = "cboPosV6"
        Me.cboPosV6.Size = New System.Drawing.Size(50, 21)
        Me.cboPosV6.Tag = "6"
        '
        'lblRatV6
        '
        Me.lblRatV6.AutoSize = False
        Me.lblRatV6.Name = "lblRatV6"
        Me.lblRatV6.Size = New System.Drawing.Size(30, 22)
        Me.lblRatV6.Text = ""
        Me.lblRatV6.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRatV6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnV7
        '
        Me.btnV7.Name = "btnV7"
        Me.btnV7.Size = New System.Drawing.Size(22, 22)
        Me.btnV7.Text = ""
        Me.btnV7.UseVisualStyleBackColor = True
        Me.btnV7.Margin = New System.Windows.Forms.Padding(1)
        Me.btnV7.Tag = "7"
        '
        'lblPlatoon7V
        '
        Me.lblPlatoon7V.AutoSize = False
        Me.lblPlatoon7V.Name = "lblPlatoon7V"
        Me.lblPlatoon7V.Size = New System.Drawing.Size(100, 22)
        Me.lblPlatoon7V.Text = ""
        Me.lblPlatoon7V.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblPlatoon7V.Margin = New System.Windows.Forms.Padding(1)
        Me.lblPlatoon7V.Tag = "7"
        Me.lblPlatoon7V.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboPosV7
        '
        Me.cboPosV7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPosV7.FormattingEnabled = True
        Me.cboPosV7.Items.AddRange(New Object() {"Pos", "P", "C", "1B", "2B", "3B", "SS", "LF", "CF", "RF", "DH", "PH", "PR"})
        Me.cboPosV7.Margin = New System.Windows.Forms.Padding(1)
        Me.cboPosV7.Name = "cboPosV7"
        Me.cboPosV7.Size = New System.Drawing.Size(50, 21)
        Me.cboPosV7.Tag = "7"
        '
        'lblRatV7
        '
        Me.lblRatV7.AutoSize = False
        Me.lblRatV7.Name = "lblRatV7"
        Me.lblRatV7.Size = New System.Drawing.Size(30, 22)
        Me.lblRatV7.Text = ""
        Me.lblRatV7.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRatV7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnV8
        '
        Me.btnV8.Name = "btnV8"
        Me.btnV8.Size = New System.Drawing.Size(22, 22)
        Me.btnV8.Text = ""
        Me.btnV8.UseVisualStyleBackColor = True
        Me.btnV8.Margin = New System.Windows.Forms.Padding(1)
        Me.btnV8.Tag = "8"
        '
        'lblPlatoon8V
        '
        Me.lblPlatoon8V.AutoSize = False
        Me.lblPlatoon8V.Name = "lblPlatoon8V"
        Me.lblPlatoon8V.Size = New System.Drawing.Size(100, 22)
        Me.lblPlatoon8V.Text = ""
        Me.lblPlatoon8V.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblPlatoon8V.Margin = New System.Windows.Forms.Padding(1)
        Me.lblPlatoon8V.Tag = "8"
        Me.lblPlatoon8V.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboPosV8
        '
        Me.cboPosV8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPosV8.FormattingEnabled = True
        Me.cboPosV8.Items.AddRange(New Object() {"Pos", "P", "C", "1B", "2B", "3B", "SS", "LF", "CF", "RF", "DH", "PH", "PR"})
        Me.cboPosV8.Margin = New System.Windows.Forms.Padding(1)
        Me.cboPosV8.Name = "cboPosV8"
        Me.cboPosV8.Size = New System.Drawing.Size(50, 21)
        Me.cboPosV8.Tag = "8"
        '
        'lblRatV8
        '
        Me.lblRatV8.AutoSize = False
        Me.lblRatV8.Name = "lblRatV8"
        Me.lblRatV8.Size = New System.Drawing.Size(30, 22)
        Me.lblRatV8.Text = ""
        Me.lblRatV8.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRatV8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnV9
        '
        Me.btnV9.Name = "btnV9"
        Me.btnV9.Size = New System.Drawing.Size(22, 22)
        Me.btnV9.Text = ""
        Me.btnV9.UseVisualStyleBackColor = True
        Me.btnV9.Margin = New System.Windows.Forms.Padding(1)
        Me.btnV9.Tag = "9"
        '
        'lblPlatoon9V
        '
        Me.lblPlatoon9V.AutoSize = False
        Me.lblPlatoon9V.Name = "lblPlatoon9V"
        Me.lblPlatoon9V.Size = New System.Drawing.Size(100, 22)
        Me.lblPlatoon9V.Text = ""
        Me.lblPlatoon9V.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblPlatoon9V.Margin = New System.Windows.Forms.Padding(1)
        Me.lblPlatoon9V.Tag = "9"
        Me.lblPlatoon9V.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboPosV9
        '
        Me.cboPosV9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPosV9.FormattingEnabled = True
        Me.cboPosV9.Items.AddRange(New Object() {"Pos", "P", "C", "1B", "2B", "3B", "SS", "LF", "CF", "RF", "DH", "PH", "PR"})
        Me.cboPosV9.Margin = New System.Windows.Forms.Padding(1)
        Me.cboPosV9.Name = "cboPosV9"
        Me.cboPosV9.Size = New System.Drawing.Size(50, 21)
        Me.cboPosV9.Tag = "9"
        '
        'lblRatV9
        '
        Me.lblRatV9.AutoSize = False
        Me.lblRatV9.Name = "lblRatV9"
        Me.lblRatV9.Size = New System.Drawing.Size(30, 22)
        Me.lblRatV9.Text = ""
        Me.lblRatV9.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRatV9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnVP
        '
        Me.btnVP.Name = "btnVP"
        Me.btnVP.Size = New System.Drawing.Size(22, 22)
        Me.btnVP.Text = "P"
        Me.btnVP.UseVisualStyleBackColor = True
        Me.btnVP.Margin = New System.Windows.Forms.Padding(1)
        Me.btnVP.Tag = "10"
        '
        'lblPitcherV
        '
        Me.lblPitcherV.AutoSize = False
        Me.lblPitcherV.Name = "lblPitcherV"
        Me.lblPitcherV.Size = New System.Drawing.Size(100, 22)
        Me.lblPitcherV.Text = ""
        Me.lblPitcherV.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblPitcherV.Margin = New System.Windows.Forms.Padding(1)
        Me.lblPitcherV.Tag = "10"
        Me.lblPitcherV.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblVPitLR
        '
        Me.lblVPitLR.AutoSize = False
        Me.lblVPitLR.Name = "lblVPitLR"
        Me.lblVPitLR.Size = New System.Drawing.Size(50, 22)
        Me.lblVPitLR.Text = ""
        Me.lblVPitLR.Margin = New System.Windows.Forms.Padding(1)
        '
        'lblRatPV
        '
        Me.lblRatPV.AutoSize = False
        Me.lblRatPV.Name = "lblRatPV"
        Me.lblRatPV.Size = New System.Drawing.Size(30, 22)
        Me.lblRatPV.Text = ""
        Me.lblRatPV.Margin = New System.Windows.Forms.Padding(1)
        '
        'prgPitcherV
        '
        Me.prgPitcherV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.prgPitcherV.Margin = New System.Windows.Forms.Padding(1)
        Me.prgPitcherV.Name = "prgPitcherV"
        Me.prgPitcherV.Size = New System.Drawing.Size(220, 14)
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.Controls.Add(Me.lblVBalls, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.lblVStrikes, 1, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.lblVTotalPitches, 2, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.lblPitchesPAV, 3, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.lblVBattersFaced, 4, 0)
        Me.TableLayoutPanel5.ColumnCount = 5
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel5.RowCount = 1
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel5.AutoSize = True
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.Margin = New System.Windows.Forms.Padding(1)
        '
        'lblVBalls
        '
        Me.lblVBalls.AutoSize = True
        Me.lblVBalls.Name = "lblVBalls"
        Me.lblVBalls.Text = ""
        '
        'lblVStrikes
        '
        Me.lblVStrikes.AutoSize = True
        Me.lblVStrikes.Name = "lblVStrikes"
        Me.lblVStrikes.Text = ""
        '
        'lblVTotalPitches
        '
        Me.lblVTotalPitches.AutoSize = True
        Me.lblVTotalPitches.Name = "lblVTotalPitches"
        Me.lblVTotalPitches.Text = ""
        '
        'lblPitchesPAV
        '
        Me.lblPitchesPAV.AutoSize = True
        Me.lblPitchesPAV.Name = "lblPitchesPAV"
        Me.lblPitchesPAV.Text = ""
        '
        'lblVBattersFaced
        '
        Me.lblVBattersFaced.AutoSize = True
        Me.lblVBattersFaced.Name = "lblVBattersFaced"
        Me.lblVBattersFaced.Text = ""
        '
        'lstBenchV
        '
        Me.lstBenchV.FormattingEnabled = True
        Me.lstBenchV.Margin = New System.Windows.Forms.Padding(1)
        Me.lstBenchV.Name = "lstBenchV"
        Me.lstBenchV.Size = New System.Drawing.Size(140, 160)
        '
        'lstBullpenV
        '
        Me.lstBullpenV.FormattingEnabled = True
        Me.lstBullpenV.Margin = New System.Windows.Forms.Padding(1)
        Me.lstBullpenV.Name = "lstBullpenV"
        Me.lstBullpenV.Size = New System.Drawing.Size(86, 160)
        '
        'BorderLabelVName
        '
        Me.BorderLabelVName.AutoSize = False
        Me.BorderLabelVName.Name = "BorderLabelVName"
        Me.BorderLabelVName.Size = New System.Drawing.Size(220, 24)
        Me.BorderLabelVName.Text = ""
        Me.BorderLabelVName.Margin = New System.Windows.Forms.Padding(1)
        '
        'lblHName
        '
        Me.lblHName.AutoSize = False
        Me.lblHName.Name = "lblHName"
        Me.lblHName.Size = New System.Drawing.Size(220, 24)
        Me.lblHName.Text = ""
        Me.lblHName.Margin = New System.Windows.Forms.Padding(1)
        '
        'picLineupH
        '
        Me.picLineupH.Name = "picLineupH"
        Me.picLineupH.Size = New System.Drawing.Size(16, 16)
        Me.picLineupH.Margin = New System.Windows.Forms.Padding(1)
        Me.picLineupH.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'btnH1
        '
        Me.btnH1.Name = "btnH1"
        Me.btnH1.Size = New System.Drawing.Size(22, 22)
        Me.btnH1.Text = ""
        Me.btnH1.UseVisualStyleBackColor = True
        Me.btnH1.Margin = New System.Windows.Forms.Padding(1)
        Me.btnH1.Tag = "1"
        '
        'lblPlatoon1H
        '
        Me.lblPlatoon1H.AutoSize = False
        Me.lblPlatoon1H.Name = "lblPlatoon1H"
        Me.lblPlatoon1H.Size = New System.Drawing.Size(100, 22)
        Me.lblPlatoon1H.Text = ""
        Me.lblPlatoon1H.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblPlatoon1H.Margin = New System.Windows.Forms.Padding(1)
        Me.lblPlatoon1H.Tag = "1"
        Me.lblPlatoon1H.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboPosH1
        '
        Me.cboPosH1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPosH1.FormattingEnabled = True
        Me.cboPosH1.Items.AddRange(New Object() {"Pos", "P", "C", "1B", "2B", "3B", "SS", "LF", "CF", "RF", "DH", "PH", "PR"})
        Me.cboPosH1.Margin = New System.Windows.Forms.Padding(1)
        Me.cboPosH1.Name = "cboPosH1"
        Me.cboPosH1.Size = New System.Drawing.Size(50, 21)
        Me.cboPosH1.Tag = "1"
        '
        'lblRatH1
        '
        Me.lblRatH1.AutoSize = False
        Me.lblRatH1.Name = "lblRatH1"
        Me.lblRatH1.Size = New System.Drawing.Size(30, 22)
        Me.lblRatH1.Text = ""
        Me.lblRatH1.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRatH1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnH2
        '
        Me.btnH2.Name = "btnH2"
        Me.btnH2.Size = New System.Drawing.Size(22, 22)
        Me.btnH2.Text = ""
        Me.btnH2.UseVisualStyleBackColor = True
        Me.btnH2.Margin = New System.Windows.Forms.Padding(1)
        Me.btnH2.Tag = "2"
        '
        'lblPlatoon2H
        '
        Me.lblPlatoon2H.AutoSize = False
        Me.lblPlatoon2H.Name = "lblPlatoon2H"
        Me.lblPlatoon2H.Size = New System.Drawing.Size(100, 22)
        Me.lblPlatoon2H.Text = ""
        Me.lblPlatoon2H.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblPlatoon2H.Margin = New System.Windows.Forms.Padding(1)
        Me.lblPlatoon2H.Tag = "2"
        Me.lblPlatoon2H.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboPosH2
        '
        Me.cboPosH2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPosH2.FormattingEnabled = True
        Me.cboPosH2.Items.AddRange(New Object() {"Pos", "P", "C", "1B", "2B", "3B", "SS", "LF", "CF", "RF", "DH", "PH", "PR"})
        Me.cboPosH2.Margin = New System.Windows.Forms.Padding(1)
        Me.cboPosH2.Name = "cboPosH2"
        Me.cboPosH2.Size = New System.Drawing.Size(50, 21)
        Me.cboPosH2.Tag = "2"
        '
        'lblRatH2
        '
        Me.lblRatH2.AutoSize = False
        Me.lblRatH2.Name = "lblRatH2"
        Me.lblRatH2.Size = New System.Drawing.Size(30, 22)
        Me.lblRatH2.Text = ""
        Me.lblRatH2.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRatH2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnH3
        '
        Me.btnH3.Name = "btnH3"
        Me.btnH3.Size = New System.Drawing.Size(22, 22)
        Me.btnH3.Text = ""
        Me.btnH3.UseVisualStyleBackColor = True
        Me.btnH3.Margin = New System.Windows.Forms.Padding(1)
        Me.btnH3.Tag = "3"
        '
        'lblPlatoon3H
        '
        Me.lblPlatoon3H.AutoSize = False
        Me.lblPlatoon3H.Name = "lblPlatoon3H"
        Me.lblPlatoon3H.Size = New System.Drawing.Size(100, 22)
        Me.lblPlatoon3H.Text = ""
        Me.lblPlatoon3H.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblPlatoon3H.Margin = New System.Windows.Forms.Padding(1)
        Me.lblPlatoon3H.Tag = "3"
        Me.lblPlatoon3H.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboPosH3
        '
        Me.cboPosH3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPosH3.FormattingEnabled = True
        Me.cboPosH3.Items.AddRange(New Object() {"Pos", "P", "C", "1B", "2B", "3B", "SS", "LF", "CF", "RF", "DH", "PH", "PR"})
        Me.cboPosH3.Margin = New System.Windows.Forms.Padding(1)
        Me.cboPosH3.Name = "cboPosH3"
        Me.cboPosH3.Size = New System.Drawing.Size(50, 21)
        Me.cboPosH3.Tag = "3"
        '
        'lblRatH3
        '
        Me.lblRatH3.AutoSize = False
        Me.lblRatH3.Name = "lblRatH3"
        Me.lblRatH3.Size = New System.Drawing.Size(30, 22)
        Me.lblRatH3.Text = ""
        Me.lblRatH3.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRatH3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnH4
        '
        Me.btnH4.Name = "btnH4"
        Me.btnH4.Size = New System.Drawing.Size(22, 22)
        Me.btnH4.Text = ""
        Me.btnH4.UseVisualStyleBackColor = True
        Me.btnH4.Margin = New System.Windows.Forms.Padding(1)
        Me.btnH4.Tag = "4"
        '
        'lblPlatoon4H
        '
        Me.lblPlatoon4H.AutoSize = False
        Me.lblPlatoon4H.Name = "lblPlatoon4H"
        Me.lblPlatoon4H.Size = New System.Drawing.Size(100, 22)
        Me.lblPlatoon4H.Text = ""
        Me.lblPlatoon4H.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblPlatoon4H.Margin = New System.Windows.Forms.Padding(1)
        Me.lblPlatoon4H.Tag = "4"
        Me.lblPlatoon4H.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.InitializeComponentPart2()
        '
        'frmGame
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1180, 840)
        Me.Controls.Add(Me.tblMain)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.pnlWeb)
        Me.Menu = Me.MainMenu1
        Me.Name = "frmGame"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Game"
        Me.tblManualDice.ResumeLayout(False)
        Me.tblManualDice.PerformLayout()
        Me.TableLayoutPanel10.ResumeLayout(False)
        Me.TableLayoutPanel10.PerformLayout()
        Me.grpProgrammer.ResumeLayout(False)
        Me.grpProgrammer.PerformLayout()
        Me.ToolStrip3.ResumeLayout(False)
        Me.ToolStrip3.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.pnlFielder.ResumeLayout(False)
        Me.pnlFielder.PerformLayout()
        Me.pnlPitcher.ResumeLayout(False)
        Me.pnlPitcher.PerformLayout()
        Me.pnlBatterR.ResumeLayout(False)
        Me.pnlBatterR.PerformLayout()
        Me.pnlBatterL.ResumeLayout(False)
        Me.pnlBatterL.PerformLayout()
        Me.pnlRunner3.ResumeLayout(False)
        Me.pnlRunner3.PerformLayout()
        Me.pnlRunner2.ResumeLayout(False)
        Me.pnlRunner2.PerformLayout()
        Me.pnlRunner1.ResumeLayout(False)
        Me.pnlRunner1.PerformLayout()
        Me.tblDiceClone.ResumeLayout(False)
        Me.tblDiceClone.PerformLayout()
        Me.tblListHolder.ResumeLayout(False)
        Me.tblListHolder.PerformLayout()
        Me.pnlListHolder.ResumeLayout(False)
        Me.pnlListHolder.PerformLayout()
        Me.pnlButtonHolder.ResumeLayout(False)
        Me.pnlButtonHolder.PerformLayout()
        Me.TableLayoutPanel11.ResumeLayout(False)
        Me.TableLayoutPanel11.PerformLayout()
        Me.tblDiceZ.ResumeLayout(False)
        Me.tblDiceZ.PerformLayout()
        Me.tblDice.ResumeLayout(False)
        Me.tblDice.PerformLayout()
        Me.tblDiceHolder.ResumeLayout(False)
        Me.tblDiceHolder.PerformLayout()
        Me.pnlDiceHolder.ResumeLayout(False)
        Me.pnlDiceHolder.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.tblDefense.ResumeLayout(False)
        Me.tblDefense.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.tblHomeNew.ResumeLayout(False)
        Me.tblHomeNew.PerformLayout()
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.tblVisitorNew.ResumeLayout(False)
        Me.tblVisitorNew.PerformLayout()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.TableLayoutPanel7.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.TabControl3.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabControl2.ResumeLayout(False)
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel6.PerformLayout()
        Me.TableLayoutPanel9.ResumeLayout(False)
        Me.TableLayoutPanel9.PerformLayout()
        Me.TableLayoutPanel8.ResumeLayout(False)
        Me.TableLayoutPanel8.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.tblScoreboard.ResumeLayout(False)
        Me.tblScoreboard.PerformLayout()
        Me.tblMain.ResumeLayout(False)
        Me.tblMain.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.pnlWeb.ResumeLayout(False)
        Me.pnlWeb.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
