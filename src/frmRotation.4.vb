Partial Public Class frmRotation
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The tooltip of List1 is the lstStats row (name and stats) of the pitcher under the mouse.
    ''' </summary>
    Private Sub List1_MouseMove(sender As Object, e As MouseEventArgs) Handles List1.MouseMove
        Dim i As Integer = List1.IndexFromPoint(e.Location)

        If i < 0 Or i >= lstStats.Items.Count Then Exit Sub
        If ToolTip1.GetToolTip(List1) <> lstStats.Items(i).ToString Then ToolTip1.SetToolTip(List1, lstStats.Items(i).ToString)
    End Sub

End Class
