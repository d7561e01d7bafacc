' Builds two HTML pitching reports from the league XML in xmlBB. Each report puts the markup in a
' text box, writes it to tmp.htm in the startup folder and loads that file in a browser control.
' SpecStatsHTMLPitch puts every selected team's pitchers in one sortable table, using per-player
' counter arrays from GetStat. SpecStatsHTMLPitchActual gives each selected team its own table,
' built from PLAYERDATA attributes plus the array GetStatActual fills. Both follow the same order:
' read a per-team threshold into pn, choose the player list by chk2, filter rows by chk3, append
' rows, close with a footer spanning every column, then retry the file write.
Imports System.Xml

Partial Module stuff

    ''' <summary>
    ''' Rows come from the Fld array filled for each player, and most stats sum one index in the
    ''' 200s with its match 100 higher. A row is written only for a pitcher with a nonzero Fld(70),
    ''' which the IP and ERA math treat as thirds of an inning. Tm is read at indices 1 to 80, so it
    ''' needs at least 81 elements.
    ''' </summary>
    Public Sub SpecStatsHTMLPitch(pb As ToolStripProgressBar, tb As TextBox, wb As System.Windows.Forms.WebBrowser, chk As CheckBox, chk2 As CheckBox, chk3 As CheckBox, Tm() As Boolean)

        Dim xmlt As XmlElement
        Dim SN As Short
        Dim p As Short
        Dim html As String = ""
        Dim htmlHead As String
        Dim htmlFoot As String
        Dim i As Short
        Dim line As String = ""
        Dim Ln As String = ""
        Dim Maxip(50) As Integer
        Dim fold(50) As Integer
        Dim Useplayerfile As Boolean = False

        Dim f2 As Short
        ' FreeFile reserves a file number here, and the write loop at the end closes it before
        ' each open attempt, so a handle left open by a failed try does not block the next one.
        f2 = FreeFile()

        ' Sized 0 to 400 because Array.Copy later moves all 401 elements into Fld, and the row
        ' code reads indices up to 361.
        Dim t(400) As Integer
        Dim f(400) As Integer
        Dim Fld(400) As Integer
        Dim HTT(400) As Integer
        Dim HTF(400) As Integer

        Dim obaDen As Integer = 0
        Dim ip As Single = 0
        Dim tpa As Integer = 0
        Dim pn(80) As Integer
        Dim Count As Integer = 0

        GetStat(True, TeamCurrentRecord, HTT, HTF, "")

        htmlHead = "<HTML>" & vbCrLf & "<TITLE>" & xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE").Attributes("name").InnerText.Trim() & " " & xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim() &
            "</TITLE>" & vbCrLf & "<HEAD><link rel=""stylesheet"" title=""RENMEFEN BB StyleSheet"" type=""text/css"" href=""BBStyleSheetStats.CSS"">" & vbCrLf & "<script src='sorttable.js'></script></HEAD>" & vbCrLf

        htmlFoot = "</BODY>" & vbCrLf & "</HTML>" & vbCrLf
        ' pn(i) is later compared with each pitcher's innings when chk3 is checked; DoEvents keeps
        ' the form responsive during these 80 XPath lookups.
        For i = 1 To 80
            Application.DoEvents()
            xmlt = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA" & "/TEAMDATA/TEAM[" & i & "]/STATS")
            pn(i) = Val(TildaParser(xmlt.InnerText.Trim(), 400, 71))
        Next


        htmlHead = htmlHead & "<BODY>"
        html = html & "<H4>" + xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE").Attributes("name").InnerText.Trim() + " " + xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim() & " Pitching</H4>" & vbCrLf

        html = html & "<p>" & vbCrLf


        pb.Maximum = 200


        html = html & "<p>" & vbCrLf
        html = html & "<table class='sortable' width='95%'>" & vbCrLf
        html = html & "<thead>" & vbCrLf
        html = html & "<tr>" & vbCrLf
        ' Header order must match the cell order in the row loop below: the name spans 3 columns
        ' and 25 more follow, 28 in all, which is the span the footer uses.
        html = html & Th("Pitchers", 3)
        html = html & Th("Team")
        html = html & Th("G")
        html = html & Th("GS")
        html = html & Th("W")
        html = html & Th("L")
        html = html & Th("Sv")
        html = html & Th("IP")
        html = html & Th("BF")
        html = html & Th("BB")
        html = html & Th("IBB")
        html = html & Th("SO")
        html = html & Th("R")
        html = html & Th("ER")
        html = html & Th("H")
        html = html & Th("HR")
        html = html & Th("HB")
        html = html & Th("WP")
        html = html & Th("BK")
        html = html & Th("PPB")
        html = html & Th("GDP")
        html = html & Th("CG")
        html = html & Th("SHO")
        html = html & Th("OBA")
        html = html & Th("WHIP")
        html = html & Th("ERA")
        html = html & "</tr>" & vbCrLf
        html = html & "</thead>" & vbCrLf


        ' With chk2 the player loop covers every stat record up to PlayerLast and keeps those
        ' holding an element named by the team initials; otherwise it walks up to 80 roster slots
        ' of the team.
        If chk2.Checked Then
            Count = PlayerLast
        Else
            Count = 80
        End If


        For i = 1 To 80

            ' Progress follows the team index, 1 to 80, against the maximum of 200 set above.
            pb.Value = i

            If Tm(i) Then
                For p = 1 To Count
                    Application.DoEvents()

                    If chk2.Checked Then
                        xmlt = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & p & "]/" & TeamInitials(i))
                        If Not xmlt Is Nothing Then
                            SN = p
                        Else
                            SN = 0
                        End If
                    Else
                        ' Roster mode reads the player's record number from the slot text; Val
                        ' yields 0 for text that is not a number, and a zero SN skips the slot.
                        SN = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & i & "]/PLAYERS/PLAYER[" & p & "]").InnerText.Trim())
                    End If

                    If SN Then

                        ' GetStat fills both t and f for this player under these initials; chk2
                        ' mode uses f and roster mode uses t, copied whole into Fld so the row
                        ' code reads one array.
                        GetStat(False, SN, t, f, TeamInitials(i))

                        If chk2.Checked Then
                            Array.Copy(f, Fld, 401)
                        Else
                            Array.Copy(t, Fld, 401)
                        End If

                        If Fld(70) Then
                            ' With chk3 a pitcher needs at least pn(i) innings: Fld(70) of 135 is
                            ' 45 innings, which passes a threshold of 45 but not 46.
                            If (Not chk3.Checked) Or (chk3.Checked And Fld(70) / 3 >= pn(i)) Then
                                html = html & "  <TR>"
                                ' The name cell is the last name, a comma, the first letter of the
                                ' first name and a period, spanning 3 columns and taken from the
                                ' STATS record numbered SN.
                                html = html & TdLeft(xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & SN & "]").Attributes("last").InnerText.Trim() + ", " + Mid(xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & SN & "]").Attributes("first").InnerText.Trim(), 1, 1) + ".", 3)
                                html = html & "<TD>" + TeamInitials(i) + "</TD>"
                                html = html & "<TD>" + Fld(71).ToString() + "</TD>"
                                html = html & "<TD>" + Fld(72).ToString() + "</TD>"
                                html = html & "<td>" + Fld(81).ToString + "</td>"
                                html = html & "<td>" + Fld(82).ToString() + "</td>"
                                html = html & "<td>" + Fld(83).ToString() + "</td>"
                                ' Fld(70) is shown as whole innings, then the leftover thirds: 137
                                ' gives 45 remainder 2, printed "45.2".
                                html = html & "<TD>" + (Fld(70) \ 3).ToString() + "." + (Fld(70) Mod 3).ToString() + "</TD>"
                                html = html & "<TD>" + (Fld(240) + Fld(340)).ToString() + "</TD>"
                                html = html & "<TD>" + (Fld(244) + Fld(344)).ToString() + "</TD>"
                                html = html & "<TD>" + (Fld(230) + Fld(330)).ToString() + "</TD>"
                                html = html & "<TD>" + (Fld(243) + Fld(343)).ToString() + "</TD>"
                                html = html & "<TD>" + Fld(62).ToString() + "</TD>"
                                html = html & "<TD>" + Fld(63).ToString() + "</TD>"
                                ' The H cell sums 44 indices, 22 from each block. The same list is
                                ' reused as the OBA numerator and in WHIP, so a change here must
                                ' be made in all three places.
                                html = html & "<TD>" + (Fld(211) + Fld(212) + Fld(213) + Fld(214) + Fld(215) + Fld(216) + Fld(217) + Fld(218) + Fld(219) + Fld(223) + Fld(225) + Fld(227) + Fld(228) + Fld(229) + Fld(233) + Fld(235) + Fld(237) + Fld(238) + Fld(239) + Fld(247) + Fld(248) + Fld(249) + Fld(311) + Fld(312) + Fld(313) + Fld(314) + Fld(315) + Fld(316) + Fld(317) + Fld(318) + Fld(319) + Fld(323) + Fld(325) + Fld(327) + Fld(328) + Fld(329) + Fld(333) + Fld(335) + Fld(337) + Fld(338) + Fld(339) + Fld(347) + Fld(348) + Fld(349)).ToString() + "</TD>"
                                ' HR sums the last three indices of each block in the hit list, so
                                ' every home run is also counted in H.
                                html = html & "<TD>" + (Fld(247) + Fld(248) + Fld(249) + Fld(347) + Fld(348) + Fld(349)).ToString() + "</TD>"
                                html = html & "<TD>" + (Fld(245) + Fld(345)).ToString() + "</TD>"
                                html = html & "<TD>" + (Fld(241) + Fld(341)).ToString() + "</TD>"
                                html = html & "<td>" + (Fld(246) + Fld(346)).ToString() + "</td>"
                                html = html & "<td>" + (Fld(242) + Fld(342)).ToString() + "</td>"
                                html = html & "<td>" + (Fld(261) + Fld(361)).ToString() + "</td>"
                                html = html & "<td>" + Fld(84).ToString() + "</td>"
                                html = html & "<td>" + Fld(85).ToString() + "</td>"

                                ' The OBA denominator starts from the BF column (240+340) and
                                ' removes BB (244+344), HB (245+345) and indices 260/360 and
                                ' 236/336.
                                obaDen = Fld(240) - Fld(244) - Fld(245) - Fld(260) - Fld(236) + Fld(340) - Fld(344) - Fld(345) - Fld(360) - Fld(336)

                                ' Integer divided by Integer with / gives a Double; for example,
                                ' 40 hits over a denominator of 160 prints 0.250.
                                html = html & "<TD>" + Format((Fld(211) + Fld(212) + Fld(213) + Fld(214) + Fld(215) + Fld(216) + Fld(217) + Fld(218) + Fld(219) + Fld(223) + Fld(225) + Fld(227) + Fld(228) + Fld(229) + Fld(233) + Fld(235) + Fld(237) + Fld(238) + Fld(239) + Fld(247) + Fld(248) + Fld(249) + Fld(311) + Fld(312) + Fld(313) + Fld(314) + Fld(315) + Fld(316) + Fld(317) + Fld(318) + Fld(319) + Fld(323) + Fld(325) + Fld(327) + Fld(328) + Fld(329) + Fld(333) + Fld(335) + Fld(337) + Fld(338) + Fld(339) + Fld(347) + Fld(348) + Fld(349)) / obaDen, "0.000") + "</TD>"
                                ' ip is the innings as a fraction; for example, 137 thirds gives
                                ' 45.667.
                                ip = Fld(70) / 3
                                ' Walks (244/344) plus hits, all from both blocks. For example,
                                ' 10 + 40 over 45 IP gives a WHIP of 1.11.
                                tpa = Fld(244) + Fld(344) + Fld(211) + Fld(212) + Fld(213) + Fld(214) + Fld(215) + Fld(216) + Fld(217) + Fld(218) + Fld(219) + Fld(223) + Fld(225) + Fld(227) + Fld(228) + Fld(229) + Fld(233) + Fld(235) + Fld(237) + Fld(238) + Fld(239) + Fld(247) + Fld(248) + Fld(249) + Fld(311) + Fld(312) + Fld(313) + Fld(314) + Fld(315) + Fld(316) + Fld(317) + Fld(318) + Fld(319) + Fld(323) + Fld(325) + Fld(327) + Fld(328) + Fld(329) + Fld(333) + Fld(335) + Fld(337) + Fld(338) + Fld(339) + Fld(347) + Fld(348) + Fld(349)
                                html = html & "<TD>" + Format(tpa / ip, "0.00") + "</TD>"
                                ' ERA is earned runs (Fld(63)) per nine innings: 20 over 135
                                ' thirds, which is 45 innings, gives 20 / 45 * 9 = 4.00.
                                html = html & "<TD>" + Format(Fld(63) / (Fld(70) / 3) * 9, "0.00") + "</TD>"

                                html = html & "  </TR>" & vbCrLf
                            End If
                        End If
                    End If
                Next p
            End If
        Next i

        html = html & " <tfoot class='BIG'>"
        html = html & "  <tr>"
        ' One gray cell spanning all 28 columns closes the single table that holds every selected
        ' team.
        html = html & TdCHighlightB("&nbsp;", "highlightgray", 28)
        html = html & "  </tr>" & vbCrLf
        html = html & " </tfoot>"

        html = html & "</table>" & vbCrLf




        ' The full page goes into tb first, and the write step prints tb.Text, so the text box
        ' holds exactly what the browser shows.
        tb.Text = htmlHead & vbCrLf & vbCrLf & html & vbCrLf & htmlFoot & vbCrLf

        ' p is reused as an attempt counter. A successful write and navigate sets it to -1 and
        ' ends the loop, while an exception leaves it unchanged, so the loop makes at most 11
        ' attempts (p 1 to 11) before it stops without a message.
        p = 0
        Do
            p = p + 1
            Try
                FileClose(f2)
                ' OpenMode.Output creates or overwrites tmp.htm, so each report replaces the
                ' previous one.
                FileOpen(f2, Application.StartupPath & "\tmp.htm", OpenMode.Output, OpenAccess.Write)

                Print(f2, tb.Text)
                FileClose(f2)
                wb.Navigate(Application.StartupPath & "\tmp.htm")
                wb.BringToFront()
                p = -1
            Catch ex As Exception
                p = p
            End Try
        Loop Until p = -1 Or p > 10
        ' The bar is reset to 0 whether or not the write succeeded.
        pb.Value = 0

    End Sub
    ''' <summary>
    ''' Games, games started, innings and ERA come from attributes of the PLAYERDATA record. The
    ''' other counts come from the array GetStatActual fills for LeftRight. Each selected team gets
    ''' its own titled table followed by a page break.
    ''' </summary>
    Public Sub SpecStatsHTMLPitchActual(pb As ToolStripProgressBar, tb As TextBox, wb As System.Windows.Forms.WebBrowser, chk As CheckBox, chk2 As CheckBox, chk3 As CheckBox, Tm() As Boolean, LeftRight As String)

        Dim xmlt, xmlf As XmlElement
        Dim SN As Short
        Dim p As Short
        Dim html As String = ""
        Dim htmlHead As String
        Dim htmlFoot As String
        Dim i As Short
        Dim line As String = ""
        Dim Ln As String = ""
        Dim Maxip(50) As Integer
        Dim fold(50) As Integer
        Dim Useplayerfile As Boolean = False


        Dim f2 As Short
        f2 = FreeFile()

        ' Each array has 81 elements; GetStatActual fills t, and HTT takes its first 80 (indices 0
        ' to 79), which covers the indices up to 23 that the rows read.
        Dim t(80), f(80), HTT(80), TT(80), TF(80) As Integer

        Dim OBA As Integer = 0
        Dim ip As Single = 0
        Dim tpa As Integer = 0
        Dim pn(80) As Integer
        Dim Count As Integer = 0

        GetStat(True, TeamCurrentRecord, TT, TF, "")

        htmlHead = "<HTML>" & vbCrLf & "<TITLE>" & xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE").Attributes("name").InnerText.Trim() & " " & xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim() &
            "</TITLE>" & vbCrLf & "<HEAD><link rel=""stylesheet"" title=""RENMEFEN BB StyleSheet"" type=""text/css"" href=""BBStyleSheetStats.CSS"">" & vbCrLf & "<script src='sorttable.js'></script></HEAD>" & vbCrLf

        htmlFoot = "</BODY>" & vbCrLf & "</HTML>" & vbCrLf
        For i = 1 To 80
            Application.DoEvents()
            xmlt = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA" & "/TEAMDATA/TEAM[" & i & "]/STATS")
            pn(i) = Val(TildaParser(xmlt.InnerText.Trim(), 400, 71))
        Next


        htmlHead = htmlHead & "<BODY>"
        ' This heading leaves out the league name that the other report's heading includes.
        html = html & "<H4>" & "Actual Pitching " + xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim() & "</H4>" & vbCrLf

        html = html & "<p>" & vbCrLf

        If chk2.Checked Then
            Count = PlayerLast
        Else
            Count = 80
        End If


        For i = 1 To 80

            pb.Value = i
            ' Progress follows the team index, 1 to 80, against a maximum of 200.
            pb.Maximum = 200

            If Tm(i) Then
                ' Each selected team gets its name, then a fresh table with its own header row, so
                ' the sortable script sorts each team separately.
                html = html & TeamNames(i) & "<br>"
                html = html & "<p>" & vbCrLf
                html = html & "<table class='sortable' width='95%'>" & vbCrLf
                html = html & "<thead>" & vbCrLf
                html = html & "<tr>" & vbCrLf

                ' 3 name columns plus 22 more give 25, the span the footer cell uses.
                html = html & Th("Pitchers", 3)
                html = html & Th("Team")
                html = html & Th("G")
                html = html & Th("GS")
                html = html & Th("W")
                html = html & Th("L")
                html = html & Th("Sv")
                html = html & Th("IP")
                html = html & Th("BB")
                html = html & Th("IBB")
                html = html & Th("SO")
                html = html & Th("R")
                html = html & Th("ER")
                html = html & Th("H")
                html = html & Th("HR")
                html = html & Th("HB")
                html = html & Th("WP")
                html = html & Th("BK")
                html = html & Th("PPB")
                html = html & Th("GDP")
                html = html & Th("OBA")
                html = html & Th("WHIP")
                html = html & Th("ERA")
                html = html & "</tr>" & vbCrLf
                html = html & "</thead>" & vbCrLf

                For p = 1 To Count
                    Application.DoEvents()

                    If chk2.Checked Then
                        xmlt = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & p & "]/" & TeamInitials(i))
                        If Not xmlt Is Nothing Then
                            SN = p
                        Else
                            SN = 0
                        End If
                    Else
                        SN = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & i & "]/PLAYERS/PLAYER[" & p & "]").InnerText.Trim())
                    End If

                    If SN Then
                        ' xmlt now holds the player's summary attributes (G, GS, IP, ERA), and
                        ' xmlf the first FIELD STATS text, from which the PPB cell is taken with
                        ' TildaParser at 0 and 8.
                        xmlt = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & SN & "]/STATS")
                        xmlf = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & SN & "]/FIELD/STATS[1]")

                        GetStatActual(LeftRight, SN, t, f, "Pitch")
                        Array.Copy(t, HTT, 80)
                        ' A row needs a nonzero IP attribute value, and chk3 compares that value
                        ' directly with pn(i), so "45.2" counts as 45.2 rather than 45 2/3.
                        If Val(xmlt.GetAttribute("IP").Trim()) Then
                            If (Not chk3.Checked) Or (chk3.Checked And Val(xmlt.GetAttribute("IP").Trim()) >= pn(i)) Then
                                html = html & "  <TR>"
                                html = html & TdLeft(xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & SN & "]").Attributes("last").InnerText.Trim() + ", " + Mid(xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & SN & "]").Attributes("first").InnerText.Trim(), 1, 1) + ".", 3)
                                html = html & "<TD>" + TeamInitials(i) + "</TD>"
                                html = html & "<TD>" + xmlt.GetAttribute("G").Trim() + "</TD>"
                                html = html & "<TD>" + xmlt.GetAttribute("GS").Trim() + "</TD>"
                                html = html & "<td>" + HTT(21).ToString + "</td>"
                                html = html & "<td>" + HTT(22).ToString() + "</td>"
                                html = html & "<td>" + HTT(23).ToString() + "</td>"
                                html = html & "<TD>" + xmlt.GetAttribute("IP").Trim() + "</TD>"
                                html = html & "<TD>" + HTT(8).ToString() + "</TD>"
                                html = html & "<TD>" + HTT(11).ToString() + "</TD>"
                                html = html & "<TD>" + HTT(9).ToString() + "</TD>"
                                html = html & "<TD>" + HTT(6).ToString() + "</TD>"
                                html = html & "<TD>" + HTT(12).ToString() + "</TD>"
                                html = html & "<TD>" + HTT(1).ToString() + "</TD>"
                                html = html & "<TD>" + HTT(4).ToString() + "</TD>"
                                html = html & "<TD>" + HTT(10).ToString() + "</TD>"
                                html = html & "<TD>" + HTT(13).ToString() + "</TD>"
                                html = html & "<td>" + HTT(14).ToString() + "</td>"
                                html = html & "<td>" + TildaParser(xmlf.InnerText.Trim(), 0, 8) + "</td>"
                                html = html & "<td>" + HTT(18).ToString() + "</td>"

                                OBA = HTT(5)
                                ' OBA here is (H + BB + HB) / (HTT(5) + BB + HB): with 40, 10 and
                                ' 2 over 150 + 10 + 2, that is 52 / 162, printed 0.321.
                                html = html & "<TD>" + Format((HTT(1) + HTT(8) + HTT(10)) / (OBA + HTT(8) + HTT(10)), "0.000") + "</TD>"
                                ' The digit after the point in the IP text counts outs, so "45.2" divides as 45 2/3.
                                ip = Int(Val(xmlt.GetAttribute("IP").Trim()))
                                ip = ip + Math.Round((Val(xmlt.GetAttribute("IP").Trim()) - ip) * 10) / 3
                                ' WHIP here is hits plus walks, divided by the innings.
                                tpa = (HTT(1) + HTT(8))
                                ' For example, 40 hits and 10 walks with IP "45.2" (45.667
                                ' innings) give 50 / 45.667, printed 1.09.
                                html = html & "<TD>" + Format(tpa / ip, "0.00") + "</TD>"
                                ' ERA is taken as stored in the record and only reformatted to two
                                ' decimal places.
                                html = html & "<TD>" + Format(Val(xmlt.GetAttribute("ERA").Trim()), "0.00") + "</TD>"

                                html = html & "  </TR>" & vbCrLf
                            End If
                        End If
                    End If
                Next p

                html = html & " <tfoot class='BIG'>"
                html = html & "  <tr>"
                html = html & TdCHighlightB("&nbsp;", "highlightgray", 25)
                html = html & "  </tr>" & vbCrLf
                html = html & " </tfoot>"
                html = html & "</table>" & vbCrLf
                ' The page-break paragraph puts each team's table on its own printed page.
                html = html & "<p style=""page-break-after: always;"">&nbsp;</p>"

            End If
        Next i


        tb.Text = htmlHead & vbCrLf & vbCrLf & html & vbCrLf & htmlFoot & vbCrLf

        ' Same retry as the other report: up to 11 attempts, ending early at -1 once the write and
        ' navigate succeed.
        p = 0
        Do
            p = p + 1
            Try
                FileClose(f2)
                FileOpen(f2, Application.StartupPath & "\tmp.htm", OpenMode.Output, OpenAccess.Write)

                Print(f2, tb.Text)
                FileClose(f2)
                wb.Navigate(Application.StartupPath & "\tmp.htm")
                wb.BringToFront()
                p = -1
            Catch ex As Exception
                p = p
            End Try
        Loop Until p = -1 Or p > 10
        pb.Value = 0

    End Sub

End Module
