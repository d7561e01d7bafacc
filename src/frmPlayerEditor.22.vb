Partial Public Class frmPlayerEditor
    Inherits System.Windows.Forms.Form

    Private Sub CreateNewToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CreateNewToolStripMenuItem.Click
        CreateNewLeague()
    End Sub

    ''' <summary>
    ''' The current player's edits are saved before the modal display dialog opens, and the Using
    ''' block disposes the dialog once it closes.
    ''' </summary>
    Private Sub tbBtnDisplayPlayer_Click(sender As System.Object, e As System.EventArgs) Handles tbBtnDisplayPlayer.Click
        SavePlayer(False)
        Using f As New frmDisplayPlayer
            f.ShowDialog()
        End Using
    End Sub
End Class
