' Builds a team fielding comparison as an HTML page and shows it in a WebBrowser, cleans text of
' characters that are special in XML, and reads the league schedule in xmlBB to find a game's
' stats file and score its result. Every method reads the shared xmlBB document. The schedule
' methods share SchedString, FilePath, LeagueName and TeamInitials to build the same Games path,
' so ExtractSchedStreak and ExtractSchedGameResult point to the same file for a given day and
' game. ExtractSchedGameResult also loads that file into the shared xmlStats, replacing whatever
' it held.
Option Strict Off
Option Explicit On

Imports System
Imports System.IO
Imports System.Security.Cryptography
Imports Microsoft.VisualBasic

Partial Module stuff

    ''' <summary>
    ''' For each player and each of positions 1 to 9 with games above zero, writes a replay row from
    ''' GetStat, followed by a shaded row of actual figures from the player's FIELD/STATS node; a
    ''' footer holds team replay totals. chk3 lists every player up to PlayerLast who has stats
    ''' under this team's initials, otherwise the first 100 roster slots; chk2 picks the second
    ''' GetStat array instead of the first.
    ''' </summary>
    Public Sub ShowStatsCompareFieldingHTML(ByVal pb As System.Windows.Forms.ToolStripProgressBar, ByVal tb As System.Windows.Forms.TextBox, ByVal wb As System.Windows.Forms.WebBrowser, ByVal chk As System.Windows.Forms.CheckBox, ByVal chk2 As System.Windows.Forms.CheckBox, ByVal chk3 As System.Windows.Forms.CheckBox)
        Dim statHead As String = ""

        Dim j, i, I2, p As Integer
        Dim PLastCalc As Integer
        Dim ptx As System.Xml.XmlElement
        Dim P1 As System.Xml.XmlElement

        Dim cfw(), cfx(), cfy() As Integer

        Dim ft As Single
        ft = 0
        Dim f_ip1, f_ip As Single
        f_ip1 = 0
        f_ip = 0
        Dim rs(), rt() As Integer
        Dim rf As Single
        rf = 0
        Dim rtmp As Integer
        ' Every stat array holds 401 slots (0 to 400) because the Array.Copy calls below copy 401
        ' elements, and the highest offset read is 300 + 9.
        ReDim rs(400), rt(400)

        Dim wLN, wTmpPrt As String
        Dim arrPL(50), arrPF(50) As Integer
        Dim pFile As Short

        wTmpPrt = ""
        wLN = ""
        pFile = FreeFile()
        ReDim cfw(400), cfx(400), cfy(400)

        ' Team-level stats are fetched once, only for the two values shown in parentheses in the
        ' heading.
        GetStat(True, TeamCurrentRecord, rs, rt, "")

        Dim PrtHead As String = "<HTML>" & vbCrLf & "<TITLE>" & xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE").Attributes("name").InnerText.Trim & " " & xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim & "</TITLE>" & vbCrLf & "<HEAD><link rel=""stylesheet"" title=""RENMEFEN BB StyleSheet"" type=""text/css"" href=""BBStyleSheetStats.CSS"">" & vbCrLf & "<script src='sorttable.js'></script></HEAD>" & vbCrLf
        Dim PrtFoot As String = "</BODY>" & vbCrLf & "</HTML>" & vbCrLf

        PrtHead = PrtHead & "<BODY>"
        statHead = statHead & "<H4>" & TeamNames(TeamCurrentRecord) & " Fielding Comparisons " & xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim & " (" & rs(81).ToString & "-" & rs(82).ToString & ")" & "</H4>" & vbCrLf
        statHead = statHead & "<p>" & vbCrLf

        If chk3.Checked = True Then
            PLastCalc = PlayerLast
        Else
            PLastCalc = 100
        End If

        ' The bar's maximum equals the loop bound, so setting pb.Value to I2 stays in range.
        pb.Maximum = PLastCalc

        statHead = statHead & "<table class='sortable' width='95%'>" & vbCrLf

        statHead = statHead & "<thead>" & vbCrLf
        statHead = statHead & "<tr>" & vbCrLf
        statHead = statHead & ThTT("Player", "Player Name", 3, 0)
        statHead = statHead & ThTT("Pos", "Position", 0, 0)
        statHead = statHead & ThTT("G", "Games Played", 0, 0)
        statHead = statHead & ThTT("Inn", "Innings Played", 0, 0)
        statHead = statHead & ThTT("PO", "Putouts", 0, 0)
        statHead = statHead & ThTT("A", "Assists", 0, 0)
        statHead = statHead & ThTT("E", "Errors", 0, 0)
        statHead = statHead & ThTT("Fld%", "Fielding Percentage", 0, 0)
        statHead = statHead & ThTT("PB", "Passed Balls", 0, 0)
        statHead = statHead & Th("", 10, 0)
        statHead = statHead & "</tr>" & vbCrLf
        statHead = statHead & "</thead>" & vbCrLf

        For I2 = 1 To PLastCalc
            ' Lets the form repaint the progress bar while the long loop runs.
            System.Windows.Forms.Application.DoEvents()
            pb.Value = I2
            p = 0
            If chk3.Checked = True Then
                ' A player counts only if a STATS node exists for this team's initials; otherwise
                ' p stays 0 and no row is written.
                ptx = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & I2 & "]/" & TeamInitials(TeamCurrentRecord))
                If ptx IsNot Nothing Then
                    p = I2
                End If
            Else
                ' A blank roster slot gives Val of an empty string, which is 0, so that slot is
                ' skipped.
                p = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/PLAYERS/PLAYER[" & I2 & "]").InnerText.Trim)
            End If
            wLN = ExtractLastName(p)

            If p <> 0 Then
                GetStat(False, p, cfw, cfx, TeamInitials(TeamCurrentRecord))
                If chk2.Checked = True Then
                    System.Array.Copy(cfx, cfy, 401)
                Else
                    System.Array.Copy(cfw, cfy, 401)
                End If

                ' Replay array layout by position i, matching the header: 50+i games, 90+i innings
                ' as outs, 100+i putouts, 200+i assists, 300+i errors; slot 42 holds passed balls.
                For i = 1 To 9
                    If cfy(50 + i) > 0 Then
                        statHead = statHead & "<tr>"
                        statHead = statHead & TdLeft(ExtractLastName(p) & ", " & ExtractFirstName(p), 3, 0, "left")
                        statHead = statHead & Td(PosByNum(i), 0)
                        statHead = statHead & Td(cfy(50 + i).ToString, 0)
                        ' Innings are stored as outs and shown as whole innings plus leftover
                        ' outs, e.g. 25 outs gives 25 \ 3 = 8 and 25 Mod 3 = 1, shown as "8.1".
                        statHead = statHead & "<TD>" & (cfy(90 + i) \ 3).ToString & "." & (cfy(90 + i) Mod 3).ToString & "</TD>"
                        statHead = statHead & "<TD>" & cfy(100 + i).ToString & "</TD>"
                        statHead = statHead & "<TD>" & cfy(200 + i).ToString & "</TD>"
                        statHead = statHead & "<TD>" & cfy(300 + i).ToString & "</TD>"
                        ' Fielding percentage is (PO + A) / (PO + A + E), e.g. 30 putouts, 5
                        ' assists, 1 error gives 35 / 36, shown as ".972".
                        statHead = statHead & "<TD>" & Format((cfy(100 + i) + cfy(200 + i)) / (cfy(100 + i) + cfy(200 + i) + cfy(300 + i)), ".000") & "</TD>"

                        ' Passed balls are shown only for position 2; every other position gets a
                        ' dash.
                        If i = 2 Then
                            statHead = statHead & "<TD>" & cfy(42).ToString & "</TD>"
                        Else
                            statHead = statHead & "<TD>-</TD>"
                        End If

                        statHead = statHead & TdCHighlightB("&nbsp;", "highlightgray", 10)
                        statHead = statHead & "</tr>" & vbCrLf
                        statHead = statHead & "<tr>" & vbCrLf
                        ' The actual-stats row reads tilde fields 1, 3, 4, 5, 6 and 8 of the node
                        ' for position i, in the same column order as the replay row. Field 3 is
                        ' printed as stored, with no outs conversion.
                        P1 = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/FIELD/STATS[" & i & "]")
                        statHead = statHead & TdCHighlightB("&nbsp;", "whitesmoke", 3)
                        statHead = statHead & TdCHighlightB(PosByNum(i), "whitesmoke", 0)
                        statHead = statHead & TdCHighlightB(TildaParser(P1.InnerText.Trim, 0, 1), "whitesmoke", 1)
                        statHead = statHead & TdCHighlightB(TildaParser(P1.InnerText.Trim, 0, 3), "whitesmoke", 1)
                        statHead = statHead & TdCHighlightB(TildaParser(P1.InnerText.Trim, 0, 4), "whitesmoke", 1)
                        statHead = statHead & TdCHighlightB(TildaParser(P1.InnerText.Trim, 0, 5), "whitesmoke", 1)
                        statHead = statHead & TdCHighlightB(TildaParser(P1.InnerText.Trim, 0, 6), "whitesmoke", 1)
                        ' Same fielding percentage formula, applied to tilde fields 4, 5 and 6
                        ' after Val.
                        statHead = statHead & TdCHighlightB(Format((Val(TildaParser(P1.InnerText.Trim, 0, 4)) + Val(TildaParser(P1.InnerText.Trim, 0, 5))) / (Val(TildaParser(P1.InnerText.Trim, 0, 4)) + Val(TildaParser(P1.InnerText.Trim, 0, 5)) + Val(TildaParser(P1.InnerText.Trim, 0, 6))), ".000"), "whitesmoke", 1)
                        If i = 2 Then
                            statHead = statHead & TdCHighlightB(TildaParser(P1.InnerText.Trim, 0, 8), "whitesmoke", 1)
                        Else
                            statHead = statHead & TdCHighlightB("-", "whitesmoke", 0)
                        End If

                        statHead = statHead & TdCHighlightB("&nbsp;", "highlightgray", 10)
                        statHead = statHead & "</tr>" & vbCrLf
                    End If
                Next
            End If

        Next

        ' cfw and cfx are reused for team totals. The footer reads only cfw, whatever chk2 says:
        ' 71 games, 70 outs, 0 putouts, 1 assists, 10 errors, 42 passed balls.
        GetStat(True, TeamCurrentRecord, cfw, cfx, "")
        statHead = statHead & " <tfoot class='BIG'>"
        statHead = statHead & "  <tr>"
        statHead = statHead & TdCHighlightB("Replay Totals", "highlightgray", 3)
        statHead = statHead & TdCHighlightB("---", "highlightgray", 0)
        statHead = statHead & TdCHighlightB(cfw(71).ToString, "highlightgray", 0)
        statHead = statHead & TdCHighlightB((cfw(70) \ 3).ToString & "." & (cfw(70) Mod 3).ToString, "highlightgray", 0) 'IP
        statHead = statHead & TdCHighlightB(cfw(0).ToString, "highlightgray", 0) 'P
        statHead = statHead & TdCHighlightB(cfw(1).ToString, "highlightgray", 0) 'A
        statHead = statHead & TdCHighlightB(cfw(10).ToString, "highlightgray", 0)
        statHead = statHead & TdCHighlightB(Format((cfw(0) + cfw(1)) / (cfw(0) + cfw(1) + cfw(10)), ".000"), "highlightgray", 0)
        statHead = statHead & TdCHighlightB(cfw(42).ToString, "highlightgray", 0)
        statHead = statHead & TdCHighlightB("&nbsp;", "highlightgray", 10)
        statHead = statHead & "  </tr>" & vbCrLf

        statHead = statHead & " </tfoot>"
        statHead = statHead & "</table>" & vbCrLf
        statHead = statHead & "<br><i>(Actual totals are shaded.)</i></br>"

        ' The text box holds the full page, and that text is what gets written to disk.
        tb.Text = PrtHead & vbCrLf & vbCrLf & statHead & vbCrLf & PrtFoot & vbCrLf

        ' Up to 11 write attempts are made, counted by I2, with -1 marking success. Each attempt
        ' first closes pFile in case an earlier attempt left it open. The page is written to
        ' tmp.htm in the startup folder, so its relative links to the stylesheet and sorttable.js
        ' resolve from there.
        I2 = 0
        Do
            I2 = I2 + 1
            Try
                FileClose(pFile)
                FileOpen(pFile, Application.StartupPath & "\tmp.htm", OpenMode.Output, OpenAccess.Write, OpenShare.Default, -1)
                Print(pFile, tb.Text)
                FileClose(pFile)
                wb.Navigate(Application.StartupPath & "\tmp.htm")
                wb.BringToFront()
                I2 = -1
            Catch ex As Exception
                I2 = I2
            End Try
        Loop Until I2 = -1 Or I2 > 10
        ' Resets the progress bar after the page is shown or all attempts fail.
        pb.Value = 0
    End Sub
    ''' <summary>
    ''' Replaces "&amp;" with "and", and each of &lt; &gt; ' " with a space. For example, "A&amp;B
    ''' &lt;x&gt;" becomes "AandB  x ".
    ''' </summary>
    Function RemoveInvalidXMLCharacters(ByVal origString As String) As String
        If InStr(origString, "&") > 0 Then
            origString = Replace(origString, "&", "and")
        End If
        If InStr(origString, "<") > 0 Then
            origString = Replace(origString, "<", " ")
        End If
        If InStr(origString, ">") > 0 Then
            origString = Replace(origString, ">", " ")
        End If
        If InStr(origString, "'") > 0 Then
            origString = Replace(origString, "'", " ")
        End If
        If InStr(origString, """") > 0 Then
            origString = Replace(origString, """", " ")
        End If
        System.Security.SecurityElement.Escape(origString)
        Return origString
    End Function

    ''' <summary>
    ''' Returns the THISDATE attribute of the d-th TODAY node in the schedule section; with Option
    ''' Strict Off the text is converted to Date implicitly.
    ''' </summary>
    Function ExtractSchedDay(ByVal d As Short) As Date
        Return xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & d & "]").Attributes("THISDATE").InnerText.Trim
    End Function
    ''' <summary>
    ''' Builds the stats-file path for game g on day d from the visitor's initials and number, the
    ''' home team's initials and number, and the game node's text. STATS.XGC is appended unless the
    ''' text already contains it, e.g. visitor 3, home 7 and text "1" give TeamInitials(3) &amp;
    ''' "3-" &amp; TeamInitials(7) &amp; "7-1STATS.XGC" under the league's Games folder. Returns the
    ''' path if the file exists, "not-played" if not, and "fail" for a missing game node, a team
    ''' number of 0 or any exception.
    ''' </summary>
    Function ExtractSchedStreak(ByVal d As Short, ByVal g As Short) As String
        Dim vis As Short = 0
        Dim hom As Short = 0
        Dim WLScore As String = ""
        Dim WLType As String = ""
        Dim retSt As String = ""
        Dim thisdate As Date
        Dim thisgame As Xml.XmlElement

        Try
            ' Reading the date here makes a missing day node or an unparsable date throw, which
            ' the Catch turns into "fail".
            thisdate = xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & d & "]").Attributes("THISDATE").InnerText.Trim
            thisgame = xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & d & "]/GAME[" & g & "]")
            If thisgame IsNot Nothing Then
                vis = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & d & "]/GAME[" & g & "]").Attributes("VIS").InnerText.Trim)
                hom = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & d & "]/GAME[" & g & "]").Attributes("HOM").InnerText.Trim)
                If vis = 0 Or hom = 0 Then
                    Return "fail"
                End If
                retSt = TeamInitials(vis) & vis.ToString & "-"
                retSt &= TeamInitials(hom) & hom.ToString & "-"
                retSt &= xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & d & "]/GAME[" & g & "]").InnerText.Trim
                If InStr(retSt, "STATS.XGC") = 0 Then
                    retSt = FilePath & LeagueName & "\Games\" & retSt.Trim & "STATS.XGC"
                Else
                    retSt = FilePath & LeagueName & "\Games\" & retSt.Trim
                End If
                If File.Exists(retSt) Then
                    Return retSt
                Else
                    Return "not-played"
                End If
            End If
        Catch ex As Exception
            Return "fail"
        End Try
        Return "fail"
    End Function
    ''' <summary>
    ''' Returns tm's run margin for game g on day d and sets WLScore to a text such as "Win @ XX
    ''' 5-3". Returns 20000 when tm is in neither slot or the stats file is missing, and 10000 when
    ''' the game node is missing or anything throws; WLScore is emptied in all three cases.
    ''' </summary>
    Function ExtractSchedGameResult(ByVal d As Short, ByVal g As Short, ByVal tm As Short, ByRef WLScore As String) As Integer
        Dim vis As Short = 0
        Dim hom As Short = 0
        Dim tmp As Short
        Dim WLType As String = ""
        Dim retSt As String = ""
        Dim thisdate As Date
        Dim thisgame As Xml.XmlElement
        ' stg(0) collects visitor runs and stg(1) home runs.
        Dim stg(1) As Integer

        Try
            thisdate = xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & d & "]").Attributes("THISDATE").InnerText.Trim
            thisgame = xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & d & "]/GAME[" & g & "]")
            If thisgame IsNot Nothing Then
                vis = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & d & "]/GAME[" & g & "]").Attributes("VIS").InnerText.Trim)
                hom = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & d & "]/GAME[" & g & "]").Attributes("HOM").InnerText.Trim)
                If vis <> tm And hom <> tm Then
                    WLScore = ""
                    Return 20000
                End If
                retSt = TeamInitials(vis) & vis.ToString & "-"
                retSt &= TeamInitials(hom) & hom.ToString & "-"
                retSt &= xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & d & "]/GAME[" & g & "]").InnerText.Trim
                If InStr(retSt, "STATS.XGC") = 0 Then
                    retSt = FilePath & LeagueName & "\Games\" & retSt.Trim & "STATS.XGC"
                Else
                    retSt = FilePath & LeagueName & "\Games\" & retSt.Trim
                End If
                If File.Exists(retSt) Then
                    xmlStats.Load(retSt)
                    ' Sums tilde entries 1 to 50 of each side's SCORE string; entries Val reads as
                    ' 0, such as empty ones, add nothing.
                    For tmp = 1 To 50
                        stg(0) += Val(TildaParser(xmlStats.SelectSingleNode("/STATSDATA/SCORE/VIS").InnerText.Trim, 50, tmp))
                        stg(1) += Val(TildaParser(xmlStats.SelectSingleNode("/STATSDATA/SCORE/HOM").InnerText.Trim, 50, tmp))
                    Next

                    ' From the visitor's side the margin is stg(0) - stg(1), e.g. 5 to 3 returns
                    ' 2. The score text always lists the winning side's runs first.
                    If vis = tm Then
                        If stg(0) > stg(1) Then
                            WLScore = "Win @ " & TeamInitials(hom) & " " & stg(0).ToString & "-" & stg(1).ToString
                        Else
                            WLScore = "Loss @ " & TeamInitials(hom) & " " & stg(1).ToString & "-" & stg(0).ToString
                        End If
                        Return stg(0) - stg(1)
                    Else
                        ' From the home side a visitor win is tm's loss, so the margin stg(1) -
                        ' stg(0) comes out negative, e.g. 3 - 5 = -2.
                        If stg(0) > stg(1) Then
                            WLScore = "Loss vs " & TeamInitials(vis) & " " & stg(0).ToString & "-" & stg(1).ToString
                        Else
                            WLScore = "Win vs " & TeamInitials(vis) & " " & stg(1).ToString & "-" & stg(0).ToString
                        End If
                        Return stg(1) - stg(0)
                    End If
                End If
            Else
                WLScore = ""
                Return 10000
            End If
        Catch ex As Exception
            WLScore = ""
            Return 10000
        End Try
        WLScore = ""
        Return 20000
    End Function
End Module
