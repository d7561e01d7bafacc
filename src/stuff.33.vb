' Builds a sortable HTML hitting-comparison page for the current team, writes it to tmp.htm beside
' the executable and shows it in the given browser control. ShowStatsCompareHittingHTML reads the
' global league XML (xmlBB) and integer stat arrays filled by GetStat. For each qualifying player
' it emits two rows: one computed from the stat array, and a shaded one summing the STATSvsLHP and
' STATSvsRHP tilde-separated fields. A team footer comes from a second GetStat call. The finished
' page goes into the text box first, and the file is then written from that text.
Imports System.Xml
Imports System.Drawing.Printing
Imports Microsoft.Win32

Partial Module stuff
    ''' <summary>
    ''' The three check boxes select the input: chk lets through players whose FindPos(nn, "1") is
    ''' nonzero, chk2 picks which GetStat array feeds the computed row, and chk3 switches from the
    ''' team roster to a scan of every player's stats. pb tracks the loop and is reset to 0 at the
    ''' end.
    ''' </summary>
    Sub ShowStatsCompareHittingHTML(ByVal pb As ToolStripProgressBar, ByVal tb As TextBox, ByVal wb As WebBrowser, ByVal chk As CheckBox, ByVal chk2 As CheckBox, ByVal chk3 As CheckBox)
        Dim pbg As Boolean
        Dim i As Short
        Dim RecordMax As Integer
        Dim xne, xn5, xn6 As XmlElement
        Dim j As Single
        Dim nn As Short

        Dim GetDataFileNo As Short
        Dim playernotes As String = ""
        ' Dim x(400) gives indexes 0 to 400, so each array holds 401 elements; the Array.Copy
        ' calls below copy exactly that many.
        Dim pstatsL(400) As Integer
        Dim pstatsR(400) As Integer
        Dim showstats(400) As Integer
        Dim sumDB, sumOBP As Single
        Dim team() As Integer
        Dim opp() As Integer
        Dim opps As Integer
        Dim oavg As Single
        Dim tmp As Integer
        Dim htmlout, a, b, s As String
        s = ""
        Dim Ropsmean(50) As Integer
        Dim Lopsmean(50) As Integer
        pbg = False

        ' The file number is reserved here, before any work, and is reused by each write attempt
        ' in the retry loop at the end.
        GetDataFileNo = FreeFile()
        ReDim team(400)
        ReDim opp(400)
        sumDB = 0
        sumOBP = 0
        j = 0
        opps = 0
        oavg = 0
        tmp = 0
        htmlout = ""
        ' The team-level call fills team and opp; only team(81) and team(82) are read later, for
        ' the record shown in the heading.
        GetStat(True, TeamCurrentRecord, team, opp, "")


        ' The stylesheet and script are given as relative paths, so they resolve against the
        ' folder of tmp.htm, which is Application.StartupPath.
        a = "<HTML>" & vbCrLf &
            "<TITLE>" & xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE").Attributes("name").InnerText.Trim() + " " + xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim() & "</TITLE>" + vbCrLf &
            "<HEAD><link rel=""stylesheet"" title=""RENMEFEN BB StyleSheet"" type=""text/css"" href=""BBStyleSheetStats.CSS"">" + vbCrLf +
            "<script src='sorttable.js'></script></HEAD>" & vbCrLf
        ' The closing tags are kept separate in b and appended only after the body text is
        ' finished.
        b = "</BODY>" & vbCrLf &
            "</HTML>" & vbCrLf
        a = a & "<BODY>"

        ' The table has 23 header cells, and every data, shaded and footer row below must produce
        ' the same count in the same order to stay aligned. The record is team(81) and team(82)
        ' joined by a hyphen, e.g. (52-40).
        htmlout = htmlout & "<H4>" & xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CStr(TeamCurrentRecord) & "]/TEAMNAME").InnerText.Trim() & " Hitting Comparisons " & xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim() & " (" &
            team(81).ToString & "-" & team(82).ToString & ")</H4>" & vbCrLf &
            "<p>" & vbCrLf &
            "<table class='sortable' width='95%'>" & vbCrLf &
            "<thead>" & vbCrLf &
            "<tr>" & vbCrLf &
            Th("Player", 3, 0) &
            Th("G", 0, 0) &
            Th("AB", 0, 0) &
            Th("R", 0, 0) &
            Th("H", 0, 0) &
            Th("TB", 0, 0) &
            Th("DO", 0, 0) &
            Th("TR", 0, 0) &
            Th("HR", 0, 0) &
            Th("RBI", 0, 0) &
            Th("BB", 0, 0) &
            Th("IBB", 0, 0) &
            Th("SO", 0, 0) &
            Th("HBP", 0, 0) &
            Th("SH", 0, 0) &
            Th("SF", 0, 0) &
            Th("GDP", 0, 0) &
            Th("SB", 0, 0) &
            Th("CS", 0, 0) &
            Th("Avg", 0, 0) &
            Th("OBP", 0, 0) &
            Th("SLG", 0, 0) &
            Th("OPS", 0, 0) &
            "</tr>" & vbCrLf &
            "</thead>" & vbCrLf

        ' With chk3 checked, i runs over every player number up to PlayerLast. Otherwise it runs
        ' over the first 100 PLAYER slots of the current team's roster.
        If chk3.Checked Then
            RecordMax = PlayerLast
        Else
            RecordMax = 100
        End If
        ' pb.Value is set to i on each pass, and i never exceeds RecordMax, so Maximum must be set
        ' first.
        pb.Maximum = RecordMax
        For i = 1 To RecordMax
            ' Pumps pending window messages on each player so the form can repaint the progress
            ' bar during a long scan.
            Application.DoEvents()
            pb.Value = i
            nn = 0
            ' In this mode a player counts only if STATS[i] has a child named after the team's
            ' initials; otherwise nn stays 0 and the player is skipped.
            If chk3.Checked Then
                xne = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & CStr(i) & "]/" & TeamInitials(TeamCurrentRecord))
                If Not xne Is Nothing Then
                    nn = i
                End If
            Else
                ' In roster mode nn is the numeric text of the slot. Val returns 0 for empty or
                ' non-numeric text, which drops the slot through the nn <> 0 test.
                nn = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CStr(TeamCurrentRecord) & "]/PLAYERS/PLAYER[" & CStr(i) & "]").InnerText.Trim())
            End If

            playernotes = ExtractLastName(nn)

            If nn <> 0 Then
                ' GetStat is passed both showstats and pstatsL for player nn, filtered by the
                ' team's initials; the copy below decides which of the two the row reads.
                GetStat(False, nn, showstats, pstatsL, TeamInitials(TeamCurrentRecord))
                If chk2.Checked Then
                    ' pstatsR is a full 401-element copy, so every later formula reads the chosen
                    ' array without further branching on chk2.
                    Array.Copy(pstatsL, pstatsR, 401)
                Else
                    Array.Copy(showstats, pstatsR, 401)
                End If
                ' VB's And and Or do not short-circuit, so FindPos can run twice. A row appears
                ' only if indexes 40 plus 140 are nonzero, which keeps the OBP-column denominator
                ' from being zero, and only when FindPos(nn, "1") is 0 or chk is checked.
                If pstatsR(40) + pstatsR(140) <> 0 And (FindPos(nn, "1") = 0 Or (FindPos(nn, "1") <> 0 And chk.Checked)) Then
                    htmlout = htmlout & "  " & "<TR>"
                    ' The name cell passes 3, as the Player header does, so the first column lines
                    ' up.
                    htmlout = htmlout & TdLeft(ExtractLastName(nn) & ", " & ExtractFirstName(nn), 3, 0, "left")
                    ' Every total from here on adds an index k and its partner k+100, combining
                    ' the two halves of the array.
                    htmlout = htmlout & "<TD>" & pstatsR(71).ToString & "</TD>"
                    ' The AB column is index 40 minus 44, 45, 60 and 36, plus the same pattern at
                    ' 140 and up. For example, 110 − 8 − 2 − 0 − 0 with an empty second half gives
                    ' 100.
                    htmlout = htmlout & "<TD>" & (pstatsR(40) - pstatsR(44) - pstatsR(45) - pstatsR(60) - pstatsR(36) + pstatsR(140) - pstatsR(144) - pstatsR(145) - pstatsR(160) - pstatsR(136)).ToString & "</TD>"
                    htmlout = htmlout & "<TD>" & pstatsR(31).ToString & "</TD>"
                    ' The H column sums indexes 11 to 19, 23, 25, 27 to 29, 37 to 39 and 47 to 49,
                    ' plus their +100 partners. The same 40-term sum recurs in the Avg, OBP, SLG
                    ' and OPS formulas.
                    htmlout = htmlout & "<TD>" & (pstatsR(11) + pstatsR(12) + pstatsR(13) + pstatsR(14) + pstatsR(15) + pstatsR(16) + pstatsR(17) + pstatsR(18) + pstatsR(19) + pstatsR(23) + pstatsR(25) + pstatsR(27) + pstatsR(28) + pstatsR(29) + pstatsR(37) + pstatsR(38) + pstatsR(39) + pstatsR(47) + pstatsR(48) + pstatsR(49) + pstatsR(111) + pstatsR(112) + pstatsR(113) + pstatsR(114) + pstatsR(115) + pstatsR(116) + pstatsR(117) + pstatsR(118) + pstatsR(119) + pstatsR(123) + pstatsR(125) + pstatsR(127) + pstatsR(128) + pstatsR(129) + pstatsR(137) + pstatsR(138) + pstatsR(139) + pstatsR(147) + pstatsR(148) + pstatsR(149)).ToString & "</TD>"
                    ' TB reuses the H terms but weights the 23–29 group by 2, the 37–39 group by 3
                    ' and the 47–49 group by 4. For example, 20, 6, 1 and 3 in those groups give
                    ' 20 + 12 + 3 + 12 = 47.
                    htmlout = htmlout & "<TD>" & (pstatsR(11) + pstatsR(12) + pstatsR(13) + pstatsR(14) + pstatsR(15) + pstatsR(16) + pstatsR(17) + pstatsR(18) + pstatsR(19) + pstatsR(23) * 2 + pstatsR(25) * 2 + pstatsR(27) * 2 + pstatsR(28) * 2 + pstatsR(29) * 2 + pstatsR(37) * 3 + pstatsR(38) * 3 + pstatsR(39) * 3 + pstatsR(47) * 4 + pstatsR(48) * 4 + pstatsR(49) * 4 + pstatsR(111) + pstatsR(112) + pstatsR(113) + pstatsR(114) + pstatsR(115) + pstatsR(116) + pstatsR(117) + pstatsR(118) + pstatsR(119) + pstatsR(123) * 2 + pstatsR(125) * 2 + pstatsR(127) * 2 + pstatsR(128) * 2 + pstatsR(129) * 2 + pstatsR(137) * 3 + pstatsR(138) * 3 + pstatsR(139) * 3 + pstatsR(147) * 4 + pstatsR(148) * 4 + pstatsR(149) * 4).ToString & "</TD>"
                    ' DO, TR and HR are the 23–29, 37–39 and 47–49 groups on their own, so with no
                    ' extra weighting H − DO − TR − HR equals the 11–19 part.
                    htmlout = htmlout & "<TD>" & (pstatsR(23) + pstatsR(25) + pstatsR(27) + pstatsR(28) + pstatsR(29) + pstatsR(123) + pstatsR(125) + pstatsR(127) + pstatsR(128) + pstatsR(129)).ToString & "</TD>"
                    htmlout = htmlout & "<TD>" & (pstatsR(37) + pstatsR(38) + pstatsR(39) + pstatsR(137) + pstatsR(138) + pstatsR(139)).ToString & "</TD>"
                    htmlout = htmlout & "<TD>" & (pstatsR(47) + pstatsR(48) + pstatsR(49) + pstatsR(147) + pstatsR(148) + pstatsR(149)).ToString & "</TD>"
                    ' From RBI through GDP each cell is a plain k + (k+100) pair. The header order
                    ' maps them as RBI 50, BB 44, IBB 30, SO 43, HBP 45, SH 36, SF 60 and GDP 61.
                    htmlout = htmlout & "<TD>" & (pstatsR(50) + pstatsR(150)).ToString & "</TD>"
                    htmlout = htmlout & "<TD>" & (pstatsR(44) + pstatsR(144)).ToString & "</TD>"
                    htmlout = htmlout & "<TD>" & (pstatsR(30) + pstatsR(130)).ToString & "</TD>"
                    htmlout = htmlout & "<TD>" & (pstatsR(43) + pstatsR(143)).ToString & "</TD>"
                    htmlout = htmlout & "<TD>" & (pstatsR(45) + pstatsR(145)).ToString & "</TD>"
                    htmlout = htmlout & "<TD>" & (pstatsR(36) + pstatsR(136)).ToString & "</TD>"
                    htmlout = htmlout & "<TD>" & (pstatsR(60) + pstatsR(160)).ToString & "</TD>"
                    htmlout = htmlout & "<TD>" & (pstatsR(61) + pstatsR(161)).ToString & "</TD>"
                    ' Unlike its neighbours, the SB cell adds 26 and 32, and CS reads 34 alone,
                    ' without +100 partners.
                    htmlout = htmlout & "<TD>" & (pstatsR(26) + pstatsR(32)).ToString & "</TD>"
                    htmlout = htmlout & "<TD>" & pstatsR(34).ToString & "</TD>"
                    ' Avg is the H sum over the AB expression. With Integer operands, / yields a
                    ' Double, so a zero AB gives Infinity or NaN text rather than an exception.
                    ' The ".000" format drops the leading zero, e.g. 30/100 prints .300.
                    htmlout = htmlout & "<TD>" & Format((pstatsR(11) + pstatsR(12) + pstatsR(13) + pstatsR(14) + pstatsR(15) + pstatsR(16) + pstatsR(17) + pstatsR(18) + pstatsR(19) + pstatsR(23) + pstatsR(25) + pstatsR(27) + pstatsR(28) + pstatsR(29) + pstatsR(37) + pstatsR(38) + pstatsR(39) + pstatsR(47) + pstatsR(48) + pstatsR(49) + pstatsR(111) + pstatsR(112) + pstatsR(113) + pstatsR(114) + pstatsR(115) + pstatsR(116) + pstatsR(117) + pstatsR(118) + pstatsR(119) + pstatsR(123) + pstatsR(125) + pstatsR(127) + pstatsR(128) + pstatsR(129) + pstatsR(137) + pstatsR(138) + pstatsR(139) + pstatsR(147) + pstatsR(148) + pstatsR(149)) / (pstatsR(40) - pstatsR(44) - pstatsR(45) - pstatsR(60) - pstatsR(36) + pstatsR(140) - pstatsR(144) - pstatsR(145) - pstatsR(160) - pstatsR(136)), ".000") & "</TD>"
                    ' OBP's numerator is H plus indexes 44 and 45 and their partners, over indexes
                    ' 40 + 140 only. For example, (30 + 8 + 2) / 110 prints .364.
                    htmlout = htmlout & "<TD>" & Format((pstatsR(44) + pstatsR(144) + pstatsR(45) + pstatsR(145) + pstatsR(11) + pstatsR(12) + pstatsR(13) + pstatsR(14) + pstatsR(15) + pstatsR(16) + pstatsR(17) + pstatsR(18) + pstatsR(19) + pstatsR(23) + pstatsR(25) + pstatsR(27) + pstatsR(28) + pstatsR(29) + pstatsR(37) + pstatsR(38) + pstatsR(39) + pstatsR(47) + pstatsR(48) + pstatsR(49) + pstatsR(111) + pstatsR(112) + pstatsR(113) + pstatsR(114) + pstatsR(115) + pstatsR(116) + pstatsR(117) + pstatsR(118) + pstatsR(119) + pstatsR(123) + pstatsR(125) + pstatsR(127) + pstatsR(128) + pstatsR(129) + pstatsR(137) + pstatsR(138) + pstatsR(139) + pstatsR(147) + pstatsR(148) + pstatsR(149)) / (pstatsR(40) + pstatsR(140)), ".000") & "</TD>"

                    ' SLG is the weighted TB sum over the same AB expression used by Avg. For
                    ' example, 45 / 100 prints .450.
                    htmlout = htmlout & "<TD>" & Format((pstatsR(11) + pstatsR(12) + pstatsR(13) + pstatsR(14) + pstatsR(15) + pstatsR(16) + pstatsR(17) + pstatsR(18) + pstatsR(19) + pstatsR(23) * 2 + pstatsR(25) * 2 + pstatsR(27) * 2 + pstatsR(28) * 2 + pstatsR(29) * 2 + pstatsR(37) * 3 + pstatsR(38) * 3 + pstatsR(39) * 3 + pstatsR(47) * 4 + pstatsR(48) * 4 + pstatsR(49) * 4 + pstatsR(111) + pstatsR(112) + pstatsR(113) + pstatsR(114) + pstatsR(115) + pstatsR(116) + pstatsR(117) + pstatsR(118) + pstatsR(119) + pstatsR(123) * 2 + pstatsR(125) * 2 + pstatsR(127) * 2 + pstatsR(128) * 2 + pstatsR(129) * 2 + pstatsR(137) * 3 + pstatsR(138) * 3 + pstatsR(139) * 3 + pstatsR(147) * 4 + pstatsR(148) * 4 + pstatsR(149) * 4) / (pstatsR(40) - pstatsR(44) - pstatsR(45) - pstatsR(60) - pstatsR(36) + pstatsR(140) - pstatsR(144) - pstatsR(145) - pstatsR(160) - pstatsR(136)), ".000") & "</TD>"
                    ' OPS is rebuilt rather than taken from the printed strings: j first gets the
                    ' unrounded OBP ratio.
                    j = (pstatsR(44) + pstatsR(144) + pstatsR(45) + pstatsR(145) + pstatsR(11) + pstatsR(12) + pstatsR(13) + pstatsR(14) + pstatsR(15) + pstatsR(16) + pstatsR(17) + pstatsR(18) + pstatsR(19) + pstatsR(23) + pstatsR(25) + pstatsR(27) + pstatsR(28) + pstatsR(29) + pstatsR(37) + pstatsR(38) + pstatsR(39) + pstatsR(47) + pstatsR(48) + pstatsR(49) + pstatsR(111) + pstatsR(112) + pstatsR(113) + pstatsR(114) + pstatsR(115) + pstatsR(116) + pstatsR(117) + pstatsR(118) + pstatsR(119) + pstatsR(123) + pstatsR(125) + pstatsR(127) + pstatsR(128) + pstatsR(129) + pstatsR(137) + pstatsR(138) + pstatsR(139) + pstatsR(147) + pstatsR(148) + pstatsR(149)) / (pstatsR(40) + pstatsR(140))
                    ' Adding the SLG ratio completes OPS. From the examples above, .3636 + .45
                    ' formats as .814.
                    j = j + (pstatsR(11) + pstatsR(12) + pstatsR(13) + pstatsR(14) + pstatsR(15) + pstatsR(16) + pstatsR(17) + pstatsR(18) + pstatsR(19) + pstatsR(23) * 2 + pstatsR(25) * 2 + pstatsR(27) * 2 + pstatsR(28) * 2 + pstatsR(29) * 2 + pstatsR(37) * 3 + pstatsR(38) * 3 + pstatsR(39) * 3 + pstatsR(47) * 4 + pstatsR(48) * 4 + pstatsR(49) * 4 + pstatsR(111) + pstatsR(112) + pstatsR(113) + pstatsR(114) + pstatsR(115) + pstatsR(116) + pstatsR(117) + pstatsR(118) + pstatsR(119) + pstatsR(123) * 2 + pstatsR(125) * 2 + pstatsR(127) * 2 + pstatsR(128) * 2 + pstatsR(129) * 2 + pstatsR(137) * 3 + pstatsR(138) * 3 + pstatsR(139) * 3 + pstatsR(147) * 4 + pstatsR(148) * 4 + pstatsR(149) * 4) / (pstatsR(40) - pstatsR(44) - pstatsR(45) - pstatsR(60) - pstatsR(36) + pstatsR(140) - pstatsR(144) - pstatsR(145) - pstatsR(160) - pstatsR(136))
                    htmlout = htmlout & "<TD>" & Format(j, ".000") & "</TD>"
                    htmlout = htmlout & "  " & "</TR>" & vbCrLf

                    ' The shaded second row reads two tilde-separated text nodes under
                    ' PLAYER[nn]/HIT and adds matching fields from both, so each cell combines the
                    ' two splits.
                    xn5 = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CStr(nn) & "]/HIT/STATSvsLHP")
                    xn6 = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CStr(nn) & "]/HIT/STATSvsRHP")
                    htmlout = htmlout & "  " & "<TR>" & vbCrLf
                    ' The blank lead cell passes 3, like the Player header, so the shaded values
                    ' fall under the same columns as the row above.
                    htmlout = htmlout & TdCHighlightB("&nbsp;", "whitesmoke", 3)

                    ' The G column shows field 15 from the STATSvsLHP node alone; it is the only
                    ' cell here not summed with STATSvsRHP.
                    htmlout = htmlout & TdCHighlightB(TildaParser(xn5.InnerText.Trim(), 0, 15), "whitesmoke", 1)
                    ' Going by column position, field 5 sits under AB, 6 under R and 1 under H.
                    ' Val turns each field into a number and treats a non-numeric field as 0.
                    htmlout = htmlout & TdCHighlightB((Val(TildaParser(xn5.InnerText.Trim(), 0, 5)) + Val(TildaParser(xn6.InnerText.Trim(), 0, 5))).ToString(), "whitesmoke", 1)
                    htmlout = htmlout & TdCHighlightB((Val(TildaParser(xn5.InnerText.Trim(), 0, 6)) + Val(TildaParser(xn6.InnerText.Trim(), 0, 6))).ToString(), "whitesmoke", 1)
                    htmlout = htmlout & TdCHighlightB((Val(TildaParser(xn5.InnerText.Trim(), 0, 1)) + Val(TildaParser(xn6.InnerText.Trim(), 0, 1))).ToString(), "whitesmoke", 1)
                    ' This TB counts field 1 once, adds field 2 once more, field 3 twice and field
                    ' 4 three times. For example, fields 10, 2, 1 and 1 give 10 + 2 + 2 + 3 = 17.
                    htmlout = htmlout & TdCHighlightB((Val(TildaParser(xn5.InnerText.Trim(), 0, 1)) + Val(TildaParser(xn6.InnerText.Trim(), 0, 1)) + Val(TildaParser(xn5.InnerText.Trim(), 0, 2)) + Val(TildaParser(xn6.InnerText.Trim(), 0, 2)) + Val(TildaParser(xn5.InnerText.Trim(), 0, 3)) * 2 + Val(TildaParser(xn6.InnerText.Trim(), 0, 3)) * 2 + Val(TildaParser(xn5.InnerText.Trim(), 0, 4)) * 3 + Val(TildaParser(xn6.InnerText.Trim(), 0, 4)) * 3).ToString(), "whitesmoke", 1)
                    ' The next cells map fields in header order: DO 2, TR 3, HR 4, RBI 7, BB 8,
                    ' IBB 17, SO 9, HBP 10, SH 11, SF 12, GDP 16, SB 13, CS 14.
                    htmlout = htmlout & TdCHighlightB((Val(TildaParser(xn5.InnerText.Trim(), 0, 2)) + Val(TildaParser(xn6.InnerText.Trim(), 0, 2))).ToString(), "whitesmoke", 1)
                    htmlout = htmlout & TdCHighlightB((Val(TildaParser(xn5.InnerText.Trim(), 0, 3)) + Val(TildaParser(xn6.InnerText.Trim(), 0, 3))).ToString(), "whitesmoke", 1)
                    htmlout = htmlout & TdCHighlightB((Val(TildaParser(xn5.InnerText.Trim(), 0, 4)) + Val(TildaParser(xn6.InnerText.Trim(), 0, 4))).ToString(), "whitesmoke", 1)
                    htmlout = htmlout & TdCHighlightB((Val(TildaParser(xn5.InnerText.Trim(), 0, 7)) + Val(TildaParser(xn6.InnerText.Trim(), 0, 7))).ToString(), "whitesmoke", 1)
                    htmlout = htmlout & TdCHighlightB((Val(TildaParser(xn5.InnerText.Trim(), 0, 8)) + Val(TildaParser(xn6.InnerText.Trim(), 0, 8))).ToString(), "whitesmoke", 1)
                    htmlout = htmlout & TdCHighlightB((Val(TildaParser(xn5.InnerText.Trim(), 0, 17)) + Val(TildaParser(xn6.InnerText.Trim(), 0, 17))).ToString(), "whitesmoke", 1)
                    htmlout = htmlout & TdCHighlightB((Val(TildaParser(xn5.InnerText.Trim(), 0, 9)) + Val(TildaParser(xn6.InnerText.Trim(), 0, 9))).ToString(), "whitesmoke", 1)
                    htmlout = htmlout & TdCHighlightB((Val(TildaParser(xn5.InnerText.Trim(), 0, 10)) + Val(TildaParser(xn6.InnerText.Trim(), 0, 10))).ToString(), "whitesmoke", 1)
                    htmlout = htmlout & TdCHighlightB((Val(TildaParser(xn5.InnerText.Trim(), 0, 11)) + Val(TildaParser(xn6.InnerText.Trim(), 0, 11))).ToString(), "whitesmoke", 1)
                    htmlout = htmlout & TdCHighlightB((Val(TildaParser(xn5.InnerText.Trim(), 0, 12)) + Val(TildaParser(xn6.InnerText.Trim(), 0, 12))).ToString(), "whitesmoke", 1)
                    htmlout = htmlout & TdCHighlightB((Val(TildaParser(xn5.InnerText.Trim(), 0, 16)) + Val(TildaParser(xn6.InnerText.Trim(), 0, 16))).ToString(), "whitesmoke", 1)
                    htmlout = htmlout & TdCHighlightB((Val(TildaParser(xn5.InnerText.Trim(), 0, 13)) + Val(TildaParser(xn6.InnerText.Trim(), 0, 13))).ToString(), "whitesmoke", 1)
                    htmlout = htmlout & TdCHighlightB((Val(TildaParser(xn5.InnerText.Trim(), 0, 14)) + Val(TildaParser(xn6.InnerText.Trim(), 0, 14))).ToString(), "whitesmoke", 1)
                    ' The shaded Avg is summed field 1 over summed field 5. No guard covers field
                    ' 5, so zero there yields Infinity or NaN text.
                    htmlout = htmlout & TdCHighlightB(Format(((Val(TildaParser(xn5.InnerText.Trim(), 0, 1)) + Val(TildaParser(xn6.InnerText.Trim(), 0, 1))) / (Val(TildaParser(xn5.InnerText.Trim(), 0, 5)) + Val(TildaParser(xn6.InnerText.Trim(), 0, 5)))), ".000"), "whitesmoke", 1)
                    ' sumOBP holds the weighted TB total over field 5 and is printed in the SLG
                    ' column. For example, 45 over 100 gives .450.
                    sumOBP = (Val(TildaParser(xn5.InnerText.Trim(), 0, 1)) + Val(TildaParser(xn6.InnerText.Trim(), 0, 1)) + Val(TildaParser(xn5.InnerText.Trim(), 0, 2)) + Val(TildaParser(xn6.InnerText.Trim(), 0, 2)) + Val(TildaParser(xn5.InnerText.Trim(), 0, 3)) * 2 + Val(TildaParser(xn6.InnerText.Trim(), 0, 3)) * 2 + Val(TildaParser(xn5.InnerText.Trim(), 0, 4)) * 3 + Val(TildaParser(xn6.InnerText.Trim(), 0, 4)) * 3) / (Val(TildaParser(xn5.InnerText.Trim(), 0, 5)) + Val(TildaParser(xn6.InnerText.Trim(), 0, 5)))
                    ' sumDB is (field 1 + field 10 + field 8) over (field 5 + field 8 + field 10 +
                    ' field 12), printed in the OBP column. For example, (30 + 10 + 2) / (100 + 2
                    ' + 10 + 3) = 42/115 prints .365.
                    sumDB = (Val(TildaParser(xn5.InnerText.Trim(), 0, 1)) + Val(TildaParser(xn6.InnerText.Trim(), 0, 1)) + Val(TildaParser(xn5.InnerText.Trim(), 0, 10)) + Val(TildaParser(xn6.InnerText.Trim(), 0, 10)) + Val(TildaParser(xn5.InnerText.Trim(), 0, 8)) + Val(TildaParser(xn6.InnerText.Trim(), 0, 8))) / (Val(TildaParser(xn5.InnerText.Trim(), 0, 5)) + Val(TildaParser(xn6.InnerText.Trim(), 0, 5)) + Val(TildaParser(xn5.InnerText.Trim(), 0, 8)) + Val(TildaParser(xn6.InnerText.Trim(), 0, 8)) + Val(TildaParser(xn5.InnerText.Trim(), 0, 10)) + Val(TildaParser(xn6.InnerText.Trim(), 0, 10)) + Val(TildaParser(xn5.InnerText.Trim(), 0, 12)) + Val(TildaParser(xn6.InnerText.Trim(), 0, 12)))
                    htmlout = htmlout & TdCHighlightB(Format(sumDB, ".000"), "whitesmoke", 1)
                    htmlout = htmlout & TdCHighlightB(Format(sumOBP, ".000"), "whitesmoke", 1)
                    ' The shaded OPS adds the two ratios, so the examples give .365 + .450 = .815.
                    ' j is reused here after the first row's value has been written.
                    j = sumDB + sumOBP
                    htmlout = htmlout & TdCHighlightB(Format(j, ".000"), "whitesmoke", 1)
                    htmlout = htmlout & "  " & "</TR>" & vbCrLf
                End If
            End If
        Next
        ' A team-level GetStat overwrites showstats and pstatsL. The footer always reads
        ' showstats, whatever chk2 selected for the player rows.
        GetStat(True, TeamCurrentRecord, showstats, pstatsL, "")
        ' The footer is skipped entirely when the team's indexes 40 and 140 sum to zero, leaving
        ' the table without a tfoot.
        If (showstats(40) + showstats(140)) <> 0 Then
            htmlout = htmlout & " <tfoot class='BIG'>"
            htmlout = htmlout & "  " & "<TR>"
            htmlout = htmlout & TdCHighlightB("Replay Totals", "highlightgray", 3)
            htmlout = htmlout & TdCHighlightB(showstats(71).ToString, "highlightgray", 0)
            ' The footer repeats the player-row formulas cell for cell on showstats, so any change
            ' to one column formula must be mirrored here and in the per-player row.
            htmlout = htmlout & TdCHighlightB((showstats(40) - showstats(44) - showstats(45) - showstats(60) - showstats(36) + showstats(140) - showstats(144) - showstats(145) - showstats(160) - showstats(136)).ToString, "highlightgray", 0)
            htmlout = htmlout & TdCHighlightB(showstats(31).ToString, "highlightgray", 0)
            htmlout = htmlout & TdCHighlightB((showstats(11) + showstats(12) + showstats(13) + showstats(14) + showstats(15) + showstats(16) + showstats(17) + showstats(18) + showstats(19) + showstats(23) + showstats(25) + showstats(27) + showstats(28) + showstats(29) + showstats(37) + showstats(38) + showstats(39) + showstats(47) + showstats(48) + showstats(49) + showstats(111) + showstats(112) + showstats(113) + showstats(114) + showstats(115) + showstats(116) + showstats(117) + showstats(118) + showstats(119) + showstats(123) + showstats(125) + showstats(127) + showstats(128) + showstats(129) + showstats(137) + showstats(138) + showstats(139) + showstats(147) + showstats(148) + showstats(149)).ToString, "highlightgray", 0)
            htmlout = htmlout & TdCHighlightB((showstats(11) + showstats(12) + showstats(13) + showstats(14) + showstats(15) + showstats(16) + showstats(17) + showstats(18) + showstats(19) + showstats(23) * 2 + showstats(25) * 2 + showstats(27) * 2 + showstats(28) * 2 + showstats(29) * 2 + showstats(37) * 3 + showstats(38) * 3 + showstats(39) * 3 + showstats(47) * 4 + showstats(48) * 4 + showstats(49) * 4 + showstats(111) + showstats(112) + showstats(113) + showstats(114) + showstats(115) + showstats(116) + showstats(117) + showstats(118) + showstats(119) + showstats(123) * 2 + showstats(125) * 2 + showstats(127) * 2 + showstats(128) * 2 + showstats(129) * 2 + showstats(137) * 3 + showstats(138) * 3 + showstats(139) * 3 + showstats(147) * 4 + showstats(148) * 4 + showstats(149) * 4).ToString, "highlightgray", 0)
            htmlout = htmlout & TdCHighlightB((showstats(23) + showstats(25) + showstats(27) + showstats(28) + showstats(29) + showstats(123) + showstats(125) + showstats(127) + showstats(128) + showstats(129)).ToString, "highlightgray", 0)
            htmlout = htmlout & TdCHighlightB((showstats(37) + showstats(38) + showstats(39) + showstats(137) + showstats(138) + showstats(139)).ToString, "highlightgray", 0)
            htmlout = htmlout & TdCHighlightB((showstats(47) + showstats(48) + showstats(49) + showstats(147) + showstats(148) + showstats(149)).ToString, "highlightgray", 0)
            htmlout = htmlout & TdCHighlightB((showstats(50) + showstats(150)).ToString, "highlightgray", 0)
            htmlout = htmlout & TdCHighlightB((showstats(44) + showstats(144)).ToString, "highlightgray", 0)
            htmlout = htmlout & TdCHighlightB((showstats(30) + showstats(130)).ToString, "highlightgray", 0)
            htmlout = htmlout & TdCHighlightB((showstats(43) + showstats(143)).ToString, "highlightgray", 0)
            htmlout = htmlout & TdCHighlightB((showstats(45) + showstats(145)).ToString, "highlightgray", 0)
            htmlout = htmlout & TdCHighlightB((showstats(36) + showstats(136)).ToString, "highlightgray", 0)
            htmlout = htmlout & TdCHighlightB((showstats(60) + showstats(160)).ToString, "highlightgray", 0)
            htmlout = htmlout & TdCHighlightB((showstats(61) + showstats(161)).ToString, "highlightgray", 0)
            ' The same 32 + 26 pairing as the player SB cell, just written in the other order.
            htmlout = htmlout & TdCHighlightB((showstats(32) + showstats(26)).ToString, "highlightgray", 0)
            htmlout = htmlout & TdCHighlightB(showstats(34).ToString, "highlightgray", 0)
            ' Only the 40 + 140 total is checked above, so a zero AB expression here also prints
            ' Infinity or NaN text.
            htmlout = htmlout & TdCHighlightB(Format((showstats(11) + showstats(12) + showstats(13) + showstats(14) + showstats(15) + showstats(16) + showstats(17) + showstats(18) + showstats(19) + showstats(23) + showstats(25) + showstats(27) + showstats(28) + showstats(29) + showstats(37) + showstats(38) + showstats(39) + showstats(47) + showstats(48) + showstats(49) + showstats(111) + showstats(112) + showstats(113) + showstats(114) + showstats(115) + showstats(116) + showstats(117) + showstats(118) + showstats(119) + showstats(123) + showstats(125) + showstats(127) + showstats(128) + showstats(129) + showstats(137) + showstats(138) + showstats(139) + showstats(147) + showstats(148) + showstats(149)) / (showstats(40) - showstats(44) - showstats(45) - showstats(60) - showstats(36) + showstats(140) - showstats(144) - showstats(145) - showstats(160) - showstats(136)), ".000"), "highlightgray", 0)
            htmlout = htmlout & TdCHighlightB(Format((showstats(44) + showstats(144) + showstats(45) + showstats(145) + showstats(11) + showstats(12) + showstats(13) + showstats(14) + showstats(15) + showstats(16) + showstats(17) + showstats(18) + showstats(19) + showstats(23) + showstats(25) + showstats(27) + showstats(28) + showstats(29) + showstats(37) + showstats(38) + showstats(39) + showstats(47) + showstats(48) + showstats(49) + showstats(111) + showstats(112) + showstats(113) + showstats(114) + showstats(115) + showstats(116) + showstats(117) + showstats(118) + showstats(119) + showstats(123) + showstats(125) + showstats(127) + showstats(128) + showstats(129) + showstats(137) + showstats(138) + showstats(139) + showstats(147) + showstats(148) + showstats(149)) / (showstats(40) + showstats(140)), ".000"), "highlightgray", 0)
            htmlout = htmlout & TdCHighlightB(Format((showstats(11) + showstats(12) + showstats(13) + showstats(14) + showstats(15) + showstats(16) + showstats(17) + showstats(18) + showstats(19) + showstats(23) * 2 + showstats(25) * 2 + showstats(27) * 2 + showstats(28) * 2 + showstats(29) * 2 + showstats(37) * 3 + showstats(38) * 3 + showstats(39) * 3 + showstats(47) * 4 + showstats(48) * 4 + showstats(49) * 4 + showstats(111) + showstats(112) + showstats(113) + showstats(114) + showstats(115) + showstats(116) + showstats(117) + showstats(118) + showstats(119) + showstats(123) * 2 + showstats(125) * 2 + showstats(127) * 2 + showstats(128) * 2 + showstats(129) * 2 + showstats(137) * 3 + showstats(138) * 3 + showstats(139) * 3 + showstats(147) * 4 + showstats(148) * 4 + showstats(149) * 4) / (showstats(40) - showstats(44) - showstats(45) - showstats(60) - showstats(36) + showstats(140) - showstats(144) - showstats(145) - showstats(160) - showstats(136)), ".000"), "highlightgray", 0)
            ' The footer OPS is rebuilt from unrounded ratios like the player rows, not from the
            ' formatted OBP and SLG cells.
            j = (showstats(44) + showstats(144) + showstats(45) + showstats(145) + showstats(11) + showstats(12) + showstats(13) + showstats(14) + showstats(15) + showstats(16) + showstats(17) + showstats(18) + showstats(19) + showstats(23) + showstats(25) + showstats(27) + showstats(28) + showstats(29) + showstats(37) + showstats(38) + showstats(39) + showstats(47) + showstats(48) + showstats(49) + showstats(111) + showstats(112) + showstats(113) + showstats(114) + showstats(115) + showstats(116) + showstats(117) + showstats(118) + showstats(119) + showstats(123) + showstats(125) + showstats(127) + showstats(128) + showstats(129) + showstats(137) + showstats(138) + showstats(139) + showstats(147) + showstats(148) + showstats(149)) / (showstats(40) + showstats(140))
            j = j + (showstats(11) + showstats(12) + showstats(13) + showstats(14) + showstats(15) + showstats(16) + showstats(17) + showstats(18) + showstats(19) + showstats(23) * 2 + showstats(25) * 2 + showstats(27) * 2 + showstats(28) * 2 + showstats(29) * 2 + showstats(37) * 3 + showstats(38) * 3 + showstats(39) * 3 + showstats(47) * 4 + showstats(48) * 4 + showstats(49) * 4 + showstats(111) + showstats(112) + showstats(113) + showstats(114) + showstats(115) + showstats(116) + showstats(117) + showstats(118) + showstats(119) + showstats(123) * 2 + showstats(125) * 2 + showstats(127) * 2 + showstats(128) * 2 + showstats(129) * 2 + showstats(137) * 3 + showstats(138) * 3 + showstats(139) * 3 + showstats(147) * 4 + showstats(148) * 4 + showstats(149) * 4) / (showstats(40) - showstats(44) - showstats(45) - showstats(60) - showstats(36) + showstats(140) - showstats(144) - showstats(145) - showstats(160) - showstats(136))
            htmlout = htmlout & TdCHighlightB(Format(j, ".000"), "highlightgray", 0)
            htmlout = htmlout & "  " & "</TR>" & vbCrLf
            htmlout = htmlout & " </tfoot>"
        End If

        ' The table closes after the footer, so the footer sits inside the table that the heading
        ' row opened.
        htmlout = htmlout & "</TABLE>" & vbCrLf
        htmlout = htmlout & "<br><i>(Actual totals are shaded.)</i></br>"
        ' The text box receives the complete page, head through closing tags. The file written
        ' below is taken from tb.Text, so the box and the browser show the same markup.
        tb.Text = a + vbCrLf + vbCrLf + htmlout + vbCrLf + b + vbCrLf
        i = 0

        ' The write is retried: i counts attempts, and success sets it to −1. Failures run until i
        ' passes 10, which allows up to 11 tries, after which the loop ends with no message.
        Do
            i = i + 1
            Try
                ' Closing first releases the number if an earlier failed attempt left the file
                ' open. FileClose on a number that isn't open does not raise an error.
                FileClose(GetDataFileNo)
                ' OpenMode.Output truncates any previous tmp.htm, so each run replaces the last
                ' page instead of appending to it.
                FileOpen(GetDataFileNo, Application.StartupPath & "\tmp.htm", OpenMode.Output, OpenAccess.Write)
                Print(GetDataFileNo, tb.Text)
                FileClose(GetDataFileNo)
                ' Navigation sits inside the Try, so an exception here also counts as a failed
                ' attempt and triggers another full rewrite of the file.
                wb.Navigate(Application.StartupPath & "\tmp.htm")
                wb.BringToFront()
                ' −1 is the success sentinel that satisfies the Loop Until test.
                i = -1
            Catch ex As Exception
                ' The exception is swallowed and i is left unchanged; the increment at the top of
                ' the loop advances the attempt count.
                i = i
            End Try
        Loop Until i = -1 Or i > 10
        ' Resets the progress bar whether or not the file write succeeded.
        pb.Value = 0
    End Sub

End Module
