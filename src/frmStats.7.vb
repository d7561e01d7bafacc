Imports System.Xml
Partial Public Class frmStats
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' ShowCompare adds three things: a comparison row under each team, an "Actual" row after each
    ''' group's totals, and the player-number scan that feeds that row.
    ''' </summary>
    Private Sub DisplayLgBatting(ByVal ShowCompare As Boolean)
        Dim i, t, j As Integer
        Dim bDispCol As Boolean = False
        Dim bDispColAL As Boolean = False
        Dim bDispColNL As Boolean = False
        Dim Element As XmlElement
        Dim f As Single
        Dim fileNumALHit, fileNumNLHit As Integer
        Dim fileNumHit As Integer
        Dim thstring As Integer
        Dim FileNum As Short
        ' lgWork holds one group's running totals; each displayed team's statALHit array is added
        ' into it index by index after GetStat fills it.
        Dim lgWork(400) As Integer
        Dim statALHit(400), statNLHit(400) As Integer
        Dim sLHeader As String
        Dim sLFooter As String
        Dim LgStats As String = ""
        Dim deb As Exception
        sLHeader = "<HTML>" & vbNewLine & "<TITLE>" & xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE").Attributes.GetNamedItem("name").InnerText.Trim & " " & xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim & " Batting</TITLE>" & vbNewLine & "<HEAD><link rel=""stylesheet"" title=""4SS BB StyleSheet"" type=""text/css"" href=""BBStyleSheetStats.CSS""><H3>" & xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE").Attributes.GetNamedItem("name").InnerText.Trim & " " & xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim & " Batting</H3>" & vbNewLine & "<script src='sorttable.js'></script></HEAD>" & vbNewLine & "<BODY>"
        sLFooter = "</BODY>" & vbNewLine & "</HTML>" & vbNewLine
        Dim cpval() As String
        ' ar and cpval hold one team's HIT[3] record split on "~"; the loop reads indexes 0 to 80,
        ' so the record must have at least 81 fields.
        Dim ar(80) As Integer
        ReDim cpval(80)

        ' A maximum of 90 covers team slots 1 to 80 plus the later values 85 and 90.
        ToolStripProgressBar1.Maximum = 90
        ' The free file number is taken here and used only for writing tmp.htm at the end.
        FileNum = FreeFile()

        '***********************************
        'Record the a.l. and n.l. return values
        'Will be used later to display actual league
        'hitting stats compared to bb hit stats
        fileNumALHit = 0
        fileNumNLHit = 0
        ' Pass 1 builds the table for slots 1–40 and pass 2 the table for slots 41–80; tags are
        ' appended to LgStats in the same order.
        For j = 1 To 2
            bDispCol = True
            LgStats = LgStats & "<table class='sortable' width='95%'>" & vbNewLine
            ' Totals are cleared per group so the second table's totals row does not include the
            ' first group's teams.
            For t = 1 To 400
                lgWork(t) = 0
            Next
            ' For j = 2 this runs i from 41 to 80.
            For i = (j - 1) * 40 + 1 To j * 40
                Application.DoEvents()
                ToolStripProgressBar1.Value = i
                ' GetStat runs for every slot, even an empty one, but its arrays are used only
                ' when the slot has team initials.
                GetStat(True, CShort(i), statALHit, statNLHit, "")

                ' Empty initials mark an unused slot, which adds no rows and nothing to the
                ' totals.
                If TeamInitials(i) <> "" Then
                    If ShowCompare Then
                        'Record the first a.l. and n.l. return values
                        'Will be used later to display actual league
                        'hitting stats compared to bb hit stats
                        If j = 1 And fileNumALHit = 0 Then
                            For t = 1 To 100
                                fileNumALHit = CInt(Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & i & "]/PLAYERS/PLAYER[" & t & "]").InnerText.Trim))
                                If fileNumALHit <> 0 Then
                                    Exit For
                                End If
                            Next
                        ElseIf j = 2 And fileNumNLHit = 0 Then
                            For t = 1 To 100
                                fileNumNLHit = CInt(Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & i & "]/PLAYERS/PLAYER[" & t & "]").InnerText.Trim))
                                If fileNumNLHit <> 0 Then
                                    Exit For
                                End If
                            Next
                        End If
                    End If
                    If bDispCol Then
                        LgStats = LgStats & DisplayStatsTeam(CShort(i), True, False, False, False)
                    Else
                        LgStats = LgStats & DisplayStatsTeam(CShort(i), False, False, False, False)
                    End If
                    If ShowCompare Then
                        LgStats = LgStats & "<tr>" & vbNewLine
                        ' XPath positions start at 1, so HIT[3] is the team's third HIT element.
                        Element = CType(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & i & "]/STATS/HIT[3]"), XmlElement)
                        cpval = Element.InnerText.Trim.Split(CChar("~"))
                        For t = 0 To 80
                            ar(t) = CInt(Val(cpval(t)))
                        Next
                        LgStats = LgStats & TdLeft("&nbsp;", 3, 0, "left")
                        LgStats = LgStats & TdCHighlightB(CStr(ar(15)), "whitesmoke", 1)
                        LgStats = LgStats & TdCHighlightB(CStr(ar(5)), "whitesmoke", 1)
                        LgStats = LgStats & TdCHighlightB(CStr(ar(6)), "whitesmoke", 1)
                        LgStats = LgStats & TdCHighlightB(CStr(ar(1)), "whitesmoke", 1)
                        ' Weighted sum of fields 1 to 4, e.g. ar(1)=10, ar(2)=3, ar(3)=1, ar(4)=2
                        ' gives 10+3+2+6=21.
                        LgStats = LgStats & TdCHighlightB(CStr(ar(1) + ar(2) + ar(3) * 2 + ar(4) * 3), "whitesmoke", 1)
                        LgStats = LgStats & TdCHighlightB(CStr(ar(2)), "whitesmoke", 1)
                        LgStats = LgStats & TdCHighlightB(CStr(ar(3)), "whitesmoke", 1)
                        LgStats = LgStats & TdCHighlightB(CStr(ar(4)), "whitesmoke", 1)
                        LgStats = LgStats & TdCHighlightB(CStr(ar(7)), "whitesmoke", 1)
                        LgStats = LgStats & TdCHighlightB(CStr(ar(8)), "whitesmoke", 1)
                        LgStats = LgStats & TdCHighlightB(CStr(ar(17)), "whitesmoke", 1)
                        LgStats = LgStats & TdCHighlightB(CStr(ar(9)), "whitesmoke", 1)
                        LgStats = LgStats & TdCHighlightB(CStr(ar(10)), "whitesmoke", 1)
                        LgStats = LgStats & TdCHighlightB(CStr(ar(11)), "whitesmoke", 1)
                        LgStats = LgStats & TdCHighlightB(CStr(ar(12)), "whitesmoke", 1)
                        LgStats = LgStats & TdCHighlightB(CStr(ar(16)), "whitesmoke", 1)
                        LgStats = LgStats & TdCHighlightB(CStr(ar(13)), "whitesmoke", 1)
                        LgStats = LgStats & TdCHighlightB(CStr(ar(14)), "whitesmoke", 1)
                        ' Ratio of field 1 to field 5, e.g. 30/100 shows as .300; Format with
                        ' ".000" drops the leading zero.
                        LgStats = LgStats & Td(Format(CDbl(ar(1)) / CDbl(ar(5)), ".000"), 0)

                        ' Fields 8 and 10 are added to both sides and field 12 only to the
                        ' divisor, e.g. (30+8+2)/(100+8+2+5)=40/115, shown as .348.
                        LgStats = LgStats & Td(Format(CDbl(ar(1) + ar(8) + ar(10)) / CDbl(ar(5) + ar(8) + ar(10) + ar(12)), ".000"), 0)

                        LgStats = LgStats & Td(Format(CDbl(ar(1) + ar(2) + (ar(3) * 2) + (ar(4) * 3)) / CDbl(ar(5)), ".000"), 0)

                        ' The last cell is the sum of the two ratios just written, computed again
                        ' here, e.g. .348 + .450 shown as .798.
                        f = CSng(CDbl(ar(1) + ar(8) + ar(10)) / CDbl(ar(5) + ar(8) + ar(10) + ar(12)))
                        f += CDbl(ar(1) + ar(2) + (ar(3) * 2) + (ar(4) * 3)) / CDbl(ar(5))
                        LgStats = LgStats & Td(Format(f, ".000"), 0)

                        LgStats = LgStats & "  </tr>" & vbNewLine

                    End If

                    If j = 1 Then
                        bDispColAL = True
                    End If
                    If j = 2 Then
                        bDispColNL = True
                    End If
                    bDispCol = False

                    ' Only the first array GetStat receives is added into the totals, across the
                    ' whole 0 to 400 range.
                    For t = 0 To 400
                        lgWork(t) += statALHit(t)
                    Next
                End If
            Next
            LgStats = LgStats & "</tr>" + vbNewLine
            ' A group with no teams gets no totals row and no Actual row, only an empty table.
            If (j = 1 And bDispColAL) Or (j = 2 And bDispColNL) Then
                LgStats = LgStats & "<tr>" & vbNewLine
                LgStats = LgStats & Th("Totals", 3, 0)
                LgStats = LgStats & Th(lgWork(71).ToString, 0, 0)
                LgStats = LgStats & Th(CStr(lgWork(80) + lgWork(180)), 0, 0)
                LgStats = LgStats & Th(lgWork(31).ToString, 0, 0)
                LgStats = LgStats & Th((lgWork(11) + lgWork(12) + lgWork(13) + lgWork(14) + lgWork(15) + lgWork(16) + lgWork(17) + lgWork(18) + lgWork(19) + lgWork(23) + lgWork(25) + lgWork(27) + lgWork(28) + lgWork(29) + lgWork(37) + lgWork(38) + lgWork(39) + lgWork(47) + lgWork(48) + lgWork(49) + lgWork(111) + lgWork(112) + lgWork(113) + lgWork(114) + lgWork(115) + lgWork(116) + lgWork(117) + lgWork(118) + lgWork(119) + lgWork(123) + lgWork(125) + lgWork(127) + lgWork(128) + lgWork(129) + lgWork(137) + lgWork(138) + lgWork(139) + lgWork(147) + lgWork(148) + lgWork(149)).ToString, 0, 0)
                ' Same indexes as the previous cell, weighted by group: the 11–19 set ×1, the 2x
                ' set ×2, 37–39 ×3, 47–49 ×4. E.g. 50, 10, 2 and 5 give 50+20+6+20=96.
                LgStats = LgStats & Th((lgWork(11) + lgWork(12) + lgWork(13) + lgWork(14) + lgWork(15) + lgWork(16) + lgWork(17) + lgWork(18) + lgWork(19) + 2 * (lgWork(23) + lgWork(25) + lgWork(27) + lgWork(28) + lgWork(29)) + 3 * (lgWork(37) + lgWork(38) + lgWork(39)) + 4 * (lgWork(47) + (lgWork(48) + lgWork(49))) + lgWork(111) + lgWork(112) + lgWork(113) + lgWork(114) + lgWork(115) + lgWork(116) + lgWork(117) + lgWork(118) + lgWork(119) + 2 * (lgWork(123) + lgWork(125) + lgWork(127) + lgWork(128) + lgWork(129)) + 3 * (lgWork(137) + lgWork(138) + lgWork(139)) + 4 * (lgWork(147) + lgWork(148) + lgWork(149))).ToString, 0, 0)
                LgStats = LgStats & Th((lgWork(23) + lgWork(25) + lgWork(27) + lgWork(28) + lgWork(29) + lgWork(123) + lgWork(125) + lgWork(127) + lgWork(128) + lgWork(129)).ToString, 0, 0)
                LgStats = LgStats & Th((lgWork(37) + lgWork(38) + lgWork(39) + lgWork(137) + lgWork(138) + lgWork(139)).ToString, 0, 0)
                LgStats = LgStats & Th((lgWork(47) + lgWork(48) + lgWork(49) + lgWork(147) + lgWork(148) + lgWork(149)).ToString, 0, 0)
                LgStats = LgStats & Th((lgWork(50) + lgWork(150)).ToString, 0, 0)
                LgStats = LgStats & Th((lgWork(44) + lgWork(144)).ToString, 0, 0)
                LgStats = LgStats & Th((lgWork(30) + lgWork(130)).ToString, 0, 0)
                LgStats = LgStats & Th((lgWork(43) + lgWork(143)).ToString, 0, 0)
                LgStats = LgStats & Th((lgWork(45) + lgWork(145)).ToString, 0, 0)
                LgStats = LgStats & Th((lgWork(36) + lgWork(136)).ToString, 0, 0)
                LgStats = LgStats & Th((lgWork(60) + lgWork(160)).ToString, 0, 0)
                LgStats = LgStats & Th((lgWork(61) + lgWork(161)).ToString, 0, 0)
                LgStats = LgStats & Th(lgWork(32).ToString, 0, 0)
                LgStats = LgStats & Th(lgWork(34).ToString, 0, 0)
                ' The divisor is lgWork(40)+lgWork(140) minus indexes 44, 45, 60 and 36 and their
                ' +100 partners. E.g. 600 less 80 gives 520, and 130 from the line-135 sum shows
                ' as .250.
                LgStats = LgStats & Th(Format(CDbl(lgWork(11) + lgWork(12) + lgWork(13) + lgWork(14) + lgWork(15) + lgWork(16) + lgWork(17) + lgWork(18) + lgWork(19) + lgWork(23) + lgWork(25) + lgWork(27) + lgWork(28) + lgWork(29) + lgWork(37) + lgWork(38) + lgWork(39) + lgWork(47) + lgWork(48) + lgWork(49) + lgWork(111) + lgWork(112) + lgWork(113) + lgWork(114) + lgWork(115) + lgWork(116) + lgWork(117) + lgWork(118) + lgWork(119) + lgWork(123) + lgWork(125) + lgWork(127) + lgWork(128) + lgWork(129) + lgWork(137) + lgWork(138) + lgWork(139) + lgWork(147) + lgWork(148) + lgWork(149)) / (lgWork(40) - lgWork(44) - lgWork(45) - lgWork(60) - (lgWork(36)) + lgWork(140) - (lgWork(144)) - (lgWork(145)) - (lgWork(160)) - lgWork(136)), ".000"), 0, 0)
                ' Indexes 44 and 45 pairs are added to the line-135 sum, and the divisor is
                ' lgWork(40)+lgWork(140) with nothing taken off, e.g. (130+40)/600 shows as .283.
                LgStats = LgStats & Th(Format(CDbl(lgWork(44) + lgWork(144) + lgWork(45) + lgWork(145) + lgWork(11) + lgWork(12) + lgWork(13) + lgWork(14) + lgWork(15) + lgWork(16) + lgWork(17) + lgWork(18) + lgWork(19) + lgWork(23) + lgWork(25) + lgWork(27) + lgWork(28) + lgWork(29) + lgWork(37) + lgWork(38) + lgWork(39) + lgWork(47) + lgWork(48) + lgWork(49) + lgWork(111) + lgWork(112) + lgWork(113) + lgWork(114) + lgWork(115) + lgWork(116) + lgWork(117) + lgWork(118) + lgWork(119) + lgWork(123) + lgWork(125) + lgWork(127) + lgWork(128) + lgWork(129) + lgWork(137) + lgWork(138) + lgWork(139) + lgWork(147) + lgWork(148) + lgWork(149)) / (lgWork(40) + lgWork(140)), ".000"), 0, 0)
                LgStats = LgStats & Th(Format(CDbl(lgWork(11) + lgWork(12) + lgWork(13) + lgWork(14) + lgWork(15) + lgWork(16) + lgWork(17) + lgWork(18) + lgWork(19) + (2 * (lgWork(23) + lgWork(25) + lgWork(27) + lgWork(28) + lgWork(29))) + (3 * (lgWork(37) + lgWork(38) + lgWork(39))) + (4 * (lgWork(47) + lgWork(48) + lgWork(49))) + lgWork(111) + lgWork(112) + lgWork(113) + lgWork(114) + lgWork(115) + lgWork(116) + lgWork(117) + lgWork(118) + lgWork(119) + (2 * (lgWork(123) + lgWork(125) + lgWork(127) + lgWork(128) + lgWork(129))) + (3 * (lgWork(137) + lgWork(138) + lgWork(139))) + (4 * (lgWork(147) + lgWork(148) + lgWork(149)))) / (lgWork(40) - lgWork(44) - lgWork(45) - lgWork(60) - lgWork(36) + lgWork(140) - lgWork(144) - lgWork(145) - lgWork(160) - lgWork(136)), ".000"), 0, 0)
                f = CDbl((lgWork(44) + lgWork(144) + lgWork(45) + lgWork(145) + lgWork(11) + lgWork(12) + lgWork(13) + lgWork(14) + lgWork(15) + lgWork(16) + lgWork(17) + lgWork(18) + lgWork(19) + lgWork(23) + lgWork(25) + lgWork(27) + lgWork(28) + lgWork(29) + lgWork(37) + lgWork(38) + lgWork(39) + lgWork(47) + lgWork(48) + lgWork(49) + lgWork(111) + lgWork(112) + lgWork(113) + lgWork(114) + lgWork(115) + lgWork(116) + lgWork(117) + lgWork(118) + lgWork(119) + lgWork(123) + lgWork(125) + lgWork(127) + lgWork(128) + lgWork(129) + lgWork(137) + lgWork(138) + lgWork(139) + lgWork(147) + lgWork(148) + lgWork(149)) / (lgWork(40) + lgWork(140)))
                f += CDbl(lgWork(11) + lgWork(12) + lgWork(13) + lgWork(14) + lgWork(15) + lgWork(16) + lgWork(17) + lgWork(18) + lgWork(19) + (2 * (lgWork(23) + lgWork(25) + lgWork(27) + lgWork(28) + lgWork(29))) + (3 * (lgWork(37) + lgWork(38) + lgWork(39))) + (4 * (lgWork(47) + lgWork(48) + lgWork(49))) + lgWork(111) + lgWork(112) + lgWork(113) + lgWork(114) + lgWork(115) + lgWork(116) + lgWork(117) + lgWork(118) + lgWork(119) + (2 * (lgWork(123) + lgWork(125) + lgWork(127) + lgWork(128) + lgWork(129))) + (3 * (lgWork(137) + lgWork(138) + lgWork(139))) + (4 * (lgWork(147) + lgWork(148) + lgWork(149)))) / (lgWork(40) - lgWork(44) - lgWork(45) - lgWork(60) - lgWork(36) + lgWork(140) - lgWork(144) - lgWork(145) - lgWork(160) - lgWork(136))
                LgStats = LgStats & Th(Format(f, ".000"), 0, 0)
                LgStats = LgStats & "</tr>" & vbNewLine
                If ShowCompare Then
                    LgStats = LgStats & "<tr>" & vbNewLine
                    LgStats = LgStats & Th("Actual", 3, 0)
                    ' Picks the player number recorded for this group during the team scan.
                    If j = 1 Then
                        fileNumHit = fileNumALHit
                    Else
                        fileNumHit = fileNumNLHit
                    End If
                    ' TildaParser is called with 0 as its second argument and the field number as
                    ' its third; the order of field numbers below matches the column order of the
                    ' rows above, not ascending order.
                    Element = CType(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & fileNumHit & "]/HIT/STATSLg"), XmlElement)
                    LgStats = LgStats & Th(TildaParser(Element.InnerText.Trim, 0, 0), 0, 0)
                    LgStats = LgStats & Th(TildaParser(Element.InnerText.Trim, 0, 3), 0, 0)
                    LgStats = LgStats & Th(TildaParser(Element.InnerText.Trim, 0, 9), 0, 0)
                    LgStats = LgStats & Th(TildaParser(Element.InnerText.Trim, 0, 4), 0, 0)
                    thstring = CInt(Val(TildaParser(Element.InnerText.Trim, 0, 4)) + Val(TildaParser(Element.InnerText.Trim, 0, 5)) + Val(TildaParser(Element.InnerText.Trim, 0, 6)) * 2 + Val(TildaParser(Element.InnerText.Trim, 0, 7)) * 3)
                    LgStats = LgStats & Th(thstring.ToString, 0, 0)
                    LgStats = LgStats & Th(TildaParser(Element.InnerText.Trim, 0, 5), 0, 0)
                    LgStats = LgStats & Th(TildaParser(Element.InnerText.Trim, 0, 6), 0, 0)
                    LgStats = LgStats & Th(TildaParser(Element.InnerText.Trim, 0, 7), 0, 0)
                    LgStats = LgStats & Th(TildaParser(Element.InnerText.Trim, 0, 8), 0, 0)
                    LgStats = LgStats & Th(TildaParser(Element.InnerText.Trim, 0, 10), 0, 0)
                    LgStats = LgStats & Th(TildaParser(Element.InnerText.Trim, 0, 11), 0, 0)
                    LgStats = LgStats & Th(TildaParser(Element.InnerText.Trim, 0, 12), 0, 0)
                    LgStats = LgStats & Th(TildaParser(Element.InnerText.Trim, 0, 13), 0, 0)
                    LgStats = LgStats & Th(TildaParser(Element.InnerText.Trim, 0, 14), 0, 0)
                    LgStats = LgStats & Th(TildaParser(Element.InnerText.Trim, 0, 15), 0, 0)
                    LgStats = LgStats & Th(TildaParser(Element.InnerText.Trim, 0, 18), 0, 0)
                    LgStats = LgStats & Th(TildaParser(Element.InnerText.Trim, 0, 16), 0, 0)
                    LgStats = LgStats & Th(TildaParser(Element.InnerText.Trim, 0, 17), 0, 0)
                    ' Field 4 over field 3, matching the first ratio of the comparison row.
                    LgStats = LgStats & Th(Format(Val(TildaParser(Element.InnerText.Trim, 0, 4)) / Val(TildaParser(Element.InnerText.Trim, 0, 3)), ".000"), 0, 0)
                    LgStats = LgStats & Th(Format((Val(TildaParser(Element.InnerText.Trim, 0, 4)) + Val(TildaParser(Element.InnerText.Trim, 0, 10)) + Val(TildaParser(Element.InnerText.Trim, 0, 13))) / (Val(TildaParser(Element.InnerText.Trim, 0, 3)) + Val(TildaParser(Element.InnerText.Trim, 0, 10)) + Val(TildaParser(Element.InnerText.Trim, 0, 13)) + Val(TildaParser(Element.InnerText.Trim, 0, 15))), ".000"), 0, 0)
                    LgStats = LgStats & Th(Format(thstring / Val(TildaParser(Element.InnerText.Trim, 0, 3)), ".000"), 0, 0)
                    ' The last Actual cell sums the two preceding ratios, as the comparison and
                    ' totals rows do.
                    f = CSng((Val(TildaParser(Element.InnerText.Trim, 0, 4)) + Val(TildaParser(Element.InnerText.Trim, 0, 10)) + Val(TildaParser(Element.InnerText.Trim, 0, 13))) / (Val(TildaParser(Element.InnerText.Trim, 0, 3)) + Val(TildaParser(Element.InnerText.Trim, 0, 10)) + Val(TildaParser(Element.InnerText.Trim, 0, 13)) + Val(TildaParser(Element.InnerText.Trim, 0, 15))))
                    f += thstring / Val(TildaParser(Element.InnerText.Trim, 0, 3))
                    LgStats = LgStats & Th(Format(f, ".000"), 0, 0)
                    LgStats = LgStats & "</tr>" & vbNewLine
                End If
            End If
            ' Marks the end of the group's table after the per-team values.
            ToolStripProgressBar1.Value = 85
            If j = 2 Then
                LgStats = LgStats & "<tr><tfoot>"
                LgStats = LgStats & "<td colspan='25' class=""b"">&#x24D2; " & Date.Now.Year.ToString & " zalbeVan</td>"
                LgStats = LgStats & "</tfoot></tr>"
            End If
            LgStats = LgStats + "</TABLE>" & vbNewLine
        Next
        ' After both tables, a separate table repeats the same footer.
        LgStats = LgStats & "<table width='95%'>"
        LgStats = LgStats & "<tr><tfoot>"
        LgStats = LgStats & "<td colspan='25' class=""b"">&#x24D2; " & Date.Now.Year.ToString & " zalbeVan</td>"
        LgStats = LgStats & "</tfoot></tr>"
        LgStats = LgStats & "</table>"
        ' Header and footer are added only once both tables are complete.
        LgStats = sLHeader & vbNewLine & LgStats & vbNewLine & sLFooter + vbNewLine
        ' Writing and loading tmp.htm is retried up to 1000 times. A successful pass sets i to -1,
        ' which ends the loop.
        i = 0
        Do
            ToolStripProgressBar1.Value = 90
            i += 1
            Try
                ' OpenMode.Output creates or overwrites tmp.htm, so each call replaces the
                ' previous page.
                FileOpen(FileNum, Application.StartupPath & "\tmp.htm", OpenMode.Output, OpenAccess.Write)
                Print(FileNum, LgStats)
                FileClose(FileNum)
                WebBrowser1.Navigate(Application.StartupPath & "\tmp.htm")
                WebBrowser1.BringToFront()
                ' Marks success so the Loop Until condition stops retrying.
                i = -1
            Catch deb
                ' After more than 1000 failed attempts the user is told and the loop ends without
                ' showing the page.
                If i > 1000 Then
                    MsgBox("Program cannot load tmp.htm file at this time.")
                    Exit Do
                End If
            End Try
        Loop Until i > 1000 Or i = -1
        ' Resets the interface after the page is shown or the attempt fails: the first tab is
        ' selected, the progress bar is cleared, the cursor is set to the default and tbTxtInfo is
        ' emptied.
        TabControl1.SelectedTab = TabControl1.TabPages(0)
        ToolStripProgressBar1.Value = 0
        Me.Cursor = Cursors.Default
        tbTxtInfo.Text = ""

    End Sub

End Class
