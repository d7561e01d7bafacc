' Decides where a visitor/home pairing can go in a table of game slots, clears the schedule on
' request, and keeps a proposed games-per-team total current. FindConflict4 scans a 2-D slot
' table. FindConflict3 scans one day of a 3-D table and, when x is 0, also asks FindConflict3b to
' check the following days of a series. All three numeric handlers compute the same total, so a
' change to the formula must be made in all three.
Partial Public Class frmSchedule
    Inherits Form

    ''' <summary>
    ''' Rows 1 to 50 are scanned and row 0 is never read. Returns -1 if either team already sits in
    ''' any row, otherwise the first row with both columns 0, or 0 when no row is free.
    ''' </summary>
    Private Function FindConflict4(ByVal vis As Short, ByVal hom As Short, ByVal tmp(,) As Short) As Short
        Dim i As Short

        For i = 1 To 50
            If tmp(i, 0) = vis Or tmp(i, 1) = vis Or tmp(i, 0) = hom Or tmp(i, 1) = hom Then Return -1
        Next

        For i = 1 To 50
            If tmp(i, 0) = 0 And tmp(i, 1) = 0 Then Return i
        Next

        Return 0

    End Function

    ''' <summary>
    ''' When x is 0, a free row k is returned only if FindConflict3b finds neither team on days d
    ''' through d+seriesLength-1. If that check fails, the result is 0 rather than -1. For example,
    ''' with x=0, seriesLength=3 and d=10, days 10, 11 and 12 are checked, so day 10 is scanned
    ''' twice.
    ''' </summary>
    Private Function FindConflict3(ByVal x As Short, ByVal seriesLength As Short, ByVal vis As Short, ByVal hom As Short, ByVal d As Short, ByVal tmp(,,) As Short) As Short
        Dim j, k As Short
        k = 0
        For j = 1 To 50
            If tmp(d, j, 0) = vis Or tmp(d, j, 1) = vis Or tmp(d, j, 0) = hom Or tmp(d, j, 1) = hom Then Return -1
        Next

        For j = 1 To 50
            If tmp(d, j, 0) = 0 And tmp(d, j, 1) = 0 Then
                k = j
                Exit For
            End If
        Next

        If k > 0 Then
            Select Case x
                Case Is = 0
                    If FindConflict3b(seriesLength, vis, hom, d, tmp) = 0 Then
                        Return k
                    End If
                Case Else
                    Return k
            End Select
        End If

        Return 0

    End Function

    ''' <summary>
    ''' Returns -1 at the first day and row holding either team, otherwise 0. A seriesLength of 0 or
    ''' less skips the loop and returns 0. The first index of tmp must reach d+seriesLength-1.
    ''' </summary>
    Private Function FindConflict3b(ByVal seriesLength As Short, ByVal vis As Short, ByVal hom As Short, ByVal d As Short, ByVal tmp(,,) As Short) As Short
        Dim j, k As Short

        Dim Ret As Short = 0

        For k = 0 To seriesLength - 1
            For j = 1 To 50
                If tmp(d + k, j, 0) = vis Or tmp(d + k, j, 1) = vis Or tmp(d + k, j, 0) = hom Or tmp(d + k, j, 1) = hom Then Return -1
            Next j
        Next k


        Return 0

    End Function

    Private Sub btnDeleteSchedule_Click(sender As Object, e As EventArgs) Handles btnDeleteSchedule.Click
        Dim response As DialogResult

        ' Clearing is refused while SchedString is "SCHEDDATAB".
        If SchedString = "SCHEDDATAB" Then
            MsgBox("This option is only availabe for the ""Original"" schedule.")
            Exit Sub
        End If

        response = MsgBox("Do you want to delete all games on the schedule?", vbYesNo, "Clear Schedule")
        If response = vbYes Then
            ' The file is saved straight after clearing, so the stored schedule matches what is in
            ' memory.
            ClearEntireSchedule()
            SaveBBFile(xmlBB, BBFile)
        End If

    End Sub

    Private Sub numGmsDiv_ValueChanged(sender As Object, e As EventArgs) Handles numGmsDiv.ValueChanged
        ' League 1 takes precedence if both boxes are checked. For example, with CDTtotal(1,1)=5
        ' and numGmsDiv=4, the division term is 4*(5-1)=16; the conference and non-conference
        ' terms are added to that.
        If chkLeague1.Checked = True Then
            txtProposedGames.Text = ((numGmsDiv.Value * (CDTtotal(1, 1) - 1)) + (numGmsConf.Value * (CDTtotal(1, 2) + CDTtotal(1, 3) + CDTtotal(1, 4))) + (numGmsNonConf.Value * (CDTtotal(2, 1) + CDTtotal(2, 2) + CDTtotal(2, 3) + CDTtotal(2, 4)))).ToString
        ElseIf chkLeague2.Checked = True Then
            txtProposedGames.Text = ((numGmsDiv.Value * (CDTtotal(2, 1) - 1)) + (numGmsConf.Value * (CDTtotal(2, 2) + CDTtotal(2, 3) + CDTtotal(2, 4))) + (numGmsNonConf.Value * (CDTtotal(1, 1) + CDTtotal(1, 2) + CDTtotal(1, 3) + CDTtotal(1, 4)))).ToString
        Else
            txtProposedGames.Text = "0"
        End If
    End Sub

    ''' <summary>
    ''' Uses the same formula as numGmsDiv_ValueChanged, so the total updates whichever count
    ''' changes.
    ''' </summary>
    Private Sub numGmsNonConf_ValueChanged(sender As Object, e As EventArgs) Handles numGmsNonConf.ValueChanged
        If chkLeague1.Checked = True Then
            txtProposedGames.Text = ((numGmsDiv.Value * (CDTtotal(1, 1) - 1)) + (numGmsConf.Value * (CDTtotal(1, 2) + CDTtotal(1, 3) + CDTtotal(1, 4))) + (numGmsNonConf.Value * (CDTtotal(2, 1) + CDTtotal(2, 2) + CDTtotal(2, 3) + CDTtotal(2, 4)))).ToString
        ElseIf chkLeague2.Checked = True Then
            txtProposedGames.Text = ((numGmsDiv.Value * (CDTtotal(2, 1) - 1)) + (numGmsConf.Value * (CDTtotal(2, 2) + CDTtotal(2, 3) + CDTtotal(2, 4))) + (numGmsNonConf.Value * (CDTtotal(1, 1) + CDTtotal(1, 2) + CDTtotal(1, 3) + CDTtotal(1, 4)))).ToString
        Else
            txtProposedGames.Text = "0"
        End If
    End Sub

    ''' <summary>
    ''' Uses the same formula again; it must stay identical to the other two handlers.
    ''' </summary>
    Private Sub numGmsConf_ValueChanged(sender As Object, e As EventArgs) Handles numGmsConf.ValueChanged
        If chkLeague1.Checked = True Then
            txtProposedGames.Text = ((numGmsDiv.Value * (CDTtotal(1, 1) - 1)) + (numGmsConf.Value * (CDTtotal(1, 2) + CDTtotal(1, 3) + CDTtotal(1, 4))) + (numGmsNonConf.Value * (CDTtotal(2, 1) + CDTtotal(2, 2) + CDTtotal(2, 3) + CDTtotal(2, 4)))).ToString
        ElseIf chkLeague2.Checked = True Then
            txtProposedGames.Text = ((numGmsDiv.Value * (CDTtotal(2, 1) - 1)) + (numGmsConf.Value * (CDTtotal(2, 2) + CDTtotal(2, 3) + CDTtotal(2, 4))) + (numGmsNonConf.Value * (CDTtotal(1, 1) + CDTtotal(1, 2) + CDTtotal(1, 3) + CDTtotal(1, 4)))).ToString
        Else
            txtProposedGames.Text = "0"
        End If
    End Sub
End Class
