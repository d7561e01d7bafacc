' Builds a sortable HTML page that compares each pitcher's replay statistics for the current team
' with the statistics on that pitcher's player record, then shows the page in the browser control.
' Replay figures come from GetStat, which fills integer arrays indexed by stat slot. The record
' figures are read straight from the league XML in xmlBB. Per pitcher, a plain row of replay
' numbers is followed by a whitesmoke-shaded row of record numbers, and a footer row holds the
' team's replay totals. The finished page is put in the text box, written to tmp.htm in the
' startup folder, and loaded from there.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Module stuff

    ''' <summary>
    ''' Builds the whole page as strings in memory before any output, so the text box, the file and
    ''' the browser all receive the same complete page. The loop bound comes from chk3 and the
    ''' replay array comes from chk2. The progress bar runs from 1 to the loop bound during the
    ''' pitcher loop and is set back to 0 at the end.
    ''' </summary>
    Public Sub ShowStatsComparePitchingHTML(ByVal pb As ToolStripProgressBar, ByVal tb As System.Windows.Forms.TextBox, ByVal wb As System.Windows.Forms.WebBrowser, ByVal chk As CheckBox, ByVal chk2 As CheckBox, ByVal chk3 As CheckBox)
        Dim FoundError As Boolean
        Dim gnit As Short
        Dim CurrentPlayer As Integer
        Dim PlayerNumber As Short
        Dim FileNumber As Short

        Dim e As System.Xml.XmlElement
        Dim eright As System.Xml.XmlElement
        Dim eleft As System.Xml.XmlElement
        Dim hitter As System.Xml.XmlElement
        Dim e2 As System.Exception
        Dim outgoing As String = ""
        Dim outgoingend As String
        Dim fullhtml As String
        Dim baserunning As String = ""
        Dim pitcher As String = ""
        Dim lefties_h(50) As Integer
        Dim lefties_bb(50) As Integer

        FoundError = False

        ' The file number is taken once here and reused by every write attempt at the end of the
        ' method.
        FileNumber = FreeFile()

        Dim leftstatd(400) As Integer
        Dim leftstatd_raw(400) As Integer
        Dim statd(400) As Integer
        Dim ip As Single = 0
        Dim temp As Single = 0
        Dim tempi As Single = 0

        Dim totalstatd(400) As Integer
        Dim totalstatd_raw(400) As Integer
        Dim tIP As Integer = 0
        Dim temptotal As Single = 0
        Dim temptotali As Integer = 0

        ' Team totals are fetched first only so the heading can show the win-loss record from
        ' slots 81 and 82. For example, 90 and 72 print as "(90-72)".
        GetStat(True, TeamCurrentRecord, totalstatd, totalstatd_raw, "")

        ' The title is the league name attribute plus the season text. The stylesheet and
        ' sorttable.js are linked by bare file names, so they resolve relative to tmp.htm in the
        ' startup folder.
        fullhtml = "<HTML>" & vbCrLf & "<TITLE>" & xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE").Attributes("name").InnerText.Trim & " " & xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim & "</TITLE>" & _
            vbCrLf & "<HEAD><link rel=""stylesheet"" title=""4SS BB StyleSheet"" type=""text/css"" href=""BBStyleSheetStats.CSS"">" & _
            vbCrLf & "<script src='sorttable.js'></script></HEAD>" & vbCrLf
        outgoingend = "</BODY>" & vbCrLf & "</HTML>" & vbCrLf

        fullhtml = fullhtml & "<BODY>"

        outgoing = outgoing & "<H4>" & TeamNames(TeamCurrentRecord) & " Pitching Comparisons " & xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim & " (" & totalstatd(81).ToString & "-" & totalstatd(82).ToString & ")</H4>" & vbCrLf
        outgoing = outgoing & "<p>" & vbCrLf
        ' With chk3 checked, every player slot up to PlayerLast is probed in the replay stats
        ' data. Otherwise the first 100 roster entries of the current team are walked.
        If chk3.Checked Then
            CurrentPlayer = PlayerLast
        Else
            CurrentPlayer = 100
        End If
        ' The maximum matches the loop bound, so pb.Value = gnit never goes out of range.
        pb.Maximum = CurrentPlayer

        outgoing = outgoing & "<p>" & vbCrLf
        outgoing = outgoing & "<table class='sortable' width='95%'>" & vbCrLf
        outgoing = outgoing & "<thead>" & vbCrLf
        outgoing = outgoing & "<tr>" & vbCrLf
        ' The column order set here must match the cell order of the replay row, the shaded row
        ' and the footer row, because every cell is appended by position.
        outgoing = outgoing & Th("Pitchers", 3, 0)
        outgoing = outgoing & Th("G", 0, 0)
        outgoing = outgoing & Th("GS", 0, 0)
        outgoing = outgoing & Th("W", 0, 0)
        outgoing = outgoing & Th("L", 0, 0)
        outgoing = outgoing & Th("Sv", 0, 0)
        outgoing = outgoing & Th("IP", 0, 0)
        outgoing = outgoing & Th("BB", 0, 0)
        outgoing = outgoing & Th("IBB", 0, 0)
        outgoing = outgoing & Th("SO", 0, 0)
        outgoing = outgoing & Th("R", 0, 0)
        outgoing = outgoing & Th("ER", 0, 0)
        outgoing = outgoing & Th("H", 0, 0)
        outgoing = outgoing & Th("HR", 0, 0)
        outgoing = outgoing & Th("HB", 0, 0)
        outgoing = outgoing & Th("WP", 0, 0)
        outgoing = outgoing & Th("BK", 0, 0)
        outgoing = outgoing & Th("PPB", 0, 0)
        outgoing = outgoing & Th("GDP", 0, 0)
        outgoing = outgoing & Th("CG", 0, 0)
        outgoing = outgoing & Th("SHO", 0, 0)

        outgoing = outgoing & Th("OBA", 0, 0)
        outgoing = outgoing & Th("WHIP", 0, 0)
        outgoing = outgoing & Th("ERA", 0, 0)
        outgoing = outgoing & "</tr>" & vbCrLf
        outgoing = outgoing & "</thead>" & vbCrLf

        For gnit = 1 To CurrentPlayer
            ' DoEvents lets the form repaint the progress bar and handle input during a long loop.
            Application.DoEvents()
            pb.Value = gnit
            ' PlayerNumber stays 0 when no player is found. Under Option Strict Off the later "If
            ' PlayerNumber" test treats 0 as False and skips the slot.
            PlayerNumber = 0
            If chk3.Checked Then
                ' In this mode a slot counts as a player only if its STATS entry has a child
                ' element named after the team's initials, and the slot index is used as the
                ' player number.
                hitter = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & CInt(gnit) & "]/" & TeamInitials(TeamCurrentRecord))
                If Not hitter Is Nothing Then
                    PlayerNumber = gnit
                End If
            Else
                ' In roster mode the player number is the numeric text of the roster entry. Val
                ' returns 0 for empty or non-numeric text, so such entries are skipped.
                PlayerNumber = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CStr(TeamCurrentRecord) & "]/PLAYERS/PLAYER[" & CStr(gnit) & "]").InnerText.Trim)
            End If

            pitcher = ExtractLastName(PlayerNumber)

            If PlayerNumber Then


                ' Per-player replay stats are restricted to the current team by passing its
                ' initials. Both the standard and the raw arrays are filled by this one call.
                GetStat(False, PlayerNumber, leftstatd, leftstatd_raw, TeamInitials(TeamCurrentRecord))

                ' All 401 slots (0 to 400) are copied, so statd is overwritten in full for each
                ' pitcher and holds no values from the previous one.
                If chk2.Checked Then
                    Array.Copy(leftstatd_raw, statd, 401)
                Else
                    Array.Copy(leftstatd, statd, 401)
                End If

                ' Slot 70 is the outs-recorded count behind the IP column. A pitcher with no
                ' recorded outs gets no rows at all, which also keeps the IP-based ratios below
                ' from dividing by zero.
                If Not statd(70) = 0 Then
                    outgoing = outgoing & "  <TR>"
                    outgoing = outgoing & (TdLeft(ExtractLastName(PlayerNumber) & ", " & ExtractFirstName(PlayerNumber), 3, 0, "left"))
                    outgoing = outgoing & "<TD>" & statd(71).ToString & "</TD>"
                    outgoing = outgoing & "<TD>" & statd(72).ToString & "</TD>"
                    outgoing = outgoing & "<td>" & statd(81).ToString & "</td>"
                    outgoing = outgoing & "<td>" & statd(82).ToString & "</td>"
                    outgoing = outgoing & "<td>" & statd(83).ToString & "</td>"
                    ' IP is shown as whole innings, a dot, then leftover outs. For example, 190
                    ' outs gives 190 \ 3 = 63 and 190 Mod 3 = 1, so "63.1".
                    outgoing = outgoing & "<TD>" & (statd(70) \ 3).ToString & "." & (statd(70) Mod 3).ToString & "</TD>"
                    ' Most counted columns add a slot in the 2xx range to its partner 100 higher
                    ' in the 3xx range. In header order: BB is 244/344, IBB is 230/330, SO is
                    ' 243/343, HR is 247-249/347-349, HB is 245/345, WP is 241/341, BK is 246/346,
                    ' PPB is 242/342 and GDP is 261/361.
                    outgoing = outgoing & "<TD>" & (statd(244) + statd(344)).ToString & "</TD>"
                    outgoing = outgoing & "<TD>" & (statd(230) + statd(330)).ToString & "</TD>"
                    outgoing = outgoing & "<TD>" & (statd(243) + statd(343)).ToString & "</TD>"
                    outgoing = outgoing & "<TD>" & statd(62).ToString & "</TD>"
                    outgoing = outgoing & "<TD>" & statd(63).ToString & "</TD>"
                    ' H is the sum of a fixed list of slots in both ranges, including the three HR
                    ' slots. The same list is repeated for OBA, for WHIP and in the footer, so any
                    ' change to it must be made in every copy.
                    outgoing = outgoing & "<TD>" & (statd(211) + statd(212) + statd(213) + statd(214) + statd(215) + _
                                                    statd(216) + statd(217) + statd(218) + statd(219) + statd(223) + statd(225) + _
                                                    statd(227) + statd(228) + statd(229) + statd(233) + statd(235) + statd(237) + _
                                                    statd(238) + statd(239) + statd(247) + statd(248) + _
                                                    statd(249) + _
                                                    statd(311) + statd(312) + statd(313) + statd(314) + statd(315) + _
                                                    statd(316) + statd(317) + statd(318) + statd(319) + statd(323) + statd(325) + _
                                                    statd(327) + statd(328) + statd(329) + statd(333) + statd(335) + statd(337) + _
                                                    statd(338) + statd(339) + statd(347) + statd(348) + _
                                                    statd(349)).ToString & "</TD>"
                    outgoing = outgoing & "<TD>" & ((statd(247) + statd(248) + _
                                                     statd(249)) + _
                                                    (statd(347) + _
                                                     statd(348) + statd(349))).ToString & "</TD>"

                    outgoing = outgoing & "<TD>" & (statd(245) + statd(345)).ToString & "</TD>"
                    outgoing = outgoing & "<TD>" & (statd(241) + statd(341)).ToString & "</TD>"
                    outgoing = outgoing & "<td>" & (statd(246) + statd(346)).ToString & "</td>"
                    outgoing = outgoing & "<td>" & (statd(242) + statd(342)).ToString & "</td>"
                    outgoing = outgoing & "<td>" & (statd(261) + statd(361)).ToString & "</td>"
                    outgoing = outgoing & "<td>" & statd(84).ToString & "</td>"
                    outgoing = outgoing & "<td>" & statd(85).ToString & "</td>"

                    ' This is the OBA denominator: slot 240 minus slots 244, 245, 260 and 236,
                    ' plus the same expression for the 3xx partners. For example, 300 - 30 - 3 - 5
                    ' - 2 with an empty 3xx range gives 260. With 65 hits, OBA then prints as
                    ' .250.
                    tIP = statd(240) - statd(244) - statd(245) - statd(260) - statd(236) + statd(340) - statd(344) - statd(345) - statd(360) - statd(336)

                    outgoing = outgoing & "<TD>" & Format((statd(211) + statd(212) + statd(213) + statd(214) + statd(215) + _
                                                    statd(216) + statd(217) + statd(218) + statd(219) + statd(223) + statd(225) + _
                                                    statd(227) + statd(228) + statd(229) + statd(233) + statd(235) + statd(237) + _
                                                    statd(238) + statd(239) + statd(247) + statd(248) + _
                                                    statd(249) + _
                                                    statd(311) + statd(312) + statd(313) + statd(314) + statd(315) + _
                                                    statd(316) + statd(317) + statd(318) + statd(319) + statd(323) + statd(325) + _
                                                    statd(327) + statd(328) + statd(329) + statd(333) + statd(335) + statd(337) + _
                                                    statd(338) + statd(339) + statd(347) + statd(348) + statd(349)) / tIP, ".000") & "</TD>"
                    ' Innings for the ratios are outs / 3 as a Single, so 190 outs gives about
                    ' 63.333, not the displayed 63.1.
                    temptotal = statd(70) / 3
                    ' The WHIP numerator here adds BB, IBB and the H slot list. For example, 20 +
                    ' 2 + 60 = 82 over 63.333 innings prints as 1.29.
                    temptotali = (statd(244) + statd(344) + _
                                  statd(230) + statd(330) + _
                                  statd(211) + statd(212) + statd(213) + statd(214) + statd(215) + _
                                  statd(216) + statd(217) + statd(218) + statd(219) + statd(223) + statd(225) + _
                                  statd(227) + statd(228) + statd(229) + statd(233) + statd(235) + statd(237) + _
                                  statd(238) + statd(239) + statd(247) + statd(248) + _
                                  statd(249) + _
                                  statd(311) + statd(312) + statd(313) + statd(314) + statd(315) + _
                                  statd(316) + statd(317) + statd(318) + statd(319) + statd(323) + statd(325) + _
                                  statd(327) + statd(328) + statd(329) + statd(333) + statd(335) + statd(337) + _
                                  statd(338) + statd(339) + statd(347) + statd(348) + statd(349))

                    outgoing = outgoing & "<TD>" & Format((temptotali) / temptotal, "0.00") & "</TD>"
                    ' ERA is earned runs (slot 63) per nine innings. For example, 25 ER over 190
                    ' outs gives 25 / 63.333 * 9, which prints as 3.55.
                    outgoing = outgoing & "<TD>" & Format(statd(63) / (statd(70) / 3) * 9.0, "0.00") & "</TD>"




                    outgoing = outgoing & "  </TR>" & vbCrLf

                    ' The shaded row reads the record data for the same player number. The split
                    ' strings against left-handed and right-handed batters are fields parsed by
                    ' TildaParser, and the G, GS and IP attributes come from the STATS element.
                    eleft = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerNumber & "]/PITCH/STATSvsLHB")
                    eright = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerNumber & "]/PITCH/STATSvsRHB")
                    e = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerNumber & "]/STATS")

                    outgoing = outgoing & "<TR>" & vbCrLf
                    ' The blank three-column cell lines the shaded row up under the name cell of
                    ' the replay row above.
                    outgoing = outgoing & TdCHighlightB("&nbsp;", "whitesmoke", 3)
                    outgoing = outgoing & TdCHighlightB(e.Attributes("G").InnerText.Trim, "whitesmoke", 1)
                    outgoing = outgoing & TdCHighlightB(e.Attributes("GS").InnerText.Trim, "whitesmoke", 1)
                    ' W, L and Sv (fields 21 to 23) are taken from the left-handed split string
                    ' only.
                    outgoing = outgoing & TdCHighlightB(TildaParser(eleft.InnerText.Trim, 0, 21), "whitesmoke", 1)
                    outgoing = outgoing & TdCHighlightB(TildaParser(eleft.InnerText.Trim, 0, 22), "whitesmoke", 1)
                    outgoing = outgoing & TdCHighlightB(TildaParser(eleft.InnerText.Trim, 0, 23), "whitesmoke", 1)
                    outgoing = outgoing & TdCHighlightB(e.Attributes("IP").InnerText.Trim, "whitesmoke", 1)
                    ' BB, IBB, SO, H and HR (fields 8, 11, 9, 1 and 4) add the two splits with
                    ' Val, so a missing or non-numeric field counts as 0. R, ER, HB, WP, BK, GDP,
                    ' CG and SHO come from the left-handed string alone.
                    outgoing = outgoing & TdCHighlightB(Val(TildaParser(eleft.InnerText.Trim, 0, 8)) + Val(TildaParser(eright.InnerText.Trim, 0, 8)), "whitesmoke", 1)
                    outgoing = outgoing & TdCHighlightB(Val(TildaParser(eleft.InnerText.Trim, 0, 11)) + Val(TildaParser(eright.InnerText.Trim, 0, 11)), "whitesmoke", 1)
                    outgoing = outgoing & TdCHighlightB(Val(TildaParser(eleft.InnerText.Trim, 0, 9)) + Val(TildaParser(eright.InnerText.Trim, 0, 9)), "whitesmoke", 1)
                    outgoing = outgoing & TdCHighlightB(TildaParser(eleft.InnerText.Trim, 0, 6), "whitesmoke", 1)
                    outgoing = outgoing & TdCHighlightB(TildaParser(eleft.InnerText.Trim, 0, 12), "whitesmoke", 1)
                    outgoing = outgoing & TdCHighlightB(Val(TildaParser(eleft.InnerText.Trim, 0, 1)) + Val(TildaParser(eright.InnerText.Trim, 0, 1)), "whitesmoke", 1)
                    outgoing = outgoing & TdCHighlightB(Val(TildaParser(eleft.InnerText.Trim, 0, 4)) + Val(TildaParser(eright.InnerText.Trim, 0, 4)), "whitesmoke", 1)
                    outgoing = outgoing & TdCHighlightB(TildaParser(eleft.InnerText.Trim, 0, 10), "whitesmoke", 1)
                    outgoing = outgoing & TdCHighlightB(TildaParser(eleft.InnerText.Trim, 0, 13), "whitesmoke", 1)
                    outgoing = outgoing & TdCHighlightB(TildaParser(eleft.InnerText.Trim, 0, 14), "whitesmoke", 1)
                    ' PPB is field 8 of the pitcher's fielding stats string, not of the split strings.
                    outgoing = outgoing & TdCHighlightB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerNumber & "]/FIELD/STATS[1]").InnerText.Trim, 0, 8), "whitesmoke", 1)
                    outgoing = outgoing & TdCHighlightB(TildaParser(eleft.InnerText.Trim, 0, 18), "whitesmoke", 1)
                    outgoing = outgoing & TdCHighlightB(TildaParser(eleft.InnerText.Trim, 0, 28), "whitesmoke", 1)
                    outgoing = outgoing & TdCHighlightB(TildaParser(eleft.InnerText.Trim, 0, 29), "whitesmoke", 1)
                    ' OBA in the shaded row is total H (field 1) over the summed field 5 of both
                    ' splits.
                    outgoing = outgoing & TdCHighlightB(Format((Val(TildaParser(eleft.InnerText.Trim, 0, 1)) + Val(TildaParser(eright.InnerText.Trim, 0, 1))) / _
                                    (Val(TildaParser(eleft.InnerText.Trim, 0, 5)) + Val(TildaParser(eright.InnerText.Trim, 0, 5))), ".000"), "whitesmoke", 1)

                    ' The IP attribute is read with Val, so the text is taken as a decimal number.
                    temptotal = Val(e.Attributes("IP").InnerText.Trim)
                    ' Unlike the replay row, this WHIP numerator is H plus BB (fields 1 and 8)
                    ' from both splits, with no IBB added.
                    temptotali = CInt(Val(TildaParser(eleft.InnerText.Trim, 0, 1)) + Val(TildaParser(eright.InnerText.Trim, 0, 1)) + Val(TildaParser(eleft.InnerText.Trim, 0, 8)) + Val(TildaParser(eright.InnerText.Trim, 0, 8)))

                    outgoing = outgoing & TdCHighlightB(Format((temptotali) / temptotal, "0.00"), "whitesmoke", 1)
                    ' ERA takes field 12 of the left-handed string over the IP attribute value,
                    ' times nine.
                    outgoing = outgoing & TdCHighlightB(Format((Val(TildaParser(eleft.InnerText.Trim, 0, 12))) / temptotal * 9.0, "0.00"), "whitesmoke", 1)

                    outgoing = outgoing & "</TR>" & vbCrLf

                End If
            End If
        Next

        ' Team replay totals are fetched into the per-player arrays, overwriting the last
        ' pitcher's values. The footer reads only the non-raw array, so chk2 has no effect on it.
        GetStat(True, TeamCurrentRecord, leftstatd, leftstatd_raw, "")


        ' The footer appears only when the team has recorded outs. It is placed in a tfoot so
        ' sorttable.js leaves it at the bottom when columns are sorted.
        If Not leftstatd(70) = 0 Then
            outgoing = outgoing & " <tfoot class='BIG'>"
            outgoing = outgoing & "  <TR>"
            outgoing = outgoing & TdCHighlightB("Replay Totals", "highlightgray", 3)
            outgoing = outgoing & TdCHighlightB(leftstatd(71).ToString, "highlightgray", 0)
            outgoing = outgoing & TdCHighlightB(leftstatd(72).ToString, "highlightgray", 0)
            outgoing = outgoing & TdCHighlightB(leftstatd(81).ToString, "highlightgray", 0)
            outgoing = outgoing & TdCHighlightB(leftstatd(82).ToString, "highlightgray", 0)
            outgoing = outgoing & TdCHighlightB(leftstatd(83).ToString, "highlightgray", 0)
            outgoing = outgoing & TdCHighlightB((leftstatd(70) \ 3).ToString & "." & (leftstatd(70) Mod 3).ToString, "highlightgray", 0)
            outgoing = outgoing & TdCHighlightB((leftstatd(244) + leftstatd(344)).ToString, "highlightgray", 0)
            outgoing = outgoing & TdCHighlightB((leftstatd(230) + leftstatd(330)).ToString, "highlightgray", 0)
            outgoing = outgoing & TdCHighlightB((leftstatd(243) + leftstatd(343)).ToString, "highlightgray", 0)
            outgoing = outgoing & TdCHighlightB(leftstatd(62).ToString, "highlightgray", 0)
            outgoing = outgoing & TdCHighlightB(leftstatd(63).ToString, "highlightgray", 0)
            outgoing = outgoing & TdCHighlightB((leftstatd(211) + leftstatd(212) + leftstatd(213) + leftstatd(214) + leftstatd(215) + _
                                            leftstatd(216) + leftstatd(217) + leftstatd(218) + leftstatd(219) + leftstatd(223) + leftstatd(225) + _
                                            leftstatd(227) + leftstatd(228) + leftstatd(229) + leftstatd(233) + leftstatd(235) + leftstatd(237) + _
                                            leftstatd(238) + leftstatd(239) + leftstatd(247) + leftstatd(248) + _
                                            leftstatd(249) + _
                                            leftstatd(311) + leftstatd(312) + leftstatd(313) + leftstatd(314) + leftstatd(315) + _
                                            leftstatd(316) + leftstatd(317) + leftstatd(318) + leftstatd(319) + leftstatd(323) + leftstatd(325) + _
                                            leftstatd(327) + leftstatd(328) + leftstatd(329) + leftstatd(333) + leftstatd(335) + leftstatd(337) + _
                                            leftstatd(338) + leftstatd(339) + leftstatd(347) + leftstatd(348) + _
                                            leftstatd(349)).ToString, "highlightgray", 0)
            outgoing = outgoing & TdCHighlightB(((leftstatd(247) + leftstatd(248) + _
                                             leftstatd(249)) + _
                                            (leftstatd(347) + _
                                             leftstatd(348) + leftstatd(349))).ToString, "highlightgray", 0)

            outgoing = outgoing & TdCHighlightB((leftstatd(245) + leftstatd(345)).ToString, "highlightgray", 0)
            outgoing = outgoing & TdCHighlightB((leftstatd(241) + leftstatd(341)).ToString, "highlightgray", 0)
            outgoing = outgoing & TdCHighlightB((leftstatd(246) + leftstatd(346)).ToString, "highlightgray", 0)
            outgoing = outgoing & TdCHighlightB((leftstatd(242) + leftstatd(342)).ToString, "highlightgray", 0)
            outgoing = outgoing & TdCHighlightB((leftstatd(261) + leftstatd(361)).ToString, "highlightgray", 0)
            outgoing = outgoing & TdCHighlightB(leftstatd(84).ToString, "highlightgray", 0)
            outgoing = outgoing & TdCHighlightB(leftstatd(85).ToString, "highlightgray", 0)

            ' This uses the same OBA denominator as the per-pitcher rows, applied to the team
            ' totals.
            tIP = leftstatd(240) - leftstatd(244) - leftstatd(245) - leftstatd(260) - leftstatd(236) + leftstatd(340) - leftstatd(344) - leftstatd(345) - leftstatd(360) - leftstatd(336)

            ' The footer formats OBA with a leading zero ("0.000"), while the per-pitcher rows use
            ' ".000".
            outgoing = outgoing & TdCHighlightB(Format((leftstatd(211) + leftstatd(212) + leftstatd(213) + leftstatd(214) + leftstatd(215) + _
                                                        leftstatd(216) + leftstatd(217) + leftstatd(218) + leftstatd(219) + leftstatd(223) + leftstatd(225) + _
                                                        leftstatd(227) + leftstatd(228) + leftstatd(229) + leftstatd(233) + leftstatd(235) + leftstatd(237) + _
                                                        leftstatd(238) + leftstatd(239) + leftstatd(247) + leftstatd(248) + _
                                                        leftstatd(249) + _
                                                        leftstatd(311) + leftstatd(312) + leftstatd(313) + leftstatd(314) + leftstatd(315) + _
                                                        leftstatd(316) + leftstatd(317) + leftstatd(318) + leftstatd(319) + leftstatd(323) + leftstatd(325) + _
                                                        leftstatd(327) + leftstatd(328) + leftstatd(329) + leftstatd(333) + leftstatd(335) + leftstatd(337) + _
                                                        leftstatd(338) + leftstatd(339) + leftstatd(347) + leftstatd(348) + leftstatd(349)) / tIP, "0.000"), "highlightgray", 0)
            temptotal = leftstatd(70) / 3
            temptotali = (leftstatd(244) + leftstatd(344) + _
                          leftstatd(230) + leftstatd(330) + _
                          leftstatd(211) + leftstatd(212) + leftstatd(213) + leftstatd(214) + leftstatd(215) + _
                          leftstatd(216) + leftstatd(217) + leftstatd(218) + leftstatd(219) + leftstatd(223) + leftstatd(225) + _
                          leftstatd(227) + leftstatd(228) + leftstatd(229) + leftstatd(233) + leftstatd(235) + leftstatd(237) + _
                          leftstatd(238) + leftstatd(239) + leftstatd(247) + leftstatd(248) + _
                          leftstatd(249) + _
                          leftstatd(311) + leftstatd(312) + leftstatd(313) + leftstatd(314) + leftstatd(315) + _
                          leftstatd(316) + leftstatd(317) + leftstatd(318) + leftstatd(319) + leftstatd(323) + leftstatd(325) + _
                          leftstatd(327) + leftstatd(328) + leftstatd(329) + leftstatd(333) + leftstatd(335) + leftstatd(337) + _
                          leftstatd(338) + leftstatd(339) + leftstatd(347) + leftstatd(348) + leftstatd(349))

            ' The team WHIP and ERA follow the same formulas as the per-pitcher replay rows, using
            ' team outs / 3 as innings.
            outgoing = outgoing & TdCHighlightB(Format((temptotali) / temptotal, "0.00"), "highlightgray", 0)
            outgoing = outgoing & TdCHighlightB(Format(leftstatd(63) / (leftstatd(70) / 3) * 9.0, "0.00"), "highlightgray", 0)
            outgoing = outgoing & "  </TR>" & vbCrLf
            outgoing = outgoing & " </tfoot>"
        End If

        outgoing = outgoing & "</TABLE>" & vbCrLf
        outgoing = outgoing & "<br><i>(Actual totals are shaded.)</i></br>"


        ' The text box receives the complete page, and its Text is what the loop below writes to
        ' disk.
        tb.Text = fullhtml & vbCrLf & vbCrLf & outgoing & vbCrLf & outgoingend & vbCrLf
        gnit = 0

        ' gnit is reused as an attempt counter, with -1 meaning the write succeeded. After 11
        ' failed attempts the loop gives up and shows the last error.
        Do
            gnit = gnit + 1
            Try
                ' Closing first releases the file number in case an earlier pass left it open, so
                ' FileOpen can reuse it.
                FileClose(FileNumber)
                ' OpenMode.Output replaces any earlier tmp.htm. The browser is only pointed at the
                ' file after the write and close succeed.
                FileOpen(FileNumber, Application.StartupPath & "\tmp.htm", OpenMode.Output, OpenAccess.Write)
                Print(FileNumber, tb.Text)
                FileClose(FileNumber)
                wb.Navigate(Application.StartupPath & "\tmp.htm")
                wb.BringToFront()
                gnit = -1
            Catch E2
                gnit = gnit
                ' The 100 ms pause gives a file held open elsewhere, such as by the browser, a
                ' chance to be released before the next try.
                System.Threading.Thread.Sleep(100)
            End Try
        Loop Until gnit = -1 Or gnit > 10

        ' The message is shown only when every attempt failed, and it reports the last exception
        ' caught.
        If gnit <> -1 Then
            MsgBox("Could not write " & Application.StartupPath & "\tmp.htm: " & e2.Message, MsgBoxStyle.Exclamation)
        End If

        ' Resetting the bar marks the end of the run for the user.
        pb.Value = 0

    End Sub


End Module
