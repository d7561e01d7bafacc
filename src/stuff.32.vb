' Builds an HTML page of fielding tables, one per position, for the chosen teams, then shows the
' markup in a text box and the rendered page in a browser control. SpecStatsHTMLField reads the
' shared xmlBB document and fills per-player stat arrays through GetStat. For each position
' selected by typ it appends one sortable table, with a row for every player who played there. It
' then writes the page to tmp.htm in the startup folder and navigates the browser to that file.
' The progress bar follows the position number and is reset to zero at the end.
Partial Module stuff

    Public Sub SpecStatsHTMLField(ByVal pb As ToolStripProgressBar, ByVal tb As TextBox, ByVal wb As WebBrowser, ByVal chk As CheckBox, ByVal chk2 As CheckBox, ByVal chk3 As CheckBox, ByVal Tm() As Boolean, ByVal typ As String)
        Dim a As Boolean
        Dim PlayerIndex, z As Short
        Dim Idx As Short
        Dim LastPlayer As Integer
        Dim tmp As Xml.XmlElement
        Dim PlayerID As Short
        Const qmark As String = Chr(34)
        Dim t2 As Integer
        Dim t3 As Single
        Dim t4 As Integer
        Dim w As Short
        Dim t5(50), t6(50) As Integer
        Dim s As String = ""
        Dim str As String = ""
        Dim str2 As String
        Dim endstr As String ' HTML ender
        Dim beginstr As String 'html things

        str2 = ""
        a = False
        ' Reserves a free file number here; the save loop below reuses it on every attempt.
        w = FreeFile()

        ' Each array has 401 slots, indexes 0 to 400, which matches the 401-element Array.Copy
        ' into st below.
        Dim stw(400), sta(400), st(400) As Integer
        Dim tsw(400), tsa(400) As Integer

        t4 = 0
        t3 = 0
        t2 = 0
        Dim TeamG() As Integer = New Integer(80) {}
        LastPlayer = 0

        GetStat(True, TeamCurrentRecord, tsw, tsa)

        beginstr = "<HTML>" & vbCrLf & _
            "<TITLE>" & xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE").Attributes("name").InnerText.Trim & " " & xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim & "</TITLE>" & vbCrLf & _
            "<HEAD><link rel=" & qmark & "stylesheet" & qmark & " title=" & qmark & "RENMEFEN BB StyleSheet" & qmark & " type=" & qmark & "text/css" & qmark & " href=" & qmark & "BBStyleSheetStats.CSS" & qmark & ">" & vbCrLf & _
            "<script src='sorttable.js'></script>" & "</HEAD>" & vbCrLf
        endstr = "</BODY>" & vbCrLf & "</HTML>" & vbCrLf

        ' XPath positions are 1-based, so TEAM[1] is the first team; the 71st tilde-separated
        ' field of each team's STATS text is stored in TeamG.
        For Idx = 1 To 80
            Application.DoEvents()
            tmp = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/TEAMDATA/TEAM[" & Idx & "]/STATS")
            TeamG(Idx) = Val(TildaParser(tmp.InnerText.Trim, 400, 71))
        Next

        beginstr = beginstr & "<BODY>"
        str = str & "<H4>" & xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE").Attributes("name").InnerText.Trim & " " & xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim & " Fielding</H4>" & vbCrLf

        str = str & "<p>" & vbCrLf
        Dim x As Short
        pb.Maximum = 9
        ' Maps typ to a position range x to z: "All" gives 1 to 9, and each single code gives one
        ' position, for example "-SS" gives 6 to 6. Any other value leaves both at zero, so the
        ' loop runs once with Position 0.
        Select Case typ
            Case "All"
                x = 1
                z = 9
            Case "-P"
                x = 1
                z = 1
            Case "-C"
                x = 2
                z = 2
            Case "-1B"
                x = 3
                z = 3
            Case "-2B"
                x = 4
                z = 4
            Case "-3B"
                x = 5
                z = 5
            Case "-SS"
                x = 6
                z = 6
            Case "-LF"
                x = 7
                z = 7
            Case "-CF"
                x = 8
                z = 8
            Case "-RF"
                x = 9
                z = 9
        End Select
        Dim Position As Short
        ' pb.Maximum was set to 9, so using Position as the bar value stays in range.
        For Position = x To z
            pb.Value = Position
            str = str & "<table class='sortable' width='95%'>" & vbCrLf
            str = str & "<thead>" & vbCrLf
            str = str & "<tr>" & vbCrLf
            str = str & "<tr>" & vbCrLf
            str = str & Th(PosByNum(Position) & " Fielding", 26) & vbCrLf
            str = str & "</tr>" & vbCrLf
            str = str & ThTT("Player", "Player Name", 3)
            str = str & ThTT("Team", "Team")
            str = str & ThTT("Pos", "Position")
            str = str & ThTT("G", "Games Played")
            str = str & ThTT("Inn", "Innings Played")
            str = str & ThTT("PO", "Putouts")
            str = str & ThTT("A", "Assists")
            str = str & ThTT("E", "Errors")
            str = str & ThTT("Fld%", "Fielding Percentage")
            str = str & ThTT("PB", "Passed Balls")
            str = str & Th("", 14)
            str = str & "</tr>" & vbCrLf
            str = str & "</thead>" & vbCrLf
            ' With chk2 checked, player indexes up to PlayerLast are scanned. Without it, up to 80
            ' roster slots are read from the team's PLAYERS list.
            If chk2.Checked = True Then
                LastPlayer = PlayerLast
            Else
                LastPlayer = 80
            End If

            For Idx = 1 To 80
                If Tm(Idx) Then
                    For PlayerIndex = 1 To LastPlayer
                        Application.DoEvents()
                        If chk2.Checked = True Then
                            ' A player is kept only if his stats node has a child element named
                            ' after this team's initials; otherwise PlayerID stays 0 and he is
                            ' skipped.
                            tmp = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & PlayerIndex & "]/" & TeamInitials(Idx))
                            If Not tmp Is Nothing Then
                                PlayerID = PlayerIndex
                            Else
                                PlayerID = 0
                            End If
                        Else
                            ' Val of blank text returns 0, so an empty roster slot gives PlayerID
                            ' 0 and is skipped below.
                            PlayerID = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Idx & "]/PLAYERS/PLAYER[" & PlayerIndex & "]").InnerText.Trim)
                        End If
                        If PlayerID <> 0 Then
                            ' GetStat fills both stw and sta for this player and team; chk2
                            ' decides which of the two becomes st.
                            GetStat(False, PlayerID, stw, sta, TeamInitials(Idx))
                            If chk2.Checked = True Then
                                Array.Copy(sta, st, 401)
                            Else
                                Array.Copy(stw, st, 401)
                            End If
                            ' The layout of st is: games at 50+pos, outs at 90+pos, putouts at
                            ' 100+pos, assists at 200+pos, errors at 300+pos, and passed balls at
                            ' 42. Only players with at least one game at this position get a row.
                            If st(50 + Position) > 0 Then
                                str = str & "<tr>"
                                ' Shows the last name, a comma, then the first initial only.
                                str = str & TdLeft(ExtractLastName(PlayerID) & ", " & Mid(ExtractFirstName(PlayerID), 1, 1), 3)
                                str = str & Td(TeamInitials(Idx))
                                str = str & Td(PosByNum(Position))
                                str = str & Td(st(50 + Position).ToString)
                                ' Innings are stored as outs and shown in baseball notation: for
                                ' example, 100 outs gives 100\3 = 33 and 100 Mod 3 = 1, so "33.1".
                                str = str & "<TD>" & (st(90 + Position) \ 3).ToString & "." & (st(90 + Position) Mod 3).ToString & "</TD>"
                                str = str & "<TD>" & st(100 + Position).ToString & "</TD>"
                                str = str & "<TD>" & st(200 + Position).ToString & "</TD>"
                                str = str & "<TD>" & st(300 + Position).ToString & "</TD>"
                                ' Fielding percentage is (PO+A)/(PO+A+E). For example, PO 50, A 10
                                ' and E 2 give 60/62, which the ".000" format shows as ".968".
                                str = str & "<TD>" & Format((st(100 + Position) + st(200 + Position)) / (st(100 + Position) + st(200 + Position) + st(300 + Position)), ".000") & "</TD>"
                                If Position = 2 Then 'the catcher has the passed balls
                                    str = str & "<TD>" & st(42).ToString & "</TD>"
                                Else
                                    str = str & "<TD>-</TD>"
                                End If
                                str = str & TdCHighlightB("&nbsp;", "highlightgray", 14)
                                str = str & "</tr>" & vbCrLf
                            End If
                        End If
                    Next
                End If
            Next
            ' The footer is one gray cell spanning 26 columns, the same span as the title header.
            str = str & " <tfoot class='BIG'>"
            str = str & "  <tr>"
            str = str & TdCHighlightB("&nbsp;", "highlightgray", 26)
            str = str & "  </tr>" & vbCrLf
            str = str & " </tfoot>"
            str = str & "</table>" & vbCrLf
        Next Position

        ' The text box holds the complete document, and that text is what gets written to the
        ' file.
        tb.Text = beginstr & vbCrLf & vbCrLf & str & vbCrLf & endstr & vbCrLf

        Dim trycount As Short
        trycount = 0
        ' Tries up to 11 times to save the page. Any exception restarts the attempt, and success
        ' sets trycount to -1 to end the loop. FileClose first releases the file number if an
        ' earlier attempt left it open.
        Do
            trycount = trycount + 1
            Try
                FileClose(w)
                FileOpen(w, Application.StartupPath & "\tmp.htm", OpenMode.Output, OpenAccess.Write)
                Print(w, tb.Text)

                FileClose(w)
                wb.Navigate(Application.StartupPath & "\tmp.htm")
                wb.BringToFront()
                trycount = -1
            Catch ex As Exception
                trycount = trycount

            End Try

        Loop Until trycount = -1 Or trycount > 10
        ' Clears the progress bar after the page is shown or the retries run out.
        pb.Value = 0
    End Sub
End Module
