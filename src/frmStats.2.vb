Partial Public Class frmStats
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Dim CSSFile As String = Application.StartupPath & "\BBStyleSheetStats.CSS"
    ''' <summary>
    ''' VB array bounds are upper indices, so this holds 101 entries, 0 through 100.
    ''' </summary>
    Dim PitcherList(100) As Short
    Dim NetFileID As String = ""
    Dim SchedStorage(50) As String
    Dim SchedSetRange(2) As Integer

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
            ' Runs even if disposing components throws, so base cleanup is never skipped.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
