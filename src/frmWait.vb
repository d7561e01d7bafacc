''' <summary>
''' Shows a waiting form; once loaded, its timer adds a dot to the label each tick and resets the
''' text to "Drawing" every sixth tick.
''' </summary>
Public Class frmWait

    Dim tmr As Int16

    Private Sub frmWait_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        System.Windows.Forms.Application.DoEvents()
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        tmr += 1
        Label1.Text &= "."
        If tmr > 5 Then
            tmr = 0
            Label1.Text = "Drawing"
        End If

    End Sub
End Class
