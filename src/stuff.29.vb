' Builds HTML hitting-statistics pages from the league XML document xmlBB and shows them in a
' WebBrowser. SpecStatsHTMLHit puts the qualifying batters of every team flagged in Tm into one
' sortable table, reading counting stats from GetStat. SpecStatsHTMLHitActual gives each flagged
' team its own table, followed by a page break, and reads its stats from GetStatActual. Both pick
' players the same way: chk2 chooses between stat records carrying the team's initials and the
' team's roster slots, and FindPos with chk filters them. Each builds the page as head, table and
' closing strings, copies it to tb, writes it to tmp.htm in the startup folder and points wb at
' that file.
Option Strict Off
Option Explicit On
Imports System.Xml

Partial Module stuff

    ''' <summary>
    ''' Writes one combined table for all teams whose Tm flag (1 to 80) is True. chk shows players
    ''' for whom FindPos(id, "1") is nonzero, chk2 switches both player selection and the stat array
    ''' to the team-record source, and chk3 applies a minimum on plate-appearance events. pb tracks
    ''' the team index and is reset to 0 at the end.
    ''' </summary>
    Public Sub SpecStatsHTMLHit(ByVal pb As ToolStripProgressBar, ByVal tb As TextBox, ByVal wb As WebBrowser, ByVal chk As CheckBox, ByVal chk2 As CheckBox, ByVal chk3 As CheckBox, ByVal Tm() As Boolean)


        Dim tls4, tls1, tls2 As String
        Dim k, CurrentTeam As Short
        Dim eElement As XmlElement
        Dim p2 As Single
        Dim LastYearID As Short
        Dim JustPitcher As Boolean
        Dim tt2 As String
        Dim stp As String = ""
        Dim tt As String = ""
        Dim tfile As Short
        Dim iTmYr(), iTmYr2() As Integer
        Dim iTm() As Integer
        Dim iTm1() As Integer
        Dim iTm1Actual() As Integer
        Dim iTmRec() As Integer
        Dim iTmRec2() As Integer
        Dim RecInt As Integer
        Dim LastPlay As Short
        Dim AtBats As Integer
        Dim Avg As Single
        Dim PA As Integer
        Dim ar() As Integer


        tt2 = ""
        ReDim iTmYr(50)
        ReDim iTmYr2(50)
        JustPitcher = False
        tfile = FreeFile()
        ' ReDim 400 gives slots 0 to 400, 401 in all, which matches the 401 elements Array.Copy
        ' moves below. Most columns add slot n to slot n+100, so both halves must fit in the
        ' array.
        ReDim iTm(400)
        ReDim iTm1Actual(400)
        ReDim iTm1(400)
        ReDim iTmRec(400)
        ReDim iTmRec2(400)
        PA = 0
        Avg = 0
        RecInt = 0
        ' ar(team) holds the per-team base for the chk3 minimum and is indexed 1 to 80 like Tm.
        ReDim ar(80)
        LastPlay = 0

        GetStat(True, TeamCurrentRecord, iTmRec, iTmRec2, "")

        ' The page head uses the league name attribute and the season text as its title. The
        ' stylesheet and sorttable.js are linked by relative path, so they resolve against the
        ' folder tmp.htm is written to, and class='sortable' on the table is the hook for that
        ' script.
        tls1 = "<HTML>" & vbCrLf _
            & "<TITLE>" & xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE").Attributes("name").InnerText.Trim() & " " & xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim() & "</TITLE>" & vbCrLf _
            & "<HEAD><link rel=" & Chr(34) & "stylesheet" & Chr(34) & " title=" & Chr(34) & "4SS BB StyleSheet" & Chr(34) _
                & " type=" & Chr(34) & "text/css" & Chr(34) & " href=" & Chr(34) & "BBStyleSheetStats.CSS" & Chr(34) & ">" & vbCrLf _
            & "<script src='sorttable.js'></script></HEAD>" & vbCrLf

        tls2 = "</BODY>" & vbCrLf & "</HTML>" & vbCrLf

        ' XPath positions are 1-based, so TEAM[CurrentTeam] is the CurrentTeam-th TEAM element.
        ' TildaParser takes field 71 of that team's STATS text, the same index the player G column
        ' reads. Val turns a non-numeric result into 0, which drops the chk3 minimum for that team
        ' to 0.
        For CurrentTeam = 1 To 80
            Application.DoEvents()
            eElement = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/TEAMDATA/TEAM[" & CurrentTeam & "]/STATS")
            ar(CurrentTeam) = Val(TildaParser(eElement.InnerText.Trim(), 400, 71))
        Next


        tls1 = tls1 & "<BODY>"

        tls4 = tt & "<H4>" & xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE").Attributes("name").InnerText.Trim()
        tls4 = tls4 & " " & xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim() & " Hitting</H4>" & vbCrLf
        tls4 = tls4 & "<p>" & vbCrLf

        ' The progress bar is only ever set to team numbers up to 80, so it never reaches this
        ' maximum of 200.
        pb.Maximum = 200


        tls4 = tls4 & "<table class='sortable' width='95%'>" & vbCrLf
        tls4 = tls4 & "<thead>" & vbCrLf

        tls4 = tls4 & "<tr>" & vbCrLf

        ' Header order must match the order of the TD cells each row appends below, because
        ' sorting and reading both go by column position. The table has 25 headers.
        tls4 = tls4 & Th("Player", 3, 0)
        tls4 = tls4 & Th("Team", 0, 0)
        tls4 = tls4 & Th("G", 0, 0)
        tls4 = tls4 & Th("GS", 0, 0)
        tls4 = tls4 & Th("AB", 0, 0)

        tls4 = tls4 & Th("R", 0, 0)
        tls4 = tls4 & Th("H", 0, 0)
        tls4 = tls4 & Th("TB", 0, 0)
        tls4 = tls4 & Th("DO", 0, 0)
        tls4 = tls4 & Th("TR", 0, 0)
        tls4 = tls4 & Th("HR", 0, 0)

        tls4 = tls4 & Th("RBI", 0, 0)
        tls4 = tls4 & Th("BB", 0, 0)
        tls4 = tls4 & Th("IBB", 0, 0)
        tls4 = tls4 & Th("SO", 0, 0)
        tls4 = tls4 & Th("HBP", 0, 0)
        tls4 = tls4 & Th("SH", 0, 0)
        tls4 = tls4 & Th("SF", 0, 0)
        tls4 = tls4 & Th("GDP", 0, 0)
        tls4 = tls4 & Th("SB", 0, 0)
        tls4 = tls4 & Th("CS", 0, 0)

        tls4 = tls4 & Th("Avg", 0, 0)
        tls4 = tls4 & Th("OBP", 0, 0)
        tls4 = tls4 & Th("SLG", 0, 0)
        tls4 = tls4 & Th("OPS", 0, 0)


        tls4 = tls4 & "</tr>" & vbCrLf
        tls4 = tls4 & "</thead>" & vbCrLf

        ' With chk2 checked, k walks every player record up to PlayerLast. Otherwise it walks the
        ' 80 roster slots of the team.
        If chk2.Checked = True Then
            LastPlay = PlayerLast
        Else
            LastPlay = 80
        End If

        For CurrentTeam = 1 To 80
            pb.Value = CurrentTeam
            If Tm(CurrentTeam) = True Then


                For k = 1 To LastPlay

                    Application.DoEvents()
                    If chk2.Checked = True Then
                        ' A player belongs to the team here only if his STATS[k] record has a
                        ' child element named by the team's initials. LastYearID = 0 marks "skip
                        ' this k".
                        eElement = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & k & "]/" & TeamInitials(CurrentTeam))
                        If Not eElement Is Nothing Then
                            LastYearID = k
                        Else
                            LastYearID = 0
                        End If
                    Else
                        ' The roster slot text is a player id. Val of an empty or non-numeric slot
                        ' gives 0, and that slot is then skipped.
                        LastYearID = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CurrentTeam & "]/PLAYERS/PLAYER[" & k & "]").InnerText.Trim())
                    End If


                    If LastYearID <> 0 Then

                        stp = ExtractLastName(LastYearID)

                        ' GetStat fills two arrays for this player and team. The one copied into
                        ' iTm1 decides what every column shows.
                        GetStat(False, LastYearID, iTm, iTm1Actual, TeamInitials(CurrentTeam))

                        ' iTm1Actual pairs with choosing players by team stat record (chk2), and
                        ' iTm pairs with the roster path. Copying into iTm1 lets all the cell
                        ' formulas read a single array.
                        If chk2.Checked = True Then
                            Array.Copy(iTm1Actual, iTm1, 401)
                        Else
                            Array.Copy(iTm, iTm1, 401)
                        End If

                        ' There are three tests. The first is that slot 40 plus slot 140 is
                        ' nonzero; that sum is the OBP denominator below, so this also keeps it
                        ' off zero. The second is that FindPos is 0, or chk is checked. The third
                        ' is that chk3 is off, or the twelve summed event slots reach 3.1 times
                        ' ar(team); for example, ar = 162 gives a minimum of 502.2.
                        If ((iTm1(40) + iTm1(140) <> 0) And ((FindPos(LastYearID, "1") = 0) Or ((FindPos(LastYearID, "1") <> 0) And (chk.Checked = True)))) AndAlso ((chk3.Checked = False) Or ((chk3.Checked = True) And ((iTm1(80) + iTm1(180) + iTm1(44) + iTm1(144) + iTm1(30) + iTm1(130) + iTm1(45) + iTm1(145) + iTm1(36) + iTm1(136) + iTm1(60) + iTm1(160)) >= (ar(CurrentTeam) * 3.1)))) Then
                            ' multiply by 3 to avoid players who didn't have enough ab to qualify for a title since it was done on a game by game basis

                            tls4 = tls4 & "  <TR>"

                            ' The name cell reads "Last, F": Mid takes only the first character of
                            ' the first-name attribute.
                            tls4 = tls4 & TdLeft(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & LastYearID & "]").Attributes("last").InnerText.Trim() _
                                & ", " & Mid(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & LastYearID & "]").Attributes("first").InnerText.Trim(), 1, 1), 3, 0, "left")

                            tls4 = tls4 & "<TD>" _
                                & TeamInitials(CurrentTeam) & "</TD>"


                            ' G (slot 71) and GS (slot 72) are single slots with no +100 half
                            ' added.
                            tls4 = tls4 & "<TD>" _
                                & iTm1(71).ToString() _
                                & "</TD>"

                            tls4 = tls4 & "<TD>" _
                                & iTm1(72).ToString() _
                                & "</TD>"

                            ' AB is slot 40 less slots 44 (BB), 45 (HBP), 60 (SF) and 36 (SH),
                            ' with the same done for the +100 half. For example, 600 - 50 - 5 - 5
                            ' - 5 gives 535.
                            tls4 = tls4 & "<TD>" _
                                & (iTm1(40) - iTm1(44) - iTm1(45) - iTm1(60) - iTm1(36) + iTm1(140) - iTm1(144) - iTm1(145) - iTm1(160) - iTm1(136)).ToString() & "</TD>"

                            ' R reads slot 31 alone.
                            tls4 = tls4 & "<TD>" _
                                & iTm1(31).ToString() _
                                & "</TD>"

                            ' H adds four slot groups in each half: 11 to 19, then 23/25/27/28/29,
                            ' 37 to 39 and 47 to 49. The last three groups are the same ones the
                            ' DO, TR and HR columns read.
                            tls4 = tls4 & "<TD>" _
                                & (iTm1(11) + iTm1(12) + iTm1(13) + iTm1(14) + iTm1(15) + iTm1(16) + iTm1(17) + iTm1(18) + iTm1(19) + iTm1(23) + iTm1(25) + iTm1(27) + iTm1(28) + iTm1(29) + iTm1(37) + iTm1(38) + iTm1(39) + iTm1(47) + iTm1(48) + iTm1(49) _
                                + iTm1(111) + iTm1(112) + iTm1(113) + iTm1(114) + iTm1(115) + iTm1(116) + iTm1(117) + iTm1(118) + iTm1(119) + iTm1(123) + iTm1(125) + iTm1(127) + iTm1(128) + iTm1(129) + iTm1(137) + iTm1(138) + iTm1(139) + iTm1(147) + iTm1(148) + iTm1(149)).ToString() _
                                    & "</TD>"

                            ' TB weights those same four groups by 1, 2, 3 and 4. For example, 100
                            ' in the first group with 30 DO, 3 TR and 20 HR gives H = 153 and TB =
                            ' 100 + 60 + 9 + 80 = 249.
                            tls4 = tls4 & "<TD>" _
                                    & (iTm1(11) + iTm1(12) + iTm1(13) + iTm1(14) + iTm1(15) + iTm1(16) + iTm1(17) + iTm1(18) + iTm1(19) + iTm1(23) * 2 + iTm1(25) * 2 + iTm1(27) * 2 + iTm1(28) * 2 + iTm1(29) * 2 + iTm1(37) * 3 + iTm1(38) * 3 + iTm1(39) * 3 + iTm1(47) * 4 + iTm1(48) * 4 + iTm1(49) * 4 _
                                    + iTm1(111) + iTm1(112) + iTm1(113) + iTm1(114) + iTm1(115) + iTm1(116) + iTm1(117) + iTm1(118) + iTm1(119) + iTm1(123) * 2 + iTm1(125) * 2 + iTm1(127) * 2 + iTm1(128) * 2 + iTm1(129) * 2 + iTm1(137) * 3 + iTm1(138) * 3 + iTm1(139) * 3 + iTm1(147) * 4 + iTm1(148) * 4 + iTm1(149) * 4) _
                                    & "</TD>"

                            tls4 = tls4 & "<TD>" _
                                    & (iTm1(23) + iTm1(25) + iTm1(27) + iTm1(28) + iTm1(29) + iTm1(123) + iTm1(125) + iTm1(127) + iTm1(128) + iTm1(129)).ToString() _
                                    & "</TD>"

                            tls4 = tls4 & "<TD>" _
                                        & (iTm1(37) + iTm1(38) + iTm1(39) + iTm1(137) + iTm1(138) + iTm1(139)).ToString() _
                                        & "</TD>"

                            tls4 = tls4 & "<TD>" _
                                       & (iTm1(47) + iTm1(48) + iTm1(49) + iTm1(147) + iTm1(148) + iTm1(149)).ToString() _
                                       & "</TD>"

                            ' The following counting columns each add slot n and slot n+100: RBI
                            ' 50, BB 44, IBB 30, SO 43, HBP 45, SH 36, SF 60 and GDP 61.
                            tls4 = tls4 & "<TD>" _
                                    & (iTm1(50) + iTm1(150)).ToString() _
                                    & "</TD>"

                            tls4 = tls4 & "<TD>" _
                                    & (iTm1(44) + iTm1(144)).ToString() _
                                    & "</TD>"

                            tls4 = tls4 & "<TD>" _
                                    & (iTm1(30) + iTm1(130)).ToString() _
                                    & "</TD>"

                            tls4 = tls4 & "<TD>" _
                                    & (iTm1(43) + iTm1(143)).ToString() _
                                    & "</TD>"

                            tls4 = tls4 & "<TD>" _
                                        & (iTm1(45) + iTm1(145)).ToString() _
                                        & "</TD>"

                            tls4 = tls4 & "<TD>" _
                                    & (iTm1(36) + iTm1(136)).ToString() _
                                    & "</TD>"

                            tls4 = tls4 & "<TD>" _
                                        & (iTm1(60) + iTm1(160)).ToString() _
                                        & "</TD>"

                            tls4 = tls4 & "<TD>" _
                                        & (iTm1(61) + iTm1(161)).ToString() _
                                        & "</TD>"

                            ' SB adds slots 26 and 32 from the first half only, and CS reads slot
                            ' 34 alone, so neither includes the +100 half.
                            tls4 = tls4 & "<TD>" _
                                        & (iTm1(26) + iTm1(32)).ToString() _
                                        & "</TD>"

                            tls4 = tls4 & "<TD>" _
                                       & iTm1(34).ToString() _
                                       & "</TD>"

                            ' AtBats repeats the AB cell's formula so it can guard the Avg and SLG
                            ' divisions.
                            AtBats = iTm1(40) - iTm1(44) - iTm1(45) - iTm1(60) - iTm1(36) + iTm1(140) - iTm1(144) - iTm1(145) - iTm1(160) - iTm1(136)
                            ' IIf evaluates both of its arguments, so the division still runs when
                            ' AtBats is 0. Integer / gives a Double, so the result is NaN or
                            ' infinity rather than an exception, and IIf then returns 0, shown as
                            ' ".000". Format(".000") drops the leading zero; for example, 160 /
                            ' 535 shows ".299".
                            tls4 = tls4 & "<TD>" _
                                            & Format(IIf(AtBats = 0, 0, (iTm1(11) + iTm1(12) + iTm1(13) + iTm1(14) + iTm1(15) + iTm1(16) + iTm1(17) + iTm1(18) + iTm1(19) + iTm1(23) + iTm1(25) + iTm1(27) + iTm1(28) + iTm1(29) + iTm1(37) + iTm1(38) + iTm1(39) + iTm1(47) + iTm1(48) + iTm1(49) _
                                            + iTm1(111) + iTm1(112) + iTm1(113) + iTm1(114) + iTm1(115) + iTm1(116) + iTm1(117) + iTm1(118) + iTm1(119) + iTm1(123) + iTm1(125) + iTm1(127) + iTm1(128) + iTm1(129) + iTm1(137) + iTm1(138) + iTm1(139) + iTm1(147) + iTm1(148) + iTm1(149)) / (iTm1(40) - iTm1(44) - iTm1(45) - iTm1(60) - iTm1(36) + iTm1(140) - iTm1(144) - iTm1(145) - iTm1(160) - iTm1(136))), ".000") _
                                            & "</TD>"

                            ' OBP is (BB + HBP + H) divided by slot 40 plus slot 140, which the
                            ' qualification test keeps nonzero. For example, (50 + 5 + 160) / 600
                            ' shows ".358".
                            tls4 = tls4 & "<TD>" _
                                        & Format((iTm1(44) + iTm1(144) + iTm1(45) + iTm1(145) + iTm1(11) + iTm1(12) + iTm1(13) + iTm1(14) + iTm1(15) + iTm1(16) + iTm1(17) + iTm1(18) + iTm1(19) + iTm1(23) + iTm1(25) + iTm1(27) + iTm1(28) + iTm1(29) + iTm1(37) + iTm1(38) + iTm1(39) + iTm1(47) + iTm1(48) + iTm1(49) _
                                        + iTm1(111) + iTm1(112) + iTm1(113) + iTm1(114) + iTm1(115) + iTm1(116) + iTm1(117) + iTm1(118) + iTm1(119) + iTm1(123) + iTm1(125) + iTm1(127) + iTm1(128) + iTm1(129) + iTm1(137) + iTm1(138) + iTm1(139) + iTm1(147) + iTm1(148) + iTm1(149)) / (iTm1(40) + iTm1(140)), ".000") _
                                        & "</TD>"


                            ' SLG is TB divided by the same AB, with the same IIf guard. For
                            ' example, 249 / 535 shows ".465".
                            tls4 = tls4 & "<TD>" _
                                        & Format(IIf(AtBats = 0, 0, (iTm1(11) + iTm1(12) + iTm1(13) + iTm1(14) + iTm1(15) + iTm1(16) + iTm1(17) + iTm1(18) + iTm1(19) + iTm1(23) * 2 + iTm1(25) * 2 + iTm1(27) * 2 + iTm1(28) * 2 + iTm1(29) * 2 + iTm1(37) * 3 + iTm1(38) * 3 + iTm1(39) * 3 + iTm1(47) * 4 + iTm1(48) * 4 + iTm1(49) * 4 _
                                        + iTm1(111) + iTm1(112) + iTm1(113) + iTm1(114) + iTm1(115) + iTm1(116) + iTm1(117) + iTm1(118) + iTm1(119) + iTm1(123) * 2 + iTm1(125) * 2 + iTm1(127) * 2 + iTm1(128) * 2 + iTm1(129) * 2 + iTm1(137) * 3 + iTm1(138) * 3 + iTm1(139) * 3 + iTm1(147) * 4 + iTm1(148) * 4 + iTm1(149) * 4) / (iTm1(40) - iTm1(44) - iTm1(45) - iTm1(60) - iTm1(36) + iTm1(140) - iTm1(144) - iTm1(145) - iTm1(160) - iTm1(136))), ".000") _
                                        & "</TD>"

                            ' OPS is rebuilt as OBP plus SLG in a Single rather than reusing the
                            ' cells above. For example, 0.35833 + 0.46542 shows ".824".
                            p2 = (iTm1(44) + iTm1(144) + iTm1(45) + iTm1(145) + iTm1(11) + iTm1(12) + iTm1(13) + iTm1(14) + iTm1(15) + iTm1(16) + iTm1(17) + iTm1(18) + iTm1(19) + iTm1(23) + iTm1(25) + iTm1(27) + iTm1(28) + iTm1(29) + iTm1(37) + iTm1(38) + iTm1(39) + iTm1(47) + iTm1(48) + iTm1(49) _
                                        + iTm1(111) + iTm1(112) + iTm1(113) + iTm1(114) + iTm1(115) + iTm1(116) + iTm1(117) + iTm1(118) + iTm1(119) + iTm1(123) + iTm1(125) + iTm1(127) + iTm1(128) + iTm1(129) + iTm1(137) + iTm1(138) + iTm1(139) + iTm1(147) + iTm1(148) + iTm1(149)) / (iTm1(40) + iTm1(140))

                            p2 = p2 + IIf(AtBats = 0, 0, (iTm1(11) + iTm1(12) + iTm1(13) + iTm1(14) + iTm1(15) + iTm1(16) + iTm1(17) + iTm1(18) + iTm1(19) + iTm1(23) * 2 + iTm1(25) * 2 + iTm1(27) * 2 + iTm1(28) * 2 + iTm1(29) * 2 + iTm1(37) * 3 + iTm1(38) * 3 + iTm1(39) * 3 + iTm1(47) * 4 + iTm1(48) * 4 + iTm1(49) * 4 _
                                        + iTm1(111) + iTm1(112) + iTm1(113) + iTm1(114) + iTm1(115) + iTm1(116) + iTm1(117) + iTm1(118) + iTm1(119) + iTm1(123) * 2 + iTm1(125) * 2 + iTm1(127) * 2 + iTm1(128) * 2 + iTm1(129) * 2 + iTm1(137) * 3 + iTm1(138) * 3 + iTm1(139) * 3 + iTm1(147) * 4 + iTm1(148) * 4 + iTm1(149) * 4) / (iTm1(40) - iTm1(44) - iTm1(45) - iTm1(60) - iTm1(36) + iTm1(140) - iTm1(144) - iTm1(145) - iTm1(160) - iTm1(136)))

                            tls4 = tls4 & "<TD>" _
                                        & Format(p2, ".000") _
                                        & "</TD>"

                            tls4 = tls4 & "  </TR>" & vbCrLf

                        End If  'qualified

                    End If
                Next 'LastPlay
            End If
        Next 'team

        ' The footer row holds one blank cell from TdCHighlightB. It sits in tfoot, apart from the
        ' body rows that a sort reorders.
        tls4 = tls4 & " <tfoot class='BIG'>"
        tls4 = tls4 & "  <tr>"
        tls4 = tls4 & TdCHighlightB("&nbsp;", "highlightgray", 27)
        tls4 = tls4 & "  </tr>" & vbCrLf
        tls4 = tls4 & " </tfoot>"

        tls4 = tls4 & "</table>" & vbCrLf

        ' The page is the head plus BODY (tls1), the title and table (tls4), and the closing tags
        ' (tls2).
        tb.Text = tls1 & vbCrLf & vbCrLf & tls4 & vbCrLf & tls2 & vbCrLf


        ' k counts write attempts, and -1 signals success. The Catch leaves k unchanged, so the
        ' loop tries again. After 11 failed attempts it stops without showing the page. FileClose
        ' comes first so a handle left open by a failed attempt is released before reopening.
        k = 0
        Do
            k = k + 1
            Try
                FileClose(tfile)
                FileOpen(tfile, Application.StartupPath & "\tmp.htm", OpenMode.Output, OpenAccess.Write)
                Print(tfile, tb.Text)
                FileClose(tfile)
                wb.Navigate(Application.StartupPath & "\tmp.htm")
                wb.BringToFront()
                k = -1
            Catch ex As Exception
                k = k
            End Try
        Loop Until k = -1 Or k > 10
        ' Resets the progress bar once the page is shown or the attempts run out.
        pb.Value = 0
    End Sub

    ''' <summary>
    ''' Same selection and output as SpecStatsHTMLHit, but stats come from GetStatActual, with
    ''' LeftRight passed through. Each flagged team gets its own heading, table, footer and page
    ''' break, and the table has no GS column.
    ''' </summary>
    Public Sub SpecStatsHTMLHitActual(ByVal pb As ToolStripProgressBar, ByVal tb As TextBox, ByVal wb As WebBrowser, ByVal chk As CheckBox, ByVal chk2 As CheckBox, ByVal chk3 As CheckBox, ByVal Tm() As Boolean, ByVal LeftRight As String)


        Dim tls4, tls1, tls2 As String
        Dim k, CurrentTeam As Short
        Dim eElement As XmlElement
        Dim p2 As Single
        Dim LastYearID As Short
        Dim JustPitcher As Boolean
        Dim tt2 As String
        Dim stp As String = ""
        Dim tt As String = ""
        Dim tfile As Short
        Dim iTmYr(), iTmYr2() As Integer
        Dim iTm1() As Integer
        Dim iTm1Actual() As Integer
        Dim iTm2() As Integer
        Dim iTmRec() As Integer
        Dim iTmRec2() As Integer
        Dim RecInt As Integer
        Dim LastPlay As Integer
        Dim Avg As Single
        Dim PA As Integer
        Dim ar() As Integer


        tt2 = ""
        ReDim iTmYr(50)
        ReDim iTmYr2(50)
        JustPitcher = False
        tfile = FreeFile()
        ' These arrays have slots 0 to 80, 81 in all, which matches the 81 elements copied from
        ' iTm1 below.
        ReDim iTm1(80)
        ReDim iTm2(80)
        ReDim iTm1Actual(80)
        ReDim iTmRec(80)
        ReDim iTmRec2(80)
        PA = 0
        Avg = 0
        RecInt = 0
        LastPlay = 0
        ReDim ar(80)

        ' The title here is "Actual Hitting" plus the season, not the league name. The head links
        ' are the same as in the combined report.
        tls1 = "<HTML>" & vbCrLf _
            & "<TITLE>Actual Hitting " & " " & xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim() & "</TITLE>" & vbCrLf _
            & "<HEAD><link rel=" & Chr(34) & "stylesheet" & Chr(34) & " title=" & Chr(34) & "4SS BB StyleSheet" & Chr(34) _
                & " type=" & Chr(34) & "text/css" & Chr(34) & " href=" & Chr(34) & "BBStyleSheetStats.CSS" & Chr(34) & ">" & vbCrLf _
            & "<script src='sorttable.js'></script></HEAD>" & vbCrLf

        tls2 = "</BODY>" & vbCrLf & "</HTML>" & vbCrLf


        tls1 = tls1 & "<BODY>"

        tls4 = tt & "<H4>" & xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE").Attributes("name").InnerText.Trim()
        tls4 = tls4 & " " & xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim() & " Hitting</H4>" & vbCrLf
        tls4 = tls4 & "<p>" & vbCrLf


        If chk2.Checked = True Then
            LastPlay = PlayerLast
        Else
            LastPlay = 80
        End If

        ' Everything from the team-name line to the page-break paragraph repeats for each flagged
        ' team, so tls4 gathers one complete table per team.
        For CurrentTeam = 1 To 80
            pb.Value = CurrentTeam
            If Tm(CurrentTeam) = True Then

                tls4 = tls4 & TeamNames(CurrentTeam) & "<br>"

                ' The maximum is set again for every flagged team; the value still only runs to
                ' 80.
                pb.Maximum = 200

                tls4 = tls4 & "<table class='sortable' width='95%'>" & vbCrLf
                tls4 = tls4 & "<thead>" & vbCrLf

                tls4 = tls4 & "<tr>" & vbCrLf

                ' The 24 headers here match the 24 cells of each row below.
                tls4 = tls4 & Th("Player", 3, 0)
                tls4 = tls4 & Th("Team", 0, 0)
                tls4 = tls4 & Th("G", 0, 0)
                tls4 = tls4 & Th("AB", 0, 0)

                tls4 = tls4 & Th("R", 0, 0)
                tls4 = tls4 & Th("H", 0, 0)
                tls4 = tls4 & Th("TB", 0, 0)
                tls4 = tls4 & Th("DO", 0, 0)
                tls4 = tls4 & Th("TR", 0, 0)
                tls4 = tls4 & Th("HR", 0, 0)

                tls4 = tls4 & Th("RBI", 0, 0)
                tls4 = tls4 & Th("BB", 0, 0)
                tls4 = tls4 & Th("IBB", 0, 0)
                tls4 = tls4 & Th("SO", 0, 0)
                tls4 = tls4 & Th("HBP", 0, 0)
                tls4 = tls4 & Th("SH", 0, 0)
                tls4 = tls4 & Th("SF", 0, 0)
                tls4 = tls4 & Th("GDP", 0, 0)
                tls4 = tls4 & Th("SB", 0, 0)
                tls4 = tls4 & Th("CS", 0, 0)

                tls4 = tls4 & Th("Avg", 0, 0)
                tls4 = tls4 & Th("OBP", 0, 0)
                tls4 = tls4 & Th("SLG", 0, 0)
                tls4 = tls4 & Th("OPS", 0, 0)

                tls4 = tls4 & "</tr>" & vbCrLf
                tls4 = tls4 & "</thead>" & vbCrLf

                    ' Players are chosen exactly as in SpecStatsHTMLHit: either by team stat
                    ' record under chk2, or by roster slot, with 0 meaning skip.
                    For k = 1 To LastPlay

                        Application.DoEvents()
                        If chk2.Checked = True Then
                            eElement = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & k & "]/" & TeamInitials(CurrentTeam))
                            If Not eElement Is Nothing Then
                                LastYearID = k
                            Else
                                LastYearID = 0
                            End If
                        Else
                            LastYearID = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CurrentTeam & "]/PLAYERS/PLAYER[" & k & "]").InnerText.Trim())
                        End If


                        If LastYearID <> 0 Then

                            stp = ExtractLastName(LastYearID)

                            ' GetStatActual with "Hit" fills iTm1 and iTm2, and only iTm1 is
                            ' copied into iTm1Actual for the cells.
                            GetStatActual(LeftRight, LastYearID, iTm1, iTm2, "Hit")
                            Array.Copy(iTm1, iTm1Actual, 81)

                            ' A row needs slot 5 (AB) to be nonzero, which keeps the AVG and SLG
                            ' denominators off zero. FindPos and chk work as in the combined
                            ' report. The chk3 test is True whether or not the box is checked, so
                            ' this report applies no minimum.
                            If ((iTm1Actual(5) <> 0) And ((FindPos(LastYearID, "1") = 0) Or ((FindPos(LastYearID, "1") <> 0) And (chk.Checked = True)))) AndAlso (chk3.Checked = True Or chk3.Checked = False) Then
                                    tls4 = tls4 & "  <TR>"

                                    tls4 = tls4 & TdLeft(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & LastYearID & "]").Attributes("last").InnerText.Trim() _
                                        & ", " & Mid(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & LastYearID & "]").Attributes("first").InnerText.Trim(), 1, 1), 3, 0, "left")

                                    tls4 = tls4 & "<TD>" & TeamInitials(CurrentTeam) & "</TD>"

                                    ' Slot map for these cells: G 15, AB 5, R 6, H 1, DO 2, TR 3,
                                    ' HR 4, RBI 7, BB 8, IBB 17, SO 9, HBP 10, SH 11, SF 12, GDP
                                    ' 16, SB 13, CS 14.
                                    tls4 = tls4 & "<TD>" _
                                        & iTm1Actual(15).ToString() _
                                    & "</TD>" 'G


                                    ' TB below is H + DO + 2·TR + 3·HR, since H already counts
                                    ' each hit once. For example, 10 H with 2 DO, 1 TR and 1 HR
                                    ' gives 17. OBP below is (H + BB + HBP) / (AB + BB + HBP).
                                    tls4 = tls4 & "<TD>" _
                                        & iTm1Actual(5).ToString() _
                                    & "</TD>" 'AB


                                    'R
                                    tls4 = tls4 & "<TD>" _
                                        & iTm1Actual(6).ToString() _
                                    & "</TD>"


                                    'H
                                    tls4 = tls4 & "<TD>" _
                                        & iTm1Actual(1).ToString() _
                                    & "</TD>"
                                    'TB
                                    tls4 = tls4 & "<TD>" _
                                        & (iTm1Actual(1) + iTm1Actual(2) + iTm1Actual(3) * 2 + iTm1Actual(4) * 3).ToString() _
                                    & "</TD>"

                                    'DO
                                    tls4 = tls4 & "<TD>" _
                                        & iTm1Actual(2).ToString() _
                                    & "</TD>"

                                    'TR
                                    tls4 = tls4 & "<TD>" _
                                        & iTm1Actual(3).ToString() _
                                    & "</TD>"

                                    'HR
                                    tls4 = tls4 & "<TD>" _
                                        & iTm1Actual(4).ToString() _
                                    & "</TD>"

                                    'RBI
                                    tls4 = tls4 & "<TD>" _
                                        & iTm1Actual(7).ToString() _
                                    & "</TD>"

                                    'BB

                                    tls4 = tls4 & "<TD>" _
                                        & iTm1Actual(8).ToString() _
                                    & "</TD>"

                                    'IBB

                                    tls4 = tls4 & "<TD>" _
                                        & iTm1Actual(17).ToString() _
                                    & "</TD>"

                                    'SO

                                    tls4 = tls4 & "<TD>" _
                                        & iTm1Actual(9).ToString() _
                                    & "</TD>"

                                    'HBP

                                    tls4 = tls4 & "<TD>" _
                                        & iTm1Actual(10).ToString() _
                                    & "</TD>"

                                    'SH
                                    tls4 = tls4 & "<TD>" _
                                        & iTm1Actual(11).ToString() _
                                    & "</TD>"

                                    'SF
                                    tls4 = tls4 & "<TD>" _
                                        & iTm1Actual(12).ToString() _
                                    & "</TD>"


                                    'GDP
                                    tls4 = tls4 & "<TD>" _
                                        & iTm1Actual(16).ToString() _
                                    & "</TD>"

                                    'SB
                                    tls4 = tls4 & "<TD>" _
                                        & iTm1Actual(13).ToString() _
                                    & "</TD>"

                                    'CS
                                    tls4 = tls4 & "<TD>" _
                                        & iTm1Actual(14).ToString() _
                                    & "</TD>"

                                    'AVG
                                    tls4 = tls4 & "<TD>" _
                                        & Format((iTm1Actual(1)) / (iTm1Actual(5)), ".000") _
                                    & "</TD>"

                                    'OBP
                                    tls4 = tls4 & "<TD>" _
                                        & Format((iTm1Actual(1) + iTm1Actual(8) + iTm1Actual(10)) / (iTm1Actual(5) + iTm1Actual(8) + iTm1Actual(10)), ".000") _
                                    & "</TD>"

                                    'Slg avg

                                    tls4 = tls4 & "<TD>" _
                                        & Format((iTm1Actual(1) + iTm1Actual(2) + iTm1Actual(3) * 2 + iTm1Actual(4) * 3) / (iTm1Actual(5)), ".000") _
                                    & "</TD>"

                                    'OPS

                                    p2 = (iTm1Actual(1) + iTm1Actual(2) + iTm1Actual(3) * 2 + iTm1Actual(4) * 3) / (iTm1Actual(5))

                                    ' Adds OBP to the SLG just computed to give OPS. For example,
                                    ' SLG .500 plus OBP .350 shows ".850".
                                    p2 = p2 + (iTm1Actual(1) + iTm1Actual(8) + iTm1Actual(10)) / (iTm1Actual(5) + iTm1Actual(8) + iTm1Actual(10))

                                    tls4 = tls4 & "<TD>" _
                                        & Format(p2, ".000") _
                                     & "</TD>"


                                    tls4 = tls4 & "  </TR>" & vbCrLf
                            End If
                        End If
                    Next 'LastPlay

                ' This footer passes 26 to TdCHighlightB, one fewer than the 27 in the combined
                ' table, matching its one fewer column.
                tls4 = tls4 & " <tfoot class='BIG'>"
                tls4 = tls4 & "  <tr>"
                tls4 = tls4 & TdCHighlightB("&nbsp;", "highlightgray", 26)
                tls4 = tls4 & "  </tr>" & vbCrLf
                tls4 = tls4 & " </tfoot>"

                tls4 = tls4 & "</table>" & vbCrLf

                ' The page-break paragraph makes a printed copy start each team on a new page.
                tls4 = tls4 & "<br>"
                tls4 = tls4 & "<p style=" & Chr(34) & "page-break-after: always;" & Chr(34) & ">&nbsp;</p>"


            End If
        Next

        ' The page is assembled from head, per-team tables and closing tags, as in the combined
        ' report.
        tb.Text = tls1 & vbCrLf & vbCrLf & tls4 & vbCrLf & tls2 & vbCrLf


        ' Same write-and-show loop as in SpecStatsHTMLHit: up to 11 attempts to write tmp.htm and
        ' navigate wb to it.
        k = 0
        Do
            k = k + 1
            Try
                FileClose(tfile)
                FileOpen(tfile, Application.StartupPath & "\tmp.htm", OpenMode.Output, OpenAccess.Write)
                Print(tfile, tb.Text)
                FileClose(tfile)
                wb.Navigate(Application.StartupPath & "\tmp.htm")
                wb.BringToFront()
                k = -1
            Catch ex As Exception
                k = k
            End Try
        Loop Until k = -1 Or k > 10
        ' Resets the progress bar once the page is shown or the attempts run out.
        pb.Value = 0
    End Sub


End Module
