Partial Class frmPlayerEditor
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
        ReDim PitchFXTotals(1, 30)
        ReDim FncPwrEffect(15, 1)
        ReDim MasterModifiers(40)
        ReDim FldPct(10)
        ReDim DPPct(10)
        ReDim FanGraph(8)
        ReDim ImportFileList(30)
        ReDim ImportPlayerCodeList(30, 3000)
    End Sub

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
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreateNewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenImportFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.lblPath = New System.Windows.Forms.Label()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tbBtnExit = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnSave = New System.Windows.Forms.ToolStripButton()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtFirstName = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtLastName = New System.Windows.Forms.TextBox()
        Me.cboRun = New System.Windows.Forms.ComboBox()
        Me.cboSteal = New System.Windows.Forms.ComboBox()
        Me.cboJump = New System.Windows.Forms.ComboBox()
        Me.cboInjury = New System.Windows.Forms.ComboBox()
        Me.cboClutchHit = New System.Windows.Forms.ComboBox()
        Me.txtRetro = New System.Windows.Forms.TextBox()
        Me.txtSeason = New System.Windows.Forms.TextBox()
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
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtStatus = New System.Windows.Forms.TextBox()
        Me.txtPro = New System.Windows.Forms.TextBox()
        Me.txtLeague = New System.Windows.Forms.TextBox()
        Me.cboArm = New System.Windows.Forms.ComboBox()
        Me.cboBats = New System.Windows.Forms.ComboBox()
        Me.cboThrow = New System.Windows.Forms.ComboBox()
        Me.cboPullL = New System.Windows.Forms.ComboBox()
        Me.cboPullR = New System.Windows.Forms.ComboBox()
        Me.txtPitchS = New System.Windows.Forms.TextBox()
        Me.txtPitchR = New System.Windows.Forms.TextBox()
        Me.txtEnduranceS = New System.Windows.Forms.TextBox()
        Me.txtEnduranceR = New System.Windows.Forms.TextBox()
        Me.cboCloser = New System.Windows.Forms.ComboBox()
        Me.cboHold = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnPrevFirst = New System.Windows.Forms.Button()
        Me.btnPrevTeam = New System.Windows.Forms.Button()
        Me.btnPrev = New System.Windows.Forms.Button()
        Me.btnNextTeam = New System.Windows.Forms.Button()
        Me.btnNextLast = New System.Windows.Forms.Button()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.lblRecord = New System.Windows.Forms.Label()
        Me.HScrollBar1 = New System.Windows.Forms.HScrollBar()
        Me.ProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtSearch = New System.Windows.Forms.TextBox()
        Me.btnGo = New System.Windows.Forms.Button()
        Me.btnSort = New System.Windows.Forms.Button()
        Me.btnDeletePlayer = New System.Windows.Forms.Button()
        Me.btnAddNewPlayer = New System.Windows.Forms.Button()
        Me.cboPosition2 = New System.Windows.Forms.ComboBox()
        Me.btnLook = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Label318 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtPosP12 = New System.Windows.Forms.TextBox()
        Me.txtVsRBrk12 = New System.Windows.Forms.TextBox()
        Me.txtVsRFast12 = New System.Windows.Forms.TextBox()
        Me.txtVsLBrk12 = New System.Windows.Forms.TextBox()
        Me.txtVsLFast12 = New System.Windows.Forms.TextBox()
        Me.txtVsLFast11 = New System.Windows.Forms.TextBox()
        Me.txtVsLBrk11 = New System.Windows.Forms.TextBox()
        Me.txtVsRFast11 = New System.Windows.Forms.TextBox()
        Me.txtVsRBrk11 = New System.Windows.Forms.TextBox()
        Me.txtPosP11 = New System.Windows.Forms.TextBox()
        Me.txtVsLFast10 = New System.Windows.Forms.TextBox()
        Me.txtVsLFast9 = New System.Windows.Forms.TextBox()
        Me.txtVsLBrk10 = New System.Windows.Forms.TextBox()
        Me.txtVsLFast8 = New System.Windows.Forms.TextBox()
        Me.txtVsRFast10 = New System.Windows.Forms.TextBox()
        Me.txtVsLFast7 = New System.Windows.Forms.TextBox()
        Me.txtVsRBrk10 = New System.Windows.Forms.TextBox()
        Me.txtVsLBrk9 = New System.Windows.Forms.TextBox()
        Me.txtPosP10 = New System.Windows.Forms.TextBox()
        Me.txtVsLFast6 = New System.Windows.Forms.TextBox()
        Me.txtVsLFast5 = New System.Windows.Forms.TextBox()
        Me.txtVsRFast9 = New System.Windows.Forms.TextBox()
        Me.txtVsLBrk8 = New System.Windows.Forms.TextBox()
        Me.txtVsLFast4 = New System.Windows.Forms.TextBox()
        Me.txtVsRBrk9 = New System.Windows.Forms.TextBox()
        Me.txtVsLFast3 = New System.Windows.Forms.TextBox()
        Me.txtVsLBrk7 = New System.Windows.Forms.TextBox()
        Me.txtPosP9 = New System.Windows.Forms.TextBox()
        Me.txtVsRFast8 = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtVsLBrk6 = New System.Windows.Forms.TextBox()
        Me.txtVsRBrk8 = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.txtVsRFast7 = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txtPosP8 = New System.Windows.Forms.TextBox()
        Me.txtVsLBrk5 = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.txtVsRBrk7 = New System.Windows.Forms.TextBox()
        Me.txtVsRFast6 = New System.Windows.Forms.TextBox()
        Me.txtVsLBrk4 = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.txtPosP7 = New System.Windows.Forms.TextBox()
        Me.txtVsLBrk3 = New System.Windows.Forms.TextBox()
        Me.txtVsRFast5 = New System.Windows.Forms.TextBox()
        Me.txtVsRBrk6 = New System.Windows.Forms.TextBox()
        Me.txtLgAvgPos1 = New System.Windows.Forms.TextBox()
        Me.Label208 = New System.Windows.Forms.Label()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.txtPrk100 = New System.Windows.Forms.TextBox()
        Me.txtVsRFast4 = New System.Windows.Forms.TextBox()
        Me.txtPosP6 = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.txtVsRBrk5 = New System.Windows.Forms.TextBox()
        Me.txtGFRatioL = New System.Windows.Forms.TextBox()
        Me.txtPwr100 = New System.Windows.Forms.TextBox()
        Me.Label242 = New System.Windows.Forms.Label()
        Me.txtVsRFast3 = New System.Windows.Forms.TextBox()
        Me.txtVsP100 = New System.Windows.Forms.TextBox()
        Me.Label302 = New System.Windows.Forms.Label()
        Me.txtPosP5 = New System.Windows.Forms.TextBox()
        Me.txtVsRBrk4 = New System.Windows.Forms.TextBox()
        Me.txtRF100 = New System.Windows.Forms.TextBox()
        Me.txtVsLFast2 = New System.Windows.Forms.TextBox()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.txtCF100 = New System.Windows.Forms.TextBox()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.txtLF100 = New System.Windows.Forms.TextBox()
        Me.txtVsRBrk3 = New System.Windows.Forms.TextBox()
        Me.txtPosP4 = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.txtVsLFastGrade = New System.Windows.Forms.TextBox()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.txtSS100 = New System.Windows.Forms.TextBox()
        Me.txtVsLBrk2 = New System.Windows.Forms.TextBox()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.txtPosP3 = New System.Windows.Forms.TextBox()
        Me.txt3B100 = New System.Windows.Forms.TextBox()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.txt2B100 = New System.Windows.Forms.TextBox()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.txt1B100 = New System.Windows.Forms.TextBox()
        Me.txtVsLBrkGrade = New System.Windows.Forms.TextBox()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.txtVsRFast2 = New System.Windows.Forms.TextBox()
        Me.txtC100 = New System.Windows.Forms.TextBox()
        Me.txtCnt00 = New System.Windows.Forms.TextBox()
        Me.txtP100 = New System.Windows.Forms.TextBox()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.txtCnt01 = New System.Windows.Forms.TextBox()
        Me.txtCnt02 = New System.Windows.Forms.TextBox()
        Me.txtVsRBrk2 = New System.Windows.Forms.TextBox()
        Me.txtVsRFastGrade = New System.Windows.Forms.TextBox()
        Me.txtCnt10 = New System.Windows.Forms.TextBox()
        Me.txtCnt11 = New System.Windows.Forms.TextBox()
        Me.txtCnt12 = New System.Windows.Forms.TextBox()
        Me.txtMatchPrkR = New System.Windows.Forms.TextBox()
        Me.txtMatch2BL = New System.Windows.Forms.TextBox()
        Me.txtMatchPrkL = New System.Windows.Forms.TextBox()
        Me.txtMatchvsPR = New System.Windows.Forms.TextBox()
        Me.txtMatch3BL = New System.Windows.Forms.TextBox()
        Me.txtPosP2 = New System.Windows.Forms.TextBox()
        Me.txtMatchvsPL = New System.Windows.Forms.TextBox()
        Me.txtMatchRFR = New System.Windows.Forms.TextBox()
        Me.txtVsRBrkGrade = New System.Windows.Forms.TextBox()
        Me.txtMatchSSL = New System.Windows.Forms.TextBox()
        Me.txtMatchRFL = New System.Windows.Forms.TextBox()
        Me.txtMatchCFR = New System.Windows.Forms.TextBox()
        Me.txtMatchLFL = New System.Windows.Forms.TextBox()
        Me.txtMatchCFL = New System.Windows.Forms.TextBox()
        Me.txtMatch1BL = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.txtMatchLFR = New System.Windows.Forms.TextBox()
        Me.txtMatchCL = New System.Windows.Forms.TextBox()
        Me.txtMatchPL = New System.Windows.Forms.TextBox()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.txtMatchSSR = New System.Windows.Forms.TextBox()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.txtMatchPwrR = New System.Windows.Forms.TextBox()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.txtMatch3BR = New System.Windows.Forms.TextBox()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.txtPosPGrade = New System.Windows.Forms.TextBox()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.txtMatch2BR = New System.Windows.Forms.TextBox()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.Label139 = New System.Windows.Forms.Label()
        Me.txtCntBat = New System.Windows.Forms.TextBox()
        Me.txtMatch1BR = New System.Windows.Forms.TextBox()
        Me.Label205 = New System.Windows.Forms.Label()
        Me.txtCnt32 = New System.Windows.Forms.TextBox()
        Me.txtCnt20 = New System.Windows.Forms.TextBox()
        Me.txtMatchCR = New System.Windows.Forms.TextBox()
        Me.txtCnt31 = New System.Windows.Forms.TextBox()
        Me.txtCnt21 = New System.Windows.Forms.TextBox()
        Me.txtMatchPR = New System.Windows.Forms.TextBox()
        Me.txtCnt30 = New System.Windows.Forms.TextBox()
        Me.txtCnt22 = New System.Windows.Forms.TextBox()
        Me.Label206 = New System.Windows.Forms.Label()
        Me.txtMatchPwrL = New System.Windows.Forms.TextBox()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.Label207 = New System.Windows.Forms.Label()
        Me.Label164 = New System.Windows.Forms.Label()
        Me.txtGFRatioR = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label165 = New System.Windows.Forms.Label()
        Me.Label142 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.txtHR12 = New System.Windows.Forms.TextBox()
        Me.txtHRGrade = New System.Windows.Forms.TextBox()
        Me.txtBunt12 = New System.Windows.Forms.TextBox()
        Me.txtHR11 = New System.Windows.Forms.TextBox()
        Me.txtPwrR12 = New System.Windows.Forms.TextBox()
        Me.txtHR10 = New System.Windows.Forms.TextBox()
        Me.txtBunt11 = New System.Windows.Forms.TextBox()
        Me.txtVsOF12R = New System.Windows.Forms.TextBox()
        Me.txtVsIF12R = New System.Windows.Forms.TextBox()
        Me.txtHR8 = New System.Windows.Forms.TextBox()
        Me.txtBunt10 = New System.Windows.Forms.TextBox()
        Me.txtVsRHP12 = New System.Windows.Forms.TextBox()
        Me.txtHR7 = New System.Windows.Forms.TextBox()
        Me.txtBunt9 = New System.Windows.Forms.TextBox()
        Me.txtVsRHP11 = New System.Windows.Forms.TextBox()
        Me.txtHR6 = New System.Windows.Forms.TextBox()
        Me.txtVsIF11R = New System.Windows.Forms.TextBox()
        Me.txtHR5 = New System.Windows.Forms.TextBox()
        Me.txtVsOF11R = New System.Windows.Forms.TextBox()
        Me.txtHR4 = New System.Windows.Forms.TextBox()
        Me.txtBunt7 = New System.Windows.Forms.TextBox()
        Me.txtVsRHP10 = New System.Windows.Forms.TextBox()
        Me.txtHR3 = New System.Windows.Forms.TextBox()
        Me.txtVsRHP9 = New System.Windows.Forms.TextBox()
        Me.txtBunt6 = New System.Windows.Forms.TextBox()
        Me.txtHR2 = New System.Windows.Forms.TextBox()
        Me.txtVsIF10R = New System.Windows.Forms.TextBox()
        Me.txtPwrR11 = New System.Windows.Forms.TextBox()
        Me.txtBunt5 = New System.Windows.Forms.TextBox()
        Me.txtVsRHP8 = New System.Windows.Forms.TextBox()
        Me.txtBuntGrade = New System.Windows.Forms.TextBox()
        Me.txtVsOF10R = New System.Windows.Forms.TextBox()
        Me.txtBunt4 = New System.Windows.Forms.TextBox()
        Me.txtVsRHP7 = New System.Windows.Forms.TextBox()
        Me.txtVsIF9R = New System.Windows.Forms.TextBox()
        Me.txtVsRHP6 = New System.Windows.Forms.TextBox()
        Me.txtBunt3 = New System.Windows.Forms.TextBox()
        Me.txtVsRHP5 = New System.Windows.Forms.TextBox()
        Me.txtVsOF9R = New System.Windows.Forms.TextBox()
        Me.txtVsIF8R = New System.Windows.Forms.TextBox()
        Me.txtBunt2 = New System.Windows.Forms.TextBox()
        Me.txtVsRHP4 = New System.Windows.Forms.TextBox()
        Me.txtVsRHP3 = New System.Windows.Forms.TextBox()
        Me.txtVsIF7R = New System.Windows.Forms.TextBox()
        Me.txtVsOF8R = New System.Windows.Forms.TextBox()
        Me.txtVsRHP2 = New System.Windows.Forms.TextBox()
        Me.txtVsRHPGrade = New System.Windows.Forms.TextBox()
        Me.txtVsIF6R = New System.Windows.Forms.TextBox()
        Me.Label218 = New System.Windows.Forms.Label()
        Me.txtVsOF7R = New System.Windows.Forms.TextBox()
        Me.txtCntBatPit = New System.Windows.Forms.TextBox()
        Me.txtPwrR9 = New System.Windows.Forms.TextBox()
        Me.txtVsIF5R = New System.Windows.Forms.TextBox()
        Me.txtVsLHP12 = New System.Windows.Forms.TextBox()
        Me.txtVsLHP11 = New System.Windows.Forms.TextBox()
        Me.txtVsOF6R = New System.Windows.Forms.TextBox()
        Me.txtVsIF4R = New System.Windows.Forms.TextBox()
        Me.txtVsLHP10 = New System.Windows.Forms.TextBox()
        Me.txtCntBat32 = New System.Windows.Forms.TextBox()
        Me.txtVsIF3R = New System.Windows.Forms.TextBox()
        Me.txtVsOF5R = New System.Windows.Forms.TextBox()
        Me.txtPwrR8 = New System.Windows.Forms.TextBox()
        Me.Label243 = New System.Windows.Forms.Label()
        Me.txtCntBat31 = New System.Windows.Forms.TextBox()
        Me.txtVsIF2R = New System.Windows.Forms.TextBox()
        Me.Label314 = New System.Windows.Forms.Label()
        Me.txtVsOF4R = New System.Windows.Forms.TextBox()
        Me.Label174 = New System.Windows.Forms.Label()
        Me.txtVsIFGradeR = New System.Windows.Forms.TextBox()
        Me.txtCntBat30 = New System.Windows.Forms.TextBox()
        Me.Label162 = New System.Windows.Forms.Label()
        Me.txtPwrR7 = New System.Windows.Forms.TextBox()
        Me.txtVsOF3R = New System.Windows.Forms.TextBox()
        Me.txtCntBat22 = New System.Windows.Forms.TextBox()
        Me.Label160 = New System.Windows.Forms.Label()
        Me.txtCntBat21 = New System.Windows.Forms.TextBox()
        Me.Label157 = New System.Windows.Forms.Label()
        Me.txtPwrR6 = New System.Windows.Forms.TextBox()
        Me.txtVsOF2R = New System.Windows.Forms.TextBox()
        Me.txtCntBat20 = New System.Windows.Forms.TextBox()
        Me.Label141 = New System.Windows.Forms.Label()
        Me.txtPwrR5 = New System.Windows.Forms.TextBox()
        Me.txtCntBat12 = New System.Windows.Forms.TextBox()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.txtVsOFGradeR = New System.Windows.Forms.TextBox()
        Me.txtPwrR4 = New System.Windows.Forms.TextBox()
        Me.txtCntBat11 = New System.Windows.Forms.TextBox()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.txtCntBat10 = New System.Windows.Forms.TextBox()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.txtCntBat02 = New System.Windows.Forms.TextBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.txtPwrR2 = New System.Windows.Forms.TextBox()
        Me.txtCntBat01 = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.txtCntBat00 = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.txtPowerGradeR = New System.Windows.Forms.TextBox()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label244 = New System.Windows.Forms.Label()
        Me.txtGFRatioBatL = New System.Windows.Forms.TextBox()
        Me.Label245 = New System.Windows.Forms.Label()
        Me.txtPullLeftPctL = New System.Windows.Forms.TextBox()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label247 = New System.Windows.Forms.Label()
        Me.txtGFRatioBatR = New System.Windows.Forms.TextBox()
        Me.txtPwrL12 = New System.Windows.Forms.TextBox()
        Me.txtVsIF12L = New System.Windows.Forms.TextBox()
        Me.txtVsOF12L = New System.Windows.Forms.TextBox()
        Me.Label246 = New System.Windows.Forms.Label()
        Me.txtPullLeftPctR = New System.Windows.Forms.TextBox()
        Me.txtVsIF11L = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.txtPwrL11 = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.txtVsOF11L = New System.Windows.Forms.TextBox()
        Me.txtVsIF10L = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.txtPwrL10 = New System.Windows.Forms.TextBox()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.txtVsOF10L = New System.Windows.Forms.TextBox()
        Me.Label166 = New System.Windows.Forms.Label()
        Me.Label136 = New System.Windows.Forms.Label()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.txtPwrL9 = New System.Windows.Forms.TextBox()
        Me.txtVsLHPGrade = New System.Windows.Forms.TextBox()
        Me.txtVsOF9L = New System.Windows.Forms.TextBox()
        Me.txtVsIFGradeL = New System.Windows.Forms.TextBox()
        Me.txtVsOFGradeL = New System.Windows.Forms.TextBox()
        Me.txtPowerGradeL = New System.Windows.Forms.TextBox()
        Me.txtVsLHP2 = New System.Windows.Forms.TextBox()
        Me.txtVsIF2L = New System.Windows.Forms.TextBox()
        Me.txtVsOF2L = New System.Windows.Forms.TextBox()
        Me.txtPwrL2 = New System.Windows.Forms.TextBox()
        Me.txtVsLHP3 = New System.Windows.Forms.TextBox()
        Me.txtVsIF3L = New System.Windows.Forms.TextBox()
        Me.txtVsOF3L = New System.Windows.Forms.TextBox()
        Me.txtPwrL3 = New System.Windows.Forms.TextBox()
        Me.txtVsLHP4 = New System.Windows.Forms.TextBox()
        Me.txtVsIF4L = New System.Windows.Forms.TextBox()
        Me.txtVsOF4L = New System.Windows.Forms.TextBox()
        Me.txtPwrL4 = New System.Windows.Forms.TextBox()
        Me.txtVsLHP5 = New System.Windows.Forms.TextBox()
        Me.txtVsIF5L = New System.Windows.Forms.TextBox()
        Me.txtVsOF5L = New System.Windows.Forms.TextBox()
        Me.txtPwrL5 = New System.Windows.Forms.TextBox()
        Me.txtVsLHP6 = New System.Windows.Forms.TextBox()
        Me.txtVsIF6L = New System.Windows.Forms.TextBox()
        Me.txtVsOF6L = New System.Windows.Forms.TextBox()
        Me.txtPwrL6 = New System.Windows.Forms.TextBox()
        Me.txtVsLHP7 = New System.Windows.Forms.TextBox()
        Me.txtVsIF7L = New System.Windows.Forms.TextBox()
        Me.txtVsOF7L = New System.Windows.Forms.TextBox()
        Me.txtPwrL7 = New System.Windows.Forms.TextBox()
        Me.txtVsLHP8 = New System.Windows.Forms.TextBox()
        Me.txtVsIF8L = New System.Windows.Forms.TextBox()
        Me.txtVsOF8L = New System.Windows.Forms.TextBox()
        Me.txtPwrL8 = New System.Windows.Forms.TextBox()
        Me.txtVsLHP9 = New System.Windows.Forms.TextBox()
        Me.txtVsIF9L = New System.Windows.Forms.TextBox()
        Me.txtPwrR3 = New System.Windows.Forms.TextBox()
        Me.txtPwrR10 = New System.Windows.Forms.TextBox()
        Me.txtBunt8 = New System.Windows.Forms.TextBox()
        Me.txtHR9 = New System.Windows.Forms.TextBox()
        Me.Label316 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.Label140 = New System.Windows.Forms.Label()
        Me.Label167 = New System.Windows.Forms.Label()
        Me.Label315 = New System.Windows.Forms.Label()
        Me.Label317 = New System.Windows.Forms.Label()
        Me.Label343 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Label371 = New System.Windows.Forms.Label()
        Me.Label372 = New System.Windows.Forms.Label()
        Me.Label373 = New System.Windows.Forms.Label()
        Me.Label370 = New System.Windows.Forms.Label()
        Me.txtBatterBB36 = New System.Windows.Forms.TextBox()
        Me.txtBatterK36 = New System.Windows.Forms.TextBox()
        Me.txtBatterHBP36 = New System.Windows.Forms.TextBox()
        Me.Label148 = New System.Windows.Forms.Label()
        Me.Label146 = New System.Windows.Forms.Label()
        Me.Label145 = New System.Windows.Forms.Label()
        Me.Label144 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label152 = New System.Windows.Forms.Label()
        Me.Label154 = New System.Windows.Forms.Label()
        Me.Label169 = New System.Windows.Forms.Label()
        Me.txtLGBA = New System.Windows.Forms.TextBox()
        Me.txtLGSlugPct = New System.Windows.Forms.TextBox()
        Me.txtBAL = New System.Windows.Forms.TextBox()
        Me.txtSlgL = New System.Windows.Forms.TextBox()
        Me.txtBAR = New System.Windows.Forms.TextBox()
        Me.txtSlgR = New System.Windows.Forms.TextBox()
        Me.Label149 = New System.Windows.Forms.Label()
        Me.txtLgERA = New System.Windows.Forms.TextBox()
        Me.txtLgHRPct = New System.Windows.Forms.TextBox()
        Me.txtLgOBP = New System.Windows.Forms.TextBox()
        Me.txtHRL = New System.Windows.Forms.TextBox()
        Me.txtHRR = New System.Windows.Forms.TextBox()
        Me.txtOBPL = New System.Windows.Forms.TextBox()
        Me.txtOBPR = New System.Windows.Forms.TextBox()
        Me.Label147 = New System.Windows.Forms.Label()
        Me.txtLGBBK = New System.Windows.Forms.TextBox()
        Me.txtBBKL = New System.Windows.Forms.TextBox()
        Me.txtBBKR = New System.Windows.Forms.TextBox()
        Me.txtLgPnP = New System.Windows.Forms.TextBox()
        Me.txtPnPL = New System.Windows.Forms.TextBox()
        Me.txtPnPR = New System.Windows.Forms.TextBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Label376 = New System.Windows.Forms.Label()
        Me.Label375 = New System.Windows.Forms.Label()
        Me.Label374 = New System.Windows.Forms.Label()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.Label158 = New System.Windows.Forms.Label()
        Me.Label161 = New System.Windows.Forms.Label()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.Label176 = New System.Windows.Forms.Label()
        Me.Label201 = New System.Windows.Forms.Label()
        Me.txtWPRight = New System.Windows.Forms.TextBox()
        Me.txtWPLeft = New System.Windows.Forms.TextBox()
        Me.btnActualBBSOHBPWP = New System.Windows.Forms.Button()
        Me.txtBBActLeftF = New System.Windows.Forms.TextBox()
        Me.txtBBActRightF = New System.Windows.Forms.TextBox()
        Me.txtSOActRightF = New System.Windows.Forms.TextBox()
        Me.txtHBPActLeftF = New System.Windows.Forms.TextBox()
        Me.txtHBPActRightF = New System.Windows.Forms.TextBox()
        Me.txtSOActLeftF = New System.Windows.Forms.TextBox()
        Me.txtBBActLeftB = New System.Windows.Forms.TextBox()
        Me.txtBBActRightB = New System.Windows.Forms.TextBox()
        Me.txtSOActLeftB = New System.Windows.Forms.TextBox()
        Me.txtSOActRightB = New System.Windows.Forms.TextBox()
        Me.txtHBPActLeftB = New System.Windows.Forms.TextBox()
        Me.txtHBPActRightB = New System.Windows.Forms.TextBox()
        Me.txtWPActLeftF = New System.Windows.Forms.TextBox()
        Me.txtWPActLeftB = New System.Windows.Forms.TextBox()
        Me.txtWPActRightF = New System.Windows.Forms.TextBox()
        Me.txtWPActRightB = New System.Windows.Forms.TextBox()
        Me.txtHBPper36 = New System.Windows.Forms.TextBox()
        Me.Label300 = New System.Windows.Forms.Label()
        Me.txtPitPer20 = New System.Windows.Forms.TextBox()
        Me.Label299 = New System.Windows.Forms.Label()
        Me.txtOFAvgPer20 = New System.Windows.Forms.TextBox()
        Me.txtIFAvgPer20 = New System.Windows.Forms.TextBox()
        Me.txtBBLeft = New System.Windows.Forms.TextBox()
        Me.Label298 = New System.Windows.Forms.Label()
        Me.txtBBRight = New System.Windows.Forms.TextBox()
        Me.txtSORight = New System.Windows.Forms.TextBox()
        Me.txtSOper36 = New System.Windows.Forms.TextBox()
        Me.txtHBPLeft = New System.Windows.Forms.TextBox()
        Me.txtBBper36 = New System.Windows.Forms.TextBox()
        Me.txtHBPRight = New System.Windows.Forms.TextBox()
        Me.Label296 = New System.Windows.Forms.Label()
        Me.txtSOLeft = New System.Windows.Forms.TextBox()
        Me.txtBBLB = New System.Windows.Forms.TextBox()
        Me.txtBBRB = New System.Windows.Forms.TextBox()
        Me.txtDP = New System.Windows.Forms.TextBox()
        Me.txtSOLB = New System.Windows.Forms.TextBox()
        Me.Label287 = New System.Windows.Forms.Label()
        Me.txtSORB = New System.Windows.Forms.TextBox()
        Me.txtHBPLB = New System.Windows.Forms.TextBox()
        Me.txtHBPRB = New System.Windows.Forms.TextBox()
        Me.txtWPLeftB = New System.Windows.Forms.TextBox()
        Me.txtWPRightB = New System.Windows.Forms.TextBox()
        Me.txtSILeftIF = New System.Windows.Forms.TextBox()
        Me.txtHROFRight = New System.Windows.Forms.TextBox()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.txtHROFLeft = New System.Windows.Forms.TextBox()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.Label202 = New System.Windows.Forms.Label()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.txtSIRight = New System.Windows.Forms.TextBox()
        Me.txtDOLeft = New System.Windows.Forms.TextBox()
        Me.txtDORight = New System.Windows.Forms.TextBox()
        Me.txtTRLeft = New System.Windows.Forms.TextBox()
        Me.txtTRRight = New System.Windows.Forms.TextBox()
        Me.txtHRLeft = New System.Windows.Forms.TextBox()
        Me.txtHRRight = New System.Windows.Forms.TextBox()
        Me.txtSILeft = New System.Windows.Forms.TextBox()
        Me.txtSIRightIF = New System.Windows.Forms.TextBox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.txtLgAvgPos2 = New System.Windows.Forms.TextBox()
        Me.txtPosRF12 = New System.Windows.Forms.TextBox()
        Me.txtPosC8 = New System.Windows.Forms.TextBox()
        Me.txtPosCF12 = New System.Windows.Forms.TextBox()
        Me.txtPos1B12 = New System.Windows.Forms.TextBox()
        Me.txtPosLF12 = New System.Windows.Forms.TextBox()
        Me.txtPos2B12 = New System.Windows.Forms.TextBox()
        Me.txtPosSS12 = New System.Windows.Forms.TextBox()
        Me.txtPosC12 = New System.Windows.Forms.TextBox()
        Me.txtPos3B12 = New System.Windows.Forms.TextBox()
        Me.txtPosRF11 = New System.Windows.Forms.TextBox()
        Me.txtPosC9 = New System.Windows.Forms.TextBox()
        Me.txtPosC11 = New System.Windows.Forms.TextBox()
        Me.txtPos1B11 = New System.Windows.Forms.TextBox()
        Me.txtPosRF10 = New System.Windows.Forms.TextBox()
        Me.txtPosCF11 = New System.Windows.Forms.TextBox()
        Me.txtPosC10 = New System.Windows.Forms.TextBox()
        Me.txtPos2B11 = New System.Windows.Forms.TextBox()
        Me.txtPosC7 = New System.Windows.Forms.TextBox()
        Me.txtPosLF11 = New System.Windows.Forms.TextBox()
        Me.txtPosC6 = New System.Windows.Forms.TextBox()
        Me.txtPos1B10 = New System.Windows.Forms.TextBox()
        Me.txtPosSS11 = New System.Windows.Forms.TextBox()
        Me.txtPosC5 = New System.Windows.Forms.TextBox()
        Me.txtPos3B11 = New System.Windows.Forms.TextBox()
        Me.txtPosRF9 = New System.Windows.Forms.TextBox()
        Me.txtPosC4 = New System.Windows.Forms.TextBox()
        Me.txtPosCF10 = New System.Windows.Forms.TextBox()
        Me.txtPosC3 = New System.Windows.Forms.TextBox()
        Me.txtPos1B9 = New System.Windows.Forms.TextBox()
        Me.txtPosC2 = New System.Windows.Forms.TextBox()
        Me.txtPosSSGrade = New System.Windows.Forms.TextBox()
        Me.txtPosRF8 = New System.Windows.Forms.TextBox()
        Me.txtPosLF10 = New System.Windows.Forms.TextBox()
        Me.txtLgAvgPos9 = New System.Windows.Forms.TextBox()
        Me.txtPos1B8 = New System.Windows.Forms.TextBox()
        Me.txtPos3B10 = New System.Windows.Forms.TextBox()
        Me.txtPosCF9 = New System.Windows.Forms.TextBox()
        Me.txtPosSS10 = New System.Windows.Forms.TextBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.txtPos2B9 = New System.Windows.Forms.TextBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.txtPosRF7 = New System.Windows.Forms.TextBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.txtPos1B7 = New System.Windows.Forms.TextBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.txtPosLF9 = New System.Windows.Forms.TextBox()
        Me.txtPosRFGrade = New System.Windows.Forms.TextBox()
        Me.txtPos3B9 = New System.Windows.Forms.TextBox()
        Me.txtPosCF8 = New System.Windows.Forms.TextBox()
        Me.txtPosRF6 = New System.Windows.Forms.TextBox()
        Me.txtPos2B8 = New System.Windows.Forms.TextBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.txtPos1B6 = New System.Windows.Forms.TextBox()
        Me.txtPosSS9 = New System.Windows.Forms.TextBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.txtPosRF5 = New System.Windows.Forms.TextBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.txtPosCF7 = New System.Windows.Forms.TextBox()
        Me.txtPosLF8 = New System.Windows.Forms.TextBox()
        Me.txtPos1B5 = New System.Windows.Forms.TextBox()
        Me.txtPos3B8 = New System.Windows.Forms.TextBox()
        Me.txtPos2B7 = New System.Windows.Forms.TextBox()
        Me.txtLgAvgPos3 = New System.Windows.Forms.TextBox()
        Me.txtPos1B4 = New System.Windows.Forms.TextBox()
        Me.txtLgAvgPos8 = New System.Windows.Forms.TextBox()
        Me.txtPosRF4 = New System.Windows.Forms.TextBox()
        Me.txtPos1B3 = New System.Windows.Forms.TextBox()
        Me.txtPos2B6 = New System.Windows.Forms.TextBox()
        Me.txtPosSS8 = New System.Windows.Forms.TextBox()
        Me.txtLgAvgPos4 = New System.Windows.Forms.TextBox()
        Me.txtPosCF6 = New System.Windows.Forms.TextBox()
        Me.txtPos1B2 = New System.Windows.Forms.TextBox()
        Me.txtPosLF7 = New System.Windows.Forms.TextBox()
        Me.txtLgAvgPos7 = New System.Windows.Forms.TextBox()
        Me.txtPos3B7 = New System.Windows.Forms.TextBox()
        Me.txtLgAvgPos5 = New System.Windows.Forms.TextBox()
        Me.txtLgAvgPos6 = New System.Windows.Forms.TextBox()
        Me.txtPos2B5 = New System.Windows.Forms.TextBox()
        Me.txtPosRF3 = New System.Windows.Forms.TextBox()
        Me.txtPosCGrade = New System.Windows.Forms.TextBox()
        Me.txtPos1BGrade = New System.Windows.Forms.TextBox()
        Me.txtPos2BGrade = New System.Windows.Forms.TextBox()
        Me.txtPos3BGrade = New System.Windows.Forms.TextBox()
        Me.txtPosCF5 = New System.Windows.Forms.TextBox()
        Me.txtPosSS7 = New System.Windows.Forms.TextBox()
        Me.txtPosLFGrade = New System.Windows.Forms.TextBox()
        Me.txtPosLF6 = New System.Windows.Forms.TextBox()
        Me.txtPosCFGrade = New System.Windows.Forms.TextBox()
        Me.txtPos3B6 = New System.Windows.Forms.TextBox()
        Me.txtPosRF2 = New System.Windows.Forms.TextBox()
        Me.txtPos2B2 = New System.Windows.Forms.TextBox()
        Me.txtPos3B2 = New System.Windows.Forms.TextBox()
        Me.txtPos2B3 = New System.Windows.Forms.TextBox()
        Me.txtPosSS2 = New System.Windows.Forms.TextBox()
        Me.txtPosLF2 = New System.Windows.Forms.TextBox()
        Me.txtPosCF2 = New System.Windows.Forms.TextBox()
        Me.txtPos3B3 = New System.Windows.Forms.TextBox()
        Me.txtPosCF4 = New System.Windows.Forms.TextBox()
        Me.txtPosSS3 = New System.Windows.Forms.TextBox()
        Me.txtPosLF5 = New System.Windows.Forms.TextBox()
        Me.txtPosSS6 = New System.Windows.Forms.TextBox()
        Me.txtPos3B5 = New System.Windows.Forms.TextBox()
        Me.txtPosLF3 = New System.Windows.Forms.TextBox()
        Me.txtPosCF3 = New System.Windows.Forms.TextBox()
        Me.txtPos2B4 = New System.Windows.Forms.TextBox()
        Me.txtPos3B4 = New System.Windows.Forms.TextBox()
        Me.txtPosSS4 = New System.Windows.Forms.TextBox()
        Me.txtPosLF4 = New System.Windows.Forms.TextBox()
        Me.txtPosSS5 = New System.Windows.Forms.TextBox()
        Me.txtPos2B10 = New System.Windows.Forms.TextBox()
        Me.Label344 = New System.Windows.Forms.Label()
        Me.Label345 = New System.Windows.Forms.Label()
        Me.Label346 = New System.Windows.Forms.Label()
        Me.Label347 = New System.Windows.Forms.Label()
        Me.Label348 = New System.Windows.Forms.Label()
        Me.Label349 = New System.Windows.Forms.Label()
        Me.Label350 = New System.Windows.Forms.Label()
        Me.Label351 = New System.Windows.Forms.Label()
        Me.Label352 = New System.Windows.Forms.Label()
        Me.Label353 = New System.Windows.Forms.Label()
        Me.Label354 = New System.Windows.Forms.Label()
        Me.Label355 = New System.Windows.Forms.Label()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.Label392 = New System.Windows.Forms.Label()
        Me.txtFanGraphSPD = New System.Windows.Forms.TextBox()
        Me.txtFanGraphUBR = New System.Windows.Forms.TextBox()
        Me.Label388 = New System.Windows.Forms.Label()
        Me.Label389 = New System.Windows.Forms.Label()
        Me.Label380 = New System.Windows.Forms.Label()
        Me.Label381 = New System.Windows.Forms.Label()
        Me.txtSFOpportunities = New System.Windows.Forms.TextBox()
        Me.txtGDOpportunities = New System.Windows.Forms.TextBox()
        Me.txtOBPS = New System.Windows.Forms.TextBox()
        Me.Label342 = New System.Windows.Forms.Label()
        Me.txtBA = New System.Windows.Forms.TextBox()
        Me.txtSlg = New System.Windows.Forms.TextBox()
        Me.txtOBP = New System.Windows.Forms.TextBox()
        Me.Label339 = New System.Windows.Forms.Label()
        Me.Label341 = New System.Windows.Forms.Label()
        Me.chkGenerateRun = New System.Windows.Forms.CheckBox()
        Me.btnGenerateAllBatters = New System.Windows.Forms.Button()
        Me.txtLeftAB = New System.Windows.Forms.TextBox()
        Me.btnCalculate = New System.Windows.Forms.Button()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.btnGenerate = New System.Windows.Forms.Button()
        Me.Label153 = New System.Windows.Forms.Label()
        Me.txtGames = New System.Windows.Forms.TextBox()
        Me.txtLeftHits = New System.Windows.Forms.TextBox()
        Me.txtLeftDoubles = New System.Windows.Forms.TextBox()
        Me.txtLeftTriples = New System.Windows.Forms.TextBox()
        Me.txtLeftHomeruns = New System.Windows.Forms.TextBox()
        Me.txtLeftRBI = New System.Windows.Forms.TextBox()
        Me.txtLeftBB = New System.Windows.Forms.TextBox()
        Me.txtLeftSO = New System.Windows.Forms.TextBox()
        Me.txtRightAB = New System.Windows.Forms.TextBox()
        Me.txtRightHits = New System.Windows.Forms.TextBox()
        Me.txtRightDoubles = New System.Windows.Forms.TextBox()
        Me.txtRightTriples = New System.Windows.Forms.TextBox()
        Me.txtRightHomeruns = New System.Windows.Forms.TextBox()
        Me.txtRightRBI = New System.Windows.Forms.TextBox()
        Me.txtRightBB = New System.Windows.Forms.TextBox()
        Me.txtRightSO = New System.Windows.Forms.TextBox()
        Me.txtRuns = New System.Windows.Forms.TextBox()
        Me.txtIBB = New System.Windows.Forms.TextBox()
        Me.txtHBP = New System.Windows.Forms.TextBox()
        Me.txtSH = New System.Windows.Forms.TextBox()
        Me.txtSF = New System.Windows.Forms.TextBox()
        Me.txtSB = New System.Windows.Forms.TextBox()
        Me.txtCS = New System.Windows.Forms.TextBox()
        Me.txtGDP = New System.Windows.Forms.TextBox()
        Me.txtGS = New System.Windows.Forms.TextBox()
        Me.btnSaveStatsB = New System.Windows.Forms.Button()
        Me.Label340 = New System.Windows.Forms.Label()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.txtPGDOpportunities = New System.Windows.Forms.TextBox()
        Me.Label383 = New System.Windows.Forms.Label()
        Me.txtPGIDP = New System.Windows.Forms.TextBox()
        Me.Label382 = New System.Windows.Forms.Label()
        Me.cboBB2 = New System.Windows.Forms.ComboBox()
        Me.Label378 = New System.Windows.Forms.Label()
        Me.cboBB1 = New System.Windows.Forms.ComboBox()
        Me.Label377 = New System.Windows.Forms.Label()
        Me.txtPRuns = New System.Windows.Forms.TextBox()
        Me.txtPEarnedRuns = New System.Windows.Forms.TextBox()
        Me.btnGeneratePitchersAll = New System.Windows.Forms.Button()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.txtHoldsRunners = New System.Windows.Forms.TextBox()
        Me.Label170 = New System.Windows.Forms.Label()
        Me.Label156 = New System.Windows.Forms.Label()
        Me.Label155 = New System.Windows.Forms.Label()
        Me.txtIP = New System.Windows.Forms.TextBox()
        Me.txtBreakingball = New System.Windows.Forms.TextBox()
        Me.txtFastball = New System.Windows.Forms.TextBox()
        Me.txtPLeftAB = New System.Windows.Forms.TextBox()
        Me.btnCalculatePitcher = New System.Windows.Forms.Button()
        Me.Label171 = New System.Windows.Forms.Label()
        Me.Label172 = New System.Windows.Forms.Label()
        Me.Label173 = New System.Windows.Forms.Label()
        Me.Label175 = New System.Windows.Forms.Label()
        Me.Label177 = New System.Windows.Forms.Label()
        Me.Label178 = New System.Windows.Forms.Label()
        Me.Label179 = New System.Windows.Forms.Label()
        Me.Label180 = New System.Windows.Forms.Label()
        Me.Label182 = New System.Windows.Forms.Label()
        Me.Label183 = New System.Windows.Forms.Label()
        Me.Label192 = New System.Windows.Forms.Label()
        Me.Label193 = New System.Windows.Forms.Label()
        Me.Label194 = New System.Windows.Forms.Label()
        Me.Label195 = New System.Windows.Forms.Label()
        Me.Label196 = New System.Windows.Forms.Label()
        Me.Label198 = New System.Windows.Forms.Label()
        Me.Label199 = New System.Windows.Forms.Label()
        Me.btnGeneratePitcher = New System.Windows.Forms.Button()
        Me.Label200 = New System.Windows.Forms.Label()
        Me.Label203 = New System.Windows.Forms.Label()
        Me.txtPGames = New System.Windows.Forms.TextBox()
        Me.txtPCG = New System.Windows.Forms.TextBox()
        Me.txtPSHO = New System.Windows.Forms.TextBox()
        Me.txtPLeftHits = New System.Windows.Forms.TextBox()
        Me.txtPLeftDoubles = New System.Windows.Forms.TextBox()
        Me.txtPLeftTriples = New System.Windows.Forms.TextBox()
        Me.txtPLeftHomeruns = New System.Windows.Forms.TextBox()
        Me.txtPLeftRBI = New System.Windows.Forms.TextBox()
        Me.txtPLeftBB = New System.Windows.Forms.TextBox()
        Me.txtPLeftSO = New System.Windows.Forms.TextBox()
        Me.txtPRightAB = New System.Windows.Forms.TextBox()
        Me.txtPRightHits = New System.Windows.Forms.TextBox()
        Me.txtPRightDoubles = New System.Windows.Forms.TextBox()
        Me.txtPRightTriples = New System.Windows.Forms.TextBox()
        Me.txtPRightHomeruns = New System.Windows.Forms.TextBox()
        Me.txtPRightRBI = New System.Windows.Forms.TextBox()
        Me.txtPRightBB = New System.Windows.Forms.TextBox()
        Me.txtPRightSO = New System.Windows.Forms.TextBox()
        Me.txtPERA = New System.Windows.Forms.TextBox()
        Me.txtPIBB = New System.Windows.Forms.TextBox()
        Me.txtPHBP = New System.Windows.Forms.TextBox()
        Me.txtPWP = New System.Windows.Forms.TextBox()
        Me.txtPBK = New System.Windows.Forms.TextBox()
        Me.txtPWins = New System.Windows.Forms.TextBox()
        Me.txtPLosses = New System.Windows.Forms.TextBox()
        Me.txtPSaves = New System.Windows.Forms.TextBox()
        Me.txtPGS = New System.Windows.Forms.TextBox()
        Me.Label197 = New System.Windows.Forms.Label()
        Me.Label181 = New System.Windows.Forms.Label()
        Me.Label256 = New System.Windows.Forms.Label()
        Me.Label188 = New System.Windows.Forms.Label()
        Me.Label189 = New System.Windows.Forms.Label()
        Me.Label190 = New System.Windows.Forms.Label()
        Me.Label191 = New System.Windows.Forms.Label()
        Me.Label255 = New System.Windows.Forms.Label()
        Me.Label184 = New System.Windows.Forms.Label()
        Me.Label185 = New System.Windows.Forms.Label()
        Me.Label186 = New System.Windows.Forms.Label()
        Me.Label187 = New System.Windows.Forms.Label()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.txtFanGraphDPR = New System.Windows.Forms.TextBox()
        Me.txtFanGraphTZL = New System.Windows.Forms.TextBox()
        Me.Label390 = New System.Windows.Forms.Label()
        Me.Label391 = New System.Windows.Forms.Label()
        Me.txtFanGraphRPP = New System.Windows.Forms.TextBox()
        Me.Label251 = New System.Windows.Forms.Label()
        Me.txtFanGraphFSR = New System.Windows.Forms.TextBox()
        Me.txtFanGraphARM = New System.Windows.Forms.TextBox()
        Me.txtFanGraphUZR = New System.Windows.Forms.TextBox()
        Me.Label384 = New System.Windows.Forms.Label()
        Me.Label385 = New System.Windows.Forms.Label()
        Me.Label386 = New System.Windows.Forms.Label()
        Me.btnFielding2B = New System.Windows.Forms.Button()
        Me.Label267 = New System.Windows.Forms.Label()
        Me.txtFieldingCatcherBlocks = New System.Windows.Forms.TextBox()
        Me.txtPkO = New System.Windows.Forms.TextBox()
        Me.txtRange = New System.Windows.Forms.TextBox()
        Me.Label252 = New System.Windows.Forms.Label()
        Me.txtLgRange = New System.Windows.Forms.TextBox()
        Me.btnCalculateRange = New System.Windows.Forms.Button()
        Me.txtFielded = New System.Windows.Forms.TextBox()
        Me.txtFieldedBallsHit = New System.Windows.Forms.TextBox()
        Me.txtFieldedHits = New System.Windows.Forms.TextBox()
        Me.btnGenerateAllFielders = New System.Windows.Forms.Button()
        Me.btnFieldingLF = New System.Windows.Forms.Button()
        Me.btnFieldingCF = New System.Windows.Forms.Button()
        Me.btnFieldingRF = New System.Windows.Forms.Button()
        Me.btnFieldingSS = New System.Windows.Forms.Button()
        Me.btnFielding3B = New System.Windows.Forms.Button()
        Me.btnFielding1B = New System.Windows.Forms.Button()
        Me.btnFieldingC = New System.Windows.Forms.Button()
        Me.btnFieldingP = New System.Windows.Forms.Button()
        Me.btnSaveStatsF = New System.Windows.Forms.Button()
        Me.cboPosition = New System.Windows.Forms.ComboBox()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.Label163 = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.Label143 = New System.Windows.Forms.Label()
        Me.Label150 = New System.Windows.Forms.Label()
        Me.btnFielding = New System.Windows.Forms.Button()
        Me.Label151 = New System.Windows.Forms.Label()
        Me.Label159 = New System.Windows.Forms.Label()
        Me.btnClearFielding = New System.Windows.Forms.Button()
        Me.Label168 = New System.Windows.Forms.Label()
        Me.Label204 = New System.Windows.Forms.Label()
        Me.Label209 = New System.Windows.Forms.Label()
        Me.txtFieldingGames = New System.Windows.Forms.TextBox()
        Me.txtFieldingPO = New System.Windows.Forms.TextBox()
        Me.txtFieldingA = New System.Windows.Forms.TextBox()
        Me.txtFieldingBK = New System.Windows.Forms.TextBox()
        Me.txtFieldingE = New System.Windows.Forms.TextBox()
        Me.txtFieldingPB = New System.Windows.Forms.TextBox()
        Me.txtFieldingDP = New System.Windows.Forms.TextBox()
        Me.txtFieldingWP = New System.Windows.Forms.TextBox()
        Me.txtCSB = New System.Windows.Forms.TextBox()
        Me.txtCCS = New System.Windows.Forms.TextBox()
        Me.txtFieldingInnings = New System.Windows.Forms.TextBox()
        Me.Label248 = New System.Windows.Forms.Label()
        Me.Label249 = New System.Windows.Forms.Label()
        Me.Label250 = New System.Windows.Forms.Label()
        Me.Label254 = New System.Windows.Forms.Label()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.Label253 = New System.Windows.Forms.Label()
        Me.txtLgInnings = New System.Windows.Forms.TextBox()
        Me.btnCalculateLgAvgs = New System.Windows.Forms.Button()
        Me.Label221 = New System.Windows.Forms.Label()
        Me.txtLgLeague = New System.Windows.Forms.TextBox()
        Me.txtLgAB = New System.Windows.Forms.TextBox()
        Me.Label219 = New System.Windows.Forms.Label()
        Me.Label220 = New System.Windows.Forms.Label()
        Me.Label222 = New System.Windows.Forms.Label()
        Me.Label223 = New System.Windows.Forms.Label()
        Me.Label224 = New System.Windows.Forms.Label()
        Me.Label225 = New System.Windows.Forms.Label()
        Me.Label226 = New System.Windows.Forms.Label()
        Me.Label227 = New System.Windows.Forms.Label()
        Me.Label228 = New System.Windows.Forms.Label()
        Me.Label229 = New System.Windows.Forms.Label()
        Me.Label230 = New System.Windows.Forms.Label()
        Me.Label231 = New System.Windows.Forms.Label()
        Me.Label232 = New System.Windows.Forms.Label()
        Me.Label233 = New System.Windows.Forms.Label()
        Me.Label234 = New System.Windows.Forms.Label()
        Me.Label235 = New System.Windows.Forms.Label()
        Me.Label236 = New System.Windows.Forms.Label()
        Me.Label237 = New System.Windows.Forms.Label()
        Me.Label238 = New System.Windows.Forms.Label()
        Me.txtLgGms = New System.Windows.Forms.TextBox()
        Me.txtLgERAs = New System.Windows.Forms.TextBox()
        Me.txtLgHits = New System.Windows.Forms.TextBox()
        Me.txtLgDoubles = New System.Windows.Forms.TextBox()
        Me.txtLgTriples = New System.Windows.Forms.TextBox()
        Me.txtLgHomeruns = New System.Windows.Forms.TextBox()
        Me.txtLgRBI = New System.Windows.Forms.TextBox()
        Me.txtLgBB = New System.Windows.Forms.TextBox()
        Me.txtLgK = New System.Windows.Forms.TextBox()
        Me.txtLgRuns = New System.Windows.Forms.TextBox()
        Me.txtLgIBB = New System.Windows.Forms.TextBox()
        Me.txtLgHBP = New System.Windows.Forms.TextBox()
        Me.txtLgSH = New System.Windows.Forms.TextBox()
        Me.txtLgSF = New System.Windows.Forms.TextBox()
        Me.txtLgSB = New System.Windows.Forms.TextBox()
        Me.txtLgCS = New System.Windows.Forms.TextBox()
        Me.txtLgGDP = New System.Windows.Forms.TextBox()
        Me.txtLgGmsPerSeason = New System.Windows.Forms.TextBox()
        Me.btnFillLeague = New System.Windows.Forms.Button()
        Me.btnSaveStatsLeague = New System.Windows.Forms.Button()
        Me.TabPage10 = New System.Windows.Forms.TabPage()
        Me.Label321 = New System.Windows.Forms.Label()
        Me.btnSaveNotes = New System.Windows.Forms.Button()
        Me.txtNotes = New System.Windows.Forms.TextBox()
        Me.Label257 = New System.Windows.Forms.Label()
        Me.btnImportNotes = New System.Windows.Forms.Button()
        Me.TabPage11 = New System.Windows.Forms.TabPage()
        Me.Label258 = New System.Windows.Forms.Label()
        Me.Label259 = New System.Windows.Forms.Label()
        Me.Label260 = New System.Windows.Forms.Label()
        Me.Label261 = New System.Windows.Forms.Label()
        Me.txtLineupSlotR6 = New System.Windows.Forms.TextBox()
        Me.txtLineupSlotR7 = New System.Windows.Forms.TextBox()
        Me.txtLineupSlotR8 = New System.Windows.Forms.TextBox()
        Me.txtLineupSlotR9 = New System.Windows.Forms.TextBox()
        Me.Label262 = New System.Windows.Forms.Label()
        Me.txtLineupSlotR5 = New System.Windows.Forms.TextBox()
        Me.Label263 = New System.Windows.Forms.Label()
        Me.Label264 = New System.Windows.Forms.Label()
        Me.Label265 = New System.Windows.Forms.Label()
        Me.Label266 = New System.Windows.Forms.Label()
        Me.txtLineupSlotR1 = New System.Windows.Forms.TextBox()
        Me.txtLineupSlotR2 = New System.Windows.Forms.TextBox()
        Me.txtLineupSlotR3 = New System.Windows.Forms.TextBox()
        Me.txtLineupSlotR4 = New System.Windows.Forms.TextBox()
        Me.Label214 = New System.Windows.Forms.Label()
        Me.Label215 = New System.Windows.Forms.Label()
        Me.Label216 = New System.Windows.Forms.Label()
        Me.Label217 = New System.Windows.Forms.Label()
        Me.txtLineupSlotL6 = New System.Windows.Forms.TextBox()
        Me.txtLineupSlotL7 = New System.Windows.Forms.TextBox()
        Me.txtLineupSlotL8 = New System.Windows.Forms.TextBox()
        Me.txtLineupSlotL9 = New System.Windows.Forms.TextBox()
        Me.Label213 = New System.Windows.Forms.Label()
        Me.txtLineupSlotL5 = New System.Windows.Forms.TextBox()
        Me.Label210 = New System.Windows.Forms.Label()
        Me.Label211 = New System.Windows.Forms.Label()
        Me.Label212 = New System.Windows.Forms.Label()
        Me.Label239 = New System.Windows.Forms.Label()
        Me.txtLineupSlotL1 = New System.Windows.Forms.TextBox()
        Me.txtLineupSlotL2 = New System.Windows.Forms.TextBox()
        Me.txtLineupSlotL3 = New System.Windows.Forms.TextBox()
        Me.txtLineupSlotL4 = New System.Windows.Forms.TextBox()
        Me.TabPage12 = New System.Windows.Forms.TabPage()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label280 = New System.Windows.Forms.Label()
        Me.Label281 = New System.Windows.Forms.Label()
        Me.Label282 = New System.Windows.Forms.Label()
        Me.Label283 = New System.Windows.Forms.Label()
        Me.Label274 = New System.Windows.Forms.Label()
        Me.Label275 = New System.Windows.Forms.Label()
        Me.Label276 = New System.Windows.Forms.Label()
        Me.Label279 = New System.Windows.Forms.Label()
        Me.Label269 = New System.Windows.Forms.Label()
        Me.Label270 = New System.Windows.Forms.Label()
        Me.Label271 = New System.Windows.Forms.Label()
        Me.Label272 = New System.Windows.Forms.Label()
        Me.Label278 = New System.Windows.Forms.Label()
        Me.Label277 = New System.Windows.Forms.Label()
        Me.Label268 = New System.Windows.Forms.Label()
        Me.Label273 = New System.Windows.Forms.Label()
        Me.TabPage13 = New System.Windows.Forms.TabPage()
        Me.chkTangoShowImport = New System.Windows.Forms.CheckBox()
        Me.txtTangoBallots = New System.Windows.Forms.TextBox()
        Me.Label240 = New System.Windows.Forms.Label()
        Me.txtTangoRun = New System.Windows.Forms.TextBox()
        Me.Label286 = New System.Windows.Forms.Label()
        Me.txtTangoOverallArm = New System.Windows.Forms.TextBox()
        Me.txtTangoOverallRange = New System.Windows.Forms.TextBox()
        Me.txtTangoAccuracy = New System.Windows.Forms.TextBox()
        Me.txtTangoStrength = New System.Windows.Forms.TextBox()
        Me.txtTangoRelease = New System.Windows.Forms.TextBox()
        Me.txtTangoHands = New System.Windows.Forms.TextBox()
        Me.txtTangoSpeed = New System.Windows.Forms.TextBox()
        Me.txtTangoFirstStep = New System.Windows.Forms.TextBox()
        Me.txtTangoInstincts = New System.Windows.Forms.TextBox()
        Me.txtTangoPos = New System.Windows.Forms.TextBox()
        Me.Label295 = New System.Windows.Forms.Label()
        Me.Label294 = New System.Windows.Forms.Label()
        Me.Label293 = New System.Windows.Forms.Label()
        Me.Label292 = New System.Windows.Forms.Label()
        Me.Label288 = New System.Windows.Forms.Label()
        Me.Label289 = New System.Windows.Forms.Label()
        Me.Label290 = New System.Windows.Forms.Label()
        Me.Label291 = New System.Windows.Forms.Label()
        Me.Label285 = New System.Windows.Forms.Label()
        Me.Label284 = New System.Windows.Forms.Label()
        Me.TabPage14 = New System.Windows.Forms.TabPage()
        Me.Label297 = New System.Windows.Forms.Label()
        Me.Label301 = New System.Windows.Forms.Label()
        Me.Label303 = New System.Windows.Forms.Label()
        Me.Label304 = New System.Windows.Forms.Label()
        Me.lblImportSeason = New System.Windows.Forms.Label()
        Me.Label305 = New System.Windows.Forms.Label()
        Me.Label306 = New System.Windows.Forms.Label()
        Me.Label307 = New System.Windows.Forms.Label()
        Me.Label308 = New System.Windows.Forms.Label()
        Me.Label309 = New System.Windows.Forms.Label()
        Me.Label310 = New System.Windows.Forms.Label()
        Me.Label311 = New System.Windows.Forms.Label()
        Me.Label312 = New System.Windows.Forms.Label()
        Me.TabPage15 = New System.Windows.Forms.TabPage()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.btnChangeTmAbbreviations = New System.Windows.Forms.Button()
        Me.btnSaveProgrammerNotes = New System.Windows.Forms.Button()
        Me.txtProgrammerNotes = New System.Windows.Forms.TextBox()
        Me.btnClearAllP = New System.Windows.Forms.Button()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.txtOutput = New System.Windows.Forms.TextBox()
        Me.btnPrgSetSeason = New System.Windows.Forms.Button()
        Me.btnFindMistakes = New System.Windows.Forms.Button()
        Me.Label393 = New System.Windows.Forms.Label()
        Me.Label320 = New System.Windows.Forms.Label()
        Me.Label319 = New System.Windows.Forms.Label()
        Me.Label322 = New System.Windows.Forms.Label()
        Me.Label323 = New System.Windows.Forms.Label()
        Me.Label324 = New System.Windows.Forms.Label()
        Me.Label325 = New System.Windows.Forms.Label()
        Me.Label326 = New System.Windows.Forms.Label()
        Me.Label327 = New System.Windows.Forms.Label()
        Me.Label328 = New System.Windows.Forms.Label()
        Me.Label329 = New System.Windows.Forms.Label()
        Me.Label330 = New System.Windows.Forms.Label()
        Me.Label331 = New System.Windows.Forms.Label()
        Me.Label332 = New System.Windows.Forms.Label()
        Me.Label333 = New System.Windows.Forms.Label()
        Me.Label334 = New System.Windows.Forms.Label()
        Me.Label335 = New System.Windows.Forms.Label()
        Me.Label336 = New System.Windows.Forms.Label()
        Me.Label337 = New System.Windows.Forms.Label()
        Me.Label338 = New System.Windows.Forms.Label()
        Me.TabPage17 = New System.Windows.Forms.TabPage()
        Me.btnFstBrkFXAll = New System.Windows.Forms.Button()
        Me.txtFXOtherSum = New System.Windows.Forms.TextBox()
        Me.txtFXKNSum = New System.Windows.Forms.TextBox()
        Me.txtFXCUSum = New System.Windows.Forms.TextBox()
        Me.txtFXCHSum = New System.Windows.Forms.TextBox()
        Me.txtFXSLSum = New System.Windows.Forms.TextBox()
        Me.txtFXFBSum = New System.Windows.Forms.TextBox()
        Me.txtFXOtherNum = New System.Windows.Forms.TextBox()
        Me.txtFXCUNum = New System.Windows.Forms.TextBox()
        Me.txtFXCHNum = New System.Windows.Forms.TextBox()
        Me.txtFXSLNum = New System.Windows.Forms.TextBox()
        Me.txtFXFBNum = New System.Windows.Forms.TextBox()
        Me.txtFXCUAvg = New System.Windows.Forms.TextBox()
        Me.txtFXCHAvg = New System.Windows.Forms.TextBox()
        Me.txtFXSLAvg = New System.Windows.Forms.TextBox()
        Me.Label361 = New System.Windows.Forms.Label()
        Me.Label360 = New System.Windows.Forms.Label()
        Me.Label359 = New System.Windows.Forms.Label()
        Me.Label356 = New System.Windows.Forms.Label()
        Me.Label358 = New System.Windows.Forms.Label()
        Me.Label357 = New System.Windows.Forms.Label()
        Me.Label363 = New System.Windows.Forms.Label()
        Me.Label365 = New System.Windows.Forms.Label()
        Me.txtFXFBAvg = New System.Windows.Forms.TextBox()
        Me.Label366 = New System.Windows.Forms.Label()
        Me.Label367 = New System.Windows.Forms.Label()
        Me.Label368 = New System.Windows.Forms.Label()
        Me.txtFXCTAvg = New System.Windows.Forms.TextBox()
        Me.txtFXKNAvg = New System.Windows.Forms.TextBox()
        Me.txtFXCTNum = New System.Windows.Forms.TextBox()
        Me.txtFXKNNum = New System.Windows.Forms.TextBox()
        Me.txtFXCTSum = New System.Windows.Forms.TextBox()
        Me.Label362 = New System.Windows.Forms.Label()
        Me.txtFXSFAvg = New System.Windows.Forms.TextBox()
        Me.txtFXSFNum = New System.Windows.Forms.TextBox()
        Me.txtFXSFSum = New System.Windows.Forms.TextBox()
        Me.Label364 = New System.Windows.Forms.Label()
        Me.Label369 = New System.Windows.Forms.Label()
        Me.txtFXFst = New System.Windows.Forms.TextBox()
        Me.txtFXBrk = New System.Windows.Forms.TextBox()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label241 = New System.Windows.Forms.Label()
        Me.Label313 = New System.Windows.Forms.Label()
        Me.btnSaveStats = New System.Windows.Forms.Button()
        Me.Label379 = New System.Windows.Forms.Label()
        Me.cboArmC = New System.Windows.Forms.ComboBox()
        Me.txtAge = New System.Windows.Forms.TextBox()
        Me.Label394 = New System.Windows.Forms.Label()
        Me.tbList = New System.Windows.Forms.ToolStripComboBox()
        Me.tbBtnOpenImport = New System.Windows.Forms.ToolStripButton()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.lblImportFileName = New System.Windows.Forms.ToolStripLabel()
        Me.txtPro2 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label395 = New System.Windows.Forms.Label()
        Me.txtPro3 = New System.Windows.Forms.TextBox()
        Me.Label397 = New System.Windows.Forms.Label()
        Me.Label399 = New System.Windows.Forms.Label()
        Me.Label400 = New System.Windows.Forms.Label()
        Me.Label401 = New System.Windows.Forms.Label()
        Me.Label402 = New System.Windows.Forms.Label()
        Me.Label403 = New System.Windows.Forms.Label()
        Me.Label404 = New System.Windows.Forms.Label()
        Me.Label405 = New System.Windows.Forms.Label()
        Me.Label406 = New System.Windows.Forms.Label()
        Me.txtErr6 = New System.Windows.Forms.TextBox()
        Me.Label398 = New System.Windows.Forms.Label()
        Me.Label396 = New System.Windows.Forms.Label()
        Me.txtErr8 = New System.Windows.Forms.TextBox()
        Me.txtErr9 = New System.Windows.Forms.TextBox()
        Me.txtErr1 = New System.Windows.Forms.TextBox()
        Me.txtErr4 = New System.Windows.Forms.TextBox()
        Me.txtErr3 = New System.Windows.Forms.TextBox()
        Me.txtErr7 = New System.Windows.Forms.TextBox()
        Me.txtErr2 = New System.Windows.Forms.TextBox()
        Me.txtErr5 = New System.Windows.Forms.TextBox()
        Me.Label407 = New System.Windows.Forms.Label()
        Me.tbTxtInfo = New System.Windows.Forms.ToolStripTextBox()
        Me.Label412 = New System.Windows.Forms.Label()
        Me.txtPBLeftB = New System.Windows.Forms.TextBox()
        Me.txtPBLeft = New System.Windows.Forms.TextBox()
        Me.Label417 = New System.Windows.Forms.Label()
        Me.txtPBRight = New System.Windows.Forms.TextBox()
        Me.txtPBRightB = New System.Windows.Forms.TextBox()
        Me.Label408 = New System.Windows.Forms.Label()
        Me.cboCCall = New System.Windows.Forms.ComboBox()
        Me.Label409 = New System.Windows.Forms.Label()
        Me.txtCERA = New System.Windows.Forms.TextBox()
        Me.Label410 = New System.Windows.Forms.Label()
        Me.txtPPB = New System.Windows.Forms.TextBox()
        Me.txtHXBTopp = New System.Windows.Forms.TextBox()
        Me.txtHXBT = New System.Windows.Forms.TextBox()
        Me.Label414 = New System.Windows.Forms.Label()
        Me.Label387 = New System.Windows.Forms.Label()
        Me.Label411 = New System.Windows.Forms.Label()
        Me.txtFXBTopp = New System.Windows.Forms.TextBox()
        Me.txtFXBT = New System.Windows.Forms.TextBox()
        Me.Label413 = New System.Windows.Forms.Label()
        Me.Label415 = New System.Windows.Forms.Label()
        Me.txtLgXBTPct = New System.Windows.Forms.TextBox()
        Me.Label416 = New System.Windows.Forms.Label()
        Me.Label418 = New System.Windows.Forms.Label()
        Me.Label419 = New System.Windows.Forms.Label()
        Me.txtLgPHold = New System.Windows.Forms.TextBox()
        Me.txtLgCArm = New System.Windows.Forms.TextBox()
        Me.btnSwitchMLB1 = New System.Windows.Forms.Button()
        Me.btnSwitchMLB2 = New System.Windows.Forms.Button()
        Me.tbBtnDisplayPlayer = New System.Windows.Forms.ToolStripButton()
        Me.btnImportPitcherFstBrk = New System.Windows.Forms.Button()
        Me.Label420 = New System.Windows.Forms.Label()
        Me.txtWPPBOpp = New System.Windows.Forms.TextBox()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.Label421 = New System.Windows.Forms.Label()
        Me.txtSprintSpeed = New System.Windows.Forms.TextBox()
        Me.Label422 = New System.Windows.Forms.Label()
        Me.txtLgSprintSpeed = New System.Windows.Forms.TextBox()
        Me.Label423 = New System.Windows.Forms.Label()
        Me.txtXBTPct = New System.Windows.Forms.TextBox()
        Me.TabPage18 = New System.Windows.Forms.TabPage()
        Me.Label424 = New System.Windows.Forms.Label()
        Me.Label425 = New System.Windows.Forms.Label()
        Me.Label426 = New System.Windows.Forms.Label()
        Me.Label427 = New System.Windows.Forms.Label()
        Me.Label428 = New System.Windows.Forms.Label()
        Me.Label429 = New System.Windows.Forms.Label()
        Me.Label430 = New System.Windows.Forms.Label()
        Me.Label431 = New System.Windows.Forms.Label()
        Me.Label432 = New System.Windows.Forms.Label()
        Me.Label433 = New System.Windows.Forms.Label()
        Me.Label434 = New System.Windows.Forms.Label()
        Me.Label435 = New System.Windows.Forms.Label()
        Me.numModBB = New System.Windows.Forms.NumericUpDown()
        Me.numModSO = New System.Windows.Forms.NumericUpDown()
        Me.numModHB = New System.Windows.Forms.NumericUpDown()
        Me.numModWP = New System.Windows.Forms.NumericUpDown()
        Me.numModBK = New System.Windows.Forms.NumericUpDown()
        Me.numModDO = New System.Windows.Forms.NumericUpDown()
        Me.numModTR = New System.Windows.Forms.NumericUpDown()
        Me.numModHR = New System.Windows.Forms.NumericUpDown()
        Me.btnSaveMods = New System.Windows.Forms.Button()
        Me.numModPB = New System.Windows.Forms.NumericUpDown()
        Me.numModErr = New System.Windows.Forms.NumericUpDown()
        Me.Label436 = New System.Windows.Forms.Label()
        Me.numModSI = New System.Windows.Forms.NumericUpDown()
        Me.Label437 = New System.Windows.Forms.Label()
        Me.numModSB = New System.Windows.Forms.NumericUpDown()
        Me.numModGIDP = New System.Windows.Forms.NumericUpDown()
        Me.numModSF = New System.Windows.Forms.NumericUpDown()
        Me.chkIgnorePitcher = New System.Windows.Forms.CheckBox()
        Me.numMod00Cnt = New System.Windows.Forms.NumericUpDown()
        Me.btnFindNonP = New System.Windows.Forms.Button()
        Me.txtSIP = New System.Windows.Forms.TextBox()
        Me.txtPitchCountAvg = New System.Windows.Forms.TextBox()
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        Me.TabPage11.SuspendLayout()
        Me.TabPage12.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TabPage13.SuspendLayout()
        Me.TabPage14.SuspendLayout()
        Me.TabPage15.SuspendLayout()
        Me.TabPage17.SuspendLayout()
        Me.TabPage18.SuspendLayout()
        CType(Me.numModBB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numModSO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numModHB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numModWP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numModBK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numModDO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numModTR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numModHR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numModPB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numModErr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numModSI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numModSB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numModGIDP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numModSF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numMod00Cnt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1400, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CreateNewToolStripMenuItem, Me.OpenImportFileToolStripMenuItem, Me.ToolStripMenuItem1, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'CreateNewToolStripMenuItem
        '
        Me.CreateNewToolStripMenuItem.Name = "CreateNewToolStripMenuItem"
        Me.CreateNewToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.CreateNewToolStripMenuItem.Text = "Create New League File"
        '
        'OpenImportFileToolStripMenuItem
        '
        Me.OpenImportFileToolStripMenuItem.Name = "OpenImportFileToolStripMenuItem"
        Me.OpenImportFileToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.OpenImportFileToolStripMenuItem.Text = "Open Import File"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(197, 6)
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tbBtnExit, Me.tbBtnSave, Me.tbBtnOpenImport, Me.tbBtnDisplayPlayer, Me.tbList, Me.lblImportFileName, Me.ProgressBar1, Me.tbTxtInfo})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1400, 25)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tbBtnExit
        '
        Me.tbBtnExit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbBtnExit.Name = "tbBtnExit"
        Me.tbBtnExit.Size = New System.Drawing.Size(80, 22)
        Me.tbBtnExit.Text = "Exit"
        '
        'tbBtnSave
        '
        Me.tbBtnSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbBtnSave.Name = "tbBtnSave"
        Me.tbBtnSave.Size = New System.Drawing.Size(80, 22)
        Me.tbBtnSave.Text = "Save"
        '
        'tbBtnOpenImport
        '
        Me.tbBtnOpenImport.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbBtnOpenImport.Name = "tbBtnOpenImport"
        Me.tbBtnOpenImport.Size = New System.Drawing.Size(80, 22)
        Me.tbBtnOpenImport.Text = "Open Import"
        '
        'tbBtnDisplayPlayer
        '
        Me.tbBtnDisplayPlayer.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbBtnDisplayPlayer.Name = "tbBtnDisplayPlayer"
        Me.tbBtnDisplayPlayer.Size = New System.Drawing.Size(80, 22)
        Me.tbBtnDisplayPlayer.Text = "Display Player"
        '
        'tbList
        '
        Me.tbList.Name = "tbList"
        Me.tbList.Size = New System.Drawing.Size(160, 25)
        '
        'lblImportFileName
        '
        Me.lblImportFileName.Name = "lblImportFileName"
        Me.lblImportFileName.Size = New System.Drawing.Size(0, 22)
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(150, 22)
        '
        'tbTxtInfo
        '
        Me.tbTxtInfo.Name = "tbTxtInfo"
        Me.tbTxtInfo.Size = New System.Drawing.Size(300, 25)
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TabControl1, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TabControl2, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblPath, 0, 3)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 49)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 84.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.SetColumnSpan(Me.TableLayoutPanel2, 2)
        Me.TableLayoutPanel1.SetColumnSpan(Me.GroupBox1, 2)
        Me.TableLayoutPanel1.SetColumnSpan(Me.lblPath, 2)
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1400, 901)
        Me.TableLayoutPanel1.TabIndex = 2
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.AutoSize = True
        Me.TableLayoutPanel2.ColumnCount = 12
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66!))
        Me.TableLayoutPanel2.Controls.Add(Me.Label410, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.txtFirstName, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label411, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.txtLastName, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label412, 4, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.txtRetro, 5, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label413, 6, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.txtSeason, 7, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label414, 8, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.txtAge, 9, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label415, 10, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.txtLeague, 11, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label416, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.txtPro, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.btnSwitchMLB1, 2, 1)
        Me.TableLayoutPanel2.SetColumnSpan(Me.btnSwitchMLB1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label417, 4, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.txtPro2, 5, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.btnSwitchMLB2, 6, 1)
        Me.TableLayoutPanel2.SetColumnSpan(Me.btnSwitchMLB2, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label418, 8, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.txtPro3, 9, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label419, 10, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.txtStatus, 11, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label420, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.cboBats, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label421, 2, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.cboThrow, 3, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label422, 4, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.cboArm, 5, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label423, 6, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.cboArmC, 7, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label424, 8, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.cboInjury, 9, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label425, 10, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.cboClutchHit, 11, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label426, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.cboRun, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label427, 2, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.cboSteal, 3, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label428, 4, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.cboJump, 5, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label429, 6, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.cboPullL, 7, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label430, 8, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.cboPullR, 9, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label431, 10, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.cboHold, 11, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label432, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.txtPitchS, 1, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Label433, 2, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.txtPitchR, 3, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Label434, 4, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.txtEnduranceS, 5, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Label435, 6, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.txtEnduranceR, 7, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Label436, 8, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.cboCloser, 9, 4)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 5
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(1394, 135)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'Label410
        '
        Me.Label410.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label410.AutoSize = True
        Me.Label410.Name = "Label410"
        Me.Label410.Size = New System.Drawing.Size(80, 13)
        Me.Label410.TabIndex = 1100
        Me.Label410.Text = "First"
        '
        'txtFirstName
        '
        Me.txtFirstName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtFirstName.Name = "txtFirstName"
        Me.txtFirstName.Size = New System.Drawing.Size(120, 20)
        Me.txtFirstName.TabIndex = 1101
        '
        'Label411
        '
        Me.Label411.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label411.AutoSize = True
        Me.Label411.Name = "Label411"
        Me.Label411.Size = New System.Drawing.Size(80, 13)
        Me.Label411.TabIndex = 1102
        Me.Label411.Text = "Last"
        '
        'txtLastName
        '
        Me.txtLastName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtLastName.Name = "txtLastName"
        Me.txtLastName.Size = New System.Drawing.Size(120, 20)
        Me.txtLastName.TabIndex = 1103
        '
        'Label412
        '
        Me.Label412.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label412.AutoSize = True
        Me.Label412.Name = "Label412"
        Me.Label412.Size = New System.Drawing.Size(80, 13)
        Me.Label412.TabIndex = 1104
        Me.Label412.Text = "Retro ID"
        '
        'txtRetro
        '
        Me.txtRetro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtRetro.Name = "txtRetro"
        Me.txtRetro.Size = New System.Drawing.Size(120, 20)
        Me.txtRetro.TabIndex = 1105
        '
        'Label413
        '
        Me.Label413.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label413.AutoSize = True
        Me.Label413.Name = "Label413"
        Me.Label413.Size = New System.Drawing.Size(80, 13)
        Me.Label413.TabIndex = 1106
        Me.Label413.Text = "Season"
        '
        'txtSeason
        '
        Me.txtSeason.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSeason.Name = "txtSeason"
        Me.txtSeason.Size = New System.Drawing.Size(120, 20)
        Me.txtSeason.TabIndex = 1107
        '
        'Label414
        '
        Me.Label414.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label414.AutoSize = True
        Me.Label414.Name = "Label414"
        Me.Label414.Size = New System.Drawing.Size(80, 13)
        Me.Label414.TabIndex = 1108
        Me.Label414.Text = "Age"
        '
        'txtAge
        '
        Me.txtAge.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAge.Name = "txtAge"
        Me.txtAge.Size = New System.Drawing.Size(120, 20)
        Me.txtAge.TabIndex = 1109
        '
        'Label415
        '
        Me.Label415.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label415.AutoSize = True
        Me.Label415.Name = "Label415"
        Me.Label415.Size = New System.Drawing.Size(80, 13)
        Me.Label415.TabIndex = 1110
        Me.Label415.Text = "League"
        '
        'txtLeague
        '
        Me.txtLeague.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtLeague.Name = "txtLeague"
        Me.txtLeague.Size = New System.Drawing.Size(120, 20)
        Me.txtLeague.TabIndex = 1111
        '
        'Label416
        '
        Me.Label416.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label416.AutoSize = True
        Me.Label416.Name = "Label416"
        Me.Label416.Size = New System.Drawing.Size(80, 13)
        Me.Label416.TabIndex = 1112
        Me.Label416.Text = "MLB"
        '
        'txtPro
        '
        Me.txtPro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPro.Name = "txtPro"
        Me.txtPro.Size = New System.Drawing.Size(120, 20)
        Me.txtPro.TabIndex = 1113
        '
        'btnSwitchMLB1
        '
        Me.btnSwitchMLB1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSwitchMLB1.Name = "btnSwitchMLB1"
        Me.btnSwitchMLB1.Size = New System.Drawing.Size(180, 24)
        Me.btnSwitchMLB1.TabIndex = 1114
        Me.btnSwitchMLB1.Text = "<->"
        '
        'Label417
        '
        Me.Label417.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label417.AutoSize = True
        Me.Label417.Name = "Label417"
        Me.Label417.Size = New System.Drawing.Size(80, 13)
        Me.Label417.TabIndex = 1115
        Me.Label417.Text = "MLB2"
        '
        'txtPro2
        '
        Me.txtPro2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPro2.Name = "txtPro2"
        Me.txtPro2.Size = New System.Drawing.Size(120, 20)
        Me.txtPro2.TabIndex = 1116
        '
        'btnSwitchMLB2
        '
        Me.btnSwitchMLB2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSwitchMLB2.Name = "btnSwitchMLB2"
        Me.btnSwitchMLB2.Size = New System.Drawing.Size(180, 24)
        Me.btnSwitchMLB2.TabIndex = 1117
        Me.btnSwitchMLB2.Text = "<->"
        '
        'Label418
        '
        Me.Label418.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label418.AutoSize = True
        Me.Label418.Name = "Label418"
        Me.Label418.Size = New System.Drawing.Size(80, 13)
        Me.Label418.TabIndex = 1118
        Me.Label418.Text = "MLB3"
        '
        'txtPro3
        '
        Me.txtPro3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPro3.Name = "txtPro3"
        Me.txtPro3.Size = New System.Drawing.Size(120, 20)
        Me.txtPro3.TabIndex = 1119
        '
        'Label419
        '
        Me.Label419.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label419.AutoSize = True
        Me.Label419.Name = "Label419"
        Me.Label419.Size = New System.Drawing.Size(80, 13)
        Me.Label419.TabIndex = 1120
        Me.Label419.Text = "Status"
        '
        'txtStatus
        '
        Me.txtStatus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtStatus.Name = "txtStatus"
        Me.txtStatus.Size = New System.Drawing.Size(120, 20)
        Me.txtStatus.TabIndex = 1121
        '
        'Label420
        '
        Me.Label420.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label420.AutoSize = True
        Me.Label420.Name = "Label420"
        Me.Label420.Size = New System.Drawing.Size(80, 13)
        Me.Label420.TabIndex = 1122
        Me.Label420.Text = "Bats"
        '
        'cboBats
        '
        Me.cboBats.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboBats.Name = "cboBats"
        Me.cboBats.Size = New System.Drawing.Size(120, 20)
        Me.cboBats.TabIndex = 1123
        Me.cboBats.Items.AddRange(New Object() {"L", "R", "B"})
        '
        'Label421
        '
        Me.Label421.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label421.AutoSize = True
        Me.Label421.Name = "Label421"
        Me.Label421.Size = New System.Drawing.Size(80, 13)
        Me.Label421.TabIndex = 1124
        Me.Label421.Text = "Throws"
        '
        'cboThrow
        '
        Me.cboThrow.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboThrow.Name = "cboThrow"
        Me.cboThrow.Size = New System.Drawing.Size(120, 20)
        Me.cboThrow.TabIndex = 1125
        Me.cboThrow.Items.AddRange(New Object() {"L", "R"})
        '
        'Label422
        '
        Me.Label422.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label422.AutoSize = True
        Me.Label422.Name = "Label422"
        Me.Label422.Size = New System.Drawing.Size(80, 13)
        Me.Label422.TabIndex = 1126
        Me.Label422.Text = "Arm"
        '
        'cboArm
        '
        Me.cboArm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboArm.Name = "cboArm"
        Me.cboArm.Size = New System.Drawing.Size(120, 20)
        Me.cboArm.TabIndex = 1127
        '
        'Label423
        '
        Me.Label423.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label423.AutoSize = True
        Me.Label423.Name = "Label423"
        Me.Label423.Size = New System.Drawing.Size(80, 13)
        Me.Label423.TabIndex = 1128
        Me.Label423.Text = "Arm C"
        '
        'cboArmC
        '
        Me.cboArmC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboArmC.Name = "cboArmC"
        Me.cboArmC.Size = New System.Drawing.Size(120, 20)
        Me.cboArmC.TabIndex = 1129
        '
        'Label424
        '
        Me.Label424.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label424.AutoSize = True
        Me.Label424.Name = "Label424"
        Me.Label424.Size = New System.Drawing.Size(80, 13)
        Me.Label424.TabIndex = 1130
        Me.Label424.Text = "Injury"
        '
        'cboInjury
        '
        Me.cboInjury.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboInjury.Name = "cboInjury"
        Me.cboInjury.Size = New System.Drawing.Size(120, 20)
        Me.cboInjury.TabIndex = 1131
        '
        'Label425
        '
        Me.Label425.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label425.AutoSize = True
        Me.Label425.Name = "Label425"
        Me.Label425.Size = New System.Drawing.Size(80, 13)
        Me.Label425.TabIndex = 1132
        Me.Label425.Text = "Clutch"
        '
        'cboClutchHit
        '
        Me.cboClutchHit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboClutchHit.Name = "cboClutchHit"
        Me.cboClutchHit.Size = New System.Drawing.Size(120, 20)
        Me.cboClutchHit.TabIndex = 1133
        '
        'Label426
        '
        Me.Label426.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label426.AutoSize = True
        Me.Label426.Name = "Label426"
        Me.Label426.Size = New System.Drawing.Size(80, 13)
        Me.Label426.TabIndex = 1134
        Me.Label426.Text = "Run"
        '
        'cboRun
        '
        Me.cboRun.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboRun.Name = "cboRun"
        Me.cboRun.Size = New System.Drawing.Size(120, 20)
        Me.cboRun.TabIndex = 1135
        '
        'Label427
        '
        Me.Label427.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label427.AutoSize = True
        Me.Label427.Name = "Label427"
        Me.Label427.Size = New System.Drawing.Size(80, 13)
        Me.Label427.TabIndex = 1136
        Me.Label427.Text = "Steal"
        '
        'cboSteal
        '
        Me.cboSteal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboSteal.Name = "cboSteal"
        Me.cboSteal.Size = New System.Drawing.Size(120, 20)
        Me.cboSteal.TabIndex = 1137
        '
        'Label428
        '
        Me.Label428.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label428.AutoSize = True
        Me.Label428.Name = "Label428"
        Me.Label428.Size = New System.Drawing.Size(80, 13)
        Me.Label428.TabIndex = 1138
        Me.Label428.Text = "Jump"
        '
        'cboJump
        '
        Me.cboJump.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboJump.Name = "cboJump"
        Me.cboJump.Size = New System.Drawing.Size(120, 20)
        Me.cboJump.TabIndex = 1139
        '
        'Label429
        '
        Me.Label429.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label429.AutoSize = True
        Me.Label429.Name = "Label429"
        Me.Label429.Size = New System.Drawing.Size(80, 13)
        Me.Label429.TabIndex = 1140
        Me.Label429.Text = "Pull L"
        '
        'cboPullL
        '
        Me.cboPullL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboPullL.Name = "cboPullL"
        Me.cboPullL.Size = New System.Drawing.Size(120, 20)
        Me.cboPullL.TabIndex = 1141
        '
        'Label430
        '
        Me.Label430.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label430.AutoSize = True
        Me.Label430.Name = "Label430"
        Me.Label430.Size = New System.Drawing.Size(80, 13)
        Me.Label430.TabIndex = 1142
        Me.Label430.Text = "Pull R"
        '
        'cboPullR
        '
        Me.cboPullR.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboPullR.Name = "cboPullR"
        Me.cboPullR.Size = New System.Drawing.Size(120, 20)
        Me.cboPullR.TabIndex = 1143
        '
        'Label431
        '
        Me.Label431.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label431.AutoSize = True
        Me.Label431.Name = "Label431"
        Me.Label431.Size = New System.Drawing.Size(80, 13)
        Me.Label431.TabIndex = 1144
        Me.Label431.Text = "Hold"
        '
        'cboHold
        '
        Me.cboHold.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboHold.Name = "cboHold"
        Me.cboHold.Size = New System.Drawing.Size(120, 20)
        Me.cboHold.TabIndex = 1145
        '
        'Label432
        '
        Me.Label432.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label432.AutoSize = True
        Me.Label432.Name = "Label432"
        Me.Label432.Size = New System.Drawing.Size(80, 13)
        Me.Label432.TabIndex = 1146
        Me.Label432.Text = "Pitches S"
        '
        'txtPitchS
        '
        Me.txtPitchS.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPitchS.Name = "txtPitchS"
        Me.txtPitchS.Size = New System.Drawing.Size(120, 20)
        Me.txtPitchS.TabIndex = 1147
        '
        'Label433
        '
        Me.Label433.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label433.AutoSize = True
        Me.Label433.Name = "Label433"
        Me.Label433.Size = New System.Drawing.Size(80, 13)
        Me.Label433.TabIndex = 1148
        Me.Label433.Text = "Pitches R"
        '
        'txtPitchR
        '
        Me.txtPitchR.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPitchR.Name = "txtPitchR"
        Me.txtPitchR.Size = New System.Drawing.Size(120, 20)
        Me.txtPitchR.TabIndex = 1149
        '
        'Label434
        '
        Me.Label434.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label434.AutoSize = True
        Me.Label434.Name = "Label434"
        Me.Label434.Size = New System.Drawing.Size(80, 13)
        Me.Label434.TabIndex = 1150
        Me.Label434.Text = "Endurance S"
        '
        'txtEnduranceS
        '
        Me.txtEnduranceS.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtEnduranceS.Name = "txtEnduranceS"
        Me.txtEnduranceS.Size = New System.Drawing.Size(120, 20)
        Me.txtEnduranceS.TabIndex = 1151
        '
        'Label435
        '
        Me.Label435.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label435.AutoSize = True
        Me.Label435.Name = "Label435"
        Me.Label435.Size = New System.Drawing.Size(80, 13)
        Me.Label435.TabIndex = 1152
        Me.Label435.Text = "Endurance R"
        '
        'txtEnduranceR
        '
        Me.txtEnduranceR.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtEnduranceR.Name = "txtEnduranceR"
        Me.txtEnduranceR.Size = New System.Drawing.Size(120, 20)
        Me.txtEnduranceR.TabIndex = 1153
        '
        'Label436
        '
        Me.Label436.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label436.AutoSize = True
        Me.Label436.Name = "Label436"
        Me.Label436.Size = New System.Drawing.Size(80, 13)
        Me.Label436.TabIndex = 1154
        Me.Label436.Text = "Closer"
        '
        'cboCloser
        '
        Me.cboCloser.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboCloser.Name = "cboCloser"
        Me.cboCloser.Size = New System.Drawing.Size(120, 20)
        Me.cboCloser.TabIndex = 1155
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnPrevFirst)
        Me.GroupBox1.Controls.Add(Me.btnPrevTeam)
        Me.GroupBox1.Controls.Add(Me.btnPrev)
        Me.GroupBox1.Controls.Add(Me.btnNext)
        Me.GroupBox1.Controls.Add(Me.btnNextTeam)
        Me.GroupBox1.Controls.Add(Me.btnNextLast)
        Me.GroupBox1.Controls.Add(Me.HScrollBar1)
        Me.GroupBox1.Controls.Add(Me.lblRecord)
        Me.GroupBox1.Controls.Add(Me.Label437)
        Me.GroupBox1.Controls.Add(Me.txtSearch)
        Me.GroupBox1.Controls.Add(Me.btnGo)
        Me.GroupBox1.Controls.Add(Me.btnSort)
        Me.GroupBox1.Controls.Add(Me.btnAddNewPlayer)
        Me.GroupBox1.Controls.Add(Me.btnDeletePlayer)
        Me.GroupBox1.Controls.Add(Me.cboPosition2)
        Me.GroupBox1.Controls.Add(Me.btnLook)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1394, 80)
        Me.GroupBox1.TabIndex = 1172
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Players"
        '
        'btnPrevFirst
        '
        Me.btnPrevFirst.Location = New System.Drawing.Point(8, 18)
        Me.btnPrevFirst.Name = "btnPrevFirst"
        Me.btnPrevFirst.Size = New System.Drawing.Size(70, 24)
        Me.btnPrevFirst.TabIndex = 1156
        Me.btnPrevFirst.Text = "|<"
        '
        'btnPrevTeam
        '
        Me.btnPrevTeam.Location = New System.Drawing.Point(82, 18)
        Me.btnPrevTeam.Name = "btnPrevTeam"
        Me.btnPrevTeam.Size = New System.Drawing.Size(70, 24)
        Me.btnPrevTeam.TabIndex = 1157
        Me.btnPrevTeam.Text = "<< Team"
        '
        'btnPrev
        '
        Me.btnPrev.Location = New System.Drawing.Point(156, 18)
        Me.btnPrev.Name = "btnPrev"
        Me.btnPrev.Size = New System.Drawing.Size(70, 24)
        Me.btnPrev.TabIndex = 1158
        Me.btnPrev.Text = "<"
        '
        'btnNext
        '
        Me.btnNext.Location = New System.Drawing.Point(230, 18)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(70, 24)
        Me.btnNext.TabIndex = 1159
        Me.btnNext.Text = ">"
        '
        'btnNextTeam
        '
        Me.btnNextTeam.Location = New System.Drawing.Point(304, 18)
        Me.btnNextTeam.Name = "btnNextTeam"
        Me.btnNextTeam.Size = New System.Drawing.Size(70, 24)
        Me.btnNextTeam.TabIndex = 1160
        Me.btnNextTeam.Text = "Team >>"
        '
        'btnNextLast
        '
        Me.btnNextLast.Location = New System.Drawing.Point(378, 18)
        Me.btnNextLast.Name = "btnNextLast"
        Me.btnNextLast.Size = New System.Drawing.Size(70, 24)
        Me.btnNextLast.TabIndex = 1161
        Me.btnNextLast.Text = ">|"
        '
        'HScrollBar1
        '
        Me.HScrollBar1.LargeChange = 1
        Me.HScrollBar1.Minimum = 0
        Me.HScrollBar1.Location = New System.Drawing.Point(456, 20)
        Me.HScrollBar1.Name = "HScrollBar1"
        Me.HScrollBar1.Size = New System.Drawing.Size(300, 20)
        Me.HScrollBar1.TabIndex = 1162
        '
        'lblRecord
        '
        Me.lblRecord.AutoSize = True
        Me.lblRecord.Location = New System.Drawing.Point(762, 24)
        Me.lblRecord.Name = "lblRecord"
        Me.lblRecord.Size = New System.Drawing.Size(60, 13)
        Me.lblRecord.TabIndex = 1163
        Me.lblRecord.Text = ""
        '
        'Label437
        '
        Me.Label437.AutoSize = True
        Me.Label437.Location = New System.Drawing.Point(8, 51)
        Me.Label437.Name = "Label437"
        Me.Label437.Size = New System.Drawing.Size(50, 13)
        Me.Label437.TabIndex = 1164
        Me.Label437.Text = "Search"
        '
        'txtSearch
        '
        Me.txtSearch.Location = New System.Drawing.Point(62, 48)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(140, 20)
        Me.txtSearch.TabIndex = 1165
        '
        'btnGo
        '
        Me.btnGo.Location = New System.Drawing.Point(206, 47)
        Me.btnGo.Name = "btnGo"
        Me.btnGo.Size = New System.Drawing.Size(40, 24)
        Me.btnGo.TabIndex = 1166
        Me.btnGo.Text = "Go"
        '
        'btnSort
        '
        Me.btnSort.Location = New System.Drawing.Point(258, 47)
        Me.btnSort.Name = "btnSort"
        Me.btnSort.Size = New System.Drawing.Size(110, 24)
        Me.btnSort.TabIndex = 1167
        Me.btnSort.Text = "Sort Players"
        '
        'btnAddNewPlayer
        '
        Me.btnAddNewPlayer.Location = New System.Drawing.Point(372, 47)
        Me.btnAddNewPlayer.Name = "btnAddNewPlayer"
        Me.btnAddNewPlayer.Size = New System.Drawing.Size(120, 24)
        Me.btnAddNewPlayer.TabIndex = 1168
        Me.btnAddNewPlayer.Text = "Add New Player"
        '
        'btnDeletePlayer
        '
        Me.btnDeletePlayer.Location = New System.Drawing.Point(496, 47)
        Me.btnDeletePlayer.Name = "btnDeletePlayer"
        Me.btnDeletePlayer.Size = New System.Drawing.Size(110, 24)
        Me.btnDeletePlayer.TabIndex = 1169
        Me.btnDeletePlayer.Text = "Delete Player"
        '
        'cboPosition2
        '
        Me.cboPosition2.Location = New System.Drawing.Point(618, 48)
        Me.cboPosition2.Name = "cboPosition2"
        Me.cboPosition2.Size = New System.Drawing.Size(70, 21)
        Me.cboPosition2.TabIndex = 1170
        Me.cboPosition2.Items.AddRange(New Object() {"P", "C", "1B", "2B", "3B", "SS", "LF", "CF", "RF", "OF", "non-P"})
        '
        'btnLook
        '
        Me.btnLook.Location = New System.Drawing.Point(692, 47)
        Me.btnLook.Name = "btnLook"
        Me.btnLook.Size = New System.Drawing.Size(130, 24)
        Me.btnLook.TabIndex = 1171
        Me.btnLook.Text = "Next at Position"
        '
        'lblPath
        '
        Me.lblPath.AutoSize = True
        Me.lblPath.Location = New System.Drawing.Point(3, 881)
        Me.lblPath.Name = "lblPath"
        Me.lblPath.Size = New System.Drawing.Size(0, 13)
        Me.lblPath.TabIndex = 4
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(691, 650)
        Me.TabControl1.TabIndex = 2
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage7)
        Me.TabControl2.Controls.Add(Me.TabPage6)
        Me.TabControl2.Controls.Add(Me.TabPage8)
        Me.TabControl2.Controls.Add(Me.TabPage9)
        Me.TabControl2.Controls.Add(Me.TabPage10)
        Me.TabControl2.Controls.Add(Me.TabPage11)
        Me.TabControl2.Controls.Add(Me.TabPage12)
        Me.TabControl2.Controls.Add(Me.TabPage13)
        Me.TabControl2.Controls.Add(Me.TabPage14)
        Me.TabControl2.Controls.Add(Me.TabPage15)
        Me.TabControl2.Controls.Add(Me.TabPage17)
        Me.TabControl2.Controls.Add(Me.TabPage18)
        Me.TabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(691, 650)
        Me.TabControl2.TabIndex = 3
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
        InitializeComponentPart8()
        InitializeComponentPart9()
        InitializeComponentPart10()
        InitializeComponentPart11()
        InitializeComponentPart12()
        '
        'frmPlayerEditor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1180, 800)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmPlayerEditor"
        Me.Text = "Player Editor"
        CType(Me.numModBB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numModSO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numModHB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numModWP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numModBK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numModDO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numModTR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numModHR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numModPB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numModErr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numModSI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numModSB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numModGIDP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numModSF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numMod00Cnt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage18.ResumeLayout(False)
        Me.TabPage18.PerformLayout()
        Me.TabPage17.ResumeLayout(False)
        Me.TabPage17.PerformLayout()
        Me.TabPage15.ResumeLayout(False)
        Me.TabPage15.PerformLayout()
        Me.TabPage14.ResumeLayout(False)
        Me.TabPage14.PerformLayout()
        Me.TabPage13.ResumeLayout(False)
        Me.TabPage13.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.TabPage12.ResumeLayout(False)
        Me.TabPage12.PerformLayout()
        Me.TabPage11.ResumeLayout(False)
        Me.TabPage11.PerformLayout()
        Me.TabPage10.ResumeLayout(False)
        Me.TabPage10.PerformLayout()
        Me.TabPage9.ResumeLayout(False)
        Me.TabPage9.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

End Class
