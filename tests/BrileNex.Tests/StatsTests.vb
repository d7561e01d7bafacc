Imports System.Windows.Forms

' The statistics jobs (frmStats and module stuff), run on a small league built here: teams 1 and 2
' ("AA", "BB") with 25 players each (11 pitchers, 14 fielders), a lineup and a rotation held as
' retro codes, and two games on day 1.
Public Class StatsTests

    Private Shared ReadOnly Zeros As String = String.Concat(Enumerable.Repeat("0~", 401))

    Private Shared Function Folder() As String
        Dim d As String = Path.Combine(Path.GetTempPath(), "brilenex-stats-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(d)
        Return d
    End Function

    ' Builds the league in xmlBB, saves it as BBFile in folder d and sets the globals the
    ' program sets when it opens a league.
    Private Shared Sub NewLeague(d As String)
        Dim x As New XmlDocument
        Dim root As XmlElement = x.AppendChild(x.CreateElement("LEAGUEDATA"))
        Dim lg As XmlElement = Add(root, "LEAGUE")
        lg.SetAttribute("name", "Test League") : lg.SetAttribute("initials", "TL")
        Add(root, "SEASON").InnerText = "2026"
        Dim divs As XmlElement = Add(lg, "DIVISIONS")
        For i As Integer = 1 To 8
            Add(divs, "DIVISION").InnerText = If(i = 1, "East", "")
        Next
        Dim pdata As XmlElement = Add(root, "PLAYERDATA")
        Dim p As Integer = 0
        For t As Integer = 1 To 80
            Dim team As XmlElement = Add(lg, "TEAMDATA")
            team.SetAttribute("optionDress", "25")
            Dim ini As String = If(t = 1, "AA", If(t = 2, "BB", ""))
            Add(team, "TEAMNAME").InnerText = If(ini = "", "", "Team " & ini)
            Add(team, "TEAMINITIALS").InnerText = ini
            Add(team, "FGKOLOR").InnerText = "0"
            Add(team, "BGKOLOR").InnerText = "16777215"
            Add(team, "LOGO").InnerText = ""
            Dim players As XmlElement = Add(team, "PLAYERS")
            Dim lineups As XmlElement = Add(team, "LINEUPS")
            Dim rotation As XmlElement = Add(team, "ROTATION")
            For s As Integer = 1 To 100
                Dim slot As XmlElement = Add(players, "PLAYER")
                slot.SetAttribute("active", "N") : slot.SetAttribute("fatigue", "0")
                slot.InnerText = "0"
                If ini <> "" And s <= 25 Then
                    p += 1
                    slot.InnerText = p.ToString
                    Dim pl As XmlElement = Add(pdata, "PLAYER")
                    pl.SetAttribute("first", "F" & p) : pl.SetAttribute("last", "L" & p)
                    pl.SetAttribute("retro", "r" & p) : pl.SetAttribute("MLB", ini)
                    pl.SetAttribute("status1", "N")
                    Dim pitch As XmlElement = Add(pl, "PITCH")
                    pitch.SetAttribute("pitchCountStart", "100") : pitch.SetAttribute("pitchCountRelief", "30")
                    pitch.SetAttribute("enduranceStart", "7") : pitch.SetAttribute("enduranceRelief", "2")
                    Dim field As XmlElement = Add(pl, "FIELD")
                    ' Slots 1-11 pitch, 12-13 catch, 14-19 play the infield, 20-25 the outfield.
                    Dim pos As Integer = If(s <= 11, 1, If(s <= 13, 2, If(s <= 19, 3 + (s - 14) Mod 4, 7 + (s - 20) Mod 3)))
                    For f As Integer = 1 To 9
                        Add(field, "POS").InnerText = If(f = pos, "5~" & (100 - s) & "~", "0~0~")
                    Next
                End If
            Next
            For l As Integer = 1 To 10
                Dim lu As XmlElement = Add(lineups, "LINEUP")
                For s As Integer = 1 To 9
                    ' Lineup 1: the starter (slot 1) and players 12 to 19 of the team.
                    Add(lu, "SLOT").InnerText = If(ini <> "" And l = 1, "r" & (p - 25 + If(s = 1, 1, s + 10)), "0")
                Next
            Next
            For r As Integer = 1 To 20
                ' Rotation: the first five pitchers.
                Add(rotation, "PITCHER").InnerText = If(ini <> "" And r <= 5, "r" & (p - 25 + r), "")
            Next
        Next
        For Each sched As String In {"SCHEDDATA", "SCHEDDATAB"}
            Dim sd As XmlElement = Add(root, sched)
            Add(sd, "PLAYTHROUGH").InnerText = "365"
            For dday As Integer = 1 To 365
                Dim today As XmlElement = Add(sd, "TODAY")
                today.SetAttribute("THISDATE", New Date(2026, 1, 1).AddDays(dday - 1).ToString("M/d/yyyy"))
                If dday = 1 Then
                    For g As Integer = 1 To 2
                        Dim game As XmlElement = Add(today, "GAME")
                        game.SetAttribute("VIS", If(g = 1, "1", "2")) : game.SetAttribute("HOM", If(g = 1, "2", "1"))
                        game.SetAttribute("PLAY", "0")
                        game.InnerText = "TL-2026010" & g
                    Next
                End If
            Next
        Next
        xmlBB = x
        BBFile = Path.Combine(d, "Test.X4BB")
        FilePath = d & "\"
        LeagueName = "Test League"
        PlayerLast = CShort(p)
        LeagueCurrentRecord = 1
        SchedString = "SCHEDDATA"
        For t As Integer = 1 To 80
            TeamInitials(t) = x.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t & "]/TEAMINITIALS").InnerText
            TeamNames(t) = x.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t & "]/TEAMNAME").InnerText
        Next
        stuff.ResetStats(New ToolStripTextBox, New ToolStripProgressBar, True)
    End Sub

    Private Shared Function Add(parent As XmlNode, name As String) As XmlElement
        Return CType(parent.AppendChild(parent.OwnerDocument.CreateElement(name)), XmlElement)
    End Function

    Private Shared Function Stats(ParamArray pairs() As Integer) As Integer()
        Dim a(400) As Integer
        For i As Integer = 0 To pairs.Length - 1 Step 2
            a(pairs(i)) = pairs(i + 1)
        Next
        Return a
    End Function

    ' The league report the statistics window last wrote (tmp.htm in the start folder).
    Private Shared Function Report() As String
        Return File.ReadAllText(Path.Combine(Application.StartupPath, "tmp.htm"))
    End Function

    Private Shared Sub Invoke(f As Form, handler As String)
        f.GetType().GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {Nothing, EventArgs.Empty})
    End Sub

    ' Standings: wins, losses, percentage, games behind, last ten, streak, runs, home/road.
    <Fact>
    Public Sub StandingsShowRecordsGamesBehindAndStreaks()
        NewLeague(Folder())
        ' G 71, W 81, L 82, runs 31 + 131, runs allowed 62, home W/L 381/382, road W/L 281/282.
        stuff.PutStat(True, 1, Stats(71, 10, 81, 7, 82, 3, 31, 20, 131, 5, 62, 18, 381, 4, 382, 1, 281, 3, 282, 2), Stats(), "")
        stuff.PutStat(True, 2, Stats(71, 10, 81, 3, 82, 7, 31, 18, 62, 25, 381, 2, 382, 3, 281, 1, 282, 4), Stats(), "")
        CType(xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/TEAMDATA/TEAM[1]"), XmlElement).SetAttribute("streak", "1~1~2~1~1~1~2~1~1~1~3~")

        Using f As New frmStats
            Invoke(f, "tbBtnStandings_Click")
            Dim html As String = f.TextBox1.Text
            Assert.Contains("<h4>Test League Standings 2026</h4>", html)
            Assert.Contains("<tr><td colspan='2'>Team AA</td><td>7</td><td>3</td><td>.700</td><td>---</td><td>8-2</td><td>W3</td><td>25</td><td>18</td><td>4</td><td>1</td><td>3</td><td>2</td></tr>", html)
            Assert.Contains("<tr><td colspan='2'>Team BB</td><td>3</td><td>7</td><td>.300</td><td>4</td>", html)
            Assert.True(html.IndexOf("Team AA") < html.IndexOf("Team BB"))
            Assert.Equal(html.TrimEnd(), File.ReadAllText(Path.Combine(Application.StartupPath, "tmp.htm")).TrimEnd())
        End Using
    End Sub

    ' Team season stats: a fielder's batting line from his season total.
    <Fact>
    Public Sub SeasonStatsShowBattingLine()
        NewLeague(Folder())
        TeamCurrentRecord = 1
        ' Player 14 (first base): G 3, PA 12 (40), BB 2 (44), R 2 (31), singles 3 (19), double 1 (29).
        stuff.PutStat(False, 14, Stats(71, 3, 40, 12, 44, 2, 31, 2, 19, 3, 29, 1), Stats(71, 3, 40, 12, 44, 2, 31, 2, 19, 3, 29, 1), "AA")

        Using f As New frmStats
            f.mnuShowStats.PerformClick()
            Assert.Contains("<td class='left' colspan='3'>L14, F14</td><TD>3</TD><TD>0</TD><TD>10</TD><TD>2</TD><TD>4</TD><TD>5</TD><TD>1</TD><TD>0</TD><TD>0</TD>", f.TextBox1.Text)
            Assert.DoesNotContain("L15, F15", f.TextBox1.Text)
        End Using
    End Sub

    ' Hitting editor, Save: the typed figures are stored for the team and in the season total,
    ' shown again, and the player's other figures are kept.
    <Fact>
    Public Sub HandEditedBattingIsSavedAndShown()
        NewLeague(Folder())
        TeamCurrentRecord = 1
        ' Player 14 has 30 outs pitched (index 70) from before.
        stuff.PutStat(False, 14, Stats(70, 30), Stats(70, 30), "AA")

        Using f As New frmStats
            For i As Integer = 1 To 25
                f.cboPlayer.Items.Add("F" & i & " L" & i)
            Next
            f.cboPlayer.SelectedIndex = 13
            f.txtStatGtot.Text = "5"
            f.txtStatABL.Text = "10"
            f.txtStatHitsL.Text = "4"
            f.txtStatDOL.Text = "1"
            Invoke(f, "btnSaveHandStats_Click")
            Assert.Equal("5", f.txtStatGtot.Text)
            Assert.Equal("10", f.txtStatABtot.Text)
            Assert.Equal("4", f.txtStatHitstot.Text)
            Assert.Equal("1", f.txtStatDOL.Text)
        End Using

        Dim saved As New XmlDocument
        saved.Load(BBFile)
        For Each el As String In {"TOTAL", "AA"}
            Dim v() As String = saved.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[14]/" & el).InnerText.Split("~"c)
            Assert.Equal({"5", "10", "3", "1", "30"}, {v(71), v(80), v(19), v(29), v(70)})
        Next
    End Sub

    ' League batting stats: one row per team from the team totals.
    <Fact>
    Public Sub LeagueBattingShowsTeamTotals()
        NewLeague(Folder())
        ' G 71, AB 80 + 180, R 31, singles 19 + 119, doubles 29, home run 49, walks 44 + 144.
        stuff.PutStat(True, 1, Stats(71, 10, 80, 30, 180, 8, 31, 5, 19, 6, 119, 2, 29, 2, 49, 1, 44, 3, 144, 1), Stats(), "")

        Using f As New frmStats
            Invoke(f, "HittingToolStripMenuItem_Click")
            Assert.Contains("<td class='left' colspan='3'>Team AA</td><td>10</td><td>38</td><td>5</td><td>11</td><td>16</td><td>2</td><td>0</td><td>1</td><td>0</td><td>4</td>", Report())
        End Using
    End Sub

    ' League leaders (hitting): the player with the most hits heads the hits column.
    <Fact>
    Public Sub LeadersPutMostHitsFirst()
        NewLeague(Folder())
        ' Both teams have played 5 games (team G, 71). Player 14: 9 hits in 20 at bats; player
        ' 30 (team BB): 5 in 20.
        stuff.PutStat(True, 1, Stats(71, 5), Stats(), "")
        stuff.PutStat(True, 2, Stats(71, 5), Stats(), "")
        stuff.PutStat(False, 14, Stats(71, 5, 40, 20, 80, 20, 19, 9), Stats(71, 5, 40, 20, 80, 20, 19, 9), "AA")
        stuff.PutStat(False, 30, Stats(71, 5, 40, 20, 80, 20, 19, 5), Stats(71, 5, 40, 20, 80, 20, 19, 5), "BB")

        Using f As New frmStats
            f.chkQualifiers.Checked = False
            Invoke(f, "HittingToolStripMenuItem1_Click")
            Dim html As String = Report()
            Dim first As Integer = html.IndexOf("L14, F")
            Assert.True(first > 0)
            Assert.True(first < html.IndexOf("L30, F"))
            Assert.Contains(".450", html)
        End Using
    End Sub

    ' League leaders (hitting), RBI column: the row's own player is checked for team games, not
    ' the batting leader of that row. AA (player 14, best average) has no games, BB 5.
    <Fact>
    Public Sub LeadersRbiColumnChecksItsOwnPlayersTeam()
        NewLeague(Folder())
        Dim s(PlayerLast, 401) As Short
        Dim games(80) As Short
        games(2) = 5
        s(14, 401) = 1 : s(14, 80) = 4 : s(14, 19) = 2
        s(30, 401) = 2 : s(30, 50) = 3

        Dim rows() As String = stuff.DisplayLdBatting1(New ToolStripProgressBar, False, s, games).Split({vbNewLine}, StringSplitOptions.None)
        Assert.EndsWith("L30, F BB</td><td>3</td></tr>", rows.First(Function(r) r.StartsWith("<tr><td")))
    End Sub

    ' League leaders (pitching) without the qualifier: a pitcher's ERA and WHIP are listed.
    ' Player 2 (AA): 9 innings (27 outs), 3 earned runs (63), 9 walks (244).
    <Fact>
    Public Sub PitchingLeadersWithoutQualifierListEraAndWhip()
        NewLeague(Folder())
        Dim s(PlayerLast, 401) As Short
        Dim games(80) As Short
        games(1) = 5
        s(2, 401) = 1 : s(2, 70) = 27 : s(2, 63) = 3 : s(2, 244) = 9

        Dim html As String = stuff.DisplayLdPitching1(New ToolStripProgressBar, False, s, games)
        Assert.Contains("<tr><td class='left' colspan='3'>L2, F AA</td><td>3.00</td>", html)
        Assert.Contains("L2, F AA</td><td>1.00</td></tr>", html)
    End Sub

    ' League leaders (pitching): the last row shown keeps its wins leader when no further
    ' pitcher has a WHIP. Player 2 qualifies and has 5 wins, player 3 has 2 wins. Each row keeps
    ' its six name and value cell pairs, the strikeout column of a row without a leader too.
    <Fact>
    Public Sub PitchingLeadersLastRowKeepsItsWinsLeader()
        NewLeague(Folder())
        Dim s(PlayerLast, 401) As Short
        Dim games(80) As Short
        games(1) = 5
        s(2, 401) = 1 : s(2, 70) = 27 : s(2, 81) = 5
        s(3, 401) = 1 : s(3, 81) = 2

        Dim html As String = stuff.DisplayLdPitching1(New ToolStripProgressBar, True, s, games)
        Assert.Contains("L3, F AA</td><td>2</td>", html)
        Assert.All(html.Split({vbNewLine}, StringSplitOptions.None).Where(Function(r) r.StartsWith("<tr><td")), Sub(r) Assert.Equal(12, r.Split({"<td"}, StringSplitOptions.None).Length - 1))
    End Sub

    ' League leaders (fielding) with the qualifier: a catcher with too few games behind the
    ' plate (player 12) and an outfielder of the other league (player 14, team 41) are left out
    ' of the first league's lists; player 14 leads only the second league's LF assists. With 14
    ' players every one of them gets a row of the lists.
    <Fact>
    Public Sub FieldingLeadersLeaveOutUnqualifiedAndOtherLeaguePlayers()
        NewLeague(Folder())
        PlayerLast = 14
        Dim s(PlayerLast, 401) As Short
        Dim games(80) As Short
        games(1) = 6 : games(41) = 6
        s(12, 401) = 1 : s(12, 52) = 1 : s(12, 102) = 10 : s(12, 202) = 1
        s(13, 401) = 1 : s(13, 52) = 5 : s(13, 102) = 9 : s(13, 302) = 1
        s(14, 401) = 41 : s(14, 207) = 2

        Dim html As String = stuff.DisplayLdFielding1(New ToolStripProgressBar, True, s, games)
        Assert.Contains("L13, F AA</td><td>0.900</td>", html)
        Assert.DoesNotContain("L12, F", html)
        Assert.Single(html.Split({"L14, F"}, StringSplitOptions.None).Skip(1))
        Assert.Contains("L14, F AA</td><td>2</td>", html)
    End Sub

    ' Compare this team, pitching: the shaded row of actual statistics shows the passed balls
    ' of field 8 of the pitcher's fielding stats, not the walks of field 8 of his splits.
    <Fact>
    Public Sub PitchingComparisonShowsActualPassedBalls()
        NewLeague(Folder())
        TeamCurrentRecord = 1
        stuff.PutStat(False, 1, Stats(70, 27), Stats(70, 27), "AA")
        Dim pl As XmlNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[1]")
        ' Split fields: 8 (BB) 4 and 3, 13 (WP) 5, 14 (BK) 6, 18 (GDP) 9. Fielding field 8 (PB) 2.
        Add(pl.SelectSingleNode("PITCH"), "STATSvsLHB").InnerText = "0~0~0~0~0~0~0~0~4~0~0~0~0~5~6~0~0~0~9~" & Zeros
        Add(pl.SelectSingleNode("PITCH"), "STATSvsRHB").InnerText = "0~0~0~0~0~0~0~0~3~" & Zeros
        Add(pl.SelectSingleNode("FIELD"), "STATS").InnerText = "0~0~0~0~0~0~0~0~2~" & Zeros
        Dim st As XmlElement = Add(pl, "STATS")
        st.SetAttribute("G", "1") : st.SetAttribute("GS", "1") : st.SetAttribute("IP", "9")

        stuff.ShowStatsComparePitchingHTML(New ToolStripProgressBar, New TextBox, New WebBrowser, New CheckBox, New CheckBox, New CheckBox)
        Assert.Contains(">5</td><td class=""whitesmoke"" colspan=""1"">6</td><td class=""whitesmoke"" colspan=""1"">2</td><td class=""whitesmoke"" colspan=""1"">9</td>", Report())
    End Sub

    ' Special report, hitting, for the checked team only.
    <Fact>
    Public Sub SpecialHittingReportListsCheckedTeamOnly()
        NewLeague(Folder())
        stuff.PutStat(False, 14, Stats(71, 5, 40, 22, 44, 2, 19, 9), Stats(71, 5, 40, 22, 44, 2, 19, 9), "AA")
        stuff.PutStat(False, 30, Stats(71, 5, 40, 20, 19, 5), Stats(71, 5, 40, 20, 19, 5), "BB")
        Dim teams(80) As Boolean
        teams(1) = True
        Dim tb As New TextBox

        stuff.SpecStatsHTMLHit(New ToolStripProgressBar, tb, New WebBrowser, New CheckBox, New CheckBox, New CheckBox, teams)

        Assert.Contains("<td class='left' colspan='3'>L14, F</td><TD>AA</TD><TD>5</TD><TD>0</TD><TD>20</TD>", tb.Text)
        Assert.DoesNotContain("L30", tb.Text)
    End Sub

    ' Extracted reports, "Game Results": a bar per day from the compiled game files, the score
    ' difference as its height and the result as its label.
    <Fact>
    Public Sub GameResultsChartShowsScoreDifferences()
        Dim d As String = Folder()
        NewLeague(d)
        Dim games As String = Path.Combine(d, "Test League", "Games")
        Directory.CreateDirectory(games)
        ' Day 1, game 1: AA (1) at BB (2) wins 5-2; game 2: BB at AA, AA loses 1-4. The line
        ' scores start at field 1.
        File.WriteAllText(Path.Combine(games, "AA1-BB2-TL-20260101STATS.XGC"), "<STATSDATA><SCORE><VIS>0~2~0~3~</VIS><HOM>0~0~2~0~</HOM></SCORE></STATSDATA>")
        File.WriteAllText(Path.Combine(games, "BB2-AA1-TL-20260102STATS.XGC"), "<STATSDATA><SCORE><VIS>0~4~0~0~</VIS><HOM>0~0~0~1~</HOM></SCORE></STATSDATA>")
        Dim teams(80) As Boolean
        teams(1) = True

        Using f As New frmStats
            f.GetType().GetMethod("ExtractedGameResults", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {teams})
            Dim html As String = f.TextBox1.Text
            Assert.Contains("<H4>Team AA 2026 (0-0)</H4>", html)
            Assert.Contains("data:[3,", html)
            Assert.Contains("labels:['1/1/2026 Win @ BB 5-2',", html)
            Assert.Contains("backgroundColor:['limegreen',", html)
            ' The label list ends the last label with one quote, so the page's script runs.
            Assert.Contains("'12/31/2026 '],", html)
        End Using
    End Sub

    ' Extracted reports, "Game Results": off days between the games do not end the chart; it
    ' ends at the first of ten days in a row without games. AA plays BB every other day from
    ' day 20 to day 60 (3/1/2026) and wins the first and last games 5-2.
    <Fact>
    Public Sub GameResultsChartKeepsGamesAfterTenOffDays()
        Dim d As String = Folder()
        NewLeague(d)
        Dim games As String = Path.Combine(d, "Test League", "Games")
        Directory.CreateDirectory(games)
        For dday As Integer = 20 To 60 Step 2
            Dim game As XmlElement = Add(xmlBB.SelectSingleNode("/LEAGUEDATA/SCHEDDATA/TODAY[" & dday & "]"), "GAME")
            game.SetAttribute("VIS", "1") : game.SetAttribute("HOM", "2") : game.SetAttribute("PLAY", "0")
            game.InnerText = "TL-g" & dday
        Next
        For Each n As String In {"AA1-BB2-TL-g20STATS.XGC", "AA1-BB2-TL-g60STATS.XGC"}
            File.WriteAllText(Path.Combine(games, n), "<STATSDATA><SCORE><VIS>0~2~0~3~</VIS><HOM>0~0~2~0~</HOM></SCORE></STATSDATA>")
        Next
        Dim teams(80) As Boolean
        teams(1) = True

        Using f As New frmStats
            f.GetType().GetMethod("ExtractedGameResults", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {teams})
            Assert.Contains("labels:['1/20/2026 Win @ BB 5-2',", f.TextBox1.Text)
            Assert.Contains("'3/1/2026 Win @ BB 5-2','3/2/2026 '],", f.TextBox1.Text)
        End Using
    End Sub

    ' A compiled game file with the parts the mini box score reads (no plays).
    Private Shared Sub GameFile(games As String, name As String, vis As Integer, hom As Integer, visLine As String, homLine As String)
        Dim ini() As String = {"", "AA", "BB"}
        Dim x As String = "<STATSDATA version=""1.4""><LEAGUENUMBER>1</LEAGUENUMBER><LEAGUENAME>Test League</LEAGUENAME>" &
            "<VISITTEAMS>Team " & ini(vis) & "</VISITTEAMS><VISITTEAM>" & vis & "</VISITTEAM><VISITINITIALS>" & ini(vis) & "</VISITINITIALS>" &
            "<HOMETEAMS>Team " & ini(hom) & "</HOMETEAMS><HOMETEAM>" & hom & "</HOMETEAM><HOMEINITIALS>" & ini(hom) & "</HOMEINITIALS>" &
            "<GAMEDATE num=""1"" daynight=""D"">1/1/2026</GAMEDATE><GAMEOPTIONS><DRESSED>25</DRESSED><FATIGUE>pitches</FATIGUE></GAMEOPTIONS>" &
            "<SETTINGSDATA><CBS>0</CBS></SETTINGSDATA>"
        For t As Integer = 1 To 2
            x &= "<TEAMDATA stats="""">"
            For n As Integer = 1 To 10
                x &= "<STARTINGLINEUPNUMBER POS=""0"">0</STARTINGLINEUPNUMBER>"
            Next
            x &= "</TEAMDATA>"
        Next
        x &= "<SCORE><VIS>" & visLine & "</VIS><HOM>" & homLine & "</HOM></SCORE></STATSDATA>"
        File.WriteAllText(Path.Combine(games, name), x)
    End Sub

    ' A new league with one game of team 1, AA 5 at BB 2, opened as the stats file; returns the
    ' Games folder.
    Private Shared Function OneGame(ext As String) As String
        Dim d As String = Folder()
        NewLeague(d)
        Dim games As String = Path.Combine(d, "Test League", "Games")
        Directory.CreateDirectory(games)
        GameFile(games, "AA1-BB2-TL-20260101STATS." & ext, 1, 2, "0~2~0~3~", "0~0~2~0~")
        StatsFile = Path.Combine(games, "AA1-BB2-TL-20260101STATS." & ext)
        xmlStats.Load(StatsFile)
        Return games
    End Function

    ' A new league with two played games of team 1: AA 5 at BB 2, then BB 4 at AA 1.
    Private Shared Sub TwoPlayedGames()
        Dim d As String = Folder()
        NewLeague(d)
        Dim games As String = Path.Combine(d, "Test League", "Games")
        Directory.CreateDirectory(games)
        GameFile(games, "AA1-BB2-TL-20260101STATS.XGC", 1, 2, "0~2~0~3~", "0~0~2~0~")
        GameFile(games, "BB2-AA1-TL-20260102STATS.XGC", 2, 1, "0~4~0~0~", "0~0~0~1~")
    End Sub

    ' Mini box score, next and previous game of the team: "previous" shows that game.
    <Fact>
    Public Sub MiniBoxScorePreviousShowsPreviousGame()
        TwoPlayedGames()
        TeamCurrentRecord = 1
        SchedCurrentRecord = 1
        SchedCurrentGame = 0

        Using f As New frmStats
            Dim nextClick = f.GetType().GetMethod("tbBtnBoxNext_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            Dim prevClick = f.GetType().GetMethod("tbBtnBoxPrev_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            nextClick.Invoke(f, {f.tbBtnBoxMiniNext, EventArgs.Empty})
            Assert.Contains("<TITLE>AA 5 at BB 2</TITLE>", f.TextBox1.Text)
            nextClick.Invoke(f, {f.tbBtnBoxMiniNext, EventArgs.Empty})
            Assert.Contains("<TITLE>BB 4 at AA 1</TITLE>", f.TextBox1.Text)
            prevClick.Invoke(f, {f.tbBtnBoxMiniPrev, EventArgs.Empty})
            Assert.Contains("<TITLE>AA 5 at BB 2</TITLE>", f.TextBox1.Text)
        End Using
    End Sub

    ' Pitching editor, Save: innings are kept as outs, and the figures are shown again.
    <Fact>
    Public Sub HandEditedPitchingIsSavedAndShown()
        NewLeague(Folder())
        TeamCurrentRecord = 1

        Using f As New frmStats
            f.GetType().GetMethod("PopulatePitcherList", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, Nothing)
            Assert.Equal(11, f.cboPitcher.Items.Count)
            f.cboPitcher.SelectedIndex = 1
            f.txtStatPGtot.Text = "4"
            f.txtStatIPBigTot.Text = "12"
            f.txtStatIPSmallTot.Text = "1"
            f.txtStatWins.Text = "2"
            Invoke(f, "btnSaveHandStatsP_Click")
            Assert.Equal("4", f.txtStatPGtot.Text)
            Assert.Equal("12", f.txtStatIPBigTot.Text)
        End Using

        Dim saved As New XmlDocument
        saved.Load(BBFile)
        For Each el As String In {"TOTAL", "AA"}
            Dim v() As String = saved.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[2]/" & el).InnerText.Split("~"c)
            Assert.Equal({"37", "4", "2"}, {v(70), v(71), v(81)})
        Next
    End Sub

    ' Compile one game (a game without plays): the teams' games and the file's new name.
    <Fact>
    Public Sub CompileAddsGameToTeamRecords()
        Dim games As String = OneGame("XGS")

        stuff.Compile(New ToolStripProgressBar, New ToolStripTextBox, False, 1)

        ' Both teams have one game (71) and one start (72) more; the file is now a compiled one.
        For t As Short = 1 To 2
            Dim a(400), b(400) As Integer
            stuff.GetStat(True, t, a, b)
            Assert.Equal({1, 1}, {a(71), a(72)})
        Next
        Assert.Equal({"AA1-BB2-TL-20260101STATS.XGC"}, Directory.GetFiles(games).Select(Function(n) Path.GetFileName(n)).ToArray())
    End Sub

    ' Full box score of an opened game file: the line score and the runs of each team.
    <Fact>
    Public Sub BoxScoreShowsLineScore()
        OneGame("XGC")

        Using f As New frmStats
            f.mnuDisplayStats.PerformClick()
            Dim html As String = f.TextBox1.Text
            Assert.Contains("<TITLE>AA 5 at BB 2</TITLE>", html)
            Assert.Contains("<th class='left' colspan='2'>Team AA</th><td>2</td><td>0</td><td>3</td>", html)
            Assert.Contains("<th class='left' colspan='2'>Team BB</th><td>0</td><td>2</td><td>0</td>", html)
        End Using
    End Sub

    ' Box scores, team totals row: a triple down the line (33) counts in the batting average
    ' as it does in the hits column. The game: 4 at bats, a single and that triple.
    <Fact>
    Public Sub BoxScoreTotalsAverageCountsTripleDownTheLine()
        OneGame("XGC")
        Dim extra(2, 20) As String

        Assert.Contains("<td class=""highlightgray"" colspan=""0"">.500</td>", stuff.XLSPlayerStatsConstructorMini(1, 10, -1, extra, Stats(40, 4, 19, 1, 33, 1)))
        Assert.Contains("<td class=""highlightgray"" colspan=""0"">.500</td>", stuff.XLSPlayerStatsConstructor(1, 10, 0, Stats(40, 4, 19, 1, 33, 1)))
    End Sub

    ' Mini box score, a batter's row: his triple down the line (33) counts in his average.
    <Fact>
    Public Sub MiniBoxBatterAverageCountsTripleDownTheLine()
        OneGame("XGC")
        Dim extra(2, 20) As String
        Dim c(PlayerLast, 400) As Integer
        c(14, 40) = 4 : c(14, 19) = 1 : c(14, 33) = 1

        Assert.EndsWith("<td>.500</td><td>0</td>", stuff.XLSPlayerStatsConstructorMini2(1, 2, 14, extra, c))
    End Sub

    ' Mini box score, the totals branch (row -1): the team's triple down the line (33) counts in
    ' the average.
    <Fact>
    Public Sub MiniBoxTotalsAverageCountsTripleDownTheLine()
        OneGame("XGC")
        Dim extra(2, 20) As String
        Dim c(,) As Integer = CType(Array.CreateInstance(GetType(Integer), {2, 401}, {-1, 0}), Integer(,))
        c(-1, 40) = 4 : c(-1, 19) = 1 : c(-1, 33) = 1

        Assert.Contains("<TD>.500</TD>", stuff.XLSPlayerStatsConstructorMini2(1, 2, -1, extra, c))
    End Sub

    ' Mini box score, 2B, 3B, SH and SF notes: a batter's season total counts both blocks of his
    ' season so far (23-29 and 123-129, 33-39 and 133-139, 36 and 136, 60 and 160), for one as
    ' for several, as the hitting editor's totals do.
    <Fact>
    Public Sub MiniBoxNotesShowSeasonTotalOfBothBlocks()
        OneGame("XGC")
        Dim team As XmlElement = xmlStats.SelectSingleNode("/STATSDATA/TEAMDATA[1]")
        Add(team, "PLAYERS").InnerText = "14"
        CType(team.LastChild, XmlElement).SetAttribute("stats", String.Join("~", Stats(23, 3, 123, 2, 33, 1, 135, 4, 36, 1, 136, 2, 60, 3, 160, 4)) & "~")
        Dim extra(2, 20) As String
        Dim c(PlayerLast, 400) As Integer
        c(14, 40) = 4 : c(14, 23) = 1 : c(14, 35) = 1 : c(14, 36) = 1 : c(14, 60) = 2

        stuff.XLSPlayerStatsConstructorMini2(1, 2, 14, extra, c)
        Assert.Equal({"L14 (6) ", "L14 (6) ", "L14 (4) ", "L14 2(9) "}, {extra(1, 2), extra(1, 3), extra(1, 7), extra(1, 8)})
    End Sub

    ' The "Reset Stats" job below its confirmations: the steps of mnuResetStats_Click except
    ' ResetOriginalRosters (which asks two questions).
    <Fact>
    Public Sub ResetSeasonClearsStatsRestsPlayersAndSetsRosters()
        Dim d As String = Folder()
        NewLeague(d)
        ' A season in progress: team and player totals, a per-team element, tired and hurt
        ' players, a played game.
        xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/TEAMDATA/TEAM[1]/STATS").InnerText = String.Concat(Enumerable.Repeat("4~", 401))
        xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[3]/TOTAL").InnerText = String.Concat(Enumerable.Repeat("2~", 401))
        Add(xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[3]"), "AA").InnerText = String.Concat(Enumerable.Repeat("2~", 401))
        CType(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[1]/PLAYERS/PLAYER[3]"), XmlElement).SetAttribute("fatigue", "5")
        CType(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[3]"), XmlElement).SetAttribute("status1", "6")
        Dim pb As New ToolStripProgressBar

        stuff.ResetStats(New ToolStripTextBox, pb, True)
        stuff.ResetSchedule(True, pb, True)
        stuff.RestAllPlayers(pb)
        stuff.ResetRosters(pb)

        Dim saved As New XmlDocument
        saved.Load(BBFile)
        Assert.Equal(80, saved.SelectNodes("/LEAGUEDATA/STATSDATA/TEAMDATA/TEAM").Count)
        Assert.Equal(Zeros, saved.SelectSingleNode("/LEAGUEDATA/STATSDATA/TEAMDATA/TEAM[1]/STATS").InnerText)
        Assert.Equal(String.Concat(Enumerable.Repeat("0~", 11)), CType(saved.SelectSingleNode("/LEAGUEDATA/STATSDATA/TEAMDATA/TEAM[1]"), XmlElement).GetAttribute("streak"))
        Assert.Equal(50, saved.SelectNodes("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS").Count)
        Dim st3 As XmlElement = saved.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[3]")
        Assert.Equal("r3", st3.GetAttribute("retro"))
        Assert.Equal(Zeros, st3.SelectSingleNode("TOTAL").InnerText)
        Assert.Null(st3.SelectSingleNode("AA"))
        Assert.Equal(Zeros, saved.SelectSingleNode("/LEAGUEDATA/STATSDATA/LGDATA/STATS").InnerText)
        Assert.Equal("1", CType(saved.SelectSingleNode("/LEAGUEDATA/SCHEDDATA/TODAY[1]/GAME[1]"), XmlElement).GetAttribute("PLAY"))
        Assert.Equal("0", CType(saved.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[1]/PLAYERS/PLAYER[3]"), XmlElement).GetAttribute("fatigue"))
        Assert.Equal("N", CType(saved.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[3]"), XmlElement).GetAttribute("status1"))
        ' Dressed 25: 12 pitchers, 2 catchers, 6 infielders, 5 outfielders wanted; the team has 11
        ' pitchers, so 24 of its 25 players are active, and no empty slot is.
        Dim active As Integer = saved.SelectNodes("/LEAGUEDATA/LEAGUE/TEAMDATA[1]/PLAYERS/PLAYER[@active='Y']").Count
        Assert.Equal(24, active)
        Assert.Equal("Y", CType(saved.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[1]/PLAYERS/PLAYER[1]"), XmlElement).GetAttribute("active"))
        Assert.Equal(0, saved.SelectNodes("/LEAGUEDATA/LEAGUE/TEAMDATA[1]/PLAYERS/PLAYER[.='0' and @active='Y']").Count)
        Assert.Equal(0, saved.SelectNodes("/LEAGUEDATA/LEAGUE/TEAMDATA[3]/PLAYERS/PLAYER[@active='Y']").Count)
    End Sub

    ' The automatic roster notes an injured player and fills the catchers from the lineup.
    <Fact>
    Public Sub AutoRosterNotesInjuredPlayer()
        Dim d As String = Folder()
        NewLeague(d)
        CType(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[12]"), XmlElement).SetAttribute("status1", "9")
        Dim txt As String = ""

        stuff.UpdateActiveRosterAutoGlobal(1, New ToolStripProgressBar, txt)

        Assert.Equal("Y", CType(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[1]/PLAYERS/PLAYER[13]"), XmlElement).GetAttribute("active"))
        Assert.Contains("L12 is injured for 9 games.", txt)
    End Sub

    ' "Delete Game Stat Files": the game stat files and compiled files of the league go, a game
    ' in progress stays.
    <Fact>
    Public Sub DeleteGameStatFilesKeepsGameInProgress()
        Dim d As String = Folder()
        NewLeague(d)
        Dim games As String = Path.Combine(d, "Test League", "Games")
        Directory.CreateDirectory(games)
        File.WriteAllText(Path.Combine(games, "AA1-BB2-TL-20260101STATS.XGS"), "<STATSDATA/>")
        File.WriteAllText(Path.Combine(games, "BB2-AA1-TL-20260102STATS.XGC"), "<STATSDATA/>")
        File.WriteAllText(Path.Combine(games, "AA1-BB2-TL-20260103STATS.XGM"), "<STATSDATA/>")

        Using f As New frmStats
            f.mnuDeleteFiles.PerformClick()
            Assert.Equal("2 files deleted", f.tbTxtInfo.Text)
        End Using

        Assert.Equal({"AA1-BB2-TL-20260103STATS.XGM"}, Directory.GetFiles(games).Select(Function(n) Path.GetFileName(n)).ToArray())
    End Sub

    ' Pop-up schedule after stepping through games with Next: the picked day's first game of the
    ' team is shown.
    <Fact>
    Public Sub PickedDayInPopUpScheduleShowsItsFirstGame()
        TwoPlayedGames()
        TeamCurrentRecord = 1
        SchedCurrentRecord = 1
        SchedCurrentGame = 0

        Using w As New DialogWatch, f As New frmStats
            f.tbBtnBoxNext.PerformClick()
            f.tbBtnBoxNext.PerformClick()
            Assert.Contains("<TITLE>BB 4 at AA 1</TITLE>", f.TextBox1.Text)
            w.Answers.Enqueue({"OK"})
            Invoke(f, "tbBtnSchedule_Click")
            Assert.Equal(1, w.Shown.Count)
            Assert.Contains("<TITLE>AA 5 at BB 2</TITLE>", f.TextBox1.Text)
            Assert.Equal({1, 1}, {CInt(SchedCurrentRecord), CInt(SchedCurrentGame)})
        End Using
    End Sub

    ' Pitching editor: wild pitches and balks saved by hand, and wins, losses and saves added,
    ' are shown again.
    <Fact>
    Public Sub HandEditedWildPitchesAndAddedWinsAreShown()
        NewLeague(Folder())
        TeamCurrentRecord = 1

        Using f As New frmStats
            f.GetType().GetMethod("PopulatePitcherList", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, Nothing)
            f.cboPitcher.SelectedIndex = 1
            f.txtStatWP.Text = "3"
            f.txtStatBK.Text = "1"
            Invoke(f, "btnSaveHandStatsP_Click")
            Assert.Equal({"3", "1"}, {f.txtStatWP.Text, f.txtStatBK.Text})
            f.chkAllowMultipleEditsP.Checked = True
            f.txtAddWins.Text = "2"
            f.txtAddLoss.Text = "1"
            f.txtAddSaves.Text = "4"
            Invoke(f, "btnAddtoStatsP_Click")
            Assert.Equal({"2", "1", "4", "3", "1"}, {f.txtStatWins.Text, f.txtStatLoss.Text, f.txtStatSaves.Text, f.txtStatWP.Text, f.txtStatBK.Text})
        End Using
    End Sub

    ' Adds two plays to game file x; the play numbered written (field 46 of FIELDING0 set, no
    ' outs) is the one the game logs write.
    Private Shared Sub AddPlays(x As XmlDocument, written As Integer)
        For p As Integer = 1 To 2
            Dim play As XmlElement = Add(x.DocumentElement, "PLAYDATA")
            play.SetAttribute("num", p.ToString)
            For Each el As String In {"FIELDING0", "FIELDING1", "FIELDING2", "FIELDING3"}
                Add(play, el).InnerText = If(p = written And el = "FIELDING0", String.Concat(Enumerable.Repeat("0~", 46)) & "1~" & String.Concat(Enumerable.Repeat("0~", 24)), String.Concat(Enumerable.Repeat("0~", 71)))
            Next
            For Each el As String In {"POSSESSION", "SCORERS0", "SCORERS1", "SCORERS2", "SCORERS3", "OUTS", "INNING", "BALLS", "STRIKES", "BATTER", "BATS", "PITCHER", "THROWS", "BEGINRUNNERS1", "BEGINRUNNERS2", "BEGINRUNNERS3", "DEFENSE2", "DEFENSE3", "DEFENSE4", "DEFENSE5", "DEFENSE6", "DEFENSE7", "DEFENSE8", "DEFENSE9", "RESULTNUMBER", "MATCHUPWINNER", "PITCHES", "DICE"}
                Dim e As XmlElement = Add(play, el)
                e.InnerText = "0"
                For Each a As String In {"positioning", "matchup", "OPoints", "DPoints", "OPitch", "DPitch", "d10a", "d10b", "d20", "d6a", "d6b", "d10aZ", "d10bZ", "d20Z", "d6aZ", "d6bZ"}
                    e.SetAttribute(a, "")
                Next
            Next
        Next
    End Sub

    ' Extracted reports, "Game Logs": each played game's rows come from its own file, not from
    ' the game loaded before.
    <Fact>
    Public Sub ExtractedGameLogsLogEachPlayedGame()
        Dim d As String = Folder()
        NewLeague(d)
        Dim games As String = Path.Combine(d, "Test League", "Games")
        Directory.CreateDirectory(games)
        For Each n As String In {"AA1-BB2-TL-20260101STATS.XGC", "BB2-AA1-TL-20260102STATS.XGC"}
            GameFile(games, n, 1, 2, "0~", "0~")
            Dim x As New XmlDocument
            x.Load(Path.Combine(games, n))
            x.DocumentElement.SetAttribute("version", "1.4")
            Add(x.DocumentElement, "NETFILEID").InnerText = n
            AddPlays(x, 2)
            x.Save(Path.Combine(games, n))
        Next
        ' The first game is the one loaded earlier.
        xmlStats.Load(Path.Combine(games, "AA1-BB2-TL-20260101STATS.XGC"))
        Dim teams(80) As Boolean
        teams(1) = True

        Using f As New frmStats
            f.GetType().GetMethod("ExtractedGameLog", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {teams})
            Dim log As String = f.TextBox1.Text
            Assert.Contains("""1/1/2026"",""AA1-BB2-TL-20260101STATS.XGC"",""1(2)"",", log)
            Assert.Contains("""1/1/2026"",""BB2-AA1-TL-20260102STATS.XGC"",""1(2)"",", log)
        End Using
    End Sub

    ' Extracted reports, "Game Logs": only the games of the checked teams are logged. Day 1,
    ' game 2 is played by teams 3 and 4; team 1 is checked.
    <Fact>
    Public Sub ExtractedGameLogsLogCheckedTeamsOnly()
        Dim d As String = Folder()
        NewLeague(d)
        Dim game2 As XmlElement = xmlBB.SelectSingleNode("/LEAGUEDATA/SCHEDDATA/TODAY[1]/GAME[2]")
        game2.SetAttribute("VIS", "3") : game2.SetAttribute("HOM", "4")
        Dim games As String = Path.Combine(d, "Test League", "Games")
        Directory.CreateDirectory(games)
        For Each n As String In {"AA1-BB2-TL-20260101STATS.XGC", "3-4-TL-20260102STATS.XGC"}
            GameFile(games, n, 1, 2, "0~", "0~")
            Dim x As New XmlDocument
            x.Load(Path.Combine(games, n))
            If n.StartsWith("3") Then
                x.SelectSingleNode("/STATSDATA/VISITTEAM").InnerText = "3"
                x.SelectSingleNode("/STATSDATA/HOMETEAM").InnerText = "4"
            End If
            Add(x.DocumentElement, "NETFILEID").InnerText = n
            AddPlays(x, 2)
            x.Save(Path.Combine(games, n))
        Next
        Dim teams(80) As Boolean
        teams(1) = True

        Using f As New frmStats
            f.GetType().GetMethod("ExtractedGameLog", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {teams})
            Assert.Contains("""AA1-BB2-TL-20260101STATS.XGC""", f.TextBox1.Text)
            Assert.DoesNotContain("3-4-TL-20260102STATS.XGC", f.TextBox1.Text)
        End Using
    End Sub

    ' Hitting editor, Add: with an empty roster slot before them, the figures go to the player
    ' picked in the list and to no one else.
    <Fact>
    Public Sub AddedBattingGoesToThePickedPlayerPastAnEmptySlot()
        NewLeague(Folder())
        TeamCurrentRecord = 1
        xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[1]/PLAYERS/PLAYER[1]").InnerText = "0"

        Using f As New frmStats
            f.GetType().GetMethod("PopulatePlayerList", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, Nothing)
            f.cboPlayer.SelectedIndex = 1
            Assert.Equal("F3 L3", f.cboPlayer.Text)
            f.chkAllowMultipleEdits.Checked = True
            f.rdoAddToLeft.Checked = True
            f.txtAddAB.Text = "4"
            Invoke(f, "btnAddtoStats_Click")
        End Using

        Dim saved As New XmlDocument
        saved.Load(BBFile)
        Assert.Equal("4", saved.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[3]/TOTAL").InnerText.Split("~"c)(80))
        Assert.Equal("0", saved.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[2]/TOTAL").InnerText.Split("~"c)(80))
    End Sub

    ' Compile a game file from before dates were kept (no version, no GAMEDATE): the day's date
    ' is added and the file's first part, the league number, is kept.
    <Fact>
    Public Sub CompileOfOldGameFileAddsDateAndKeepsLeagueNumber()
        Dim games As String = OneGame("XGS")
        xmlStats.DocumentElement.RemoveAttribute("version")
        xmlStats.DocumentElement.RemoveChild(xmlStats.SelectSingleNode("/STATSDATA/GAMEDATE"))

        Using w As New DialogWatch
            stuff.Compile(New ToolStripProgressBar, New ToolStripTextBox, False, 1)
            Assert.Empty(w.Unexpected)
        End Using

        Dim saved As New XmlDocument
        saved.Load(Directory.GetFiles(games).Single())
        Assert.Equal("1", saved.SelectSingleNode("/STATSDATA/LEAGUENUMBER").InnerText)
        Assert.Equal("1/1/2026", saved.SelectSingleNode("/STATSDATA/GAMEDATE").InnerText)
    End Sub

    ' Extended game log: when the first play gets a row, it is written with the count 0-0 before it.
    <Fact>
    Public Sub ExtendedGameLogWritesFirstPlay()
        OneGame("XGC")
        AddPlays(xmlStats, 1)
        Dim log As String = stuff.DisplayGameLogExtended(StatsFile, New ToolStripProgressBar, New ToolStripTextBox)
        ' Rec 1, inning 0, outs 0, score 0-0, count 0-0.
        Dim td As String = "<td class=""white"" colspan=""0"">"
        Assert.Contains("<tr>" & td & "1</td>" & td & "0</td>" & td & "0</td>" & td & "0-0</td>" & td & "0-0</td>", log)
    End Sub

    ' Extended game log as CSV: when the first play gets a row, it is written with the count 0-0
    ' before it.
    <Fact>
    Public Sub ExtendedGameLogCSVWritesFirstPlay()
        OneGame("XGC")
        Add(xmlStats.DocumentElement, "NETFILEID").InnerText = "G1"
        AddPlays(xmlStats, 1)
        Dim log As String = stuff.DisplayGameLogExtendedCSV(StatsFile, New ToolStripProgressBar, New ToolStripTextBox)
        Assert.Contains("""1/1/2026"",""G1"",""1(1)"",""0"",""0"",""'0-0"",""'0-0"",", log)
    End Sub

    ' Adding a team field puts one empty element of that name in each of the 80 teams and saves.
    <Fact>
    Public Sub AddedTeamFieldIsAddedOncePerTeam()
        NewLeague(Folder())
        stuff.AddTeamDataElement("NEWFIELD")
        Dim saved As New XmlDocument
        saved.Load(BBFile)
        Assert.Equal(80, saved.SelectNodes("/LEAGUEDATA/LEAGUE/TEAMDATA/NEWFIELD").Count)
        Assert.Equal(1, saved.SelectNodes("/LEAGUEDATA/LEAGUE/TEAMDATA[80]/NEWFIELD").Count)
    End Sub

End Class
