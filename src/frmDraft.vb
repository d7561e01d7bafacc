' A Windows Forms dialog for managing a sports draft, holding the designer-declared controls and
' the form's working state. The controls cover the draft order list, manual draft picks, record
' navigation and roster auto-set commands. The constructor builds the controls through
' InitializeComponent, and Dispose releases the designer's component container before the base
' form is torn down.
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports System.Windows.Forms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmDraft
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets event handlers bind to these controls and menu items through Handles
    ''' clauses.
    ''' </summary>
    Friend WithEvents ToolStripSplitButton1 As ToolStripSplitButton
    Friend WithEvents ThisTeamToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AllTeamsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents AllPlayersToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ActiveOnlyToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AllPlayersToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents ActiveOnlyToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents txtSelection As TextBox
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents Label3 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents TableLayoutPanel12 As TableLayoutPanel
    Friend WithEvents btnPrevFirst As Button
    Friend WithEvents btnPrev As Button
    Friend WithEvents btnNextLast As Button
    Friend WithEvents btnNext As Button
    Friend WithEvents lblRecord As Label
    Friend WithEvents HScrollBar1 As HScrollBar
    Friend WithEvents lstDraftOrder As ListBox
    Friend WithEvents btnRemove As Button
    Friend WithEvents btnInsert As Button
    Friend WithEvents btnAdd As Button
    Friend WithEvents btnAutoSetupDraftOrder As Button
    Friend WithEvents btnClearRound As Button
    Friend WithEvents btnClearAllRounds As Button
    Friend WithEvents Label9 As Label
    Friend WithEvents lstDraftManual As ListBox
    Friend WithEvents btnDraftManualAdd As Button
    Friend WithEvents btnDraftManualRemove As Button
    Friend WithEvents tbBtnAutoSetRoster As ToolStripSplitButton
    Friend WithEvents AutoSetThisRosterToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AutoSetAllRosterToolStripMenuItem As ToolStripMenuItem

    Dim StartPlayerList As Int16, EndPlayerList As Int16, TradePlayer As Int16
    Dim txt As String
    Dim TotalSalary As Long
    Dim CancelFlag As Boolean

    Dim DraftRound As Short
    ''' <summary>
    ''' VB array upper bounds are inclusive, so PosList holds 26 rows by 10 columns, and
    ''' ActiveRoster and RosterNums each hold 101 entries indexed 0 to 100.
    ''' </summary>
    Dim PosList(25, 9) As Int16
    Dim tmrCtr As Short
    Dim ActiveTotal As Short
    Dim ActiveRoster(100) As String
    Dim RosterNums(100) As Int16
    Dim tmr As Int16
    Dim PlayerCount(4) As Int16
    Dim NumberOfTeams As Short
    ''' <summary>
    ''' tmpFatigue has rows 0 through PlayerLast and three string columns, 0 to 2, and is allocated
    ''' when each form instance is created.
    ''' </summary>
    Dim tmpFatigue(PlayerLast, 2) As String

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base Form is disposed even if disposing the component
        ' container throws.
        Try
            ' This is skipped when called from finalization (disposing False) or when components
            ' was never assigned.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
