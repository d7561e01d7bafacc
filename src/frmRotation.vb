' Declares part of a Windows Forms class: three fixed-size Short and String arrays kept as form
' state, a constructor that runs InitializeComponent, a Dispose override, and WithEvents fields
' for its buttons, labels, tool strip items, list box and tool tip. Dispose releases the component
' container before handing off to the base form.
Option Explicit On


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmRotation
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Bounds are inclusive in Visual Basic, so this array holds 101 entries, indexes 0 to 100.
    ''' </summary>
    Dim Pitchers(0 To 100) As Short
    ''' <summary>
    ''' Holds 21 entries, indexes 0 to 20.
    ''' </summary>
    Dim Rotation(0 To 20) As Short
    ''' <summary>
    ''' Sized by PlayerLast, so it has PlayerLast + 1 slots starting at index 0.
    ''' </summary>
    Dim PlayerList(0 To PlayerLast) As String

    ''' <summary>
    ''' InitializeComponent must run first so the control fields below are set before any code uses
    ''' them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form's Dispose still runs even if disposing the
        ' components throws.
        Try
            ' When disposing is False the call comes from finalization, so the component container
            ' is left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets event handlers bind to these controls through Handles clauses.
    ''' </summary>
    Friend WithEvents btnRot4 As System.Windows.Forms.Button
    Friend WithEvents btnRot3 As System.Windows.Forms.Button
    Friend WithEvents btnRot2 As System.Windows.Forms.Button
    Friend WithEvents tbBtnExit As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbTxtTeamName As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents tbCboTeams As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents tbTxtInfo As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents lstStats As System.Windows.Forms.ListBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents lblRatings2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnCreateRotation As System.Windows.Forms.Button
    Friend WithEvents btnReliefLng3 As System.Windows.Forms.Button
    Friend WithEvents btnReliefLng4 As System.Windows.Forms.Button
    Friend WithEvents lblLong3 As System.Windows.Forms.Label
    Friend WithEvents lblLong4 As System.Windows.Forms.Label
    Friend WithEvents lblLRLng3 As System.Windows.Forms.Label
    Friend WithEvents lblLRLng4 As System.Windows.Forms.Label
    Friend WithEvents lblRatLng3 As System.Windows.Forms.Label
    Friend WithEvents lblRatLng4 As System.Windows.Forms.Label
    Friend WithEvents tbBtnDisplayRotation As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents AutoCreateRotationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CreateRotationForAllTeamsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tbBtnDisplayPlayer As System.Windows.Forms.ToolStripButton

End Class
