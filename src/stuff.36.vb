' Builds three HTML batting reports (season streaks, per-situation splits and single-game highs)
' from the league XML in xmlBB and the day-by-day schedule. Each report scans days 1 to 365
' through ExtractSchedStreak and passes every played game's text to a tallying routine that fills
' a GameStreak array indexed by player number. It then walks up to 100 player slots on each of the
' 80 teams flagged in Tm and emits one table row, or one table, per player. The page is put in tb,
' written to tmp.htm under the startup folder and shown in wb, so each report overwrites the file
' the previous one wrote.
Imports System.IO
Imports System.Xml

Partial Module stuff


    ''' <summary>
    ''' Streak report: one sortable table with a row per player on the selected teams and nine
    ''' streak columns read from GameStreak(player, column, 0).
    ''' </summary>
    Public Sub ExtractedStatsHTMLHitStreak(pb As ToolStripProgressBar, tb As TextBox, lblInfo As Label, wb As WebBrowser, chk As CheckBox, chk2 As CheckBox, chk3 As CheckBox, Tm() As Boolean)
        Dim s As String
        ' Indexed by player number (0 to PlayerLast), then stat slot 0 to 10, then a third index 0
        ' to 2; only the third-index 0 values are shown.
        Dim GameStreak(,,) As Integer
        Dim x, i, j, GamesInSeries As Short
        Dim Te As XmlElement
        Dim Score As Short
        Dim OutFile As Short
        Dim TeamScore() As Short
        Dim HTML2, HTML3, HTML4 As String
        Dim HTML5 As String = ""
        Dim HTML6 = ""
        Dim HTML1 As String = ""
        Dim HTMLE As String = ""
        Dim HTMLB As String = ""
        Dim Sder As String
        Dim big As Int32
        Dim txt As String
        Dim sitch As String
        Dim counter As Boolean = False

        ' FreeFile reserves the legacy file number reused by every write attempt at the end.
        OutFile = FreeFile()
        ReDim TeamScore(80)

        s = ""
        ReDim GameStreak(PlayerLast, 10, 2)


        pb.Maximum = 365
        ' One pass per calendar day; the progress bar tracks the day number.
        For x = 1 To 365
            Application.DoEvents()
            pb.Value = x
            ' The inner loop can only exit with i back at 0, so each day starts again at game 1.
            Do
                i += 1
                ' For example, a day with two games returns game text for i = 1 and i = 2, then
                ' "fail" for i = 3, which ends that day.
                s = ExtractSchedStreak(x, i)
                If s = "fail" Then
                    i = 0
                ElseIf s = "not-played" Then
                    i = i
                Else
                    If s <> "" Then
                        lblInfo.Text = s
                        ' GameStreak is an array, so the tallies made here for each game build up
                        ' across the whole season.
                        ExtractGameStreaks(s, GameStreak)
                    End If
                End If
            Loop Until i = 0
        Next

        ' Page head; the stylesheet and script hrefs are relative, so they resolve against the
        ' folder holding tmp.htm.
        HTML2 = "<HTML>" & vbCrLf _
                             & "<TITLE>" _
                             & xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE").Attributes("name").InnerText.Trim _
                             & " " _
                             & xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim _
                             & "</TITLE>" & vbCrLf _
                             & "<HEAD><link rel=""stylesheet"" title=""RENMEFEN BB StyleSheet"" type=""text/css"" href=""BBStyleSheetStats.CSS"">" & vbCrLf _
                             & "<script src='sorttable.js'></script></HEAD>" & vbCrLf
        HTML3 = "</BODY>" & vbCrLf _
                             & "</HTML>" & vbCrLf


        ' Reads one value per team into TeamScore through TildaParser; each TEAM node 1 to 80 must
        ' have a STATS child for InnerText to be read.
        For i = 1 To 80
            Application.DoEvents()
            Te = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/TEAMDATA/TEAM[" & CStr(i) & "]/STATS")
            TeamScore(i) = Val(TildaParser(Te.InnerText.Trim, 400, 71))
        Next
        HTML2 += "<BODY>"

        ' HTML5 is still empty here, so the body starts with the heading.
        HTML4 = HTML5 _
                             & "<H4>" & xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE").Attributes("name").InnerText.Trim & " " & xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim & " Hitting Most in a Game</H4>" & vbCrLf
        HTML4 += "<p>" & vbCrLf
        pb.Maximum = 200
        ' The class 'sortable' is what the linked sorttable.js script looks for to make the
        ' columns clickable.
        HTML4 += "<table class='sortable' width='95%'>" & vbCrLf

        HTML4 += "<thead>" & vbCrLf
        HTML4 += "<tr>" & vbCrLf
        HTML4 += ThTT("Player", "Player", 3, 0)
        HTML4 += ThTT("Team", "Team", 0, 0)
        HTML4 += ThTT("G", "Longest Games Played Streak", 0, 0)
        HTML4 += ThTT("Hit", "Longest Consecutive Game Hitting Streak", 0, 0)
        HTML4 += ThTT("2B", "Longest Consecutive Game Streak with at least 1 Double", 0, 0)
        HTML4 += ThTT("3B", "Longest Consecutive Game Streak with at least 1 Triple", 0, 0)
        HTML4 += ThTT("HR", "Longest Consecutive Game Streak with at least 1 Homerun", 0, 0)
        HTML4 += ThTT("RBI", "Longest Consecutive Game Streak with at least 1 RBI", 0, 0)
        HTML4 += ThTT("BB", "Longest Consecutive Game Streak with at least 1 Walk", 0, 0)
        HTML4 += ThTT("SO", "Longest Consecutive Game Streak with at least 1 Strikeout", 0, 0)
        HTML4 += ThTT("OB", "Longest Consecutive Game Streak with at least 1 time getting On Base", 0, 0)
        HTML4 += "</tr>" & vbCrLf
        HTML4 += "</thead>" & vbCrLf

        pb.Maximum = 80
        ' Only teams whose Tm flag is set get rows, so Tm needs entries up to index 80.
        For i = 1 To 80
            Application.DoEvents()
            pb.Value = i
            If Tm(i) = True Then
                For x = 1 To 100
                    Application.DoEvents()
                    ' The PLAYER node text is parsed with Val as a player number; it is also used
                    ' as the first GameStreak index, so it must not exceed PlayerLast.
                    Score = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CStr(i) & "]/PLAYERS/PLAYER[" & CStr(x) & "]").InnerText.Trim)
                    ' Empty or non-numeric slots give 0 and produce no row.
                    If Score = 0 Then
                    Else
                        HTML4 += "<tr>"
                        HTML4 += TdLeft(ExtractLastName(Score) & ", " & ExtractFirstName(Score), 3, 0, "left")
                        HTML4 += Td(TeamInitials(i), 0)
                        ' Column j follows the header order: 0 is G, 1 Hit, through 8 OB.
                        For j = 0 To 8
                            If GameStreak(Score, j, 0) = GameStreak(Score, j, 0) Then
                                HTML4 += Td(GameStreak(Score, j, 0).ToString, 0)
                            Else
                                HTML4 += Td(GameStreak(Score, j, 0).ToString, 0)
                            End If
                        Next
                        HTML4 += "</tr>" & vbCrLf
                    End If
                Next
            End If
        Next
        ' Footer row holding only a blank highlighted cell.
        HTML4 += " <tfoot class='BIG'>"
        HTML4 += "  <tr>"
        HTML4 += TdCHighlightB("&nbsp;", "highlightgray", 5)
        HTML4 += "  </tr>" & vbCrLf
        HTML4 += " </tfoot>"
        HTML4 += "</table>" & vbCrLf
        'End of output

        tb.Text = HTML2 & vbCrLf _
                  & vbCrLf _
                  & HTML4 & vbCrLf _
                  & HTML3 & vbCrLf


        ' x is reused as the retry counter: success sets it to -1, and a failing run stops after x
        ' passes 10, so there are at most eleven attempts.
        x = 0
        Do
            x += 1
            Try
                ' Closes any handle left open by an earlier failed attempt before reopening.
                FileClose(OutFile)
                ' Output mode replaces whatever tmp.htm held before.
                FileOpen(OutFile, Application.StartupPath & "\tmp.htm", OpenMode.Output, OpenAccess.Write)
                Print(OutFile, tb.Text)
                FileClose(OutFile)
                ' The browser loads the page only after the file is closed, so it reads the
                ' complete text.
                wb.Navigate(Application.StartupPath & "\tmp.htm")
                wb.BringToFront()
                x = -1
            Catch ex As Exception
                x = x
            End Try
        Loop Until x = -1 Or x > 10

        ' Clears the progress bar once the report is shown.
        pb.Value = 0
    End Sub

    ''' <summary>
    ''' Situational report: for each selected player a table with a season summary row, then three
    ''' rows (total, vs LHP, vs RHP) for each of eight situations.
    ''' </summary>
    Public Sub ExtractedStatsHTMLHitSituational(pb As ToolStripProgressBar, tb As TextBox, lblInfo As Label, wb As WebBrowser, chk As CheckBox, chk2 As CheckBox, chk3 As CheckBox, Tm() As Boolean)
        Dim s As String
        Dim GameStreak(,,,) As Integer
        Dim x, i, j, GamesInSeries, k As Short
        Dim hand As Short
        Dim Te As XmlElement
        Dim Score As Short
        Dim OutFile As Short
        Dim TeamScore() As Short
        Dim HTML2, HTML3, HTML4 As String
        Dim HTML5 As String = ""
        Dim HTML6 = ""
        Dim HTML1 As String = ""
        Dim HTMLE As String = ""
        Dim HTMLB As String = ""
        Dim Sder As String
        Dim big As Int32
        Dim pic As String
        Dim txt As String
        Dim count As Integer = 0
        Dim sitch As String
        Dim counter As Boolean = False
        Dim ab As Integer = 0
        Dim hits As Integer = 0


        OutFile = FreeFile()
        ReDim TeamScore(80)

        s = ""
        ' Indexes are player, situation 0 to 8, stat 0 to 10 and hand 0 to 2; situation 8 and hand
        ' 0 are filled by the totalling loop below rather than read from games.
        ReDim GameStreak(PlayerLast, 8, 10, 2)
        pic = ""
        txt = ""
        sitch = ""
        big = 0
        count = 0

        pb.Maximum = 365
        For x = 1 To 365
            Application.DoEvents()
            pb.Value = x
            Do
                i += 1
                s = ExtractSchedStreak(x, i)
                If s = "fail" Then
                    i = 0
                ElseIf s = "not-played" Then
                    i = i
                Else
                    If s <> "" Then
                        lblInfo.Text = s
                        ' Unlike the other two reports, the game tally also receives the team
                        ' flags.
                        ExtractGameSituational(s, GameStreak, Tm)
                    End If
                End If
            Loop Until i = 0
        Next

        ' Totalling must run exactly once after all games are read; a second pass would add the
        ' hand 1 and hand 2 values in again.
        For i = 1 To PlayerLast
            j = 0
            Do
                x = 0
                Do
                    ' Hand 0 becomes hand 1 plus hand 2, for example 2 vs LHP plus 3 vs RHP adds 5
                    ' to the total.
                    GameStreak(i, j, x, 0) += GameStreak(i, j, x, 1) + GameStreak(i, j, x, 2)
                    ' Situation 8, hand 0 gathers the same sums over situations 0 to 7, making the
                    ' all-situations line.
                    GameStreak(i, 8, x, 0) += GameStreak(i, j, x, 1) + GameStreak(i, j, x, 2)
                    x += 1
                Loop Until x > 10
                j += 1
            Loop Until j > 7
        Next

        HTML2 = "<HTML>" & vbCrLf _
                             & "<TITLE>" _
                             & xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE").Attributes("name").InnerText.Trim _
                             & " " _
                             & xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim _
                             & "</TITLE>" & vbCrLf _
                             & "<HEAD><link rel=""stylesheet"" title=""RENMEFEN BB StyleSheet"" type=""text/css"" href=""BBStyleSheetStats.CSS"">" & vbCrLf _
                             & "<script src='sorttable.js'></script></HEAD>" & vbCrLf

        HTML3 = "</BODY>" & vbCrLf _
                             & "</HTML>" & vbCrLf


        For i = 1 To 80
            Application.DoEvents()
            Te = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/TEAMDATA/TEAM[" & CStr(i) & "]/STATS")
            TeamScore(i) = Val(TildaParser(Te.InnerText.Trim, 400, 71))
        Next
        HTML2 += "<BODY>"

        ' HTML5 is empty, so the body begins with the heading.
        HTML4 = HTML5 _
                             & "<H4>" & xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE").Attributes("name").InnerText.Trim & " " & xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim & " Hitting Most in a Game</H4>" & vbCrLf
        HTML4 += "<p>" & vbCrLf
        pb.Maximum = 200


        pb.Maximum = 80
        ' Same team and player walk as the streak report, with one table per player instead of one
        ' row.
        For i = 1 To 80
            Application.DoEvents()
            pb.Value = i
            If Tm(i) = True Then
                For x = 1 To 100
                    Application.DoEvents()
                    Score = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CStr(i) & "]/PLAYERS/PLAYER[" & CStr(x) & "]").InnerText.Trim)
                    If Score = 0 Then
                    Else
                        ' Only players for whom FindPos(Score, 1) returns 0 get a table.
                        If FindPos(Score, 1) = 0 Then
                            HTML4 += "<table width='95%'>" & vbCrLf
                            HTML4 += "<tr>" & vbCrLf
                            ' Header order fixes the stat slots: 0 PA, 1 SI, 2 2B, 3 3B, 4 HR, 5
                            ' BB, 6 SO, 7 HBP, 8 RBI, 9 SH, 10 SF, with AB inserted as a computed
                            ' column after PA.
                            HTML4 += ThTT("Player", "Player", 3, 0)
                            HTML4 += ThTT("Team", "Team", 0, 0)
                            HTML4 += ThTT("PA", "Plate Appearances", 0, 0)
                            HTML4 += ThTT("AB", "At Bats", 0, 0)
                            HTML4 += ThTT("SI", "Singles", 0, 0)
                            HTML4 += ThTT("2B", "Doubles", 0, 0)
                            HTML4 += ThTT("3B", "Triples", 0, 0)
                            HTML4 += ThTT("HR", "Homeruns", 0, 0)
                            HTML4 += ThTT("BB", "Walks", 0, 0)
                            HTML4 += ThTT("SO", "Strikeouts", 0, 0)
                            HTML4 += ThTT("HBP", "Hit by Pitch", 0, 0)
                            HTML4 += ThTT("RBI", "Runs Batted In", 0, 0)
                            HTML4 += ThTT("SH", "Sacrifice Hits", 0, 0)
                            HTML4 += ThTT("SF", "Sacrifice Flies", 0, 0)
                            HTML4 += ThTT("Avg", "Batting Average", 0, 0)
                            HTML4 += "</tr>" & vbCrLf
                            HTML4 += "<tr>"
                            HTML4 += TdLeft(ExtractLastName(Score) & ", " & ExtractFirstName(Score), 3, 0, "left")
                            HTML4 += Td(TeamInitials(i), 0)
                            ' The summary row reads situation 8, the all-situations totals.
                            For k = 0 To 10
                                HTML4 += TDCHighlightC(GameStreak(Score, 8, k, 0).ToString, False, Color.Black, Color.LightGray, 0, 0)
                                If k = 0 Then
                                    ' AB is PA minus BB, HBP, SH and SF; for example PA 10, BB 2,
                                    ' HBP 1, SH 0, SF 1 gives AB 6.
                                    ab = GameStreak(Score, 8, k, 0) - GameStreak(Score, 8, 5, 0) - GameStreak(Score, 8, 7, 0) - GameStreak(Score, 8, 9, 0) - GameStreak(Score, 8, 10, 0)
                                    ' Hits are singles plus doubles, triples and homeruns (slots 1
                                    ' to 4).
                                    hits = GameStreak(Score, 8, 1, 0) + GameStreak(Score, 8, 2, 0) + GameStreak(Score, 8, 3, 0) + GameStreak(Score, 8, 4, 0)
                                    HTML4 += TDCHighlightC(ab.ToString, False, Color.Black, Color.LightGray, 1, 0)
                                End If
                            Next
                            ' Both values were set on the k = 0 pass; with 3 hits in 6 AB the
                            ' ".000" format shows ".500" with no leading zero.
                            HTML4 += TDCHighlightC(Format(hits / ab, ".000"), False, Color.Black, Color.LightGray, 1, 0)
                            HTML4 += "</tr>"
                            ' Situations 0 to 7 in the order BaseRunningSituation names them.
                            For j = 0 To 7
                                ' Reset so each situation starts its own AB and hit counts.
                                ab = 0
                                hits = 0
                                For hand = 0 To 2
                                    HTML4 += "<tr>"
                                    If hand = 0 Then
                                        ' Hand 0 is the Total row, shaded the same as the summary
                                        ' cells.
                                        HTML4 += TDCHighlightC("Total", False, Color.Black, Color.WhiteSmoke, 3, 0)
                                    End If
                                    If hand = 1 Then
                                        HTML4 += TdLeft("vs LHP", 3, 0, "right")
                                    End If
                                    If hand = 2 Then
                                        HTML4 += TdLeft("vs RHP", 3, 0, "right")
                                    End If
                                    If hand = 0 Then
                                        ' The picture or name cell is added only on the Total row
                                        ' of each group of three.
                                        pic = BaseRunningSituation(j)
                                        If File.Exists(Application.StartupPath & "\Pics\" & pic) Then
                                            ' The image src is an absolute path under the startup
                                            ' folder's Pics directory.
                                            HTML4 += TDCHighlightC("<div style=""height: 0;""><img src=""" & Application.StartupPath & "\Pics\" & pic & """ width=""40"" height=""40"" /></div>", False, Color.Black, Color.White, 1, 3)
                                        Else
                                            ' With no image file, the file name without ".png"
                                            ' becomes a header cell.
                                            pic = Replace(pic, ".png", "")
                                            HTML4 += Th(pic, 1, 3)
                                        End If
                                    End If
                                    ' Same eleven stat slots as the summary row, with AB again
                                    ' inserted after slot 0.
                                    For k = 0 To 10
                                        If hand = 0 Then
                                            HTML4 += TDCHighlightC(GameStreak(Score, j, k, hand).ToString, False, Color.Black, Color.WhiteSmoke, 1, 0)
                                            If k = 0 Then
                                                ' The Total row reads hand 0, which the totalling
                                                ' loop built from the two hand rows.
                                                ab = GameStreak(Score, j, k, hand) - GameStreak(Score, j, 5, hand) - GameStreak(Score, j, 7, hand) - GameStreak(Score, j, 9, hand) - GameStreak(Score, j, 10, hand)
                                                hits = GameStreak(Score, j, 1, hand) + GameStreak(Score, j, 2, hand) + GameStreak(Score, j, 3, hand) + GameStreak(Score, j, 4, hand)
                                                HTML4 += TDCHighlightC(ab.ToString, False, Color.Black, Color.WhiteSmoke, 1, 0)
                                            End If

                                        Else
                                            HTML4 += Td(GameStreak(Score, j, k, hand).ToString, 0)
                                            If k = 0 Then
                                                ab = GameStreak(Score, j, k, hand) - GameStreak(Score, j, 5, hand) - GameStreak(Score, j, 7, hand) - GameStreak(Score, j, 9, hand) - GameStreak(Score, j, 10, hand)
                                                hits = GameStreak(Score, j, 1, hand) + GameStreak(Score, j, 2, hand) + GameStreak(Score, j, 3, hand) + GameStreak(Score, j, 4, hand)
                                                HTML4 += TDCHighlightC(ab.ToString, False, Color.Black, Color.WhiteSmoke, 1, 0)
                                            End If
                                        End If
                                    Next
                                    ' The average uses the ab and hits set on this row's k = 0
                                    ' pass; only the cell style differs between Total and the hand
                                    ' rows.
                                    If hand = 0 Then
                                        HTML4 += TDCHighlightC(Format(hits / ab, ".000"), False, Color.Black, Color.WhiteSmoke, 1, 0)
                                    Else
                                        HTML4 += Td(Format(hits / ab, ".000"), 0)
                                    End If

                                    HTML4 += "</tr>"
                                Next
                            Next

                            ' Each table holds only one player, so the page is a run of separate
                            ' tables.
                            HTML4 += "</table>" & vbCrLf
                        End If
                    End If
                Next
            End If
        Next
        'End of output

        tb.Text = HTML2 & vbCrLf _
                  & vbCrLf _
                  & HTML4 & vbCrLf _
                  & HTML3 & vbCrLf


        ' Same write-and-show retry as the streak report: success sets x to -1, and there are at
        ' most eleven attempts.
        x = 0
        Do
            x += 1
            Try
                FileClose(OutFile)
                FileOpen(OutFile, Application.StartupPath & "\tmp.htm", OpenMode.Output, OpenAccess.Write)
                Print(OutFile, tb.Text)
                FileClose(OutFile)
                wb.Navigate(Application.StartupPath & "\tmp.htm")
                wb.BringToFront()
                x = -1
            Catch ex As Exception
                x = x
            End Try
        Loop Until x = -1 Or x > 10

        pb.Value = 0

    End Sub
    ''' <summary>
    ''' Maps situation numbers 1 to 7 to a distinct three-character picture file name each, used
    ''' both as the image to show and, without ".png", as the fallback label.
    ''' </summary>
    Private Function BaseRunningSituation(ByVal x As Integer) As String
        Select Case x
            Case 1
                Return "100.png"
            Case 2
                Return "010.png"
            Case 3
                Return "001.png"
            Case 4
                Return "110.png"
            Case 5
                Return "101.png"
            Case 6
                Return "011.png"
            Case 7
                Return "111.png"
            ' 0 and any number outside 1 to 7 share "000.png".
            Case Else
                Return "000.png"
        End Select

    End Function
    ''' <summary>
    ''' Single-game report: one sortable table of the most of each stat a selected player reached in
    ''' one game.
    ''' </summary>
    Public Sub ExtractedStatsHTMLHitInGame(pb As ToolStripProgressBar, tb As TextBox, lblInfo As Label, wb As WebBrowser, chk As CheckBox, chk2 As CheckBox, chk3 As CheckBox, Tm() As Boolean)
        Dim s As String
        Dim GameStreak(,,) As Integer
        Dim x, i, j, GamesInSeries As Short
        Dim Te As XmlElement
        Dim Score As Short
        Dim OutFile As Short
        Dim TeamScore() As Short
        Dim HTML2, HTML3, HTML4 As String
        Dim HTML5 As String = ""
        Dim HTML6 = ""
        Dim HTML1 As String = ""
        Dim HTMLE As String = ""
        Dim HTMLB As String = ""
        Dim Sder As String
        Dim big As Int32
        Dim txt As String
        Dim sitch As String
        Dim counter As Boolean = False

        OutFile = FreeFile()
        ReDim TeamScore(80)

        s = ""
        ' Same shape as the streak array, filled by ExtractMostInGameStreaks instead.
        ReDim GameStreak(PlayerLast, 10, 2)


        pb.Maximum = 365
        For x = 1 To 365
            Application.DoEvents()
            pb.Value = x
            Do
                i += 1
                s = ExtractSchedStreak(x, i)
                If s = "fail" Then
                    i = 0
                ElseIf s = "not-played" Then
                    i = i
                Else
                    If s <> "" Then
                        lblInfo.Text = s
                        ' Each game's text updates the per-player highs kept in GameStreak.
                        ExtractMostInGameStreaks(s, GameStreak)
                    End If
                End If
            Loop Until i = 0
        Next

        HTML2 = "<HTML>" & vbCrLf _
                             & "<TITLE>" _
                             & xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE").Attributes("name").InnerText.Trim _
                             & " " _
                             & xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim _
                             & "</TITLE>" & vbCrLf _
                             & "<HEAD><link rel=""stylesheet"" title=""RENMEFEN BB StyleSheet"" type=""text/css"" href=""BBStyleSheetStats.CSS"">" & vbCrLf _
                             & "<script src='sorttable.js'></script></HEAD>" & vbCrLf
        HTML3 = "</BODY>" & vbCrLf _
                             & "</HTML>" & vbCrLf


        For i = 1 To 80
            Application.DoEvents()
            Te = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/TEAMDATA/TEAM[" & CStr(i) & "]/STATS")
            TeamScore(i) = Val(TildaParser(Te.InnerText.Trim, 400, 71))
        Next
        HTML2 += "<BODY>"

        HTML4 = HTML5 _
                             & "<H4>" & xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE").Attributes("name").InnerText.Trim & " " & xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim & " Hitting Most in a Game</H4>" & vbCrLf
        HTML4 += "<p>" & vbCrLf
        pb.Maximum = 200
        HTML4 += "<table class='sortable' width='95%'>" & vbCrLf

        HTML4 += "<thead>" & vbCrLf
        HTML4 += "<tr>" & vbCrLf
        HTML4 += ThTT("Player", "Player", 3, 0)
        HTML4 += ThTT("Team", "Team", 0, 0)
        HTML4 += ThTT("Hit", "Most Hits in a Game", 0, 0)
        HTML4 += ThTT("2B", "Most Doubles in a Game", 0, 0)
        HTML4 += ThTT("3B", "Most Triples in a Game", 0, 0)
        HTML4 += ThTT("HR", "Most Homeruns in a Game", 0, 0)
        HTML4 += ThTT("RBI", "Most RBI in a Game", 0, 0)
        HTML4 += ThTT("BB", "Most Walks in a Game", 0, 0)
        HTML4 += ThTT("SO", "Most Strikeouts in a Game", 0, 0)
        HTML4 += ThTT("OB", "Most Times On Base in a Game", 0, 0)
        HTML4 += "</tr>" & vbCrLf
        HTML4 += "</thead>" & vbCrLf

        pb.Maximum = 80
        For i = 1 To 80
            Application.DoEvents()
            pb.Value = i
            If Tm(i) = True Then
                For x = 1 To 100
                    Application.DoEvents()
                    Score = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CStr(i) & "]/PLAYERS/PLAYER[" & CStr(x) & "]").InnerText.Trim)
                    If Score = 0 Then
                    Else
                        HTML4 += "<tr>"
                        HTML4 += TdLeft(ExtractLastName(Score) & ", " & ExtractFirstName(Score), 3, 0, "left")
                        HTML4 += Td(TeamInitials(i), 0)
                        ' Columns 1 to 8 follow the header order Hit, 2B, 3B, HR, RBI, BB, SO, OB;
                        ' stat slot 0 is not shown.
                        For j = 1 To 8
                            HTML4 += Td(GameStreak(Score, j, 0).ToString, 0)
                        Next
                        HTML4 += "</tr>" & vbCrLf
                    End If
                Next
            End If
        Next
        ' Footer row holding only a blank highlighted cell.
        HTML4 += " <tfoot class='BIG'>"
        HTML4 += "  <tr>"
        HTML4 += TdCHighlightB("&nbsp;", "highlightgray", 5)
        HTML4 += "  </tr>" & vbCrLf
        HTML4 += " </tfoot>"
        HTML4 += "</table>" & vbCrLf
        'End of output

        tb.Text = HTML2 & vbCrLf _
                  & vbCrLf _
                  & HTML4 & vbCrLf _
                  & HTML3 & vbCrLf


        ' Same write-and-show retry: success sets x to -1, and there are at most eleven attempts.
        x = 0
        Do
            x += 1
            Try
                FileClose(OutFile)
                FileOpen(OutFile, Application.StartupPath & "\tmp.htm", OpenMode.Output, OpenAccess.Write)
                Print(OutFile, tb.Text)
                FileClose(OutFile)
                wb.Navigate(Application.StartupPath & "\tmp.htm")
                wb.BringToFront()
                x = -1
            Catch ex As Exception
                x = x
            End Try
        Loop Until x = -1 Or x > 10

        pb.Value = 0
    End Sub

End Module
