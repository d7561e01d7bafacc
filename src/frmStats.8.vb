' Builds league-wide pitching and fielding reports as HTML strings, writes each one to tmp.htm in
' the application folder and shows it in the form's WebBrowser. Both methods walk team slots 1–40
' and then 41–80. Each group becomes its own sortable table, with rows from DisplayStatsTeamP or
' DisplayStatsTeamF for every named team and a totals row summed from the arrays passed to
' GetStat. The pitching report can also add gray rows parsed straight from the '~'-separated
' PITCH[3] strings in xmlBB, both per team and for the league. Both methods drive the form's
' progress bar up to 90 and finish by selecting the first tab and clearing tbTxtInfo.
Imports System.Xml
Partial Public Class frmStats
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Renders the league pitching page. When ShowCompare is True, each team row is followed by a
    ''' gray row from that team's stored PITCH[3] string, and each totals row by a gray row from the
    ''' league's STATS[k]/PITCH[3] string.
    ''' </summary>
    Private Sub DisplayLgPitching(ByVal ShowCompare As Boolean)
        Dim Team As Integer
        Dim j As Integer
        Dim i As Integer
        Dim TeamHdr As Boolean = False
        Dim SetTot1 As Boolean = False
        Dim SetTot2 As Boolean = False
        Dim TempN As XmlElement
        Dim LeagueRuns As Integer = 0
        Dim LeagueTotWalks As Integer
        Dim ERA As Single
        Dim LeagueIP As Single
        Dim LeagueERA As Single = 0
        Dim LeagueWHIP As Single = 0
        Dim k As Integer
        Dim Counter As Integer
        Dim TeamCrntE As Integer
        Dim RunsAllowed As Integer = 0
        Dim hFile As Short
        ' The handle is taken once up front and reused by every attempt of the write-and-retry
        ' loop at the end of the method.
        hFile = FreeFile()
        Dim ActualPitchStats(64) As Integer
        Const C1 As Integer = 400
        ' Indices run 0..400 and hold the sum of Pitch1 over the named teams of the current group
        ' only, because the array is zeroed at the start of each group.
        Dim Totals(C1) As Integer 'holds summary total for all categories
        Dim Pitch1(C1) As Integer
        Dim Pitch2(C1) As Integer
        Dim PitchRaw(80) As String
        Dim PitchRawElement(80) As Integer
        Dim TotalPages As Integer = 0
        Dim t As String = ""
        Dim LgCurrSeason As String
        Dim LeagueName As String

        Dim sB() As String

        ' The title and the H3 both use the LEAGUE name attribute and the SEASON text. The
        ' stylesheet and sorttable.js are relative links, so they resolve against the folder where
        ' tmp.htm is written.
        sB = {"<HTML>" & vbNewLine,
        "<TITLE>",
        xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE").Attributes("name").InnerText.Trim,
        " ",
        xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim,
        " Pitching</TITLE>" & vbNewLine,
        "<HEAD><link rel=""stylesheet"" title=""Contoso BB StyleSheet"" type=""text/css"" href=""BBStyleSheetStats.CSS"">",
        "<H3>",
        xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE").Attributes("name").InnerText.Trim,
        " ",
        xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim,
        " Pitching</H3>" & vbNewLine,
        "<script src='sorttable.js'></script>",
        "</HEAD>" & vbNewLine,
        "<BODY>"}

        ' LeagueName ends up holding the whole opening of the page up to <BODY>, and LgCurrSeason
        ' below holds the closing tags; both are wrapped around the body at the end.
        LeagueName = String.Join("", sB)

        sB = {"</BODY>" & vbNewLine,
        "</HTML>" & vbNewLine}

        LgCurrSeason = String.Join("", sB)

        ' Team numbers 1..80 drive the bar during the loops, and 85 and 90 are used for the final
        ' steps, so the maximum has to stay at 90 or above.
        ToolStripProgressBar1.Maximum = 90
        ' Group k covers team slots (k-1)*40+1 through k*40; for example, k=2 gives slots 41..80.
        For k = 1 To 2
            TeamHdr = True
            t += "<table class='sortable' width='95%'>" & vbNewLine
            For i = 1 To C1 'initalize basic list to 0
                Totals(i) = 0
            Next i
            For Team = ((k - 1) * 40) + 1 To (k * 40)
                'Main column is Team # then + if pitching vs H or V
                Application.DoEvents()
                ToolStripProgressBar1.Value = Team
                GetStat(True, Team, Pitch1, Pitch2, "")
                ' Slots whose TEAMNAME is blank after Trim2 produce no rows and add nothing to
                ' Totals. SelectSingleNode needs a TEAMDATA node at this 1-based index.
                If Trim2(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Team & "]/TEAMNAME").InnerText.Trim) <> "" Then
                    If TeamHdr = True Then ' display 1st team with header row
                        t += DisplayStatsTeamP(Team, True, False, False, False)
                    Else
                        t += DisplayStatsTeamP(Team, False, False, False, False)
                    End If
                    ' TeamHdr is cleared after the first named team, so later teams in the group
                    ' are rendered without a header. SetTot1 or SetTot2 records that the group had
                    ' at least one named team, and that flag gates the group's totals row.
                    TeamHdr = False
                    If k = 1 Then SetTot1 = True
                    If k = 2 Then SetTot2 = True
                    ' Only Pitch1 is summed into Totals.
                    For i = 0 To C1  'accumulate totals
                        Totals(i) += Pitch1(i)
                    Next i
                    If ShowCompare = True Then
                        ' In each group, the first named team is scanned for its first PLAYER
                        ' among 1..100 whose text gives a non-zero Val. That value is kept in
                        ' TeamCrntE for group 1 or RunsAllowed for group 2, and the zero check
                        ' stops later teams from overwriting it.
                        If k = 1 And TeamCrntE = 0 Then 'pulls first team and then follows down the loop
                            For j = 1 To 100
                                TeamCrntE = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Team & "]/PLAYERS/PLAYER[" & j & "]").InnerText.Trim)
                                If TeamCrntE <> 0 Then Exit For
                            Next j
                        ElseIf k = 2 And RunsAllowed = 0 Then
                            For j = 1 To 100
                                RunsAllowed = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Team & "]/PLAYERS/PLAYER[" & j & "]").InnerText.Trim)
                                If RunsAllowed <> 0 Then Exit For
                            Next j
                        End If
                    End If

                    If ShowCompare = True Then
                        t += "<tr>" & vbNewLine
                        TempN = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Team & "]/STATS/PITCH[3]")
                        ' The team's third PITCH node holds '~'-separated numbers. Val converts
                        ' elements 0..80 and gives 0 for any text that does not start with a
                        ' number.
                        PitchRaw = TempN.InnerText.Trim.Split("~")
                        For j = 0 To 80
                            PitchRawElement(j) = Val(PitchRaw(j))
                        Next j
                        ' The first cell spans three columns so the gray row lines up under the
                        ' leading columns of the team rows.
                        t += TdCHighlightB("&nbsp;", "highlightgray", 3)
                        t += TdCHighlightB(PitchRawElement(17), "highlightgray", 1)
                        t += TdCHighlightB(PitchRawElement(19), "highlightgray", 1)
                        t += TdCHighlightB(PitchRawElement(21), "highlightgray", 1)
                        t += TdCHighlightB(PitchRawElement(22), "highlightgray", 1)
                        t += TdCHighlightB(PitchRawElement(23), "highlightgray", 1)
                        ' Element 0 is counted in thirds of an inning and is shown as whole
                        ' innings plus the remainder. For example, 25 gives 25\3 = 8 and 25 Mod 3
                        ' = 1, so the cell reads '8.1'.
                        t += TdCHighlightB((PitchRawElement(0) \ 3).ToString & "." & (PitchRawElement(0) Mod 3).ToString, "highlightgray", 1)
                        t += TdCHighlightB(PitchRawElement(31), "highlightgray", 1)
                        t += TdCHighlightB(PitchRawElement(8), "highlightgray", 1)
                        t += TdCHighlightB(PitchRawElement(11), "highlightgray", 1)
                        t += TdCHighlightB(PitchRawElement(9), "highlightgray", 1)
                        t += TdCHighlightB(PitchRawElement(6), "highlightgray", 1)
                        t += TdCHighlightB(PitchRawElement(12), "highlightgray", 1)
                        t += TdCHighlightB(PitchRawElement(1), "highlightgray", 1)
                        t += TdCHighlightB(PitchRawElement(4), "highlightgray", 1)
                        t += TdCHighlightB(PitchRawElement(10), "highlightgray", 1)
                        t += TdCHighlightB(PitchRawElement(13), "highlightgray", 1)
                        t += TdCHighlightB(PitchRawElement(14), "highlightgray", 1)
                        t += TdCHighlightB(PitchRawElement(18), "highlightgray", 1)
                        t += TdCHighlightB(PitchRawElement(28), "highlightgray", 1)
                        t += TdCHighlightB(PitchRawElement(29), "highlightgray", 1)
                        ' The / operator returns a Double, so a zero divisor yields a non-numeric
                        ' result in the cell instead of throwing.
                        t += TdCHighlightB(Format(PitchRawElement(1) / PitchRawElement(5), ".000"), "highlightgray", 0)
                        ' Dividing element 0 by 3 turns thirds into innings. For example, elements
                        ' 1 and 8 summing to 120 over 270 thirds (90 innings) give 1.333,
                        ' formatted as '1.33'.
                        t += TdCHighlightB(Format((PitchRawElement(1) + PitchRawElement(8)) / (PitchRawElement(0) / 3), ".00"), "highlightgray", 1)
                        ' Element 12 is scaled per nine innings. For example, 20 over 270 thirds
                        ' gives 20 / 90 * 9 = 2.00.
                        t += TdCHighlightB(Format((PitchRawElement(12) / (PitchRawElement(0) / 3)) * 9, ".00"), "highlightgray", 1)
                        t += "  </tr>" & vbNewLine
                    End If
                End If
            Next Team
            t += "</tr>" & vbNewLine
            ' A group with no named team gets neither a totals row nor a league gray row.
            If (k = 1 And SetTot1) Or (k = 2 And SetTot2) Then
                t += "<tr>" & vbNewLine
                t += TdCHighlightB("Totals", "whitesmoke", 3)
                t += TdCHighlightB(Totals(71), "whitesmoke", 0)
                t += TdCHighlightB(Totals(72), "whitesmoke", 0)
                t += TdCHighlightB(Totals(81), "whitesmoke", 0)
                t += TdCHighlightB(Totals(82), "whitesmoke", 0)
                t += TdCHighlightB(Totals(83), "whitesmoke", 0)
                ' Totals(70) is the summed thirds of an inning. For example, 4000 shows as 1333.1.
                t += TdCHighlightB(Totals(70) \ 3 & "." & Totals(70) Mod 3, "whitesmoke", 0) 'IP
                ' Each of these cells adds a 2xx index to the matching 3xx index, following the H
                ' or V split noted at the top of the team loop; the two blocks share one layout.
                t += TdCHighlightB(Totals(240) + Totals(340), "whitesmoke", 0) 'BF
                t += TdCHighlightB(Totals(244) + Totals(344), "whitesmoke", 0) 'AB
                t += TdCHighlightB(Totals(230) + Totals(330), "whitesmoke", 0) 'hits
                t += TdCHighlightB(Totals(243) + Totals(343), "whitesmoke", 0) 'Runs
                t += TdCHighlightB(Totals(62), "whitesmoke", 0) 'Earned Runs
                t += TdCHighlightB(Totals(63), "whitesmoke", 0) 'uEARNED Runs
                ' The hit count adds 22 indices from the 2xx block and the matching 22 from the
                ' 3xx block, with 247–249 and 347–349 among them. The same sum is repeated in the
                ' AVG and LeagueRuns expressions, so a change here has to be made in all three
                ' places.
                t += TdCHighlightB(Totals(211) + Totals(212) + Totals(213) + Totals(214) + Totals(215) + Totals(216) + Totals(217) + Totals(218) + Totals(219) + Totals(223) + Totals(225) + Totals(227) + Totals(228) + Totals(229) + Totals(233) + Totals(235) + Totals(237) + Totals(238) + Totals(239) _
                                 + Totals(247) + Totals(248) + Totals(249) + Totals(311) + Totals(312) + Totals(313) + Totals(314) + Totals(315) + Totals(316) + Totals(317) + Totals(318) + Totals(319) + Totals(323) + Totals(325) + Totals(327) + Totals(328) + Totals(329) + Totals(333) + Totals(335) + _
                                 Totals(337) + Totals(338) + Totals(339) + Totals(347) + Totals(348) + Totals(349), "whitesmoke", 0) 'Hits
                t += TdCHighlightB(Totals(247) + Totals(248) + Totals(249) + Totals(347) + Totals(348) + Totals(349), "whitesmoke", 0) 'HRs
                t += TdCHighlightB(Totals(245) + Totals(345), "whitesmoke", 0) 'Walks
                t += TdCHighlightB(Totals(241) + Totals(341), "whitesmoke", 0) ' K
                t += TdCHighlightB(Totals(246) + Totals(346), "whitesmoke", 0) ' HBP
                t += TdCHighlightB(Totals(261) + Totals(361), "whitesmoke", 0) 'WP
                t += TdCHighlightB(Totals(84), "whitesmoke", 0) 'BK
                t += TdCHighlightB(Totals(85), "whitesmoke", 0) 'ER
                ' Counter is the divisor for AVG. It is batters faced minus the subtracted
                ' categories, worked out for each block and then added together. If it comes to 0,
                ' the division below yields a non-numeric Double rather than an exception.
                Counter = Totals(240) - Totals(244) - Totals(245) - Totals(260) - Totals(236) + Totals(340) - Totals(344) - Totals(345) - Totals(360) - Totals(336) 'ABs
                t += TdCHighlightB(Format((Totals(211) + Totals(212) + Totals(213) + Totals(214) + Totals(215) + Totals(216) + Totals(217) + Totals(218) + Totals(219) + Totals(223) + Totals(225) + Totals(227) + Totals(228) + Totals(229) + Totals(233) + Totals(235) + Totals(237) + Totals(238) + Totals(239) _
                                 + Totals(247) + Totals(248) + Totals(249) + Totals(311) + Totals(312) + Totals(313) + Totals(314) + Totals(315) + Totals(316) + Totals(317) + Totals(318) + Totals(319) + Totals(323) + Totals(325) + Totals(327) + Totals(328) + Totals(329) + Totals(333) + Totals(335) + _
                                 Totals(337) + Totals(338) + Totals(339) + Totals(347) + Totals(348) + Totals(349)) / Counter, ".000"), "whitesmoke", 0) 'AVG
                ' This gives innings as a fraction; for example, 4000 thirds is 1333.33.
                LeagueIP = Totals(70) / 3
                ' LeagueRuns is the hit sum above plus Totals(244) and Totals(344). The next cell
                ' divides it by LeagueIP for the column marked whip.
                LeagueRuns = Totals(244) + Totals(344) + Totals(211) + Totals(212) + Totals(213) + Totals(214) + Totals(215) + Totals(216) + Totals(217) + Totals(218) + Totals(219) + Totals(223) + Totals(225) + Totals(227) + Totals(228) + Totals(229) + Totals(233) + Totals(235) + Totals(237) + Totals(238) + Totals(239) _
                    + Totals(247) + Totals(248) + Totals(249) + Totals(311) + Totals(312) + Totals(313) + Totals(314) + Totals(315) + Totals(316) + Totals(317) + Totals(318) + Totals(319) + Totals(323) + Totals(325) + Totals(327) + Totals(328) + Totals(329) + Totals(333) + Totals(335) + Totals(337) + Totals(338) + Totals(339) + Totals(347) + Totals(348) + Totals(349)
                t += TdCHighlightB(Format(LeagueRuns / LeagueIP, "0.00"), "whitesmoke", 0) 'whip
                ' Totals(63) is scaled per nine innings. For example, 400 over 4000 thirds gives
                ' 400 / 1333.33 * 9 = 2.70.
                t += TdCHighlightB(Format(Totals(63) / (Totals(70) / 3) * 9, "0.00"), "whitesmoke", 0) 'era
                t += "</tr>" & vbNewLine
                If ShowCompare = True Then
                    t += "<tr>" & vbNewLine
                    t += TdCHighlightB("Actual", "highlightgray", 3)
                    Dim TeamInUse As Integer
                    If k = 1 Then 'displays first actual
                        TeamInUse = TeamCrntE
                    Else
                        TeamInUse = RunsAllowed
                    End If
                    ' STATS[k] picks the league-level block that matches the group, so group 1
                    ' reads the first block and group 2 the second.
                    TempN = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/STATS[" & k & "]/PITCH[3]")
                    PitchRaw = TempN.InnerText.Trim.Split("~")
                    ' Totals is reused as the parse target, after the totals row has already been
                    ' written. Array.Clear zeroes all 401 slots, 0 through C1, before elements
                    ' 0..80 are filled.
                    Array.Clear(Totals, 0, 401)
                    For j = 0 To 80
                        Totals(j) = Val(PitchRaw(j))
                    Next j
                    ' These columns follow the same element order as the per-team gray rows, so
                    ' both line up under the same headers.
                    t += TdCHighlightB(Totals(17), "highlightgray", 0)
                    t += TdCHighlightB(Totals(19), "highlightgray", 0)
                    t += TdCHighlightB(Totals(21), "highlightgray", 0)
                    t += TdCHighlightB(Totals(22), "highlightgray", 0)
                    t += TdCHighlightB(Totals(23), "highlightgray", 0)
                    t += TdCHighlightB(Totals(0) \ 3 & "." & Totals(0) Mod 3, "highlightgray", 0) 'IP
                    t += TdCHighlightB(Totals(31), "highlightgray", 0)
                    t += TdCHighlightB(Totals(8), "highlightgray", 0)
                    t += TdCHighlightB(Totals(11), "highlightgray", 0)
                    t += TdCHighlightB(Totals(9), "highlightgray", 0)
                    t += TdCHighlightB(Totals(6), "highlightgray", 0)
                    t += TdCHighlightB(Totals(12), "highlightgray", 0)
                    t += TdCHighlightB(Totals(1), "highlightgray", 0)
                    t += TdCHighlightB(Totals(4), "highlightgray", 0)
                    t += TdCHighlightB(Totals(10), "highlightgray", 0)
                    t += TdCHighlightB(Totals(13), "highlightgray", 0)
                    t += TdCHighlightB(Totals(14), "highlightgray", 0)
                    t += TdCHighlightB(Totals(18), "highlightgray", 0)
                    t += TdCHighlightB(Totals(28), "highlightgray", 0)
                    t += TdCHighlightB(Totals(29), "highlightgray", 0)
                    t += TdCHighlightB(Format(Totals(1) / Totals(5), ".000"), "highlightgray", 0)
                    t += TdCHighlightB(Format((Totals(1) + Totals(8)) / (Totals(0) / 3), ".00"), "highlightgray", 0)
                    t += TdCHighlightB(Format((Totals(12) / (Totals(0) / 3)) * 9, ".00"), "highlightgray", 0)
                    t += "</tr>" & vbNewLine
                End If
            End If
            ToolStripProgressBar1.Value = 85
            t += "</TABLE>" & vbNewLine
        Next k
        ' The footer sits in its own table after both groups and carries the current year.
        t += "<table width='95%'>"
        t += "<tr><tfoot>"
        t = t & "<td colspan='25' class=""b"">&#x24D2; " & CDate(Date.Now).Year.ToString & " Contoso Software</td>"
        t += "</tfoot></tr>"
        t += "</table>"

        ' This legend explains the gray rows, but it is written even when ShowCompare is False and
        ' no gray rows exist.
        t += "<p><i>Actual Stats in Gray</i></p>"


        ' The body is wrapped between the opening string in LeagueName and the closing tags in
        ' LgCurrSeason.
        t = LeagueName & vbNewLine & t & vbNewLine & LgCurrSeason & vbNewLine
        ' Team is reused as the attempt counter. Success sets it to -1, which ends the loop; each
        ' failure adds one until the 1001st failed attempt shows a message and stops.
        Team = 0
        Do
            ToolStripProgressBar1.Value = 90
            Team += 1
            Try
                ' OpenMode.Output replaces any existing tmp.htm, so each report overwrites the
                ' previous one. An exception from opening, writing or navigating is caught and the
                ' attempt is repeated at once.
                FileOpen(hFile, Application.StartupPath & "\tmp.htm", OpenMode.Output, OpenAccess.Write, OpenShare.Default)
                Print(hFile, t)
                FileClose(hFile)

                ' The browser loads the file from disk, so the relative stylesheet and script
                ' links resolve against the startup folder.
                WebBrowser1.Navigate(Application.StartupPath & "\tmp.htm")
                WebBrowser1.BringToFront()
                Team = -1
            Catch ex As Exception ' General Catch
                If Team > 1000 Then
                    MsgBox("Program cannot load tmp.htm file at this time.")
                    Exit Do
                End If
            End Try
        Loop Until Team > 1000 Or Team = -1
        ' The closing steps run whether the write succeeded or the loop gave up: the first tab
        ' comes forward, the bar and cursor are reset, and tbTxtInfo is cleared.
        TabControl1.SelectedTab = TabControl1.TabPages(0)
        ToolStripProgressBar1.Value = 0
        Me.Cursor = Cursors.Default
        tbTxtInfo.Text = ""
    End Sub
    ''' <summary>
    ''' Renders the league fielding page with the same two-group layout as the pitching page, but
    ''' with a shorter totals row inside a tfoot and no gray rows.
    ''' </summary>
    Private Sub DisplayLgFielding(ByVal ShowCompare As Boolean)
        Dim Team As Short
        Dim j As Short
        Dim i As Short
        Dim TeamHdr As Boolean = False
        Dim SetTot1 As Boolean = False
        Dim SetTot2 As Boolean = False
        Dim hFile As Short
        hFile = FreeFile()

        Dim ActualFieldStats(64) As Integer
        Const C1 As Short = 400
        Dim Totals(C1) As Integer 'holds summary total for all categories
        Dim Field1(C1) As Integer
        Dim Field2(C1) As Integer
        Dim Counter As Short
        Dim t As String = ""
        Dim LgCurrSeason As String
        Dim LeagueName As String

        Dim sB() As String

        sB = {"<HTML>" & vbNewLine,
        "<TITLE>",
        xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE").Attributes("name").InnerText.Trim,
        " ",
        xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim,
        " Fielding</TITLE>" & vbNewLine,
        "<HEAD><link rel=""stylesheet"" title=""Contoso BB StyleSheet"" type=""text/css"" href=""BBStyleSheetStats.CSS"">",
        "<H3>",
        xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE").Attributes("name").InnerText.Trim,
        " ",
        xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim,
        " Fielding</H3>" & vbNewLine,
        "<script src='sorttable.js'></script>",
        "</HEAD>" & vbNewLine,
        "<BODY>"}

        LeagueName = String.Join("", sB)

        sB = {"</BODY>" & vbNewLine,
        "</HTML>" & vbNewLine}

        LgCurrSeason = String.Join("", sB)

        ToolStripProgressBar1.Maximum = 90
        ' Counter is the group number here and plays the role that k has in the pitching method.
        For Counter = 1 To 2
            TeamHdr = True
            t += "<table class='sortable' width='95%'>" & vbNewLine
            ' Zeroes slots 0..400 so each group's totals start fresh.
            For i = 0 To C1 'initalize basic list to 0
                Totals(i) = 0
            Next i
            For Team = ((Counter - 1) * 40) + 1 To (Counter * 40)
                'Main column is Team # then + if pitching vs H or V
                Application.DoEvents()
                ToolStripProgressBar1.Value = Team
                ' The call matches the one in the pitching method, with True as the first
                ' argument; Field1 is the array summed below.
                GetStat(True, Team, Field1, Field2, "")
                If Trim2(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Team & "]/TEAMNAME").InnerText.Trim) <> "" Then
                    If TeamHdr = True Then ' display 1st team with header row
                        t += DisplayStatsTeamF(Team, True, False, False, False)
                    Else
                        t += DisplayStatsTeamF(Team, False, False, False, False)
                    End If
                    ' This marks the group as having at least one named team, which its totals row
                    ' requires.
                    If Counter = 1 Then SetTot1 = True
                    If Counter = 2 Then SetTot2 = True
                    TeamHdr = False
                    For i = 0 To C1  'accumulate totals
                        Totals(i) += Field1(i)
                    Next i
                End If
            Next Team
            t += "</tr>" & vbNewLine
            If (Counter = 1 And SetTot1) Or (Counter = 2 And SetTot2) Then
                ' Placing the totals in a tfoot keeps them apart from the team rows in the table
                ' body.
                t += "<tfoot class='BIG'>"
                t += "<tr>" & vbNewLine
                t += TdCHighlightB("Totals", "highlightgray", 3)
                t += TdCHighlightB(Totals(71), "highlightgray", 0) 'Games
                t += TdCHighlightB(Totals(0), "highlightgray", 0) 'chances
                t += TdCHighlightB(Totals(1), "highlightgray", 0) 'PO
                t += TdCHighlightB(Totals(10), "highlightgray", 0) 'e
                ' Fielding percentage is computed from the summed columns. For example, Totals(0)
                ' = 300, Totals(1) = 700 and Totals(10) = 20 give 1000 / 1020, formatted as
                ' '.980'.
                t += TdCHighlightB(Format((Totals(0) + Totals(1)) / (Totals(0) + Totals(1) + Totals(10)), ".000"), "highlightgray", 0) 'FPCT
                t += TdCHighlightB(Totals(42), "highlightgray", 0) ' DP
                ' One blank cell spanning 17 columns pads the row out to the width of the team
                ' rows.
                t += TdCHighlightB("&nbsp;", "highlightgray", 17) 'Remaining columns
                t += "</tr>" & vbNewLine
                t += "</tfoot>" & vbNewLine
            End If
            ToolStripProgressBar1.Value = 85
            t += "</TABLE>" & vbNewLine
        Next Counter
        t += "<table width='95%'>"
        t += "<tr><tfoot>"
        t += "<td colspan='25' class=""b"">&#x24D2; " & CDate(Date.Now).Year.ToString & " Contoso Software</td>"
        t += "</tfoot></tr>"
        t += "</table>"
        ' The body is wrapped between the opening string and the closing tags, as in the pitching
        ' method.
        t = LeagueName & vbNewLine & t & vbNewLine & LgCurrSeason & vbNewLine
        ' This is the same write-and-retry loop as in the pitching method, with Team again used as
        ' the attempt counter.
        Team = 0
        Do
            ToolStripProgressBar1.Value = 90
            Team += 1
            Try
                FileOpen(hFile, Application.StartupPath & "\tmp.htm", OpenMode.Output, OpenAccess.Write, OpenShare.Default)
                Print(hFile, t)
                FileClose(hFile)

                WebBrowser1.Navigate(Application.StartupPath & "\tmp.htm")
                WebBrowser1.BringToFront()
                Team = -1
            Catch ex As Exception ' General Catch
                If Team > 1000 Then
                    MsgBox("Program cannot load tmp.htm file at this time.")
                    Exit Do
                End If
            End Try
        Loop Until Team > 1000 Or Team = -1
        TabControl1.SelectedTab = TabControl1.TabPages(0)
        ToolStripProgressBar1.Value = 0
        Me.Cursor = Cursors.Default
        tbTxtInfo.Text = ""
    End Sub

End Class
