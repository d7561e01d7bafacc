' Declares a Windows Forms window's controls and the module-level arrays and counters used for its
' schedule data. The constructor runs InitializeComponent, and Dispose releases the component
' container before the base form cleans up. The fields are shared state for any procedures of this
' partial class.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmSchedule
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets procedures attach to these controls' events through Handles clauses, and
    ''' Friend exposes them across the assembly.
    ''' </summary>
    Friend WithEvents TableLayoutPanel9 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnCloneSched As System.Windows.Forms.Button
    Friend WithEvents btnSaveGameToSchedule As System.Windows.Forms.Button
    Friend WithEvents btnDeleteGameFromSchedule As System.Windows.Forms.Button
    Friend WithEvents OriginalToolStripMenuItem As Global.System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AsPlayedToolStripMenuItem As Global.System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tbBtnDeleteAllGames As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents numSeriesLengthDiv As System.Windows.Forms.NumericUpDown
    Friend WithEvents numSeriesLengthCnf As System.Windows.Forms.NumericUpDown
    Friend WithEvents numSeriesLengthNonCnf As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnDeleteSchedule As System.Windows.Forms.Button
    Friend WithEvents txtProposedGames As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents chkLeague1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkLeague2 As System.Windows.Forms.CheckBox
    Friend WithEvents TableLayoutPanel8 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel10 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnUpdateNumberOfGames As System.Windows.Forms.Button
    Friend WithEvents txtNumGmsScheduledHome As System.Windows.Forms.TextBox
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents ToolStripSeparator1 As Global.System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tbBtnPrintPreview As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbBtnPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog

    ''' <summary>
    ''' VB array bounds are upper indices, so this public array holds 51 strings, indexed 0 to 50.
    ''' </summary>
    Public SchedStorage(50) As String
    Dim StartCalendar As Short = 1
    Dim TeamCurrentIndex As Short
    Dim H As Short
    Dim V As Short
    Dim SkedCurrent As Short
    Dim Records As Integer
    Dim PlayerList(3000) As String
    ''' <summary>
    ''' Bounds (8, 1, 2500) give 9 by 2 by 2501 Short slots, zero-initialised.
    ''' </summary>
    Dim DivGenGames(8, 1, 2500) As Short
    Dim CnfGenGames(2500, 1) As Short
    Dim NonGenGames(2500, 1) As Short
    Dim GmMatch(2500) As String
    Dim tmCnt As Short
    Dim dvCnt As Short
    Dim cfCnt As Short
    ''' <summary>
    ''' CDTname and CDTnumber share the shape 3 by 5 by 11, and CDTtotal repeats their first two
    ''' bounds, giving one total per pair of leading indices.
    ''' </summary>
    Dim CDTname(2, 4, 10) As String
    Dim CDTnumber(2, 4, 10) As Short
    Dim CDTtotal(2, 4) As Short
    Dim SeriesContainer(100, 40) As String
    Dim SeriesSet As Boolean = False
    ''' <summary>
    ''' This is 366 by 51 by 2; its middle bound of 50 matches the upper bound of SchedStorage.
    ''' </summary>
    Dim tmpCalendar(365, 50, 1) As Short
    Dim dCarry As Short

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The guard skips disposal when no container was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base dispose sits in Finally so it still runs if disposing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
