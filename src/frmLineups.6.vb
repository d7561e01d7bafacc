Partial Public Class frmLineups
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The tooltip of List1 is the ListBox1 row (stats and positions) of the player under the mouse.
    ''' </summary>
    Private Sub List1_MouseMove(sender As Object, e As MouseEventArgs) Handles List1.MouseMove
        Dim i As Integer = List1.IndexFromPoint(e.Location)

        If i < 0 Or i >= ListBox1.Items.Count Then Exit Sub
        If ToolTip1.GetToolTip(List1) <> ListBox1.Items(i).ToString Then ToolTip1.SetToolTip(List1, ListBox1.Items(i).ToString)
    End Sub

    ''' <summary>
    ''' The tooltip of the team label names the lineup being edited, the dressed count and the DH.
    ''' </summary>
    Private Sub lblVisitor_MouseMove(sender As Object, e As MouseEventArgs) Handles lblVisitor.MouseMove
        Dim s As String = lblVisitor.Text & " - lineup: " & txtVLineupName.Text & ", dressed " & Dressed & IIf(chkUseDH.Checked, ", DH", "")

        If ToolTip1.GetToolTip(lblVisitor) <> s Then ToolTip1.SetToolTip(lblVisitor, s)
    End Sub

End Class
