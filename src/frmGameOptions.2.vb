' Partial form that builds its designer controls when constructed, releases them on dispose, and
' holds arrays of shorts plus a player name list.
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Imports Microsoft.VisualBasic.FileIO
Partial Public Class frmGameOptions
    Inherits System.Windows.Forms.Form

    Dim Pitchers(2, 20) As Short
    Dim PlayerCount(2, 4) As Short
    Dim ListRosters(2, 100) As Short
    ''' <summary>
    ''' VB upper bounds are inclusive, so this holds [Global].PlayerLast + 1 names, indexed 0 to
    ''' PlayerLast.
    ''' </summary>
    Dim PlayerList([Global].PlayerLast) As String
    Dim TurnOffChecked As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs in Finally so base disposal happens even if components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer

End Class
