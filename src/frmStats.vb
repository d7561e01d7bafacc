Imports System.Drawing.Printing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmStats
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declares, as WithEvents fields, the controls of a statistics form, so event handlers can
    ''' attach to them with Handles clauses. The controls form two parallel sets. One is a team
    ''' ListView with selection toolbar buttons, hitting, pitching and fielding report lists, and a
    ''' generate button. The other repeats that set with "Extracted" names and adds a team report
    ''' list. Further toolbar buttons, a check box and compare menu items complete the form, along
    ''' with a private AllowEdit flag shared across the partial class.
    ''' </summary>
    Friend WithEvents tbBtnSelectAll As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbBtnSelectNone As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbBtnSelectLg1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbBtnSelectLg2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnGenerate As System.Windows.Forms.Button
    ''' <summary>
    ''' The special-report choices are held in three separate ListBox fields, one each for hitting,
    ''' pitching and fielding, so a selection exists per list rather than in one combined list.
    ''' </summary>
    Friend WithEvents lstSpecialReportsHit As System.Windows.Forms.ListBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents lstTeams As System.Windows.Forms.ListView
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents lstSpecialReportsPitch As System.Windows.Forms.ListBox
    Friend WithEvents lstSpecialReportsField As System.Windows.Forms.ListBox
    ''' <summary>
    ''' This split button's items include nested team and league entries. Only the entries that have
    ''' a handler do anything when chosen.
    ''' </summary>
    Friend WithEvents ToolStripSplitButton1 As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents mnuCompareHitting As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuComparePitching As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCompareFielding As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel9 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel10 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ToolStrip3 As System.Windows.Forms.ToolStrip
    ''' <summary>
    ''' These four buttons are distinct fields from tbBtnSelectAll through tbBtnSelectLg2, so each
    ''' needs its own handler binding, and a handler bound to one set does not respond to the other.
    ''' </summary>
    Friend WithEvents tbBtnSelectAllExtracted As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbBtnSelectNoneExtracted As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbBtnSelectLg1Extracted As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbBtnSelectLg2Extracted As System.Windows.Forms.ToolStripButton
    Friend WithEvents lstTeamsExtracted As System.Windows.Forms.ListView
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents lstExtractedReportsPitch As System.Windows.Forms.ListBox
    Friend WithEvents lstExtractedReportsHit As System.Windows.Forms.ListBox
    Friend WithEvents lstExtractedReportsField As System.Windows.Forms.ListBox
    Friend WithEvents btnGenerateExtracted As System.Windows.Forms.Button
    ''' <summary>
    ''' This team report list has no counterpart in the special-report set, which has only hitting,
    ''' pitching and fielding lists.
    ''' </summary>
    Friend WithEvents lstExtractedReportsTeam As System.Windows.Forms.ListBox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents tbBtnBoxPrev As System.Windows.Forms.ToolStripButton
    Friend WithEvents chkBoxTeamOnly As System.Windows.Forms.CheckBox
    Friend WithEvents tbBtnSchedule As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbBtnBoxMiniPrev As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbBtnBoxMiniNext As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' The Team and League items are fields separate from mnuCompareHitting, mnuComparePitching and
    ''' mnuCompareFielding, and each raises its own Click, so a Click handler on a parent item is
    ''' not the one that runs when a child is chosen.
    ''' </summary>
    Friend WithEvents mnuCompareHittingTeam As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCompareHittingLeague As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuComparePitchingTeam As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuComparePitchingLeague As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCompareFieldingTeam As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCompareFieldingLeague As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Starts False, since Boolean fields default to False.
    ''' </summary>
    Dim AllowEdit As Boolean
End Class
