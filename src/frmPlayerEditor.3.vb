' Closes the form when either the Exit menu item or the Exit toolbar button is clicked.
Partial Public Class frmPlayerEditor
    Inherits System.Windows.Forms.Form

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click, tbBtnExit.Click
        Close()
    End Sub
End Class
