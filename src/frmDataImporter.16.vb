' Handles the tbBtnRegular toolbar click by passing each click straight to the form's
' RegularImport routine.
Imports BrileNex.CommonFunctions
Imports BrileNex.DAL.BBContext
Imports BrileNex.DAL.DAO
Imports BrileNex.PublicEnums
Imports BrileNex.DAL.DTO

Partial Public Class frmDataImporter
    Inherits Form

#Region "Event Handlers"

    Private Sub tbBtnRegular_Click(sender As Object, e As EventArgs) Handles tbBtnRegular.Click
        ' The sender and event arguments are ignored, and nothing is passed on.
        RegularImport()
    End Sub


#End Region


End Class
