' Declares a Windows Forms window for building team lineups. It holds tab pages that each pair a
' label with a list box, a designated-hitter check box, a lineup count selector, buttons and a
' tool strip with a progress bar. Controls are WithEvents fields so handler methods can attach to
' them with Handles clauses. Array fields hold per-team lineup and display state. Dispose releases
' the component container before handing off to the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmLineups
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods anywhere in this partial class bind to these controls' events
    ''' through Handles clauses instead of explicit AddHandler calls.
    ''' </summary>
    Friend WithEvents DblBufferedTable1 As DblBufferedTable
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents btnHelp As System.Windows.Forms.ToolStripButton
    Friend WithEvents TabControl As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel11 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblPositions As System.Windows.Forms.Label
    Friend WithEvents List1 As System.Windows.Forms.ListBox
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel12 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblPositionGms As System.Windows.Forms.Label
    Friend WithEvents lstPositionGms As System.Windows.Forms.ListBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel13 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblLineupL As System.Windows.Forms.Label
    Friend WithEvents lstLineupsL As System.Windows.Forms.ListBox
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel14 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblLineupR As System.Windows.Forms.Label
    Friend WithEvents lstLineupsR As System.Windows.Forms.ListBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel15 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblHittingL As System.Windows.Forms.Label
    Friend WithEvents lstHittingL As System.Windows.Forms.ListBox
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel16 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblHittingR As System.Windows.Forms.Label
    Friend WithEvents lstHittingR As System.Windows.Forms.ListBox
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel17 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblPitching As System.Windows.Forms.Label
    Friend WithEvents lstPitching As System.Windows.Forms.ListBox
    Friend WithEvents TableLayoutPanel18 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnCreateLineups As System.Windows.Forms.Button
    Friend WithEvents chkUseDH As System.Windows.Forms.CheckBox
    Friend WithEvents numLineups As System.Windows.Forms.NumericUpDown
    Friend WithEvents tbTxtInfo As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents btnCheck As System.Windows.Forms.Button
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton

    ''' <summary>
    ''' VB bounds are upper limits, so this holds 2 x 101 x 10 = 2020 Short values, with indices 0
    ''' to 100 and 0 to 9 in the last two dimensions.
    ''' </summary>
    Dim PosList(1, 100, 9) As Short  '0=visitor,1=home  first number = player number see Roster().Number array

    '99=OUT  , 45 = DH

    Dim ListRosters(100) As Short
    Dim TeamSaved As Boolean = False

    'for setting order of lineups
    Dim Lineup(0 To 20) As Short
    Dim exitNowCtr As Short

    ''' <summary>
    ''' The declared size is an upper bound, so there are PlayerLast + 1 strings, one for each index
    ''' 0 through [Global].PlayerLast.
    ''' </summary>
    Dim PlayerList([Global].PlayerLast) As String ' holds info displayed in Listboxes

    ''' <summary>
    ''' InitializeComponent must run first so the WithEvents fields point at live controls before
    ''' any handler can fire.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure the base form is still disposed even if releasing the components
        ' throws.
        Try
            ' A False disposing flag means the call comes from finalization, so the managed
            ' container is left alone. The Nothing check covers a form that never created one.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

#Region " LOAD/SAVE "

#End Region

End Class
