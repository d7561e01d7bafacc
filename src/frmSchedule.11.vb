Partial Public Class frmSchedule
    Inherits System.Windows.Forms.Form

    Private Sub OrganizeSeriesDiv(ByRef dayOffset As Short, ByVal seriesLength As Short, ByVal startDay As Short, ByVal vis As Short, ByVal hom As Short)
        OrganizeSeries(seriesLength, startDay, vis, hom)
    End Sub

    Private Sub OrganizeSeriesCnf(ByRef dayOffset As Short, ByVal seriesLength As Short, ByVal startDay As Short, ByVal vis As Short, ByVal hom As Short)
        OrganizeSeries(seriesLength, startDay, vis, hom)
    End Sub

    Private Sub OrganizeSeriesNon(ByRef dayOffset As Short, ByVal seriesLength As Short, ByVal startDay As Short, ByVal vis As Short, ByVal hom As Short)
        OrganizeSeries(seriesLength, startDay, vis, hom)
    End Sub

    ''' <summary>
    ''' Places a series of seriesLength games, vis @ hom, into tmpCalendar on the first run of days
    ''' from startDay on where neither team plays yet. A series that fits nowhere is counted in
    ''' dCarry.
    ''' </summary>
    Private Sub OrganizeSeries(ByVal seriesLength As Short, ByVal startDay As Short, ByVal vis As Short, ByVal hom As Short)
        Dim d, m, s As Short

        If seriesLength < 1 Or vis = 0 Or hom = 0 Or vis = hom Then Exit Sub
        If Trim2(TeamInitials(vis)) = "" Or Trim2(TeamInitials(hom)) = "" Then Exit Sub
        If startDay < 1 Then startDay = 1

        For d = startDay To 366 - seriesLength
            If FindConflict3(0, seriesLength, vis, hom, d, tmpCalendar) > 0 Then
                For m = 0 To seriesLength - 1
                    s = FindConflict3(1, seriesLength, vis, hom, d + m, tmpCalendar)
                    tmpCalendar(d + m, s, 0) = vis
                    tmpCalendar(d + m, s, 1) = hom
                Next
                Exit Sub
            End If
        Next
        dCarry += 1
    End Sub

    ''' <summary>
    ''' Writes the built days of tmpCalendar into the schedule, row 1 on the start day
    ''' (txtGenSchedStartDate), in the same form ImportSchedule writes games. The caller saves.
    ''' </summary>
    Private Sub ScheduleDates2()
        Dim r, s, day, jump, first As Short
        Dim dropped As Short = 0

        jump = Val(txtGenSchedStartDate.Text)
        first = 0

        For r = 1 To 365
            For s = 1 To 50
                If tmpCalendar(r, s, 0) <> 0 And tmpCalendar(r, s, 1) <> 0 Then
                    day = jump + r - 1
                    If day > 365 Then
                        dropped += 1
                    Else
                        If first = 0 Then first = day
                        AddGame(day, tmpCalendar(r, s, 0), tmpCalendar(r, s, 1), "0")
                    End If
                End If
            Next
        Next

        If first <> 0 Then
            xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/FIRSTGAME").InnerText = first.ToString
        End If

        If dropped > 0 Or dCarry > 0 Then
            MsgBox(dCarry.ToString & " series found no free days and " & dropped.ToString & " games fell after the last day of the season; they were left out.")
        End If
        dCarry = 0
    End Sub

    ''' <summary>
    ''' Appends GAME vis @ hom to TODAY[d] of the schedule in use, as ImportSchedule writes it:
    ''' NUM = its place, PLAY = 1, empty lineups and the game code (021 for a repeat of the
    ''' matchup that day). Returns False when the day already holds 50 games.
    ''' </summary>
    Private Function AddGame(ByVal d As Short, ByVal vis As Short, ByVal hom As Short, ByVal dayNight As String) As Boolean
        Dim dayNode, gameNode As XmlElement
        Dim thisDate As Date
        Dim LeagueGame As String
        Dim vLineup As String = ""
        Dim n As Short

        dayNode = xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & d & "]")
        n = dayNode.SelectNodes("GAME").Count + 1
        If n > 50 Then Return False

        For i As Short = 0 To 20
            vLineup += "0~"
        Next
        thisDate = CDate(dayNode.GetAttribute("THISDATE"))
        LeagueGame = LeagueInitials & "-" & thisDate.Year.ToString & Format(thisDate.Month, "00") & Format(thisDate.Day, "00") & Format(vis, "00") & Format(hom, "00")
        If dayNode.SelectSingleNode("GAME[.='" & LeagueGame & "011']") Is Nothing Then
            LeagueGame = LeagueGame & "011"
        Else
            LeagueGame = LeagueGame & "021"
        End If

        gameNode = xmlBB.CreateElement("GAME")
        dayNode.AppendChild(gameNode)
        gameNode.SetAttribute("NUM", n.ToString)
        gameNode.SetAttribute("VIS", vis.ToString)
        gameNode.SetAttribute("HOM", hom.ToString)
        gameNode.SetAttribute("PLAY", "1")
        gameNode.SetAttribute("DAYNIGHT", dayNight)
        gameNode.SetAttribute("vLineup", vLineup)
        gameNode.SetAttribute("hLineup", vLineup)
        gameNode.InnerText = LeagueGame
        Return True
    End Function

    ''' <summary>
    ''' GAME index (0-based, the row's Tag less 1) of the game selected in lstSched2, or -1 when
    ''' none is selected.
    ''' </summary>
    Private Function FindSelectedGame() As Short
        If lstSched2.SelectedIndices.Count = 0 Then
            tbTxtInfo.Text = "Select a game, first"
            Return -1
        End If
        Return lstSched2.Items(lstSched2.SelectedIndices(0)).Tag - 1
    End Function

End Class
