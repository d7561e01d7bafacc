Public Class frmActivate

    ''' <summary>
    ''' Hands the code to the licence server (stubs/ActivationServer.vb). A refused code leaves the
    ''' dialog open with the reason; the user file's registration and My.Settings are not touched
    ''' here in either case.
    ''' </summary>
    Private Sub btnActivate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnActivate.Click
        If ActivationServer.TryActivate(txtActivationCode.Text.Trim) Then
            Me.Close()
        Else
            lblMessage.Text = "The activation code was not accepted."
        End If
    End Sub

End Class
