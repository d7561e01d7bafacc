' Builds a sortable HTML page of pitchers' batting-against splits from the league XML in xmlBB,
' places the markup in the text box and shows it in the browser control through a temporary file.
' For each of teams 1 to 80 whose Tm flag is set, it walks that team's pitchers and calls GetStat
' for each one. It then copies either the split array or the original array into AB and drops
' pitchers with no recorded outs or, optionally, too few innings. LRT decides whether each pitcher
' gets a vsL row, a vsR row, or both plus a total row, and every vsR figure sits at an AB index
' exactly 100 above its vsL counterpart. All rates are computed inline from the same index sums,
' so a change to one formula has to be repeated in each branch that prints that column.
Imports System.Xml
Partial Module stuff
    ''' <summary>
    ''' chk2 switches between split data and roster data, chk3 turns on the per-team innings
    ''' minimum, Tm is indexed by team number 1 to 80, and LRT is compared against "LRT", "L" and
    ''' "R". The body writes PB for the pb parameter, and because Visual Basic names are
    ''' case-insensitive they are the same progress bar.
    ''' </summary>
    Sub SpecStatsHTMLPitchSplits(ByVal pb As ToolStripProgressBar, ByVal tb As TextBox, ByVal wb As WebBrowser, ByVal chk As CheckBox, ByVal chk2 As CheckBox, ByVal chk3 As CheckBox, ByVal Tm() As Boolean, ByVal LRT As String)
        Dim TeamNum As Short

        Dim HTML As String = ""
        Dim HTMLEnd As String
        Dim HTMLBeginning As String
        Dim foot As String = ""
        Dim banner As String = ""
        Dim vit(50) As Integer
        Dim gotvit(50) As Integer
        Dim subr As Boolean = False
        Dim i As Short
        ' One file number is taken here and reused by every write attempt at the end, which is why
        ' each attempt closes it before opening the file.
        Dim fn As Short = FreeFile()
        ' AB is the working copy of one pitcher's counts, with indexes 0 to 400, which gives the
        ' 401 slots that Array.Copy copies below; abOrig and abMaj are the two arrays handed to
        ' GetStat for that pitcher.
        Dim AB(400) As Integer
        Dim abMaj(400) As Integer
        Dim abOrig(400) As Integer
        Dim lgOrig(400) As Integer
        Dim lgMaj(400) As Integer
        Dim xmlTeamNode As XmlElement
        Dim Row As Short
        Dim avg As Integer
        Dim colheight As Integer
        Dim PlayerNum As Integer
        ' Each team's minimum innings is stored at the team's number, so slots 1 to 80 are used.
        Dim ttIPMin(80) As Integer
        Dim counter As Short

        Call GetStat(True, TeamCurrentRecord, lgOrig, lgMaj, "")

        ' The title is the trimmed league name attribute followed by the trimmed SEASON text. The
        ' stylesheet and sorttable.js are given as relative paths, so they resolve against the
        ' folder where tmp.htm is written at the end.
        HTMLBeginning = "<HTML>" & vbNewLine & "<TITLE>" & xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE").Attributes("name").InnerText.Trim & " " & xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim _
            & "</TITLE>" & vbNewLine _
            & "<HEAD><link rel=""stylesheet"" title=""RENMEFEN BB StyleSheet"" type=""text/css"" href=""BBStyleSheetStats.CSS"">" & vbNewLine _
            & "<script src='sorttable.js'></script>" _
            & "</HEAD>" & vbNewLine
        ' The closing tags are kept apart from the body and joined only when tb.Text is assembled.
        HTMLEnd = "</BODY>" & vbNewLine & "</HTML>" & vbNewLine


        ' XPath positions are 1-based, so TEAM[i] lines up with the team number used by Tm,
        ' TeamInitials and ttIPMin. Val turns an empty or non-numeric TildaParser result into 0,
        ' and a minimum of 0 lets any pitcher with outs pass the innings test.
        For i = 1 To 80
            ' DoEvents lets the form repaint and respond between the repeated XPath lookups.
            Application.DoEvents()
            xmlTeamNode = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/TEAMDATA/TEAM" & "[" & i & "]" & "/" & "STATS")
            ttIPMin(i) = Val(TildaParser(CStr(xmlTeamNode.InnerText.Trim), 400, 71))
        Next

        'code for actually showing the stats on the page.


        HTMLBeginning = HTMLBeginning & "<BODY>"
        ' The visible heading repeats the title text and adds " Pitching".
        HTML = HTML & "<H4>" & xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE").Attributes("name").InnerText.Trim & " " & xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim & " Pitching</H4>" & vbNewLine
        HTML = HTML & "<p>" & vbNewLine

        ' The bar is given 200 steps, but later it only receives team numbers 1 to 80 and is reset
        ' to 0 when the page is done.
        PB.Maximum = 200


        'col header

        HTML = HTML & "<p>" & vbNewLine
        ' The 'sortable' class is the marker sorttable.js looks for. Keeping the header inside
        ' thead leaves it out of the rows that get reordered.
        HTML = HTML & "<table class='sortable' width='95%'>" & vbNewLine
        HTML = HTML & "<thead>" & vbNewLine
        HTML = HTML & "<tr>" & vbNewLine
        ' These 22 headers fix the column order. Every data row below emits its cells in this
        ' order: split label, AB, R, H, 2B, 3B, HR, RBI, BB, IBB, SO, HBP, SH, SF, GDP, SB, CS,
        ' AVG, OBP, SLG.
        HTML = HTML & Th("Pitchers", 3, 0)
        HTML = HTML & Th("Team", 0, 0)
        HTML = HTML & Th("Splits", 0, 0)
        HTML = HTML & Th("AB", 0, 0)
        HTML = HTML & Th("R", 0, 0)
        HTML = HTML & Th("H", 0, 0)
        HTML = HTML & Th("2B", 0, 0)
        HTML = HTML & Th("3B", 0, 0)
        HTML = HTML & Th("HR", 0, 0)
        HTML = HTML & Th("RBI", 0, 0)
        HTML = HTML & Th("BB", 0, 0)
        HTML = HTML & Th("IBB", 0, 0)
        HTML = HTML & Th("SO", 0, 0)
        HTML = HTML & Th("HBP", 0, 0)
        HTML = HTML & Th("SH", 0, 0)
        HTML = HTML & Th("SF", 0, 0)
        HTML = HTML & Th("GDP", 0, 0)
        HTML = HTML & Th("SB", 0, 0)
        HTML = HTML & Th("CS", 0, 0)


        HTML = HTML & Th("AVG", 0, 0)
        HTML = HTML & Th("OBP", 0, 0)
        HTML = HTML & Th("SLG", 0, 0)

        HTML = HTML & "</tr>" & vbNewLine
        HTML = HTML & "</thead>" & vbNewLine

        ' In split mode Row runs over the global STATS positions up to PlayerLast; otherwise it
        ' runs over roster slots 1 to 80 of the team.
        If chk2.Checked Then
            PlayerNum = PlayerLast
        Else
            PlayerNum = 80
        End If

        ' Tm and TeamInitials are indexed by TeamNum, so both must accept indexes 1 to 80.
        For TeamNum = 1 To 80
            ' The bar advances once per team, whether or not the team is selected.
            PB.Value = TeamNum
            If Tm(TeamNum) Then 'if checkbox checked for this team... the boolean array tm(teamnum true if check box for that team true
                For Row = 1 To PlayerNum
                    Application.DoEvents()
                    If chk2.Checked Then  'splits check box checked? if yes then get data from splits data xml portion
                        ' In split mode a STATS entry belongs to this team only when it has a
                        ' child element named by the team's initials. counter then equals Row, and
                        ' the name lookups below reuse that same position.
                        xmlTeamNode = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS" & "[" & Row & "]" & "/" & TeamInitials(TeamNum))
                        If Not xmlTeamNode Is Nothing Then
                            counter = Row
                        Else
                            counter = 0
                        End If

                    Else
                        ' In roster mode the PLAYER text is itself a STATS position. Val gives 0
                        ' for empty text, so unused roster slots are skipped by the test below.
                        counter = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamNum & "]/PLAYERS/PLAYER[" & Row & "]").InnerText.Trim)
                    End If


                    ' The Integer converts to Boolean here, so any nonzero counter counts as a
                    ' player.
                    If counter Then

                        ' GetStat receives the team's initials along with both arrays, and the
                        ' branch below then decides which of the two is read.
                        Call GetStat(False, counter, abOrig, abMaj, TeamInitials(TeamNum))

                        ' Split mode reads abMaj and roster mode reads abOrig. Copying all 401
                        ' slots overwrites the whole of AB, so nothing from the previous pitcher
                        ' carries over.
                        If chk2.Checked Then
                            Array.Copy(abMaj, AB, 401)
                        Else
                            Array.Copy(abOrig, AB, 401)
                        End If


                        ' AB(70) is labelled IPOUTS, and a pitcher whose value is 0 produces no
                        ' row in any mode.
                        If AB(70) Then     'IPOUTS

                            ' AB(70) / 3 is floating division, so partial innings count. For
                            ' example, 44 outs gives 14.67 innings and fails a minimum of 15,
                            ' while 45 outs passes. When chk3 is clear, the first operand alone
                            ' admits the pitcher.
                            If Not chk3.Checked Or (chk3.Checked And (AB(70) / 3) >= ttIPMin(TeamNum)) Then   ' minimum innings

                                ' "LRT" gives three rows per pitcher, "L" only the vsL row and "R"
                                ' only the vsR row. Any other value writes no data rows, but the
                                ' header and footer are still produced.
                                If LRT = "LRT" Then

                                    HTML = HTML & "  <TR>"

                                    ' The name is built as "last, first" from the attributes of
                                    ' STATS[counter]. Only this first row carries name and team
                                    ' cells, built with 3 as the third TdLeft argument where the
                                    ' single-split modes pass 0. The vsR and TOT rows that follow
                                    ' start directly at the split label.
                                    HTML = HTML & TdLeft(xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS" & "[" & counter & "]").Attributes("last").InnerText.Trim & ", " & xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS" & "[" & counter & "]").Attributes("first").InnerText.Trim, 3, 3, "left")
                                    HTML = HTML & TdLeft(TeamInitials(TeamNum), 0, 3, "center")
                                    HTML = HTML & Td("vsL", 0)
                                    ' At-bats are AB(240) minus walks, hit-by-pitch, sacrifice
                                    ' hits and sacrifice flies, going by the labels on the cells
                                    ' below.
                                    HTML = HTML & "<TD>" & (AB(240) - AB(244) - AB(245) - AB(236) - AB(260)).ToString & "</TD>" ' AB 240

                                    ' In the split rows the R column shows only a dash; runs
                                    ' appear only in the TOT row.
                                    HTML = HTML & Td("-", 0)
                                    ' Hits sum 22 entries: 211 to 219, plus the doubles, triples
                                    ' and home-run groups printed in the next three cells. H
                                    ' therefore always equals the 211 to 219 sum plus those three
                                    ' columns.
                                    HTML = HTML & "<TD>" & (AB(211) + AB(212) + AB(213) + AB(214) + AB(215) + AB(216) + AB(217) + AB(218) + AB(219) + AB(223) + AB(225) + AB(227) + AB(228) + AB(229) + AB(233) + AB(235) + AB(237) + AB(238) + AB(239) + AB(247) + AB(248) + AB(249)).ToString & "</TD>" ' h
                                    HTML = HTML & "<TD>" & (AB(223) + AB(225) + AB(227) + AB(228) + AB(229)).ToString & "</TD>" ' doubles
                                    HTML = HTML & "<TD>" & (AB(233) + AB(235) + AB(237) + AB(238) + AB(239)).ToString & "</TD>" ' triples
                                    HTML = HTML & "<TD>" & (AB(247) + AB(248) + AB(249)).ToString & "</TD>" ' hr
                                    HTML = HTML & "<TD>" & AB(250).ToString & "</TD>" ' rbis
                                    HTML = HTML & "<TD>" & AB(244).ToString & "</TD>" ' walks
                                    HTML = HTML & "<TD>" & AB(230).ToString & "</TD>" ' IBB
                                    HTML = HTML & "<TD>" & AB(243).ToString & "</TD>" ' Ks
                                    HTML = HTML & "<TD>" & AB(245).ToString & "</TD>" ' Hbps
                                    HTML = HTML & "<TD>" & AB(236).ToString & "</TD>" ' SH
                                    HTML = HTML & "<TD>" & AB(260).ToString & "</TD>" ' sf
                                    HTML = HTML & "<td>" & AB(261).ToString & "</td>" ' gdp
                                    HTML = HTML & "<TD>" & (AB(226) + AB(232)).ToString & "</TD>" ' sb
                                    HTML = HTML & "<TD>" & AB(234).ToString & "</TD>" ' cs

                                    ' Worked example: AB(240)=70 with 6 walks, 1 HBP, 2 SH and 1
                                    ' SF gives 60 at-bats. With 10 from entries 211 to 219, 3
                                    ' doubles, 1 triple and 2 home runs, there are 16 hits, so AVG
                                    ' is 16/60, printed as 0.267.
                                    avg = AB(240) - AB(244) - AB(245) - AB(260) - AB(236) 'at bats
                                    ' Integer / Integer yields a Double in Visual Basic, so the
                                    ' rate keeps its fraction. The "0.000" pattern prints a
                                    ' leading zero, while OBP and SLG use ".000" and do not.
                                    Dim a As String = Format(((AB(211) + AB(212) + AB(213) + AB(214) + AB(215) + AB(216) + AB(217) + AB(218) + AB(219) + AB(223) + AB(225) + AB(227) + AB(228) + AB(229) + AB(233) + AB(235) + AB(237) + AB(238) + AB(239) + AB(247) + AB(248) + AB(249)) / avg), "0.000")
                                    'avg
                                    HTML = HTML & "<TD>" & a & "</TD>"

                                    ' On-base takes walks plus HBP plus hits over the unreduced
                                    ' AB(240), not over at-bats. With the example numbers that is
                                    ' 23/70, printed as .329.
                                    a = Format((AB(244) + AB(245) + AB(211) + AB(212) + AB(213) + AB(214) + AB(215) + AB(216) + AB(217) + AB(218) + AB(219) + AB(223) + AB(225) + AB(227) + AB(228) + AB(229) + AB(233) + AB(235) + AB(237) + AB(238) + AB(239) + AB(247) + AB(248) + AB(249)) / AB(240), ".000")

                                    HTML = HTML & "<TD>" & a & "</TD>"
                                    ' Slugging weights the doubles group by 2, triples by 3 and
                                    ' home runs by 4 to get total bases over at-bats. The example
                                    ' gives 10 + 6 + 3 + 8 = 27 over 60, printed as .450.
                                    a = Format((AB(211) + AB(212) + AB(213) + AB(214) + AB(215) + AB(216) + AB(217) + AB(218) + AB(219) + AB(223) * 2 + AB(225) * 2 + AB(227) * 2 + AB(228) * 2 + AB(229) * 2 + AB(233) * 3 + AB(235) * 3 + AB(237) * 3 + AB(238) * 3 + AB(239) * 3 + AB(247) * 4 + AB(248) * 4 + AB(249) * 4) / (AB(240) - AB(244) - AB(245) - AB(260) - AB(236)), ".000")
                                    HTML = HTML & "<TD>" & a & "</TD>"
                                    HTML = HTML & "  </TR>" & vbNewLine


                                    'RHB STATS
                                    HTML = HTML & "  <TR>"
                                    ' The vsR row repeats the vsL layout with every index raised
                                    ' by 100, for example 240 becomes 340 and 244 becomes 344.
                                    HTML = HTML & Td("vsR", 0)
                                    HTML = HTML & "<TD>" & (AB(340) - AB(344) - AB(345) - AB(336) - AB(360)).ToString & "</TD>"
                                    HTML = HTML & Td("-", 0)
                                    HTML = HTML & "<TD>" & (AB(311) + AB(312) + AB(313) + AB(314) + AB(315) + AB(316) + AB(317) + AB(318) + AB(319) + AB(323) + AB(325) + AB(327) + AB(328) + AB(329) + AB(333) + AB(335) + AB(337) + AB(338) + AB(339) + AB(347) + AB(348) + AB(349)).ToString & "</TD>" ' h
                                    HTML = HTML & "<TD>" & (AB(323) + AB(325) + AB(327) + AB(328) + AB(329)).ToString & "</TD>" ' doubles
                                    HTML = HTML & "<TD>" & (AB(333) + AB(335) + AB(337) + AB(338) + AB(339)).ToString & "</TD>" ' triples
                                    HTML = HTML & "<TD>" & (AB(347) + AB(348) + AB(349)).ToString & "</TD>" ' hr
                                    HTML = HTML & "<TD>" & AB(350).ToString & "</TD>" ' rbis
                                    HTML = HTML & "<TD>" & AB(344).ToString & "</TD>" ' walks
                                    HTML = HTML & "<TD>" & AB(330).ToString & "</TD>" ' IBB
                                    HTML = HTML & "<TD>" & AB(343).ToString & "</TD>" ' Ks
                                    HTML = HTML & "<TD>" & AB(345).ToString & "</TD>" ' Hbps
                                    HTML = HTML & "<TD>" & AB(336).ToString & "</TD>" ' SH
                                    HTML = HTML & "<TD>" & AB(360).ToString & "</TD>" ' sf
                                    HTML = HTML & "<td>" & AB(361).ToString & "</td>" ' gdp
                                    HTML = HTML & "<TD>" & (AB(326) + AB(332)).ToString & "</TD>" ' sb
                                    HTML = HTML & "<TD>" & AB(334).ToString & "</TD>" ' cs

                                    avg = AB(340) - AB(344) - AB(345) - AB(360) - AB(336) 'at bats

                                    a = Format(((AB(311) + AB(312) + AB(313) + AB(314) + AB(315) + AB(316) + AB(317) + AB(318) + AB(319) + AB(323) + AB(325) + AB(327) + AB(328) + AB(329) + AB(333) + AB(335) + AB(337) + AB(338) + AB(339) + AB(347) + AB(348) + AB(349)) / avg), "0.000")
                                    'avg
                                    HTML = HTML & "<TD>" & a & "</TD>"

                                    a = Format((AB(344) + AB(345) + AB(311) + AB(312) + AB(313) + AB(314) + AB(315) + AB(316) + AB(317) + AB(318) + AB(319) + AB(323) + AB(325) + AB(327) + AB(328) + AB(329) + AB(333) + AB(335) + AB(337) + AB(338) + AB(339) + AB(347) + AB(348) + AB(349)) / AB(340), ".000")

                                    HTML = HTML & "<TD>" & a & "</TD>"
                                    a = Format((AB(311) + AB(312) + AB(313) + AB(314) + AB(315) + AB(316) + AB(317) + AB(318) + AB(319) + AB(323) * 2 + AB(325) * 2 + AB(327) * 2 + AB(328) * 2 + AB(329) * 2 + AB(333) * 3 + AB(335) * 3 + AB(337) * 3 + AB(338) * 3 + AB(339) * 3 + AB(347) * 4 + AB(348) * 4 + AB(349) * 4) / (AB(340) - AB(344) - AB(345) - AB(360) - AB(336)), ".000")
                                    HTML = HTML & "<TD>" & a & "</TD>"

                                    HTML = HTML & "  </TR>" & vbNewLine


                                    'subtotalrow


                                    HTML = HTML & "  <TR>"

                                    ' The total row adds the vsL and vsR counts cell by cell, and
                                    ' each cell is shaded with the whitesmoke highlight.
                                    HTML = HTML & Td("TOT", 0)

                                    HTML = HTML & TdCHighlightB((AB(240) - AB(244) - AB(245) - AB(236) - AB(260) + AB(340) - AB(344) - AB(345) - AB(336) - AB(360)).ToString, "whitesmoke", 0)

                                    ' Runs come from the single entry AB(62), which has no left
                                    ' and right pair.
                                    HTML = HTML & TdCHighlightB(AB(62).ToString, "whitesmoke", 0)

                                    HTML = HTML & TdCHighlightB((AB(211) + AB(212) + AB(213) + AB(214) + AB(215) + AB(216) + AB(217) + AB(218) + AB(219) + AB(223) + AB(225) + AB(227) + AB(228) + AB(229) + AB(233) + AB(235) + AB(237) + AB(238) + AB(239) + AB(247) + AB(248) + AB(249) + AB(311) + AB(312) + AB(313) + AB(314) + AB(315) + AB(316) + AB(317) + AB(318) + AB(319) + AB(323) + AB(325) + AB(327) + AB(328) + AB(329) + AB(333) + AB(335) + AB(337) + AB(338) + AB(339) + AB(347) + AB(348) + AB(349)).ToString, "whitesmoke", 0) 'h
                                    HTML = HTML & TdCHighlightB((AB(223) + AB(225) + AB(227) + AB(228) + AB(229) + AB(323) + AB(325) + AB(327) + AB(328) + AB(329)).ToString, "whitesmoke", 0) ' doubles
                                    HTML = HTML & TdCHighlightB((AB(233) + AB(235) + AB(237) + AB(238) + AB(239) + AB(333) + AB(335) + AB(337) + AB(338) + AB(339)).ToString, "whitesmoke", 0) ' triples
                                    HTML = HTML & TdCHighlightB((AB(247) + AB(248) + AB(249) + AB(347) + AB(348) + AB(349)).ToString, "whitesmoke", 0) ' hr
                                    HTML = HTML & TdCHighlightB((AB(250) + AB(350)).ToString, "whitesmoke", 0) ' rbis
                                    HTML = HTML & TdCHighlightB((AB(244) + AB(344)).ToString, "whitesmoke", 0) ' walks
                                    HTML = HTML & TdCHighlightB((AB(230) + AB(330)).ToString, "whitesmoke", 0) ' IBB
                                    HTML = HTML & TdCHighlightB((AB(243) + AB(343)).ToString, "whitesmoke", 0) ' Ks

                                    HTML = HTML & TdCHighlightB((AB(245) + AB(345)).ToString, "whitesmoke", 0) ' Hbps
                                    HTML = HTML & TdCHighlightB((AB(236) + AB(336)).ToString, "whitesmoke", 0) ' SH
                                    HTML = HTML & TdCHighlightB((AB(260) + AB(360)).ToString, "whitesmoke", 0) ' sf
                                    HTML = HTML & TdCHighlightB((AB(261) + AB(361)).ToString, "whitesmoke", 0) ' gdp
                                    HTML = HTML & TdCHighlightB((AB(226) + AB(232) + AB(326) + AB(332)).ToString, "whitesmoke", 0) 'sb
                                    HTML = HTML & TdCHighlightB((AB(234) + AB(334)).ToString, "whitesmoke", 0) 'cs


                                    ' The total rates are recomputed from the pooled counts rather
                                    ' than averaged. For example, 10 hits in 40 at-bats vsL and 20
                                    ' in 60 vsR give 30/100 = 0.300, not the mean of .250 and
                                    ' .333.
                                    avg = AB(240) - AB(244) - AB(245) - AB(260) - AB(236) + AB(340) - AB(344) - AB(345) - AB(360) - AB(336) 'at bats


                                    a = Format(((AB(211) + AB(212) + AB(213) + AB(214) + AB(215) + AB(216) + AB(217) + AB(218) + AB(219) + AB(223) + AB(225) + AB(227) + AB(228) + AB(229) + AB(233) + AB(235) + AB(237) + AB(238) + AB(239) + AB(247) + AB(248) + AB(249) + AB(311) + AB(312) + AB(313) + AB(314) + AB(315) + AB(316) + AB(317) + AB(318) + AB(319) + AB(323) + AB(325) + AB(327) + AB(328) + AB(329) + AB(333) + AB(335) + AB(337) + AB(338) + AB(339) + AB(347) + AB(348) + AB(349)) / avg), "0.000")
                                    HTML = HTML & TdCHighlightB(a, "whitesmoke", 0)

                                    ' The total on-base denominator is AB(240) + AB(340), matching
                                    ' the unreduced denominators of the split rows.
                                    a = Format((AB(244) + AB(245) + AB(211) + AB(212) + AB(213) + AB(214) + AB(215) + AB(216) + AB(217) + AB(218) + AB(219) + AB(223) + AB(225) + AB(227) + AB(228) + AB(229) + AB(233) + AB(235) + AB(237) + AB(238) + AB(239) + AB(247) + AB(248) + AB(249) + AB(344) + AB(345) + AB(311) + AB(312) + AB(313) + AB(314) + AB(315) + AB(316) + AB(317) + AB(318) + AB(319) + AB(323) + AB(325) + AB(327) + AB(328) + AB(329) + AB(333) + AB(335) + AB(337) + AB(338) + AB(339) + AB(347) + AB(348) + AB(349)) / (AB(240) + AB(340)), ".000")

                                    HTML = HTML & TdCHighlightB(a, "whitesmoke", 0)

                                    a = Format((AB(211) + AB(212) + AB(213) + AB(214) + AB(215) + AB(216) + AB(217) + AB(218) + AB(219) + AB(223) * 2 + AB(225) * 2 + AB(227) * 2 + AB(228) * 2 + AB(229) * 2 + AB(233) * 3 + AB(235) * 3 + AB(237) * 3 + AB(238) * 3 + AB(239) * 3 + AB(247) * 4 + AB(248) * 4 + AB(249) * 4 + AB(311) + AB(312) + AB(313) + AB(314) + AB(315) + AB(316) + AB(317) + AB(318) + AB(319) + AB(323) * 2 + AB(325) * 2 + AB(327) * 2 + AB(328) * 2 + AB(329) * 2 + AB(333) * 3 + AB(335) * 3 + AB(337) * 3 + AB(338) * 3 + AB(339) * 3 + AB(347) * 4 + AB(348) * 4 + AB(349) * 4) / (AB(240) - AB(244) - AB(245) - AB(260) - AB(236) + AB(340) - AB(344) - AB(345) - AB(360) - AB(336)), ".000")


                                    HTML = HTML & TdCHighlightB(a, "whitesmoke", 0)
                                    HTML = HTML & "  </TR>" & vbNewLine


                                    'end of subtotal row!!!



                                ElseIf LRT = "L" Then    'LHB STATS


                                    HTML = HTML & "  <TR>"


                                    ' In "L" mode each pitcher gets one row holding name, team and
                                    ' the vsL split, with the same formulas as the vsL row of
                                    ' "LRT" mode.
                                    HTML = HTML & TdLeft(xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS" & "[" & counter & "]").Attributes("last").InnerText.Trim & ", " & xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS" & "[" & counter & "]").Attributes("first").InnerText.Trim, 3, 0, "left")
                                    HTML = HTML & TdLeft(TeamInitials(TeamNum), 0, 0, "center")


                                    HTML = HTML & Td("vsL", 0)


                                    ' At-bats again subtract walks, HBP, sacrifice hits and
                                    ' sacrifice flies from AB(240).
                                    HTML = HTML & "<TD>" & (AB(240) - AB(244) - AB(245) - AB(236) - AB(260)).ToString & "</TD>"


                                    HTML = HTML & Td("-", 0)
                                    HTML = HTML & "<TD>" & (AB(211) + AB(212) + AB(213) + AB(214) + AB(215) + AB(216) + AB(217) + AB(218) + AB(219) + AB(223) + AB(225) + AB(227) + AB(228) + AB(229) + AB(233) + AB(235) + AB(237) + AB(238) + AB(239) + AB(247) + AB(248) + AB(249)).ToString & "</TD>" ' h

                                    HTML = HTML & "<TD>" & (AB(223) + AB(225) + AB(227) + AB(228) + AB(229)).ToString & "</TD>" ' doubles
                                    HTML = HTML & "<TD>" & (AB(233) + AB(235) + AB(237) + AB(238) + AB(239)).ToString & "</TD>" ' triples
                                    HTML = HTML & "<TD>" & (AB(247) + AB(248) + AB(249)).ToString & "</TD>" ' hr
                                    HTML = HTML & "<TD>" & AB(250).ToString & "</TD>" ' rbis
                                    HTML = HTML & "<TD>" & AB(244).ToString & "</TD>" ' walks
                                    HTML = HTML & "<TD>" & AB(230).ToString & "</TD>" ' IBB
                                    HTML = HTML & "<TD>" & AB(243).ToString & "</TD>" ' Ks
                                    HTML = HTML & "<TD>" & AB(245).ToString & "</TD>" ' Hbps
                                    HTML = HTML & "<TD>" & AB(236).ToString & "</TD>" ' SH
                                    HTML = HTML & "<TD>" & AB(260).ToString & "</TD>" ' sf
                                    HTML = HTML & "<td>" & AB(261).ToString & "</td>" ' gdp
                                    HTML = HTML & "<TD>" & (AB(226) + AB(232)).ToString & "</TD>" ' sb
                                    HTML = HTML & "<TD>" & AB(234).ToString & "</TD>" ' cs



                                    avg = AB(240) - AB(244) - AB(245) - AB(260) - AB(236) 'at bats
                                    ' Each branch declares its own a, and each declaration is
                                    ' scoped to its If block, so the three declarations do not
                                    ' clash.
                                    Dim a As String = Format(((AB(211) + AB(212) + AB(213) + AB(214) + AB(215) + AB(216) + AB(217) + AB(218) + AB(219) + AB(223) + AB(225) + AB(227) + AB(228) + AB(229) + AB(233) + AB(235) + AB(237) + AB(238) + AB(239) + AB(247) + AB(248) + AB(249)) / avg), "0.000")
                                    'avg
                                    HTML = HTML & "<TD>" & a & "</TD>"

                                    a = Format((AB(244) + AB(245) + AB(211) + AB(212) + AB(213) + AB(214) + AB(215) + AB(216) + AB(217) + AB(218) + AB(219) + AB(223) + AB(225) + AB(227) + AB(228) + AB(229) + AB(233) + AB(235) + AB(237) + AB(238) + AB(239) + AB(247) + AB(248) + AB(249)) / AB(240), ".000")

                                    HTML = HTML & "<TD>" & a & "</TD>"

                                    a = Format((AB(211) + AB(212) + AB(213) + AB(214) + AB(215) + AB(216) + AB(217) + AB(218) + AB(219) + AB(223) * 2 + AB(225) * 2 + AB(227) * 2 + AB(228) * 2 + AB(229) * 2 + AB(233) * 3 + AB(235) * 3 + AB(237) * 3 + AB(238) * 3 + AB(239) * 3 + AB(247) * 4 + AB(248) * 4 + AB(249) * 4) / (AB(240) - AB(244) - AB(245) - AB(260) - AB(236)), ".000")

                                    HTML = HTML & "<TD>" & a & "</TD>"


                                    HTML = HTML & "  </TR>" & vbNewLine


                                ElseIf LRT = "R" Then


                                    'RHB STATS
                                    HTML = HTML & "  <TR>"
                                    ' In "R" mode each pitcher gets one row with name, team and
                                    ' the vsR split, using the 3xx indexes throughout.
                                    HTML = HTML & TdLeft(xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS" & "[" & counter & "]").Attributes("last").InnerText.Trim & ", " & xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS" & "[" & counter & "]").Attributes("first").InnerText.Trim, 3, 0, "left")
                                    HTML = HTML & TdLeft(TeamInitials(TeamNum), 0, 0, "center")
                                    HTML = HTML & Td("vsR", 0)
                                    HTML = HTML & "<TD>" & (AB(340) - AB(344) - AB(345) - AB(336) - AB(360)).ToString & "</TD>"
                                    HTML = HTML & Td("-", 0)
                                    HTML = HTML & "<TD>" & (AB(311) + AB(312) + AB(313) + AB(314) + AB(315) + AB(316) + AB(317) + AB(318) + AB(319) + AB(323) + AB(325) + AB(327) + AB(328) + AB(329) + AB(333) + AB(335) + AB(337) + AB(338) + AB(339) + AB(347) + AB(348) + AB(349)).ToString & "</TD>" ' h
                                    HTML = HTML & "<TD>" & (AB(323) + AB(325) + AB(327) + AB(328) + AB(329)).ToString & "</TD>" ' doubles
                                    HTML = HTML & "<TD>" & (AB(333) + AB(335) + AB(337) + AB(338) + AB(339)).ToString & "</TD>" ' triples
                                    HTML = HTML & "<TD>" & (AB(347) + AB(348) + AB(349)).ToString & "</TD>" ' hr
                                    HTML = HTML & "<TD>" & AB(350).ToString & "</TD>" ' rbis
                                    HTML = HTML & "<TD>" & AB(344).ToString & "</TD>" ' walks
                                    HTML = HTML & "<TD>" & AB(330).ToString & "</TD>" ' IBB
                                    HTML = HTML & "<TD>" & AB(343).ToString & "</TD>" ' Ks
                                    HTML = HTML & "<TD>" & AB(345).ToString & "</TD>" ' Hbps
                                    HTML = HTML & "<TD>" & AB(336).ToString & "</TD>" ' SH
                                    HTML = HTML & "<TD>" & AB(360).ToString & "</TD>" ' sf
                                    HTML = HTML & "<td>" & AB(361).ToString & "</td>" ' gdp
                                    HTML = HTML & "<TD>" & (AB(326) + AB(332)).ToString & "</TD>" ' sb
                                    HTML = HTML & "<TD>" & AB(334).ToString & "</TD>" ' cs

                                    avg = AB(340) - AB(344) - AB(345) - AB(360) - AB(336) 'at bats

                                    ' The average uses the vsR hit entries over the vsR at-bats
                                    ' computed just above.
                                    Dim a As String = Format(((AB(311) + AB(312) + AB(313) + AB(314) + AB(315) + AB(316) + AB(317) + AB(318) + AB(319) + AB(323) + AB(325) + AB(327) + AB(328) + AB(329) + AB(333) + AB(335) + AB(337) + AB(338) + AB(339) + AB(347) + AB(348) + AB(349)) / avg), "0.000")
                                    'avg
                                    HTML = HTML & "<TD>" & a & "</TD>"

                                    a = Format((AB(344) + AB(345) + AB(311) + AB(312) + AB(313) + AB(314) + AB(315) + AB(316) + AB(317) + AB(318) + AB(319) + AB(323) + AB(325) + AB(327) + AB(328) + AB(329) + AB(333) + AB(335) + AB(337) + AB(338) + AB(339) + AB(347) + AB(348) + AB(349)) / AB(340), ".000")

                                    HTML = HTML & "<TD>" & a & "</TD>"
                                    a = Format((AB(311) + AB(312) + AB(313) + AB(314) + AB(315) + AB(316) + AB(317) + AB(318) + AB(319) + AB(323) * 2 + AB(325) * 2 + AB(327) * 2 + AB(328) * 2 + AB(329) * 2 + AB(333) * 3 + AB(335) * 3 + AB(337) * 3 + AB(338) * 3 + AB(339) * 3 + AB(347) * 4 + AB(348) * 4 + AB(349) * 4) / (AB(340) - AB(344) - AB(345) - AB(360) - AB(336)), ".000")
                                    HTML = HTML & "<TD>" & a & "</TD>"
                                    HTML = HTML & "  </TR>" & vbNewLine
                                End If
                            End If
                        End If

                    End If

                Next Row

            End If

        Next TeamNum

        ' The footer holds one highlighted cell. Because it sits in tfoot, it stays below the data
        ' rows when the table is sorted.
        HTML = HTML & " <tfoot class='BIG'>"

        HTML = HTML & "  <tr>"

        HTML = HTML & TdCHighlightB("&nbsp;", "highlightgray", 23)
        HTML = HTML & "  </tr>" & vbNewLine

        HTML = HTML & " </tfoot>"

        HTML = HTML & "</table>" & vbNewLine

        ' The complete page is stored in the text box, and that text is what gets written to disk
        ' below.
        tb.Text = HTMLBeginning & vbCrLf & vbCrLf & HTML & vbCrLf & HTMLEnd & vbCrLf

        Dim j As Short = 0

        ' Each pass counts one attempt, and success sets j to -1 to end the loop. Exceptions are
        ' caught and retried, so at most 11 attempts are made. If every attempt throws, the loop
        ' ends silently and the browser is not pointed at a new page.
        Do
            j += 1
            Try
                ' Closing first releases the file number if an earlier attempt threw after opening
                ' it.
                FileClose(fn)
                ' OpenMode.Output replaces any existing tmp.htm in the application folder.
                FileOpen(fn, Application.StartupPath & "\tmp.htm", OpenMode.Output)
                Print(fn, tb.Text)
                FileClose(fn)
                ' The browser loads the file from disk, so the relative stylesheet and script
                ' references resolve against the startup folder.
                wb.Navigate(Application.StartupPath & "\tmp.htm")
                wb.BringToFront()
                j = -1
            Catch ex As Exception
                j = j
            End Try
        Loop Until j = -1 Or j > 10

        ' The bar is cleared once the page has been written and loaded.
        PB.Value = 0
    End Sub

End Module
