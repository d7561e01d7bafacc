Partial Public Class frmDraft
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The tooltip of List1 is the ListBox1 row (stats) of the player under the mouse.
    ''' </summary>
    Private Sub List1_MouseMove(sender As Object, e As MouseEventArgs) Handles List1.MouseMove
        Dim i As Integer = List1.IndexFromPoint(e.Location)

        If i < 0 Or i >= ListBox1.Items.Count Then Exit Sub
        If ToolTip1.GetToolTip(List1) <> ListBox1.Items(i).ToString Then ToolTip1.SetToolTip(List1, ListBox1.Items(i).ToString)
    End Sub

    ''' <summary>
    ''' The tooltip of List2 is the ListBox2 row (stats and positions) of the player under the mouse.
    ''' </summary>
    Private Sub List2_MouseMove(sender As Object, e As MouseEventArgs) Handles List2.MouseMove
        Dim i As Integer = List2.IndexFromPoint(e.Location)

        If i < 0 Or i >= ListBox2.Items.Count Then Exit Sub
        If ToolTip1.GetToolTip(List2) <> ListBox2.Items(i).ToString Then ToolTip1.SetToolTip(List2, ListBox2.Items(i).ToString)
    End Sub

End Class
