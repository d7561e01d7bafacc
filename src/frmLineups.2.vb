' Shows a lineup form's exit handling and its field diagram. Exit from the menu or toolbar asks
' for confirmation while the team is unsaved. ShowField reads the shared Lineup array and writes
' names to the position labels.
Partial Public Class frmLineups
    Inherits System.Windows.Forms.Form

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click, tbBtnExit.Click
        If Not TeamSaved Then
            Dim res As Integer
            res = MsgBox("Exit without saving?", MsgBoxStyle.YesNo)
            ' A return value of 7 is MsgBoxResult.No, so the form stays open.
            If res = 7 Then
                Return
            End If
        End If

        Me.Close()
    End Sub


    Private Sub ShowField()
        Dim FullName As String = ""
        Dim pos As Short
        Dim player As Short

        ' Clearing first keeps no stale names at positions the current lineup leaves unassigned.
        lblPos2.Text = ""
        lblPos3.Text = ""
        lblPos4.Text = ""
        lblPos5.Text = ""
        lblPos6.Text = ""
        lblPos7.Text = ""
        lblPos8.Text = ""
        lblPos9.Text = ""

        For i As Short = 1 To 9
            player = Lineup(i)
            ' Each batting slot's position sits ten entries later, e.g. the player in Lineup(3)
            ' plays Lineup(13).
            pos = Lineup(i + 10)
            If pos <> 0 Then
                FullName = ExtractLastName(player) & " " & FindPos(player, pos.ToString)
                ' Only positions 2 to 9 have labels, so any other value is not shown.
                If pos = 2 Then lblPos2.Text = FullName
                If pos = 3 Then lblPos3.Text = FullName
                If pos = 4 Then lblPos4.Text = FullName
                If pos = 5 Then lblPos5.Text = FullName
                If pos = 6 Then lblPos6.Text = FullName
                If pos = 7 Then lblPos7.Text = FullName
                If pos = 8 Then lblPos8.Text = FullName
                If pos = 9 Then lblPos9.Text = FullName

            End If
        Next

    End Sub


End Class
