' Declares the controls of a Windows Forms window as WithEvents fields and handles two actions:
' stepping forward through a sequence of entries and exiting. PBPCurrent and PBPLast are state
' shared with the SavePBP and ShowPBP routines, which the Next handler calls in a fixed order
' around its index change. Exiting runs two save routines and then hands the close to the Exit
' menu item's handler instead of closing directly. Because the class is Partial, the compiler
' merges these declarations with any others named frmPBP into one form type.
Partial Public Class frmPBP
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declaring each control WithEvents lets a method of this class subscribe to its events
    ''' through a Handles clause, as the Click handlers below do, without wiring the events up by
    ''' hand.
    ''' </summary>
    Friend WithEvents HelpToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents cboPBPDepth As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cboPBPResultNumber As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cboPBPOuts As System.Windows.Forms.ComboBox
    Friend WithEvents rdoSitAny As System.Windows.Forms.RadioButton
    Friend WithEvents btnPBPSort As System.Windows.Forms.Button
    Friend WithEvents tbLblInfo As System.Windows.Forms.ToolStripTextBox
    ''' <summary>
    ''' This is a System.Windows.Forms.Timer, so its Tick events are raised on the UI thread and can
    ''' touch these controls directly.
    ''' </summary>
    Friend WithEvents tmrFade As System.Windows.Forms.Timer
    Friend WithEvents rtfPBP As System.Windows.Forms.RichTextBox
    Friend WithEvents btnPreview As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents cboInfield As System.Windows.Forms.ComboBox
    Friend WithEvents cboContactPlay As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents cboRunner3 As System.Windows.Forms.ComboBox
    Friend WithEvents tbBtnClone As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents btnPBPReplace As System.Windows.Forms.Button
    Friend WithEvents txtPBPReplace As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents cboDefender As System.Windows.Forms.ComboBox
    Friend WithEvents cboThrower As System.Windows.Forms.ComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents cboWinner As System.Windows.Forms.ComboBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents cboSpecial As System.Windows.Forms.ComboBox
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents QuickScrollToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents cboRunner2 As System.Windows.Forms.ComboBox
    Friend WithEvents cboRunner1 As System.Windows.Forms.ComboBox
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tbBtnNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents cboLookPBPSit As System.Windows.Forms.ComboBox
    Friend WithEvents cboKeywordBasic As System.Windows.Forms.ComboBox
    Friend WithEvents cboKeywordSynonym As System.Windows.Forms.ComboBox
    Friend WithEvents tbBtnUndo As System.Windows.Forms.ToolStripButton
    Friend WithEvents cboSort As System.Windows.Forms.ComboBox
    Friend WithEvents cboLookPBPRN As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel7 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnPONA As System.Windows.Forms.Button
    Friend WithEvents btnPO9 As System.Windows.Forms.Button
    Friend WithEvents btnPO8 As System.Windows.Forms.Button
    Friend WithEvents btnPO7 As System.Windows.Forms.Button
    Friend WithEvents btnPO6 As System.Windows.Forms.Button
    Friend WithEvents btnPO5 As System.Windows.Forms.Button
    Friend WithEvents btnPO4 As System.Windows.Forms.Button
    Friend WithEvents btnPO3 As System.Windows.Forms.Button
    Friend WithEvents btnPO2 As System.Windows.Forms.Button
    Friend WithEvents btnPO1 As System.Windows.Forms.Button
    Friend WithEvents lblOutString1 As System.Windows.Forms.Label
    Friend WithEvents lblOutString2 As System.Windows.Forms.Label
    Friend WithEvents lblOutString3 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel12 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnDeletePO As System.Windows.Forms.Button
    Friend WithEvents rdoSit101 As System.Windows.Forms.RadioButton
    Friend WithEvents TableLayoutPanel13 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents rdoOut1 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoOut2 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoOut3 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoPutout As System.Windows.Forms.RadioButton
    Friend WithEvents rdoAssist As System.Windows.Forms.RadioButton
    Friend WithEvents TableLayoutPanel8 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tbBtnResultNumbers As System.Windows.Forms.ToolStripButton
    Friend WithEvents pnlWeb As System.Windows.Forms.Panel
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents tbBtnClose As System.Windows.Forms.ToolStripButton

    ''' <summary>
    ''' SavePBP runs before the increment, so it sees PBPCurrent still holding the entry being left;
    ''' ShowPBP runs after the clamp and sees the new index.
    ''' </summary>
    Private Sub btnPBPNext_Click(sender As System.Object, e As System.EventArgs) Handles btnPBPNext.Click
        SavePBP()
        PBPCurrent += 1
        ' Only the upper end is bounded. With PBPCurrent = PBPLast = 5, the increment gives 6,
        ' this line resets it to 5, and ShowPBP redisplays entry 5 after it has been saved again.
        ' No lower bound is applied here.
        If PBPCurrent > PBPLast Then PBPCurrent = PBPLast
        ShowPBP()
    End Sub

    ''' <summary>
    ''' Both save calls finish before the close is requested. The False argument is passed to
    ''' SaveKEY exactly as written.
    ''' </summary>
    Private Sub tbBtnExit_Click(sender As System.Object, e As System.EventArgs) Handles tbBtnExit.Click
        SaveKEY(False)
        SavePBP()
        ' PerformClick raises the menu item's Click event, so closing goes through
        ' ExitToolStripMenuItem_Click. Any other handler attached to that event also runs.
        ExitToolStripMenuItem.PerformClick()
    End Sub

    ''' <summary>
    ''' Only closes the form. Reaching this item directly, rather than through tbBtnExit_Click,
    ''' closes without the SaveKEY and SavePBP calls that handler makes first.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

End Class
