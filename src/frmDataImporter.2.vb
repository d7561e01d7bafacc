' Wires the form's toolbar and menu commands: exiting closes the SSNum file and then the form, and
' opening calls OpenCSVUniversal.
Imports VB = Microsoft.VisualBasic

Partial Public Class frmDataImporter
    Inherits System.Windows.Forms.Form

    Private Sub tbBtnExit_Click(sender As System.Object, e As System.EventArgs) Handles tbBtnExit.Click, ExitToolStripMenuItem.Click
        ' The file is closed before Me.Close, so both the toolbar button and the Exit menu item
        ' release it.
        FileClose(SSNum)
        Me.Close()
    End Sub

    Private Sub tbBtnOpen_Click(sender As System.Object, e As System.EventArgs) Handles tbBtnOpen.Click
        OpenCSVUniversal()
    End Sub
End Class
