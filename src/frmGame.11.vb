' Copies the game's live state from form fields, arrays and controls into existing nodes under
' STATSDATA in the xmlStats document, then calls stuff.SaveStats. SaveSettings is the only method.
' It writes one node per scalar setting and per base-runner slot. It flattens the longer arrays
' (scorers, pitch counts, bench, bullpen, per-team counters, inning scores) into strings where
' every value is followed by "~". Every target node must already exist, because the code sets text
' and attributes on each lookup result without checking it for Nothing.
Imports VB = Microsoft.VisualBasic
Imports System.Net.Sockets
Imports System.Xml


Partial Public Class frmGame
    Inherits System.Windows.Forms.Form

#Region "Declares"

#End Region

#Region "Settings and Defaults"

    ''' <summary>
    ''' Each value is written by looking up its node by absolute path and overwriting InnerText or
    ''' an attribute. Nothing is added or removed, so the XML shape is fixed by whatever created the
    ''' document.
    ''' </summary>
    Sub SaveSettings()

        Dim ShadowScorersStr As String = ""
        ' When StatsLastRecord is below 1 the routine returns before touching xmlStats, so
        ' SaveStats is not called either.
        If StatsLastRecord < 1 Then Exit Sub

        Dim setNode As XmlElement
        ' SelectSingleNode returns an XmlNode. Assigning it to an XmlElement variable is needed
        ' for SetAttribute and only works if the node at this path is an element.
        setNode = xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/WEATHER")

        setNode.SetAttribute("TEMP", WeatherTemp.Trim)
        setNode.SetAttribute("gtTemp", GameTimeTemp.Trim)
        setNode.SetAttribute("WIND", WeatherWind.Trim)
        setNode.SetAttribute("gtWind", GameTimeWind.Trim)
        setNode.SetAttribute("PRECIP", WeatherPrecip.Trim)
        setNode.SetAttribute("TURF", WeatherTurf.Trim)
        setNode.SetAttribute("gameEnd", GameEnd.Trim)

        ' This path has no leading slash. Evaluated against the document itself it still resolves
        ' to the same STATSDATA child, so the result matches the absolute paths used elsewhere.
        setNode = xmlStats.SelectSingleNode("STATSDATA/SETTINGSDATA/INNING")
        setNode.InnerText = Inning.ToString.Trim

        setNode = xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/POSSESSION")
        setNode.InnerText = Possession.Trim

        setNode = xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/CBS")
        setNode.InnerText = CBS.ToString.Trim

        setNode = xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/OUTS")
        setNode.InnerText = Outs.ToString.Trim

        setNode = xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/SHADOWOUTS")
        setNode.InnerText = ShadowOuts.ToString.Trim

        setNode = xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/BATTERV")
        setNode.InnerText = BatterV.ToString.Trim

        setNode = xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/BATTERH")
        setNode.InnerText = BatterH.ToString.Trim

        setNode = xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/PLAYBYPLAY")
        setNode.InnerText = PlayByPlay.Trim

        setNode = xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/CHAT")
        ' Chat, HostIs and RemoteIs are stored as-is, unlike the neighbouring values, which are
        ' trimmed first.
        setNode.InnerText = Chat

        setNode = xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/HOSTIS")
        setNode.InnerText = HostIs

        setNode = xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/REMOTEIS")
        setNode.InnerText = RemoteIs

        setNode = xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/DEFENDER")
        setNode.InnerText = Defender.ToString.Trim

        ' The batting side is identified by comparing Possession with the visitor scoreboard
        ' label. When they match, the visitor batter at index BatterV and the home lineup's slot
        ' 10 are saved as batter and pitcher. Otherwise the home batter at BatterH and the
        ' visitor's slot 10 are saved. The BATS and THR attributes come from Batting and Throwing
        ' in both cases.
        If Possession.Trim = lblScoreBoardV.Text.Trim Then
            setNode = xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/BATTER")
            setNode.InnerText = VLineup(BatterV).ToString
            setNode.SetAttribute("BATS", Batting.Trim)

            setNode = xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/PITCHER")
            setNode.InnerText = HLineup(10).ToString
            setNode.SetAttribute("THR", Throwing.Trim)

        Else
            setNode = xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/BATTER")
            setNode.InnerText = HLineup(BatterH).ToString
            setNode.SetAttribute("BATS", Batting.Trim)

            setNode = xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/PITCHER")
            setNode.InnerText = VLineup(10).ToString
            setNode.SetAttribute("THR", Throwing.Trim)

        End If
        setNode = xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/THEGUYWHOWONMATCH")
        setNode.InnerText = TheGuyWhoWonMatch.ToString.Trim

        setNode = xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/RESULTNUMBER")
        setNode.InnerText = ResultNumber.ToString.Trim

        ' The four runner-style arrays (Runners, PitcherRunners, ErrorRunners, ShadowRunners,
        ' ShadowRunners2) each get indices 0 through 3 written to separately named nodes.
        setNode = xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/RUNNERS0")
        setNode.InnerText = CStr(Runners(0))

        setNode = xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/RUNNERS1")
        setNode.InnerText = CStr(Runners(1))

        setNode = xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/RUNNERS2")
        setNode.InnerText = CStr(Runners(2))

        setNode = xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/RUNNERS3")
        setNode.InnerText = CStr(Runners(3))

        setNode = xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/PITCHERRUNNERS0")
        setNode.InnerText = CStr(PitcherRunners(0))

        setNode = xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/PITCHERRUNNERS1")
        setNode.InnerText = CStr(PitcherRunners(1))

        setNode = xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/PITCHERRUNNERS2")
        setNode.InnerText = CStr(PitcherRunners(2))

        setNode = xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/PITCHERRUNNERS3")
        setNode.InnerText = CStr(PitcherRunners(3))

        setNode = xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/ERRORRUNNERS0")
        setNode.InnerText = CStr(ErrorRunners(0))

        setNode = xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/ERRORRUNNERS1")
        setNode.InnerText = CStr(ErrorRunners(1))

        setNode = xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/ERRORRUNNERS2")
        setNode.InnerText = CStr(ErrorRunners(2))

        setNode = xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/ERRORRUNNERS3")
        setNode.InnerText = CStr(ErrorRunners(3))



        setNode = xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/SHADOWRUNNERS0")
        setNode.InnerText = CStr(ShadowRunners(0))

        setNode = xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/SHADOWRUNNERS1")
        setNode.InnerText = CStr(ShadowRunners(1))

        setNode = xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/SHADOWRUNNERS2")
        setNode.InnerText = CStr(ShadowRunners(2))

        setNode = xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/SHADOWRUNNERS3")
        setNode.InnerText = CStr(ShadowRunners(3))

        setNode = xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/SHADOWRUNNERS2-0")
        setNode.InnerText = CStr(ShadowRunners2(0))

        setNode = xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/SHADOWRUNNERS2-1")
        setNode.InnerText = CStr(ShadowRunners2(1))

        setNode = xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/SHADOWRUNNERS2-2")
        setNode.InnerText = CStr(ShadowRunners2(2))

        setNode = xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/SHADOWRUNNERS2-3")
        setNode.InnerText = CStr(ShadowRunners2(3))

        ' Indices 0 through 50 give 51 values, each followed by "~", so the string ends in "~".
        ' For example, values 0, 7 and 0 alone would give "0~7~0~". Splitting on "~" produces one
        ' extra empty entry at the end.
        For i As Short = 0 To 50
            ShadowScorersStr += ShadowScorers(i).ToString & "~"
        Next

        setNode = xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/SHADOWSCORERS")
        setNode.InnerText = ShadowScorersStr

        setNode = xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/FATIGUEV")
        setNode.InnerText = CStr(FatigueV)

        setNode = xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/FATIGUEH")
        setNode.InnerText = CStr(FatigueH)

        setNode = xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/PITCHESV")
        ' Element 0 of VPitches is overwritten with the visitor pitcher progress bar's Maximum
        ' before the four elements 0 through 3 are joined. The same is done for HPitches just
        ' below, using the home bar.
        VPitches(0) = prgPitcherV.Maximum.ToString
        setNode.InnerText = VPitches(0).ToString & "~" & VPitches(1).ToString & "~" & VPitches(2).ToString & "~" & VPitches(3).ToString & "~"

        setNode = xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/PITCHESH")
        HPitches(0) = prgPitcherH.Maximum.ToString
        setNode.InnerText = HPitches(0).ToString & "~" & HPitches(1).ToString & "~" & HPitches(2).ToString & "~" & HPitches(3).ToString & "~"

        Dim VBenchStr As String = ""
        ' Bench and bullpen arrays are each serialized over indices 0 through 100, giving 101
        ' "~"-terminated entries per list, and are stored after all four strings are built.
        For i As Short = 0 To 100
            VBenchStr += VBench(i).ToString & "~"
        Next
        Dim VBullpenStr As String = ""
        For i As Short = 0 To 100
            VBullpenStr += VBullpen(i).ToString & "~"
        Next
        Dim HBenchStr As String = ""
        For i As Short = 0 To 100
            HBenchStr += HBench(i).ToString & "~"
        Next
        Dim HBullpenStr As String = ""
        For i As Short = 0 To 100
            HBullpenStr += HBullpen(i).ToString & "~"
        Next
        setNode = xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/VBENCH")
        setNode.InnerText = VBenchStr

        setNode = xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/VBULLPEN")
        setNode.InnerText = VBullpenStr

        setNode = xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/HBENCH")
        setNode.InnerText = HBenchStr

        setNode = xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/HBULLPEN")
        setNode.InnerText = HBullpenStr

        Dim HitsWalksErrorsHBPStr As String = ""
        ' Row 1 of HitsWalksErrorsHBP is written to the V node and row 2 to the H node. Each row
        ' contributes columns 0 through 4, five values.
        For i As Short = 0 To 4
            HitsWalksErrorsHBPStr += HitsWalksErrorsHBP(1, i).ToString & "~"
        Next
        setNode = xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/HITSWALKSERRORSHBPV")
        setNode.InnerText = HitsWalksErrorsHBPStr

        HitsWalksErrorsHBPStr = ""
        For i As Short = 0 To 4
            HitsWalksErrorsHBPStr += HitsWalksErrorsHBP(2, i).ToString & "~"
        Next
        setNode = xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/HITSWALKSERRORSHBPH")
        setNode.InnerText = HitsWalksErrorsHBPStr

        ' The outer loop builds the visitor line (i = 1) and then the home line (i = 2). Each line
        ' has 51 inning slots, 0 through 50. Slots up to the current Inning hold the score, and
        ' later slots hold " ~" so the slot count stays fixed.
        Dim tmpScore As String
        For i As Short = 1 To 2
            tmpScore = ""
            For j As Short = 0 To 50
                If j <= Inning Then
                    If i = 1 Then
                        tmpScore += Score(i, j).ToString & "~"
                    Else
                        ' The home ninth is shown as "X" only when Inning is 9, the home label
                        ' outscores the visitor label, and the stored home ninth score is 0. For
                        ' example, home 4 and visitor 3 with Score(2, 9) = 0 writes "X~" in slot
                        ' 9. Val reads the leading number in each label's text.
                        If j = 9 And Inning = 9 And Val(lblScoreHT.Text) > Val(lblScoreVT.Text) And Score(i, j) = 0 Then
                            tmpScore += "X~"
                        Else
                            tmpScore += Score(i, j).ToString & "~"
                        End If
                    End If
                Else
                    tmpScore += " ~"
                End If
            Next
            If i = 1 Then
                setNode = xmlStats.SelectSingleNode("/STATSDATA/SCORE/VIS")
                setNode.InnerText = tmpScore
            Else
                setNode = xmlStats.SelectSingleNode("/STATSDATA/SCORE/HOM")
                setNode.InnerText = tmpScore
            End If

        Next

        ' Called last, after every node in SETTINGSDATA and SCORE has been updated, so it works
        ' from the complete current state.
        stuff.SaveStats()
    End Sub

#End Region

End Class
