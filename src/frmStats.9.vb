' Builds HTML table fragments of one team's season batting, pitching and fielding totals from the
' counts GetStat puts in a 401-slot array, compiles every scheduled game whose stat file exists,
' and renders a game log either to a temporary HTML page in WebBrowser1 or as text in TextBox1.
' The three Display functions share a flag protocol, so a caller can stitch several teams into one
' table: open it and add headings on the first call, and close it on the last. The StatsFile field
' is shared state: the compile loop overwrites it for each scheduled game, and the GameLog methods
' read it and refuse to run unless it names an existing file. In the compile loop, xmlStats must
' be loaded from StatsFile before Compile is called for that game.
Imports System.IO                                          'Required for Directory and File methods
Imports System.Xml

Partial Public Class frmStats
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns one team's batting row as HTML, where x is the 1-based XPath position of the
    ''' TEAMDATA node. A header, a table opening and a heading row are added only when their flags
    ''' are set. The data row is always emitted, and the table is closed only when EndTable is True,
    ''' so later calls can append more rows to the same table.
    ''' </summary>
    Private Function DisplayStatsTeam(ByVal x As Int16, ByVal ShowColHeadings As Boolean, ByVal SeparateTable As Boolean, ByVal ShowTeamHeader As Boolean, ByVal EndTable As Boolean) As String
        Dim lslk As Single
        ' Bounds of 400 give slots 0 to 400, which GetStat is handed to fill. Every cell below
        ' reads only aVals, and aSums is passed but never read here.
        Dim aVals(400), aSums(400) As Integer
        Dim TeamHeader As String
        DisplayStatsTeam = ""
        GetStat(True, x, aVals, aSums, "")
        If ShowTeamHeader = True Then
            TeamHeader = "<H4>"
            ' If no TEAMDATA node exists at position x, SelectSingleNode returns Nothing and
            ' reading InnerText throws, so x must be a valid team position.
            TeamHeader = TeamHeader & xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/TEAMNAME").InnerText.Trim
            TeamHeader = TeamHeader & " " & xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim
            TeamHeader = TeamHeader & " Batting</H4>" & vbNewLine
            DisplayStatsTeam = TeamHeader
        End If
        If SeparateTable = True Then
            ' When SeparateTable is False, no table tag is written, so the caller must already
            ' have opened a table for these rows.
            DisplayStatsTeam = DisplayStatsTeam & "<table class='sortable' width='95%'>" & vbNewLine
        End If
        If ShowColHeadings = True Then
            DisplayStatsTeam = DisplayStatsTeam & "<thead>" & vbNewLine
            DisplayStatsTeam = DisplayStatsTeam & "<tr>" & vbNewLine
            ' The 3 given to the Team heading matches the 3 given to the team-name cell in the
            ' row, so heading and cell line up the same way.
            DisplayStatsTeam = DisplayStatsTeam & ThTT("Team", "Team", 3, 0)
            DisplayStatsTeam = DisplayStatsTeam & ThTT("G", "Games", 0, 0)
            DisplayStatsTeam = DisplayStatsTeam & ThTT("AB", "At Bats", 0, 0)
            DisplayStatsTeam = DisplayStatsTeam & ThTT("R", "Runs", 0, 0)
            DisplayStatsTeam = DisplayStatsTeam & ThTT("H", "Hits", 0, 0)
            DisplayStatsTeam = DisplayStatsTeam & ThTT("TB", "Total Bases", 0, 0)
            DisplayStatsTeam = DisplayStatsTeam & ThTT("DO", "Doubles", 0, 0)
            DisplayStatsTeam = DisplayStatsTeam & ThTT("TR", "Triples", 0, 0)
            DisplayStatsTeam = DisplayStatsTeam & ThTT("HR", "Homeruns", 0, 0)
            DisplayStatsTeam = DisplayStatsTeam & ThTT("RBI", "Runs Batted In", 0, 0)
            DisplayStatsTeam = DisplayStatsTeam & ThTT("BB", "Walks", 0, 0)
            DisplayStatsTeam = DisplayStatsTeam & ThTT("IBB", "Intentional Walks", 0, 0)
            DisplayStatsTeam = DisplayStatsTeam & ThTT("SO", "Strikeouts", 0, 0)
            DisplayStatsTeam = DisplayStatsTeam & ThTT("HBP", "Hit By Pitch", 0, 0)
            DisplayStatsTeam = DisplayStatsTeam & ThTT("SH", "Sacrifice Hits", 0, 0)
            DisplayStatsTeam = DisplayStatsTeam & ThTT("SF", "Sacrifice Flies", 0, 0)
            DisplayStatsTeam = DisplayStatsTeam & ThTT("GIDP", "Ground Into Double Plays", 0, 0)
            DisplayStatsTeam = DisplayStatsTeam & ThTT("SB", "Stolen Bases", 0, 0)
            DisplayStatsTeam = DisplayStatsTeam & ThTT("CS", "Caught Stealing", 0, 0)
            DisplayStatsTeam = DisplayStatsTeam & ThTT("Avg", "Batting Average", 0, 0)
            DisplayStatsTeam = DisplayStatsTeam & ThTT("OBP", "On Base Percentage", 0, 0)
            DisplayStatsTeam = DisplayStatsTeam & ThTT("SLG", "Slugging Percentage", 0, 0)
            DisplayStatsTeam = DisplayStatsTeam & ThTT("OPS", "On Base + Slugging Percentage", 0, 0)
            DisplayStatsTeam = DisplayStatsTeam & "</tr>" & vbNewLine
            DisplayStatsTeam = DisplayStatsTeam & "</thead>" & vbNewLine
        End If
        'start rows
        'TD for RIGHT NUMBER
        DisplayStatsTeam = DisplayStatsTeam & "<tr>" & vbNewLine
        DisplayStatsTeam = DisplayStatsTeam & TdLeft(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/TEAMNAME").InnerText.Trim, 3, 0, "left") 'Team Name
        DisplayStatsTeam = DisplayStatsTeam & Td(aVals(71).ToString, 0) 'Games
        ' At Bats is shown straight from slots 80 and 180, while the averages further down use
        ' their own at-bat figure derived from slots 40 and 140.
        DisplayStatsTeam = DisplayStatsTeam & Td(CStr(aVals(80) + aVals(180)), 0) 'At Bats
        DisplayStatsTeam = DisplayStatsTeam & Td(aVals(31).ToString, 0) 'Runs
        ' Hits add slots 11 to 19, 23, 25, 27 to 29, 37 to 39 and 47 to 49, plus each of those
        ' slots offset by 100. Example: with aVals(11)=5, aVals(23)=2, aVals(47)=1 and every other
        ' slot 0, H is 8.
        DisplayStatsTeam = DisplayStatsTeam & Td(CStr(aVals(11) + aVals(12) + aVals(13) + aVals(14) + aVals(15) + aVals(16) + aVals(17) + aVals(18) + aVals(19) + aVals(23) + aVals(25) + aVals(27) + aVals(28) + aVals(29) + aVals(37) + aVals(38) + aVals(39) + aVals(47) + aVals(48) + aVals(49) + aVals(111) + aVals(112) + aVals(113) + aVals(114) + aVals(115) + aVals(116) + aVals(117) + aVals(118) + aVals(119) + aVals(123) + aVals(125) + aVals(127) + aVals(128) + aVals(129) + aVals(137) + aVals(138) + aVals(139) + aVals(147) + aVals(148) + aVals(149)), 0) 'H
        ' Total bases use the same slots as hits, weighted 1 for 11 to 19, 2 for the 20s, 3 for 37
        ' to 39 and 4 for 47 to 49. Using the hit example, TB = 5 + 2*2 + 1*4 = 13.
        DisplayStatsTeam = DisplayStatsTeam & Td(CStr(aVals(11) + aVals(12) + aVals(13) + aVals(14) + aVals(15) + aVals(16) + aVals(17) + aVals(18) + aVals(19) + aVals(23) * 2 + aVals(25) * 2 + aVals(27) * 2 + aVals(28) * 2 + aVals(29) * 2 + aVals(37) * 3 + aVals(38) * 3 + aVals(39) * 3 + aVals(47) * 4 + aVals(48) * 4 + aVals(49) * 4 + aVals(111) + aVals(112) + aVals(113) + aVals(114) + aVals(115) + aVals(116) + aVals(117) + aVals(118) + aVals(119) + aVals(123) * 2 + aVals(125) * 2 + aVals(127) * 2 + aVals(128) * 2 + aVals(129) * 2 + aVals(137) * 3 + aVals(138) * 3 + aVals(139) * 3 + aVals(147) * 4 + aVals(148) * 4 + aVals(149) * 4), 0) 'Total Bases
        DisplayStatsTeam = DisplayStatsTeam & Td(CStr(aVals(23) + aVals(25) + aVals(27) + aVals(28) + aVals(29) + aVals(123) + aVals(125) + aVals(127) + aVals(128) + aVals(129)), 0) 'Doubles
        DisplayStatsTeam = DisplayStatsTeam & Td(CStr(aVals(37) + aVals(38) + aVals(39) + aVals(137) + aVals(138) + aVals(139)), 0) 'Triples
        DisplayStatsTeam = DisplayStatsTeam & Td(CStr(aVals(47) + aVals(48) + aVals(49) + aVals(147) + aVals(148) + aVals(149)), 0) 'Home Runs
        ' Each counting column from here on pairs slot n with slot n+100, and both halves are
        ' summed into the one team figure.
        DisplayStatsTeam = DisplayStatsTeam & Td(CStr(aVals(50) + aVals(150)), 0) 'RBI
        DisplayStatsTeam = DisplayStatsTeam & Td(CStr(aVals(44) + aVals(144)), 0) 'Walks
        DisplayStatsTeam = DisplayStatsTeam & Td(CStr(aVals(30) + aVals(130)), 0) 'Int. Base on Balls
        DisplayStatsTeam = DisplayStatsTeam & Td(CStr(aVals(43) + aVals(143)), 0) 'Strikeouts
        DisplayStatsTeam = DisplayStatsTeam & Td(CStr(aVals(45) + aVals(145)), 0) 'Hit By Pitch
        DisplayStatsTeam = DisplayStatsTeam & Td(CStr(aVals(36) + aVals(136)), 0) 'SH
        DisplayStatsTeam = DisplayStatsTeam & Td(CStr(aVals(60) + aVals(160)), 0) 'SF
        DisplayStatsTeam = DisplayStatsTeam & Td(CStr(aVals(61) + aVals(161)), 0) 'GIDP
        DisplayStatsTeam = DisplayStatsTeam & Td(CStr(aVals(32) + aVals(26)), 0) '32=Stolen Base, 26=Team Offensive Stolen Base
        DisplayStatsTeam = DisplayStatsTeam & Td(aVals(34).ToString, 0) 'Caught Stealing
        ' The denominator is slots 40 and 140, minus the walk, hit-by-pitch, sacrifice-fly and
        ' sacrifice-hit slots of both halves. Example: 40=30, 44=3, 45=1, 60=1, 36=1 and the 100s
        ' all 0 gives 24, so 8 hits shows ".333". Integer "/" yields a Double, so a zero
        ' denominator gives Infinity or NaN instead of an exception.
        DisplayStatsTeam = DisplayStatsTeam & Td(Format$((aVals(11) + aVals(12) + aVals(13) + aVals(14) + aVals(15) + aVals(16) + aVals(17) + aVals(18) + aVals(19) + aVals(23) + aVals(25) + aVals(27) + aVals(28) + aVals(29) + aVals(37) + aVals(38) + aVals(39) + aVals(47) + aVals(48) + aVals(49) + aVals(111) + aVals(112) + aVals(113) + aVals(114) + aVals(115) + aVals(116) + aVals(117) + aVals(118) + aVals(119) + aVals(123) + aVals(125) + aVals(127) + aVals(128) + aVals(129) + aVals(137) + aVals(138) + aVals(139) + aVals(147) + aVals(148) + aVals(149)) / (aVals(40) - aVals(44) - aVals(45) - aVals(60) - aVals(36) + aVals(140) - aVals(144) - aVals(145) - aVals(160) - aVals(136)), ".000"), 0) 'Batting Average
        ' OBP divides hits plus walks plus hit-by-pitch by the raw slots 40+140. With the example
        ' above, (8+3+1)/30 shows ".400".
        DisplayStatsTeam = DisplayStatsTeam & Td(Format$((aVals(44) + aVals(144) + aVals(45) + aVals(145) + aVals(11) + aVals(12) + aVals(13) + aVals(14) + aVals(15) + aVals(16) + aVals(17) + aVals(18) + aVals(19) + aVals(23) + aVals(25) + aVals(27) + aVals(28) + aVals(29) + aVals(37) + aVals(38) + aVals(39) + aVals(47) + aVals(48) + aVals(49) + aVals(111) + aVals(112) + aVals(113) + aVals(114) + aVals(115) + aVals(116) + aVals(117) + aVals(118) + aVals(119) + aVals(123) + aVals(125) + aVals(127) + aVals(128) + aVals(129) + aVals(137) + aVals(138) + aVals(139) + aVals(147) + aVals(148) + aVals(149)) / (aVals(40) + aVals(140)), ".000"), 0) 'OBP
        ' SLG divides total bases by the same derived at-bat denominator as the average, so 13/24
        ' shows ".542".
        DisplayStatsTeam = DisplayStatsTeam & Td(Format$((aVals(11) + aVals(12) + aVals(13) + aVals(14) + aVals(15) + aVals(16) + aVals(17) + aVals(18) + aVals(19) + aVals(23) * 2 + aVals(25) * 2 + aVals(27) * 2 + aVals(28) * 2 + aVals(29) * 2 + aVals(37) * 3 + aVals(38) * 3 + aVals(39) * 3 + aVals(47) * 4 + aVals(48) * 4 + aVals(49) * 4 + aVals(111) + aVals(112) + aVals(113) + aVals(114) + aVals(115) + aVals(116) + aVals(117) + aVals(118) + aVals(119) + aVals(123) * 2 + aVals(125) * 2 + aVals(127) * 2 + aVals(128) * 2 + aVals(129) * 2 + aVals(137) * 3 + aVals(138) * 3 + aVals(139) * 3 + aVals(147) * 4 + aVals(148) * 4 + aVals(149) * 4) / (aVals(40) - aVals(44) - aVals(45) - aVals(60) - aVals(36) + aVals(140) - aVals(144) - aVals(145) - aVals(160) - aVals(136)), ".000"), 0) 'SLG
        ' OPS is recomputed from the raw sums into the Single lslk rather than from the formatted
        ' strings, so rounding happens only once: .4 + .5417 shows ".942".
        lslk = (aVals(44) + aVals(144) + aVals(45) + aVals(145) + aVals(11) + aVals(12) + aVals(13) + aVals(14) + aVals(15) + aVals(16) + aVals(17) + aVals(18) + aVals(19) + aVals(23) + aVals(25) + aVals(27) + aVals(28) + aVals(29) + aVals(37) + aVals(38) + aVals(39) + aVals(47) + aVals(48) + aVals(49) + aVals(111) + aVals(112) + aVals(113) + aVals(114) + aVals(115) + aVals(116) + aVals(117) + aVals(118) + aVals(119) + aVals(123) + aVals(125) + aVals(127) + aVals(128) + aVals(129) + aVals(137) + aVals(138) + aVals(139) + aVals(147) + aVals(148) + aVals(149)) / (aVals(40) + aVals(140))
        lslk = lslk + (aVals(11) + aVals(12) + aVals(13) + aVals(14) + aVals(15) + aVals(16) + aVals(17) + aVals(18) + aVals(19) + aVals(23) * 2 + aVals(25) * 2 + aVals(27) * 2 + aVals(28) * 2 + aVals(29) * 2 + aVals(37) * 3 + aVals(38) * 3 + aVals(39) * 3 + aVals(47) * 4 + aVals(48) * 4 + aVals(49) * 4 + aVals(111) + aVals(112) + aVals(113) + aVals(114) + aVals(115) + aVals(116) + aVals(117) + aVals(118) + aVals(119) + aVals(123) * 2 + aVals(125) * 2 + aVals(127) * 2 + aVals(128) * 2 + aVals(129) * 2 + aVals(137) * 3 + aVals(138) * 3 + aVals(139) * 3 + aVals(147) * 4 + aVals(148) * 4 + aVals(149) * 4) / (aVals(40) - aVals(44) - aVals(45) - aVals(60) - aVals(36) + aVals(140) - aVals(144) - aVals(145) - aVals(160) - aVals(136))
        DisplayStatsTeam = DisplayStatsTeam & Td(Format$(lslk, ".000"), 0) 'OPS
        ' Only the row is closed here, and the table stays open for further rows unless EndTable
        ' is set.
        DisplayStatsTeam = DisplayStatsTeam & "  </TR>" & vbNewLine
        If EndTable = True Then
            DisplayStatsTeam = DisplayStatsTeam & "</table>" & vbNewLine
        End If
    End Function
    ''' <summary>
    ''' Pitching counterpart with the same flag protocol, but with an H3 header. Per-pitcher counts
    ''' sit in slots 200 to 299 and 300 to 399, and each column pairs slot n with n+100.
    ''' </summary>
    Private Function DisplayStatsTeamP(ByVal x As Int16, ByVal ShowColHeadings As Boolean, ByVal SeparateTable As Boolean, ByVal ShowTeamHeader As Boolean, ByVal EndTable As Boolean) As String
        ' WHIP holds the Integer count of walks plus hits, not the ratio, which is divided by ip
        ' only when the cell is formatted.
        Dim AB, WHIP As Integer
        Dim aVals(400), aSums(400) As Integer
        Dim ip As Single
        DisplayStatsTeamP = ""
        AB = 0
        WHIP = 0
        ip = 0
        GetStat(True, x, aVals, aSums, "")
        Dim TeamHeader As String
        If ShowTeamHeader = True Then
            TeamHeader = "<H3>"
            TeamHeader = TeamHeader & xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/TEAMNAME").InnerText.Trim
            TeamHeader = TeamHeader & " " & xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim
            TeamHeader = TeamHeader & " Pitching</H3>" & vbNewLine
            DisplayStatsTeamP = TeamHeader
        End If
        If SeparateTable = True Then
            DisplayStatsTeamP = DisplayStatsTeamP & "<table class='sortable' width='95%'>" & vbNewLine
        End If
        If ShowColHeadings = True Then
            DisplayStatsTeamP = DisplayStatsTeamP & "<thead>" & vbNewLine
            DisplayStatsTeamP = DisplayStatsTeamP & "<tr>" & vbNewLine
            ' Th carries no tooltip here. The 24 headings match the 24 cells written in the data
            ' row.
            DisplayStatsTeamP = DisplayStatsTeamP & Th("Pitchers", 3, 0)
            DisplayStatsTeamP = DisplayStatsTeamP & Th("G", 0, 0)
            DisplayStatsTeamP = DisplayStatsTeamP & Th("GS", 0, 0)
            DisplayStatsTeamP = DisplayStatsTeamP & Th("W", 0, 0)
            DisplayStatsTeamP = DisplayStatsTeamP & Th("L", 0, 0)
            DisplayStatsTeamP = DisplayStatsTeamP & Th("Sv", 0, 0)
            DisplayStatsTeamP = DisplayStatsTeamP & Th("IP", 0, 0)
            DisplayStatsTeamP = DisplayStatsTeamP & Th("BF", 0, 0)
            DisplayStatsTeamP = DisplayStatsTeamP & Th("BB", 0, 0)
            DisplayStatsTeamP = DisplayStatsTeamP & Th("IBB", 0, 0)
            DisplayStatsTeamP = DisplayStatsTeamP & Th("SO", 0, 0)
            DisplayStatsTeamP = DisplayStatsTeamP & Th("R", 0, 0)
            DisplayStatsTeamP = DisplayStatsTeamP & Th("ER", 0, 0)
            DisplayStatsTeamP = DisplayStatsTeamP & Th("H", 0, 0)
            DisplayStatsTeamP = DisplayStatsTeamP & Th("HR", 0, 0)
            DisplayStatsTeamP = DisplayStatsTeamP & Th("HB", 0, 0)
            DisplayStatsTeamP = DisplayStatsTeamP & Th("WP", 0, 0)
            DisplayStatsTeamP = DisplayStatsTeamP & Th("BK", 0, 0)
            DisplayStatsTeamP = DisplayStatsTeamP & Th("GDP", 0, 0)
            DisplayStatsTeamP = DisplayStatsTeamP & Th("CG", 0, 0)
            DisplayStatsTeamP = DisplayStatsTeamP & Th("SHO", 0, 0)
            DisplayStatsTeamP = DisplayStatsTeamP & Th("OBA", 0, 0)
            DisplayStatsTeamP = DisplayStatsTeamP & Th("WHIP", 0, 0)
            DisplayStatsTeamP = DisplayStatsTeamP & Th("ERA", 0, 0)
            DisplayStatsTeamP = DisplayStatsTeamP & "</tr>" & vbNewLine
            DisplayStatsTeamP = DisplayStatsTeamP & "</thead>" & vbNewLine
        End If
        'start rows
        'TD for RIGHT NUMBER
        DisplayStatsTeamP = DisplayStatsTeamP & "<tr>" & vbNewLine
        DisplayStatsTeamP = DisplayStatsTeamP & TdLeft(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/TEAMNAME").InnerText.Trim, 3, 0, "left") 'Team Name
        DisplayStatsTeamP = DisplayStatsTeamP & "<TD>" & aVals(71).ToString & "</TD>" 'Games
        DisplayStatsTeamP = DisplayStatsTeamP & "<TD>" & aVals(72).ToString & "</TD>" 'GS 3= Games Started Starting Pitcher
        DisplayStatsTeamP = DisplayStatsTeamP & "<td>" & aVals(81).ToString & "</td>" 'W 21= Win
        DisplayStatsTeamP = DisplayStatsTeamP & "<td>" & aVals(82).ToString & "</td>" 'L 22= Loss
        DisplayStatsTeamP = DisplayStatsTeamP & "<td>" & aVals(83).ToString & "</td>" 'Saves
        'Innings Pitched
        DisplayStatsTeamP = DisplayStatsTeamP & "<TD>" & (aVals(70) \ 3).ToString & "." & (aVals(70) Mod 3).ToString & "</TD>"
        'PITCHER TEXT LINES
        DisplayStatsTeamP = DisplayStatsTeamP & "<TD>" & (aVals(240) + aVals(340)).ToString & "</TD>" '41= Opponent Batting at Bats Top Pitcher (240) / 341= Opponent Batting at Bats Bottom Pitcher (340)
        DisplayStatsTeamP = DisplayStatsTeamP & "<TD>" & (aVals(244) + aVals(344)).ToString & "</TD>" 'BB: walks top pitcher (244) / bottom pitcher (344)
        DisplayStatsTeamP = DisplayStatsTeamP & "<TD>" & (aVals(230) + aVals(330)).ToString & "</TD>" 'IBB: intentional walks top pitcher (230) / bottom pitcher (330)
        DisplayStatsTeamP = DisplayStatsTeamP & "<TD>" & (aVals(243) + aVals(343)).ToString & "</TD>" 'SO: strikeouts top pitcher (243) / bottom pitcher (343)
        DisplayStatsTeamP = DisplayStatsTeamP & "<TD>" & aVals(62).ToString & "</TD>" '62=Runs Team Defensive
        DisplayStatsTeamP = DisplayStatsTeamP & "<TD>" & aVals(63).ToString & "</TD>" '63=Earned Runs Team Defensive
        'H
        DisplayStatsTeamP = DisplayStatsTeamP & "<TD>" & (aVals(211) + aVals(212) + aVals(213) + aVals(214) + aVals(215) + aVals(216) + aVals(217) + aVals(218) + aVals(219) + aVals(223) + aVals(225) + aVals(227) + aVals(228) + aVals(229) + aVals(233) + aVals(235) + aVals(237) + aVals(238) + aVals(239) + aVals(247) + aVals(248) + aVals(249) + aVals(311) + aVals(312) + aVals(313) + aVals(314) + aVals(315) + aVals(316) + aVals(317) + aVals(318) + aVals(319) + aVals(323) + aVals(325) + aVals(327) + aVals(328) + aVals(329) + aVals(333) + aVals(335) + aVals(337) + aVals(338) + aVals(339) + aVals(347) + aVals(348) + aVals(349)).ToString & "</TD>"
        ' The HR column sums slots 247 to 249 and 347 to 349, the same slots that close out the
        ' hit total.
        DisplayStatsTeamP = DisplayStatsTeamP & "<TD>" & (aVals(247) + aVals(248) + aVals(249) + aVals(347) + aVals(348) + aVals(349)).ToString & "</TD>"
        ' By heading order this is the HB column, from slots 245+345.
        DisplayStatsTeamP = DisplayStatsTeamP & "<TD>" & (aVals(245) + aVals(345)).ToString & "</TD>"
        ' By heading order this is the WP column, from slots 241+341.
        DisplayStatsTeamP = DisplayStatsTeamP & "<TD>" & (aVals(241) + aVals(341)).ToString & "</TD>"
        DisplayStatsTeamP = DisplayStatsTeamP & "<td>" & (aVals(246) + aVals(346)).ToString & "</td>" 'Balk 246=Top 346=Bottom
        DisplayStatsTeamP = DisplayStatsTeamP & "<td>" & (aVals(261) + aVals(361)).ToString & "</td>" 'GDP 61=Bottom 361
        DisplayStatsTeamP = DisplayStatsTeamP & "<td>" & aVals(84).ToString & "</td>" '84= Complete Game team(84/384) defense 
        DisplayStatsTeamP = DisplayStatsTeamP & "<td>" & aVals(85).ToString & "</td>" '85= Shutout team(85/385) defense 
        'OBA
        AB = aVals(240) - aVals(244) - aVals(245) - aVals(260) - aVals(236) + aVals(340) - aVals(344) - aVals(345) - aVals(360) - aVals(336)
        ' OBA divides the pitching hit sum (slots 211 to 219, 223, 225, 227 to 229, 233, 235, 237
        ' to 239, 247 to 249, and the 300s alike) by AB, which is slots 240+340 less the walk,
        ' hit-by-pitch, 260/360 and 236/336 slots. Example: 20 hits over AB 80 shows ".250". AB of
        ' 0 gives Infinity or NaN.
        DisplayStatsTeamP = DisplayStatsTeamP & Td(Format$((aVals(211) + aVals(212) + aVals(213) + aVals(214) + aVals(215) + aVals(216) + aVals(217) + aVals(218) + aVals(219) + aVals(223) + aVals(225) + aVals(227) + aVals(228) + aVals(229) + aVals(233) + aVals(235) + aVals(237) + aVals(238) + aVals(239) + aVals(247) + aVals(248) + aVals(249) + aVals(311) + aVals(312) + aVals(313) + aVals(314) + aVals(315) + aVals(316) + aVals(317) + aVals(318) + aVals(319) + aVals(323) + aVals(325) + aVals(327) + aVals(328) + aVals(329) + aVals(333) + aVals(335) + aVals(337) + aVals(338) + aVals(339) + aVals(347) + aVals(348) + aVals(349)) / AB, ".000"), 0)
        ' Slot 70 counts outs, and the IP column shows it as whole innings "." leftover outs, so
        ' 14 outs reads "4.2". ip is the true fraction, so 14 outs gives 4.667.
        ip = aVals(70) / 3
        ' Walks (244+344) plus the same hit sum used for OBA. Example: 36 over ip 27 (81 outs)
        ' formats as "1.33", and ip of 0 gives Infinity or NaN.
        WHIP = (aVals(244) + aVals(344) + aVals(211) + aVals(212) + aVals(213) + aVals(214) + aVals(215) + aVals(216) + aVals(217) + aVals(218) + aVals(219) + aVals(223) + aVals(225) + aVals(227) + aVals(228) + aVals(229) + aVals(233) + aVals(235) + aVals(237) + aVals(238) + aVals(239) + aVals(247) + aVals(248) + aVals(249) + aVals(311) + aVals(312) + aVals(313) + aVals(314) + aVals(315) + aVals(316) + aVals(317) + aVals(318) + aVals(319) + aVals(323) + aVals(325) + aVals(327) + aVals(328) + aVals(329) + aVals(333) + aVals(335) + aVals(337) + aVals(338) + aVals(339) + aVals(347) + aVals(348) + aVals(349))
        DisplayStatsTeamP = DisplayStatsTeamP & Td(Format$(WHIP / ip, "0.00"), 0)
        ' ERA scales earned runs (slot 63) to nine innings: 5 earned runs over 81 outs is 5 / 27 *
        ' 9, shown "1.67".
        DisplayStatsTeamP = DisplayStatsTeamP & "<TD>" & Format$(aVals(63) / (aVals(70) / 3) * 9, "0.00") & "</TD>" 'ERA
        DisplayStatsTeamP = DisplayStatsTeamP & "  </TR>" & vbNewLine
        If EndTable = True Then
            DisplayStatsTeamP = DisplayStatsTeamP & "</table>" & vbNewLine
        End If
    End Function
    ''' <summary>
    ''' Fielding counterpart with the same flag protocol, using team-wide slots 0, 1, 10, 42 and 71
    ''' without any +100 pairing.
    ''' </summary>
    Private Function DisplayStatsTeamF(ByVal x As Int16, ByVal ShowColHeadings As Boolean, ByVal SeparateTable As Boolean, ByVal ShowTeamHeader As Boolean, ByVal EndTable As Boolean) As String
        Dim aVals(400), aSums(400) As Integer
        Dim TeamHeader As String
        DisplayStatsTeamF = ""
        GetStat(True, x, aVals, aSums, "")
        If ShowTeamHeader = True Then
            TeamHeader = "<H3>"
            TeamHeader = TeamHeader & xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/TEAMNAME").InnerText.Trim
            TeamHeader = TeamHeader & " " & xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim
            TeamHeader = TeamHeader & " Fielding</H3>" & vbNewLine
            DisplayStatsTeamF = TeamHeader
        End If
        If SeparateTable = True Then
            DisplayStatsTeamF = DisplayStatsTeamF & "<table class='sortable' width='95%'>" & vbNewLine
        End If
        If ShowColHeadings = True Then
            DisplayStatsTeamF = DisplayStatsTeamF & "<thead>" & vbNewLine
            DisplayStatsTeamF = DisplayStatsTeamF & "<tr>" & vbNewLine
            DisplayStatsTeamF = DisplayStatsTeamF & ThTT("Team", "Team Name", 3, 0)
            DisplayStatsTeamF = DisplayStatsTeamF & ThTT("G", "Games Played", 0, 0)
            DisplayStatsTeamF = DisplayStatsTeamF & ThTT("PO", "Putouts", 0, 0)
            DisplayStatsTeamF = DisplayStatsTeamF & ThTT("A", "Assists", 0, 0)
            DisplayStatsTeamF = DisplayStatsTeamF & ThTT("E", "Errors", 0, 0)
            DisplayStatsTeamF = DisplayStatsTeamF & ThTT("Fld%", "Fielding Percentage", 0, 0)
            DisplayStatsTeamF = DisplayStatsTeamF & ThTT("PB", "Passed Balls", 0, 0)
            ' This blank heading and the blank cell at the end of the row are written with the
            ' same 17, so the heading row and the data row keep matching cells.
            DisplayStatsTeamF = DisplayStatsTeamF & Th("&nbsp;", 17, 0)
            DisplayStatsTeamF = DisplayStatsTeamF & "</tr>" & vbNewLine
            DisplayStatsTeamF = DisplayStatsTeamF & "</thead>" & vbNewLine
        End If
        'start rows
        'TD for RIGHT NUMBER
        DisplayStatsTeamF = DisplayStatsTeamF & "<tr>" & vbNewLine
        DisplayStatsTeamF = DisplayStatsTeamF & TdLeft(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/TEAMNAME").InnerText.Trim, 3, 0, "left") 'Team Name
        ' Td is handed the Integer itself here, unlike the .ToString used for most other columns.
        DisplayStatsTeamF = DisplayStatsTeamF & Td(aVals(71), 0) 'Games
        DisplayStatsTeamF = DisplayStatsTeamF & Td(aVals(0).ToString, 0) 'PO 0 = PitchOut for catchers,first base,second base
        DisplayStatsTeamF = DisplayStatsTeamF & Td(aVals(1).ToString, 0) 'A 1 = Assists
        DisplayStatsTeamF = DisplayStatsTeamF & Td(aVals(10).ToString, 0) 'E 10 = Errors
        ' Fielding percentage is (PO + A) / (PO + A + E), so 100 PO, 40 A and 4 E shows ".972". A
        ' team with no chances divides 0 by 0 and gets NaN.
        DisplayStatsTeamF = DisplayStatsTeamF & Td(Format$((aVals(0) + aVals(1)) / (aVals(0) + aVals(1) + aVals(10)), ".000"), 0)
        DisplayStatsTeamF = DisplayStatsTeamF & Td(aVals(42), 0) '42 = Passed Ball for Catchers
        DisplayStatsTeamF = DisplayStatsTeamF & Td("", 17)
        DisplayStatsTeamF = DisplayStatsTeamF & "  </TR>" & vbNewLine
        If EndTable = True Then
            DisplayStatsTeamF = DisplayStatsTeamF & "</table>" & vbNewLine
        End If
    End Function
    ''' <summary>
    ''' Walks the schedule by day slots 1 to 365 and game slots 1 to 50, builds each game's
    ''' stat-file path from team initials, team positions and the game text, and compiles every game
    ''' whose .XGS file exists. Standings are refreshed once at the end.
    ''' </summary>
    Private Sub CompileAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CompileAllToolStripMenuItem.Click, mnuCompileAll.Click
        Dim StatTextFile As String = ""
        Dim GameFileName As String = ""
        Dim AnswerS As String = ""
        Dim AMDate As String = ""
        Dim lblText As String = ""
        Dim AnswerD As Int32
        Dim HomeScore As Int16
        Dim VisitScore As Int16
        Dim xmlNodeList As XmlElement
        Dim mgmx As String
        Dim DateNumber As Int16
        Dim VID As Int16 'Used to figure out "X OF LEAGUE" from XML file
        'Delete resulting xgs file after done or not
        AnswerD = MsgBox("Do you want to delete the game stat file after it has been compiled?", MsgBoxStyle.YesNoCancel, "Delete XGS File?")
        ' MsgBox returns 6 for Yes, 7 for No and 2 for Cancel. Cancel leaves before any file is
        ' touched, and the answer is kept for the deletion step inside the loop.
        If AnswerD = 2 Then Exit Sub
        ' The maximum equals the last DateNumber, so the bar is full on the final day.
        ToolStripProgressBar2.Maximum = 365
        Cursor = Cursors.WaitCursor
        For DateNumber = 1 To 365
            ' DoEvents lets the form repaint and the progress bar move during the long loop.
            Application.DoEvents()
            ToolStripProgressBar2.Value = DateNumber
            For VID = 1 To 50
                ' Missing TODAY or GAME positions return Nothing and are skipped, so schedules
                ' with fewer days or games per day simply produce no work.
                xmlNodeList = xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & DateNumber & "]/GAME[" & VID & "]")
                If Not xmlNodeList Is Nothing Then
                    AMDate = xmlNodeList.InnerText.Trim
                    ' The league initials are prefixed only when the game text does not already
                    ' contain them, which keeps the file-name part consistent.
                    If InStr(AMDate, LeagueInitials) < 1 Then
                        AMDate = LeagueInitials & "-" & AMDate
                    End If
                    If AMDate <> "" Then
                        ' VIS and HOM hold team positions that are then used as TEAMDATA indexes,
                        ' not scores. Val turns non-numeric text into 0.
                        VisitScore = CInt(Val(xmlNodeList.GetAttribute("VIS").Trim))
                        HomeScore = CInt(Val(xmlNodeList.GetAttribute("HOM").Trim)) 'HOM Matches xml HOM attribute
                        AnswerS = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & VisitScore & "]/TEAMINITIALS").InnerText.Trim
                        mgmx = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & HomeScore & "]/TEAMINITIALS").InnerText.Trim
                        'added changes to handle same team scrimmages
                        StatsFile = AnswerS & CStr(VisitScore).Trim & "-" & mgmx & CStr(HomeScore).Trim & "-" & AMDate & "STATS"
                        ' Both the visitor and the home team position appear in the name, so a
                        ' team playing itself still gets a distinct name. Example: visitor "AB" at
                        ' 3 and home "CD" at 7 with game text "LG-12" gives "AB3-CD7-LG-12STATS".
                        StatTextFile = StatsFile
                        GameFileName = StatsFile
                        ' The shared StatsFile field is overwritten for every scheduled game,
                        ' whether or not the file exists, so after the loop it holds the last path
                        ' built.
                        StatsFile = FilePath & LeagueName & "\Games\" & StatsFile
                        StatsFile = StatsFile & ".XGS"
                        StatTextFile = FilePath & LeagueName & "\Games\" & StatTextFile
                        StatTextFile = StatTextFile & ".XGC"
                        ' Only games whose .XGS file exists are loaded and compiled. The .XGC path
                        ' is built from the same name for the optional deletion.
                        If File.Exists(StatsFile) Then
                            Application.DoEvents()
                            ' Both the status box and the label show the day's THISDATE attribute,
                            ' and the label also carries the game's base file name.
                            tbTxtInfo.Text = xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & DateNumber & "]").Attributes("THISDATE").InnerText.Trim
                            lblFileName.Text = xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & DateNumber & "]").Attributes("THISDATE").InnerText.Trim & " " & GameFileName
                            Try

                                ' xmlStats is loaded before Compile runs. On failure the exception
                                ' text is shown, and Continue For moves to the next game slot of
                                ' the same day, skipping Compile and deletion.
                                xmlStats.Load(StatsFile)
                            Catch ex As Exception
                                MsgBox(ex.ToString)
                                Continue For
                            End Try
                            ' Compile is given the inner progress bar, the status box and the
                            ' current day number.
                            Compile(ToolStripProgressBar1, tbTxtInfo, False, DateNumber)

                            Try
                                ' On a Yes answer Kill removes the .XGC path built beside the .XGS
                                ' file. Any error, such as the file not being there, is caught and
                                ' ignored so the loop continues.
                                If AnswerD = 6 Then
                                    Kill(StatTextFile)
                                End If
                            Catch excep As Exception

                            End Try
                        End If
                    End If
                End If
            Next
        Next
        ' PerformClick raises the standings button's Click event, so standings are rebuilt once
        ' after all games rather than per game.
        tbBtnStandings.PerformClick()
        tbTxtInfo.Text = ""
        ToolStripProgressBar2.Value = 0
        ToolStripProgressBar1.Value = 0
        Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Renders the game log for the StatsFile field as HTML, writes it to tmpp.htm in the startup
    ''' folder and shows it in WebBrowser1.
    ''' </summary>
    Private Sub GameLog()
        Dim i As Int16
        Dim FileOutID As Int16
        Dim lblText As String = ""

        ' FreeFile supplies an unused file number for the legacy FileOpen, Print and FileClose
        ' calls below.
        FileOutID = CInt(FreeFile())
        ToolStripProgressBar1.Maximum = 8
        ToolStripProgressBar1.Value = 1
        ' StatsFile must point to an existing file, which a prior selection or the compile loop
        ' sets. Otherwise the method reports this and resets the bar.
        If Not File.Exists(StatsFile) Then
            tbTxtInfo.Text = "Please select a game stat file, first."
            ToolStripProgressBar1.Value = 0
            Exit Sub
        End If
        tbTxtInfo.Clear()
        ' DisplayGameLog receives the progress bar and status box, and its HTML text is kept in
        ' TextBox1 before being written out.
        lblText = DisplayGameLog(StatsFile, ToolStripProgressBar1, tbTxtInfo)
        TextBox1.Text = lblText
        ' Retries the write-and-show step: i counts attempts and is set to -1 on success to end
        ' the loop. After the eleventh failed attempt the message is shown and the loop stops,
        ' with no pause between attempts.
        Do
            i = i + 1
            Try
                ' OpenMode.Output replaces any earlier tmpp.htm, so each call shows only the
                ' current log.
                FileOpen(FileOutID, Application.StartupPath & "\tmpp.htm", OpenMode.Output, OpenAccess.Write)
                Print(FileOutID, TextBox1.Text)
                FileClose(FileOutID)
                ToolStripProgressBar1.Value = 1
                ' The browser loads the file just written, so the write must finish and close
                ' first.
                WebBrowser1.Navigate(Application.StartupPath & "\tmpp.htm")
                WebBrowser1.BringToFront()
                i = -1
            Catch ex As Exception
                If i > 10 Then tbTxtInfo.Text = "Unable to display box"
            End Try
        Loop Until i = -1 Or i > 10
        ' Tab 0 is selected after the attempts, whether or not the page could be shown.
        TabControl1.SelectedTab = TabControl1.TabPages(0)
        ToolStripProgressBar1.Value = 0
    End Sub
    ''' <summary>
    ''' Same flow as GameLog, except the HTML comes from DisplayGameLogExtended. The guard, the
    ''' 11-attempt retry loop and the tmpp.htm overwrite behave identically.
    ''' </summary>
    Private Sub GameLogExtended()
        Dim i As Int16
        Dim FileOutID As Int16
        Dim lblText As String = ""

        FileOutID = CInt(FreeFile())
        ToolStripProgressBar1.Maximum = 8
        ToolStripProgressBar1.Value = 1
        If Not File.Exists(StatsFile) Then
            tbTxtInfo.Text = "Please select a game stat file, first."
            ToolStripProgressBar1.Value = 0
            Exit Sub
        End If
        tbTxtInfo.Clear()
        lblText = DisplayGameLogExtended(StatsFile, ToolStripProgressBar1, tbTxtInfo)
        TextBox1.Text = lblText
        Do
            i = i + 1
            Try
                FileOpen(FileOutID, Application.StartupPath & "\tmpp.htm", OpenMode.Output, OpenAccess.Write)
                Print(FileOutID, TextBox1.Text)
                FileClose(FileOutID)
                ToolStripProgressBar1.Value = 1
                WebBrowser1.Navigate(Application.StartupPath & "\tmpp.htm")
                WebBrowser1.BringToFront()
                i = -1
            Catch ex As Exception
                If i > 10 Then tbTxtInfo.Text = "Unable to display box"
            End Try
        Loop Until i = -1 Or i > 10
        TabControl1.SelectedTab = TabControl1.TabPages(0)
        ToolStripProgressBar1.Value = 0
    End Sub
    ''' <summary>
    ''' Produces the extended log as CSV text in TextBox1 only. Nothing is written to disk or shown
    ''' in the browser, and the file number taken from FreeFile is never opened.
    ''' </summary>
    Private Sub GameLogExtendedCSV()
        Dim FileOutID As Int16
        Dim lblText As String = ""

        FileOutID = CInt(FreeFile())
        ToolStripProgressBar1.Maximum = 8
        ToolStripProgressBar1.Value = 1
        If Not File.Exists(StatsFile) Then
            tbTxtInfo.Text = "Please select a game stat file, first."
            ToolStripProgressBar1.Value = 0
            Exit Sub
        End If
        tbTxtInfo.Clear()
        lblText = DisplayGameLogExtendedCSV(StatsFile, ToolStripProgressBar1, tbTxtInfo)
        TextBox1.Text = lblText
        ' Selects the tab at index 4 rather than tab 0, where the browser view used by the HTML
        ' variants is.
        TabControl1.SelectedTab = TabControl1.TabPages(4)
        ToolStripProgressBar1.Value = 0
    End Sub
End Class
