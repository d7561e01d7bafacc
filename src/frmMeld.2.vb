' Both the exit toolbar button and the exit menu item save the meld file, then close the form.
Partial Public Class frmMeld
    Inherits System.Windows.Forms.Form

    Private Sub tbBtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbBtnExit.Click, ExitToolStripMenuItem.Click
        SaveMeldFile()
        Me.Close()
    End Sub
End Class
