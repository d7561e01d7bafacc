' Derives a league fence factor from stadium fence data and handles the generate button.
' SetFncPwrEffect sums a per-segment wall adjustment over counted teams in xmlBB, averages it into
' LgFenceFactor, then sets FncPwrEffect rows 0 to 10, column 1, to one fixed value. The button
' calculates, generates, then saves xmlBB to BBFile.
Imports BrileNex.stuff

Partial Public Class frmPlayerEditor
    Inherits System.Windows.Forms.Form

#Region "Master Player Editor"

    Private Sub SetFncPwrEffect()

        Dim BallParkHR_Adjustment As Integer
        Dim Teams_Owned As Short
        Dim WallSegments(15) As Short
        Dim ParkX(15) As Short
        Dim ParkWall(15) As Short
        Dim a, c As Short

        For c = 1 To 80

            ' Only slots with both initials and a name are counted.
            If TeamInitials(c) <> "" And TeamNames(c) <> "" Then

                Teams_Owned += 1

                For a = 1 To 15
                    WallSegments(a) = 1
                Next

                For a = 1 To 15

                    ' A non-positive fence distance aborts the routine, leaving LgFenceFactor and
                    ' FncPwrEffect unchanged.
                    If Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & c & "]/STADIUM/DIMENSIONS[" & a & "]").InnerText.Trim) <= 0 Then
                        MsgBox(TeamNames(c) & " does not have ballpark fences set yet. Exiting routine.")
                        Cursor = Cursors.Default
                        Exit Sub
                    End If

                    ParkX(a) = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & c & "]/STADIUM/DIMENSIONS[" & a & "]").InnerText.Trim)
                    ParkWall(a) = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & c & "]/STADIUM/DIMENSIONS[" & a & "]").Attributes("height").InnerText.Trim)

                    ' Each segment adds 20 minus distance plus height minus 1, so distance 18 with
                    ' height 3 adds 4.
                    BallParkHR_Adjustment += (20 - Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & c & "]/STADIUM/DIMENSIONS[" & a & "]").InnerText.Trim) + Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & c & "]/STADIUM/DIMENSIONS[" & a & "]").Attributes("height").InnerText.Trim) - 1) * WallSegments(a)

                Next

            End If

        Next

        ' With no counted teams the old factor stays; a total of 600 over two teams gives 100.
        If Teams_Owned > 0 Then LgFenceFactor = (BallParkHR_Adjustment / Teams_Owned) / 300 * 100
        LgFenceFactor = CSng(LgFenceFactor)

        For a = 0 To 10
            FncPwrEffect(a, 1) = CSng(87.05)
        Next

    End Sub

    Private Sub btnGenerate_Click(sender As Object, e As EventArgs) Handles btnGenerate.Click

        Call CalculateBatter()
        Call GenerateBatter()
        Call SaveBBFile(xmlBB, BBFile)

    End Sub

#End Region

End Class
