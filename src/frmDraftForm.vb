' Routes two menu clicks on the draft form to an export call and an import call.
Option Explicit On


Partial Public Class frmDraft
    Inherits System.Windows.Forms.Form

    Private Sub mnuExportRoster_Click(sender As Object, e As EventArgs) Handles mnuExportRoster.Click
        ' Exports for whatever TeamCurrentRecord holds when the menu is clicked.
        ExportAll(TeamCurrentRecord)
    End Sub

    Private Sub mnuImportAll_Click(sender As Object, e As EventArgs) Handles mnuImportAll.Click
        ImportAll(0)
    End Sub

End Class
