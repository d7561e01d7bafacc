' Declares part of the frmMeld form: the toolbar, button and timer fields, and the state it keeps
' between events. That state is two XmlDocuments, fixed-size code and name arrays, and Int16
' counters for the current division, team and player on the source side and the Meld side. The
' constructor runs InitializeComponent, and Dispose frees the components container before the base
' form.
Imports System.Runtime.InteropServices
Imports System.Xml
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMeld
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if components.Dispose throws.
        Try
            ' The container is released only on an explicit Dispose, when disposing is True, and
            ' only if one was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnSourcePlayersSelectAll As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnSourcePlayersSelectNone As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnTransfer As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnAllPlayers As System.Windows.Forms.Button
    Friend WithEvents btnTransferToTeam As System.Windows.Forms.ToolStripButton
    Friend WithEvents lblTransferInfo As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStrip3 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnTransferTeamNames As System.Windows.Forms.ToolStripButton
    Friend WithEvents lblTransferDivInfo As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer

    Dim xmlMeld As New XmlDocument
    Dim xmlBBnew As String = ""

    ''' <summary>
    ''' A VB array bound is the last index, so this array holds 10001 entries, 0 through 10000.
    ''' </summary>
    Dim MeldPlayerCodeList(10000) As String

    Dim xmlSource As New XmlDocument
    Dim SourceBBFile As String = ""
    ''' <summary>
    ''' This array is 31 by 3001 entries, indexed from 0 on both dimensions.
    ''' </summary>
    Dim SourcePlayerCodeList(30, 3000) As String
    Dim SourcePlayerYear As String
    Dim SourceFileList(30) As String
    Dim SourceFileCurrent As Int16
    Dim SourcePlayerFile As String
    Dim SourceFilePath As String

    ''' <summary>
    ''' The division and team counters start at 1, while MeldTeamIndex starts at 0.
    ''' </summary>
    Dim SourceDivisionCurrent As Int16 = 1
    Dim SourceTeamCurrent As Int16 = 1
    Dim SourcePlayerCurrent As Int16
    Dim SourcePlayerLast As Int16
    Dim SourcePlayerNumberList(3000) As Int16

    Dim MeldDivisionCurrent As Int16 = 1
    Dim MeldTeamCurrent As Int16 = 1
    Dim MeldTeamIndex As Int16 = 0
    Dim MeldTeamNames(80) As String
    Dim MeldTeamInitials(80) As String

    Dim MeldPlayerCurrent As Int16
    Dim MeldPlayerLast As Int16

    Dim tmrLbl As Integer = 0

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
