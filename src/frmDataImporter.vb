' A Windows Forms form for importing data, split as a designer-generated partial class. It
' declares the toolbar buttons, menu items, check boxes, checked list boxes, text boxes, labels,
' progress bars and file dialogs the form shows. It also holds private counters, file names and
' fixed-size arrays that the form's other code can share between calls. The constructor builds the
' controls before anything touches them. Dispose releases the component container and then the
' base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmDataImporter
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes the base Dispose run even when disposing the component container
        ' throws.
        Try
            ' The container is disposed only on an explicit Dispose call (disposing True) and only
            ' if it was created. When it is Nothing, this step is skipped.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Base Form disposal comes last, so the form's own resources are released after the
            ' components it owns.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control field is Friend, so other code in the same assembly can reach it. WithEvents
    ''' lets handlers attach through Handles clauses. Every field stays Nothing until
    ''' InitializeComponent assigns it.
    ''' </summary>
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tbBtnExit As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbBtnOpen As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbBtnImport As System.Windows.Forms.ToolStripButton
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents chkAddToStats As System.Windows.Forms.CheckBox
    Friend WithEvents txtNameless As System.Windows.Forms.TextBox
    Friend WithEvents chkAddNewPlayers As System.Windows.Forms.CheckBox
    Friend WithEvents lblProgress As System.Windows.Forms.Label
    Friend WithEvents txtFoundLabels As System.Windows.Forms.TextBox
    Friend WithEvents lblCount As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtSeason As System.Windows.Forms.TextBox
    Friend WithEvents txtGames As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Nine CheckedListBox fields, List1 through List9, are declared here in mixed order. Their
    ''' on-screen order comes from layout, not from this declaration order.
    ''' </summary>
    Friend WithEvents List1 As System.Windows.Forms.CheckedListBox
    Friend WithEvents List8 As System.Windows.Forms.CheckedListBox
    Friend WithEvents List2 As System.Windows.Forms.CheckedListBox
    Friend WithEvents List3 As System.Windows.Forms.CheckedListBox
    Friend WithEvents List4 As System.Windows.Forms.CheckedListBox
    Friend WithEvents List5 As System.Windows.Forms.CheckedListBox
    Friend WithEvents List6 As System.Windows.Forms.CheckedListBox
    Friend WithEvents List7 As System.Windows.Forms.CheckedListBox
    Friend WithEvents List9 As System.Windows.Forms.CheckedListBox
    ''' <summary>
    ''' These two standalone ProgressBars are separate from ProgressBar1, which lives in the
    ''' ToolStrip as a ToolStripProgressBar.
    ''' </summary>
    Friend WithEvents ProgressBar2 As System.Windows.Forms.ProgressBar
    Friend WithEvents ProgressBar3 As System.Windows.Forms.ProgressBar
    Friend WithEvents tbBtnGmStarters As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' The open and save dialogs are components, not controls, so they appear only when code calls
    ''' ShowDialog.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents lblFileName As System.Windows.Forms.Label
    Friend WithEvents tbBtnManagerProfile As System.Windows.Forms.ToolStripButton
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tbBtnTeamInitials As System.Windows.Forms.ToolStripButton
    Friend WithEvents chkFoundLabels As System.Windows.Forms.CheckedListBox
    Friend WithEvents tbBtnCERA As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbBtnXtraBaseTaken As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbBtnWPPB As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbBtnRosters As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbBtnLineupSlots As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbBtnDefense As System.Windows.Forms.ToolStripButton
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CreateNewPlayerFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents tbBtnMasterImport As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbBtnWLS As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbBtnUBR As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbBtnFX As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbBtnUZR As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbBtnSprintSpeed As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbBtnCG As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbBtnLahmanHit As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbBtnLahmanPitch As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbBtnLahmanField As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbTxtInfo As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents tbBtnTeamImport As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbBtnRegular As System.Windows.Forms.ToolStripButton

    ''' <summary>
    ''' These private fields keep state between calls to the form's own methods and are not visible
    ''' outside the class.
    ''' </summary>
    Private SSNum As Integer
    Private SSFile As String
    Private Records As Single
    Private StatsCount As Short
    ''' <summary>
    ''' A VB array bound gives the upper index, not the size. StatsNumber(400) holds 401 Integers,
    ''' indexed 0 through 400.
    ''' </summary>
    Private StatsNumber(400) As Integer
    Private BallStrikeIncluded As Boolean
    ''' <summary>
    ''' PlayerList and BRefIDList share the bound 3000, so each has 3001 slots, indexed 0 through
    ''' 3000.
    ''' </summary>
    Private PlayerList(3000) As String
    Private BRefIDList(3000) As String
    Private ReconcileFile As String
    Private ReconcileNum As Integer
    Private ReconcileCount As Integer
    ''' <summary>
    ''' ReconcileNumber(35) holds 36 Integers, indexed 0 through 35.
    ''' </summary>
    Private ReconcileNumber(35) As Integer

    ''' <summary>
    ''' InitializeComponent must run first, because every WithEvents control field is Nothing until
    ''' it creates and wires the controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
