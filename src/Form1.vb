' Form1's class declaration, holding its control fields, state fields, constructor and disposal
' logic. The Dispose override releases the components container only on explicit disposal and
' always passes the call on to the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, methods in Form1 with Handles clauses attach to
    ''' whatever object each field holds, and assigning a new object moves those handlers to it.
    ''' </summary>
    Friend WithEvents tbBtnDataImporter As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuWebSupport As System.Windows.Forms.MenuItem
    Friend WithEvents btnSetFirst As System.Windows.Forms.Button
    Friend WithEvents tbBtnPlayByPlay As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuImportWeather As System.Windows.Forms.MenuItem
    Friend WithEvents lstSched2 As System.Windows.Forms.ListView
    Friend WithEvents tblSched As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents mnuOrganizationCopy As System.Windows.Forms.MenuItem
    Friend WithEvents txtDemoInfo As System.Windows.Forms.TextBox
    Friend WithEvents lblJumpDate As System.Windows.Forms.Label
    Friend WithEvents mnuImportPlayers As System.Windows.Forms.MenuItem
    Friend WithEvents TableLayoutPanel11 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents rdoUseOriginalSched As System.Windows.Forms.RadioButton
    Friend WithEvents rdoUseAsPlayedSched As System.Windows.Forms.RadioButton
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtTeamCity As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtTeamNickname As System.Windows.Forms.TextBox
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents lblOldVersion As System.Windows.Forms.Label
    Friend WithEvents lblNewVersion As System.Windows.Forms.Label
    Friend WithEvents mnuDemoMessage As System.Windows.Forms.MenuItem
    Friend WithEvents tbBtnMeld As System.Windows.Forms.ToolStripButton
    Friend WithEvents lblProgramIDCode As System.Windows.Forms.Label
    Friend WithEvents mnuTeamInfoSelectedTeam As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem15 As System.Windows.Forms.MenuItem
    Friend WithEvents grpSchedule As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel12 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel13 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnAltKolor As System.Windows.Forms.Button

    ''' <summary>
    ''' Int16 fields hold at most 32767, so any counter kept here overflows past that.
    ''' </summary>
    Dim tmr As Int16 = 0
    Dim StartCalendar As Int16 = 1
    Dim TeamCurrentIndex As Int16 = 0          'current team being worked on in main tabs
    Dim TeamCurrentWhenLastHere As Int16 = 0  'last team worked on, most important when going from one team to another (esp with player and staff editing used by stats)
    ''' <summary>
    ''' VB array bounds are inclusive upper bounds, so this has 51 slots, indexed 0 through 50, and
    ''' it is Public so code outside the form can read or fill it.
    ''' </summary>
    Public SchedStorage(50) As String
    ''' <summary>
    ''' Starts False on every new form instance.
    ''' </summary>
    Dim ProgramUpToDate As Boolean = False
    Dim CodeKey As Int32
    Dim CopyTeamCurrent As Int16 = 0
    Dim OffsetX As Single
    Dim OffsetY As Single
    Dim Dragging As Boolean

    ''' <summary>
    ''' The WithEvents control fields are Nothing until something assigns them, so any setup added
    ''' here belongs after the InitializeComponent call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block ensures the base form's Dispose runs even if disposing the components
        ' throws.
        Try
            ' When disposing is False, managed components are skipped, and components can be
            ' Nothing if it was never assigned.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
