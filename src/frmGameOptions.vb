<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmGameOptions
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control below is Friend WithEvents, so code elsewhere in the assembly can reach it, and
    ''' any Handles-clause handler follows the field: assigning a new instance moves the handler to
    ''' it and detaches the old one.
    ''' </summary>
    Friend WithEvents Label42 As Label
    Friend WithEvents numPBPDelaySchedule As NumericUpDown
    Friend WithEvents Label20 As Label
    Friend WithEvents TableLayoutPanel48 As TableLayoutPanel
    Friend WithEvents btnSaveSettings2 As Button
    Friend WithEvents TableLayoutPanel49 As TableLayoutPanel
    Friend WithEvents lblFont As Label
    Friend WithEvents btnFont As Button
    Friend WithEvents Label21 As Label
    Friend WithEvents TableLayoutPanel50 As TableLayoutPanel
    Friend WithEvents rdoPBPHighlightNo As RadioButton
    Friend WithEvents rdoPBPHighlightYes As RadioButton
    ''' <summary>
    ''' FontDialog1 is a component, not a visible control, yet WithEvents still lets its events be
    ''' bound through Handles clauses.
    ''' </summary>
    Friend WithEvents FontDialog1 As FontDialog
    Friend WithEvents chkDeadBallEra As CheckBox
    Friend WithEvents numDeadBallEraRun As NumericUpDown
    Friend WithEvents Label22 As Label
    Friend WithEvents TableLayoutPanel51 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel52 As TableLayoutPanel
    Friend WithEvents Label28 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents lstViewVisitor As ListView
    Friend WithEvents lstViewHome As ListView
    ''' <summary>
    ''' DblBufferedTable2 is declared as DblBufferedTable rather than TableLayoutPanel like the
    ''' other tables, so code using this field sees that type's members.
    ''' </summary>
    Friend WithEvents DblBufferedTable2 As DblBufferedTable
    ''' <summary>
    ''' The nine lblFieldPos labels are separate fields numbered 1 to 9, not an array, so code that
    ''' walks them must name each one or look it up by name.
    ''' </summary>
    Friend WithEvents lblFieldPos1 As Label
    Friend WithEvents lblFieldPos2 As Label
    Friend WithEvents lblFieldPos3 As Label
    Friend WithEvents lblFieldPos4 As Label
    Friend WithEvents lblFieldPos5 As Label
    Friend WithEvents lblFieldPos6 As Label
    Friend WithEvents lblFieldPos7 As Label
    Friend WithEvents lblFieldPos8 As Label
    Friend WithEvents lblFieldPos9 As Label
    Friend WithEvents chkUseAutoPlayGraphics As CheckBox
    Friend WithEvents chkDisplayResultOnWinner As CheckBox
    Friend WithEvents chkUsePitcherOverageRules As CheckBox
    Friend WithEvents TableLayoutPanel53 As TableLayoutPanel
    Friend WithEvents numOverusage As NumericUpDown
    Friend WithEvents Label29 As Label
    Friend WithEvents btnSelectAll As Button
    Friend WithEvents btnSelectNone As Button
    Friend WithEvents chkUseExtraInningsRunnerOn2nd As CheckBox
    Friend WithEvents chkUse3BatterMinimum As CheckBox
    Friend WithEvents numInningsDoubleHeader As NumericUpDown
    Friend WithEvents Label30 As Label
    ''' <summary>
    ''' Fields ending in 2 are distinct controls from their unnumbered counterparts, each holding
    ''' its own value; changing one leaves the other untouched unless code copies it.
    ''' </summary>
    Friend WithEvents numInningsDoubleHeader2 As NumericUpDown
    Friend WithEvents Label31 As Label
    Friend WithEvents chkUseExtraInningsRunnerOn2nd2 As CheckBox
    Friend WithEvents chkUse3BatterMinimum2 As CheckBox

    ''' <summary>
    ''' This starts at 0 when the form is created. Its value lasts only as long as this form
    ''' instance, so a new dialog always starts over at 0.
    ''' </summary>
    Dim tmr As Short

End Class
