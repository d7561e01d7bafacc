Partial Public Class frmPBP
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the designer-created components; Dispose releases them before the base form is
    ''' disposed.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Dim ctrFade As Integer
    Dim insertPos As Integer

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base form dispose even if releasing the components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
