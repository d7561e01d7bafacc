<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSettings
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents numInnings As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents rdoPitchCount As System.Windows.Forms.RadioButton
    Friend WithEvents rdoEndurance As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblHomeTeam As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents numRosterSize As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkUseDH As System.Windows.Forms.CheckBox
    Friend WithEvents TableLayoutPanel36 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents rdoPitchCount2 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoEndurance2 As System.Windows.Forms.RadioButton
    Friend WithEvents numInnings2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lstTeams As System.Windows.Forms.CheckedListBox
    Friend WithEvents chkUseDH2 As System.Windows.Forms.CheckBox
    Friend WithEvents numRosterSize2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel37 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnTransfer As System.Windows.Forms.Button
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel38 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel39 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnSaveSettings As System.Windows.Forms.Button
    Friend WithEvents chkCompileImmediately As System.Windows.Forms.CheckBox
    Friend WithEvents chkDeleteAfterCompile As System.Windows.Forms.CheckBox
    Friend WithEvents txtMessage As System.Windows.Forms.TextBox
    Friend WithEvents lblLeague As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel34 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents chkAutPlace As System.Windows.Forms.CheckBox
    Friend WithEvents chkHold As System.Windows.Forms.CheckBox
    Friend WithEvents chkFirstNames As System.Windows.Forms.CheckBox
    Friend WithEvents chkDisplayFielder As System.Windows.Forms.CheckBox
    Friend WithEvents chkDisplayPitcher As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents rdoPitcherCenter As System.Windows.Forms.RadioButton
    Friend WithEvents rdoPitcherRight As System.Windows.Forms.RadioButton
    Friend WithEvents chkUseScheduleLineups As System.Windows.Forms.CheckBox
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tbBtnExit As System.Windows.Forms.ToolStripButton
    Friend WithEvents chkManualDiceRoll As System.Windows.Forms.CheckBox
    Friend WithEvents chkInjuries As System.Windows.Forms.CheckBox
    Friend WithEvents chkUseAsPlayedSchedule As System.Windows.Forms.CheckBox
    Friend WithEvents chkUseWeatherOuts As System.Windows.Forms.CheckBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents TableLayoutPanel7 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents numFbBrkBonus As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents chkBallStrike As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel8 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel31 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents numPBPDelayNormal As System.Windows.Forms.NumericUpDown
    Friend WithEvents numPBPDelayAutoPlay As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents numPBPDelaySchedule As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel9 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnSaveSettings2 As System.Windows.Forms.Button
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents TableLayoutPanel10 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblFont As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel50 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents rdoPBPHighlightNo As System.Windows.Forms.RadioButton
    Friend WithEvents rdoPBPHighlightYes As System.Windows.Forms.RadioButton
    Friend WithEvents tbBtnHelp As System.Windows.Forms.ToolStripButton
    Friend WithEvents chkDeadBallEra As System.Windows.Forms.CheckBox
    Friend WithEvents TableLayoutPanel51 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents numDeadBallEraRun As System.Windows.Forms.NumericUpDown
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel11 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel13 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnSaveSettings3 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents numWildCardLg1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numWildCardLg2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkUseAutoPlayGraphics As System.Windows.Forms.CheckBox
    Friend WithEvents chkDisplayResultOnWinner As System.Windows.Forms.CheckBox
    Friend WithEvents TableLayoutPanel53 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents numOverusage As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents chkUsePitcherOverageRules As System.Windows.Forms.CheckBox
    Friend WithEvents btnSelectAll As System.Windows.Forms.Button
    Friend WithEvents btnSelectNone As System.Windows.Forms.Button
    Friend WithEvents numInningsDoubleHeader2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents numInningsDoubleHeader As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents chkUseExtraInningsRunnerOn2nd As System.Windows.Forms.CheckBox
    Friend WithEvents chkUseExtraInningsRunnerOn2nd2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkUse3BatterMinimum As System.Windows.Forms.CheckBox
    Friend WithEvents chkUse3BatterMinimum2 As System.Windows.Forms.CheckBox
End Class
