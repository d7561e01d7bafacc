Partial Public Class frmCoach
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sizes CoachStats and fills its league half (first index 0) from BASELINES/LGBASELINE, then
    ''' works out the league's innings per start for GeneratePitcher.
    ''' </summary>
    Private Sub LgTotals()
        ReDim CoachStats(1, 5, 2, 7, 10, 2)
        FillCoachStats(0, xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/BASELINES/LGBASELINE").InnerText.Trim)

        ' Starters only: more than half of the games are starts, the same test as GeneratePitcher.
        Dim starts As Single = 0
        Dim innings As Single = 0
        For Each xnode As Xml.XmlElement In xmlBB.SelectNodes("/LEAGUEDATA/PLAYERDATA/PLAYER/STATS")
            If Val(xnode.GetAttribute("GS")) > Val(xnode.GetAttribute("G")) - Val(xnode.GetAttribute("GS")) Then
                starts += Val(xnode.GetAttribute("GS"))
                innings += Val(xnode.GetAttribute("IP"))
            End If
        Next
        If starts > 0 Then LgIPperStart = innings / starts Else LgIPperStart = 6
    End Sub

    ''' <summary>
    ''' Reads a baseline string (LGBASELINE or TMBASELINE) into CoachStats(t, ...). The fields are
    ''' stored action, outs, inning, runners, score (the order frmDataImporter writes); a field the
    ''' string does not hold counts as 0.
    ''' </summary>
    Private Sub FillCoachStats(ByVal t As Short, ByVal baseline As String)
        Dim fields() As String = baseline.Split("~"c)
        Dim k As Integer = 0
        For a As Short = 0 To 5
            For o As Short = 0 To 2
                For inn As Short = 0 To 2
                    For r As Short = 0 To 7
                        For s As Short = 0 To 10
                            If k < fields.Length Then
                                CoachStats(t, a, o, r, s, inn) = Val(fields(k))
                            Else
                                CoachStats(t, a, o, r, s, inn) = 0
                            End If
                            k += 1
                        Next s
                    Next r
                Next inn
            Next o
        Next a
    End Sub

    ''' <summary>
    ''' Fills the Pitching tab for team x: STARTER fields 1-5, CLOSER fields 1-3, the team and
    ''' league IBB lists (runners 000,100,010,001,110,101,011,111) and the rotation length.
    ''' </summary>
    Private Sub ShowPitching(ByVal x As Short)
        Dim xmlE As Xml.XmlElement

        xmlE = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/COACH/PITCHING/STARTER")
        numPullStarterPitches.Value = Val(TildaParser(xmlE.InnerText.Trim, 0, 1))
        numPullStarterRuns.Value = Val(TildaParser(xmlE.InnerText.Trim, 0, 2))
        chkPullStarter9th.Checked = (Val(TildaParser(xmlE.InnerText.Trim, 0, 3)) = 1)
        chkPullStarterIgnoreNoHitter.Checked = (Val(TildaParser(xmlE.InnerText.Trim, 0, 4)) = 1)
        chkPullStarterIgnoreShutout.Checked = (Val(TildaParser(xmlE.InnerText.Trim, 0, 5)) = 1)

        xmlE = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/COACH/PITCHING/CLOSER")
        rdoCloser9Inning.Checked = (Val(TildaParser(xmlE.InnerText.Trim, 0, 1)) = 1)
        rdoCloserAny.Checked = (Val(TildaParser(xmlE.InnerText.Trim, 0, 2)) = 1)
        rdoCloserAnySituation.Checked = (Val(TildaParser(xmlE.InnerText.Trim, 0, 3)) = 1)

        xmlE = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/COACH/PITCHING/IBB")
        trkIBB000.Value = Val(TildaParser(xmlE.InnerText.Trim, 0, 0))
        trkIBB100.Value = Val(TildaParser(xmlE.InnerText.Trim, 0, 1))
        trkIBB010.Value = Val(TildaParser(xmlE.InnerText.Trim, 0, 2))
        trkIBB001.Value = Val(TildaParser(xmlE.InnerText.Trim, 0, 3))
        trkIBB110.Value = Val(TildaParser(xmlE.InnerText.Trim, 0, 4))
        trkIBB101.Value = Val(TildaParser(xmlE.InnerText.Trim, 0, 5))
        trkIBB011.Value = Val(TildaParser(xmlE.InnerText.Trim, 0, 6))
        trkIBB111.Value = Val(TildaParser(xmlE.InnerText.Trim, 0, 7))

        xmlE = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/BASELINES/PITCHING/IBB")
        txtLgIBB000.Text = TildaParser(xmlE.InnerText.Trim, 0, 0)
        txtLgIBB100.Text = TildaParser(xmlE.InnerText.Trim, 0, 1)
        txtLgIBB010.Text = TildaParser(xmlE.InnerText.Trim, 0, 2)
        txtLgIBB001.Text = TildaParser(xmlE.InnerText.Trim, 0, 3)
        txtLgIBB110.Text = TildaParser(xmlE.InnerText.Trim, 0, 4)
        txtLgIBB101.Text = TildaParser(xmlE.InnerText.Trim, 0, 5)
        txtLgIBB011.Text = TildaParser(xmlE.InnerText.Trim, 0, 6)
        txtLgIBB111.Text = TildaParser(xmlE.InnerText.Trim, 0, 7)

        xmlE = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/ROTATION")
        numStartingPitchersInRotation.Value = Val(xmlE.GetAttribute("days"))
    End Sub

    ''' <summary>
    ''' Returns the "~"-terminated list CC with field index set to value, adding "0" fields when the
    ''' list is shorter.
    ''' </summary>
    Private Function SetTildaField(ByVal CC As String, ByVal index As Short, ByVal value As String) As String
        Dim fields As New List(Of String)(CC.Split("~"c))
        If fields(fields.Count - 1) = "" Then fields.RemoveAt(fields.Count - 1)
        Do While fields.Count <= index
            fields.Add("0")
        Loop
        fields(index) = value
        Return String.Join("~", fields) & "~"
    End Function

    ''' <summary>
    ''' Writes the league value shown in box into field index of the baseline at path (memory only).
    ''' </summary>
    Private Sub SaveLeagueField(ByVal path As String, ByVal index As Short, ByVal box As TextBox)
        Dim xmlE As Xml.XmlElement = xmlBB.SelectSingleNode(path)
        xmlE.InnerText = SetTildaField(xmlE.InnerText.Trim, index, Val(box.Text).ToString)
    End Sub

    Private Sub SaveBuntLeague(ByVal sitRun As Short)
        SaveLeagueField("/LEAGUEDATA/LEAGUE/BASELINES/BUNT/SIT100", sitRun, txtLgBnt100)
        SaveLeagueField("/LEAGUEDATA/LEAGUE/BASELINES/BUNT/SIT010", sitRun, txtLgBnt010)
        SaveLeagueField("/LEAGUEDATA/LEAGUE/BASELINES/BUNT/SIT001", sitRun, txtLgBnt001)
        SaveLeagueField("/LEAGUEDATA/LEAGUE/BASELINES/BUNT/SIT110", sitRun, txtLgBnt110)
        SaveLeagueField("/LEAGUEDATA/LEAGUE/BASELINES/BUNT/SIT101", sitRun, txtLgBnt101)
        SaveLeagueField("/LEAGUEDATA/LEAGUE/BASELINES/BUNT/SIT011", sitRun, txtLgBnt011)
        SaveLeagueField("/LEAGUEDATA/LEAGUE/BASELINES/BUNT/SIT111", sitRun, txtLgBnt111)
    End Sub

    Private Sub SaveHitRunLeague(ByVal situation As Short)
        SaveLeagueField("/LEAGUEDATA/LEAGUE/BASELINES/HITRUN/SIT100", situation, txtLgHR100)
        SaveLeagueField("/LEAGUEDATA/LEAGUE/BASELINES/HITRUN/SIT010", situation, txtLgHR010)
        SaveLeagueField("/LEAGUEDATA/LEAGUE/BASELINES/HITRUN/SIT110", situation, txtLgHR110)
        SaveLeagueField("/LEAGUEDATA/LEAGUE/BASELINES/HITRUN/SIT101", situation, txtLgHR101)
    End Sub

    Private Sub SaveStealLeague(ByVal situation As Short)
        SaveLeagueField("/LEAGUEDATA/LEAGUE/BASELINES/STEAL/SIT100", situation, txtLgStl100)
        SaveLeagueField("/LEAGUEDATA/LEAGUE/BASELINES/STEAL/SIT010", situation, txtLgStl010)
        SaveLeagueField("/LEAGUEDATA/LEAGUE/BASELINES/STEAL/SIT110", situation, txtLgStl110)
        SaveLeagueField("/LEAGUEDATA/LEAGUE/BASELINES/STEAL/SIT101", situation, txtLgStl101)
    End Sub

    Private Sub SaveDefenseLeague(ByVal situation As Short)
        SaveLeagueField("/LEAGUEDATA/LEAGUE/BASELINES/DEFENSE/IN001", situation, txtLgInf001)
        SaveLeagueField("/LEAGUEDATA/LEAGUE/BASELINES/DEFENSE/IN101", situation, txtLgInf101)
        SaveLeagueField("/LEAGUEDATA/LEAGUE/BASELINES/DEFENSE/IN011", situation, txtLgInf011)
        SaveLeagueField("/LEAGUEDATA/LEAGUE/BASELINES/DEFENSE/IN111", situation, txtLgInf111)
    End Sub

    ''' <summary>
    ''' Builds the computer manager of team x from its own totals (COACH/TMBASELINE) against the
    ''' league totals: pitching (rotation, starter, closer, IBB) and running. Memory only.
    ''' </summary>
    Private Sub GenerateCoach(ByVal x As Short)
        tbTxtInfo.Text = TeamInitials(x)
        FillCoachStats(1, xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/COACH/TMBASELINE").InnerText.Trim)
        GeneratePitcher(x)
        GenerateRun(x)
        ProgressBar1.Value = 0
    End Sub

End Class
