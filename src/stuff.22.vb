' Builds a complete HTML standings page from the league XML document xmlBB, either for one
' division or for all eight divisions listed together. It first ranks each half of the league
' (teams 1-40 and 41-80) by the ratio a(81)/a(71) from GetStat to find each half's wild-card
' benchmark team. It then ranks each division's ten team slots the same way and writes one table
' row per named team. Games behind come from GetGamesBehind against the division leader and the
' benchmark, and the last-ten record and streak are parsed from the team's streak attribute with
' TildaParser.
Imports System.Drawing.Drawing2D
Imports System.Math
Imports System.Drawing.Printing
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices
Partial Module stuff

    'Function to produce standings 
    Public Function HTMLStandings(dv As Int16, WildCard1 As Int16, WildCard2 As Int16) As String
        Dim s, t, u, HTML1, HTML2 As String
        Dim X, Y, z As Int16
        ' a and ar are refilled by every GetStat call, so after each call they describe only the
        ' team just passed in.
        Dim a(400), ar(400) As Integer
        Dim isNotEmptyDiv As Boolean
        Dim var(2), length(2) As Int16
        Dim steak, lastgame As String
        Dim Streak3 As Int16
        Dim ttarray(8, 10) As Single
        Dim ttarray1(10) As Single
        Dim ttteam(10) As Int16
        Dim ttteam1(1, 40) As Int16
        Dim outarray2(40) As Int16
        Dim In1array2(1, 40) As Single
        Dim outarray22(40) As Single
        ' Row r holds the a(81) and a(82) values of the team ranked r in its half; only row
        ' WildCard1 (or WildCard2) is read when rows are written.
        Dim ldrwc1(WildCard1, 2) As Object
        Dim ldrwc2(WildCard2, 2) As Object
        Dim TeamNumber As Int16
        s = ""
        u = ""
        steak = ""
        lastgame = ""
        t = ""
        ' The page title uses the same league name and season text as the heading written in
        ' combined mode.
        HTML1 = "<HTML>" + vbNewLine + "<TITLE>" + xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE").Attributes("name").InnerText.Trim + " Standings " + xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim + "</TITLE>" + vbNewLine + "<HEAD><link rel=" + Q + "stylesheet" + Q + " title=" + Q + "CW HK StyleSheet" + Q + " type=" + Q + "text/css" + Q + " href=" + Q + "BBStyleSheetStats.CSS" + Q + ">" + vbNewLine + "</HEAD>" + vbNewLine + "<BODY>"
        HTML2 = "</BODY>" + vbNewLine + "</HTML>" + vbNewLine
        If dv = 10 Then ' treat all as one
            s += "<h4>" + xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE").Attributes("name").InnerText.Trim + " Standings " + xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim + "</h4>" + vbNewLine
        End If
        s += "<TABLE width='99%'>" + vbNewLine
        ' With dv = 10 the loop covers division indexes 0 to 7; otherwise only index dv - 1, so dv
        ' = 3 shows division index 2, teams 21 to 30.
        Select Case dv
            Case 10
                X = 0
                z = 7
            Case Else
                X = dv - 1
                z = dv - 1
        End Select
        'Begin find Wild Card Teams
        For DivNum As Int16 = 0 To 1
            ' Each half is ranked only when it has at least one wild-card place, so ldrwc1 or
            ' ldrwc2 stays empty when its count is zero, and no row reads it then.
            If (DivNum = 0 And WildCard1 > 0) Or (DivNum = 1 And WildCard2 > 0) Then
                ' Clearing matters because the sort reorders outarray2; without it, slots of
                ' unnamed teams in the second half would keep team numbers left from the first
                ' half.
                Array.Clear(outarray2, 0, outarray2.Length)
                For WildCardDivTeam As Int16 = 1 To 40
                    ' Half 0 covers teams 1 to 40 and half 1 covers teams 41 to 80; the 1-based
                    ' index feeds the XPath position directly.
                    TeamNumber = (DivNum * 40) + WildCardDivTeam
                    If dv = 10 Then ' Treating as one league.
                        u = Trim2(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" + CStr(TeamNumber) + "]/TEAMNAME").InnerText.Trim)
                    Else
                        u = Trim2(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" + CStr(TeamNumber) + "]/TEAMINITIALS").InnerText.Trim)
                    End If
                    ' A team slot with an empty name is skipped and keeps team number 0 in
                    ' outarray2.
                    If u <> "" Then
                        GetStat(True, TeamNumber, a, ar, "")
                        ttteam1(DivNum, WildCardDivTeam) = TeamNumber
                        outarray2(WildCardDivTeam) = TeamNumber
                        ' The zero-games guard avoids dividing by zero; such a team ranks with a
                        ' ratio of 0, for example 0 beside another team's 55 / 100 = 0.55.
                        If a(71) > 0 Then
                            In1array2(DivNum, WildCardDivTeam) = a(81) / a(71)
                        Else
                            In1array2(DivNum, WildCardDivTeam) = 0
                        End If
                    End If
                Next
                For WildCardDivTeam As Int16 = 1 To 40
                    outarray22(WildCardDivTeam) = In1array2(DivNum, WildCardDivTeam)
                Next
                ' Sorter2 reorders the team numbers in outarray2 by the ratios in outarray22, so
                ' the top slots of outarray2 hold the best-ranked teams of that half.
                Sorter2(outarray22, outarray2, True)
                If DivNum = 0 Then
                    For WildCardDivTeam As Int16 = 1 To WildCard1
                        ' GetStat is called again because a still holds the last team scanned
                        ' above, not the ranked team.
                        GetStat(True, outarray2(WildCardDivTeam), a, ar, "")
                        ldrwc1(WildCardDivTeam, 1) = a(81)
                        ldrwc1(WildCardDivTeam, 2) = a(82)
                    Next
                ElseIf DivNum = 1 Then
                    For WildCardDivTeam As Int16 = 1 To WildCard2
                        GetStat(True, outarray2(WildCardDivTeam), a, ar, "")
                        ldrwc2(WildCardDivTeam, 1) = a(81)
                        ldrwc2(WildCardDivTeam, 2) = a(82)
                    Next
                End If
            End If
        Next
        ' eof find wild cards
        For X = X To z ' x and z can be the same if dv not = 10
            isNotEmptyDiv = False
            ' DIVISION positions are 1-based in XPath, hence X + 1; a blank division name leaves
            ' isNotEmptyDiv False and the division produces nothing.
            If Trim2(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/DIVISIONS/DIVISION[" + CStr(X + 1) + "]").InnerText.Trim) <> "" Then
                s += "<tr>" + ThLeft(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/DIVISIONS/DIVISION[" + CStr(X + 1) + "]").InnerText.Trim, 15, 0, "left") + "</tr>" + vbNewLine
                isNotEmptyDiv = True
            End If
            If isNotEmptyDiv Then
                s += "<tr>"
                s += ThTT("Team", "Team", 2, 0) + ThTT("W", "Wins", 0, 0) + ThTT("L", "Losses", 0, 0) + ThTT("Pct", "Win Percentage", 0, 0) + ThTT("GB", "Games Behind", 0, 0)
                ' Divisions 0 to 3 hold teams 1 to 40, the same range as half 0, so they compare
                ' with the first wild-card benchmark; divisions 4 to 7 use the second.
                If X <= 3 And WildCard1 > 0 Then
                    s += ThTT("WCGB", "Wild Card Games Behind", 0, 0)
                End If
                If X > 3 And WildCard2 > 0 Then
                    s += ThTT("WCGB", "Wild Card Games Behind", 0, 0)
                End If
                s += ThTT("L10", "Record over Last 10 Games", 0, 0) + ThTT("Strk", "Streak", 0, 0) + ThTT("R", "Runs For", 0, 0) + ThTT("RA", "Runs Allowed", 0, 0)
                s += ThTT("HW", "Home Wins", 0, 0) + ThTT("HL", "Home Losses", 0, 0) + ThTT("RW", "Road Wins", 0, 0) + ThTT("RL", "Road Losses", 0, 0)
                s += "</tr>" + vbNewLine
                For Y = 1 To 10
                    ' Division X owns team numbers X*10+1 to X*10+10, so X = 5 covers teams 51 to
                    ' 60.
                    TeamNumber = (X * 10) + Y
                    If dv = 10 Then
                        u = Trim2(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" + CStr(TeamNumber) + "]/TEAMNAME").InnerText.Trim)
                    Else
                        u = Trim2(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" + CStr(TeamNumber) + "]/TEAMINITIALS").InnerText.Trim)
                    End If
                    If u <> "" Then
                        GetStat(True, TeamNumber, a, ar, "")
                        ttteam(Y) = TeamNumber
                        If a(71) > 0 Then
                            ttarray(X, Y) = a(81) / a(71)
                        Else
                            ttarray(X, Y) = 0
                        End If
                    End If
                Next
                For Y = 1 To 10
                    ttarray1(Y) = ttarray(X, Y)
                Next
                ' After this sort ttteam(1) is the top team by ratio, which the rows below treat
                ' as the division leader.
                Sorter2(ttarray1, ttteam, True)
                For Y = 1 To 10
                    lastgame = ""
                    steak = ""
                    Array.Clear(length, 0, 3)
                    ' Zero marks a slot with no named team, so such slots produce no row.
                    If ttteam(Y) <> Nothing Then
                        GetStat(True, ttteam(Y), a, ar, "")
                        ' The leader's wins and losses are kept for the games-behind column of
                        ' every later row in this division.
                        If Y = 1 Then
                            var(1) = a(81)
                            var(2) = a(82)
                        End If
                        If dv = 10 Then
                            u = Trim2(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" + CStr(ttteam(Y)) + "]/TEAMNAME").InnerText.Trim)
                        Else
                            u = Trim2(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" + CStr(ttteam(Y)) + "]/TEAMINITIALS").InnerText.Trim)
                        End If
                        t = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/TEAMDATA/TEAM[" + CStr(ttteam(Y)) + "]").Attributes("streak").InnerText.Trim
                        ' Field 0 of the streak text gives the latest result, 1 for a win and 2
                        ' for a loss, and field 10 supplies the count, so "1" with 4 gives "W4";
                        ' anything else shows "---".
                        Select Case TildaParser(t, 10, 0)
                            Case "1"
                                lastgame = "W" + TildaParser(t, 10, 10)
                            Case "2"
                                lastgame = "L" + TildaParser(t, 10, 10)
                            Case Else
                                lastgame = "---"
                        End Select
                        For Streak3 = 0 To 9 ' cycle through this weeks streak
                            ' Fields 0 to 9 are tallied by value into length(0) to length(2), so
                            ' each must be 0, 1 or 2; six 1s and four 2s give "6-4".
                            length(Val(TildaParser(t, 10, Streak3))) += 1
                        Next
                        ' steak is written under the L10 header and lastgame under Strk, matching
                        ' the header order above.
                        steak = length(1).ToString + "-" + length(2).ToString
                        ' The three row variants differ only in whether a wild-card games-behind
                        ' cell is added, so their cell count matches the header row just written.
                        If a(71) > 0 Then
                            If X <= 3 And WildCard1 > 0 Then
                                ' The wild-card benchmark is the team in the last wild-card place
                                ' of this half, so GB is measured against the final qualifying
                                ' team.
                                s += "<tr>" + Td(u, 2) + Td(a(81).ToString, 0) + Td(a(82).ToString, 0) + Td(Format(a(81) / a(71), ".000"), 0) + Td(GetGamesBehind(a(81), a(82), var(1), var(2)), 0) + Td(GetGamesBehind(a(81), a(82), ldrwc1(WildCard1, 1), ldrwc1(WildCard1, 2)), 0) _
                              + Td(steak, 0) + Td(lastgame, 0) + Td((a(31) + a(131)).ToString, 0) + Td(a(62).ToString, 0) + Td(a(381).ToString, 0) + Td(a(382).ToString, 0) + Td(a(281).ToString, 0) + Td(a(282).ToString, 0) + "</tr>" + vbNewLine
                            ElseIf X > 3 And WildCard2 > 0 Then
                                s += "<tr>" + Td(u, 2) + Td(a(81).ToString, 0) + Td(a(82).ToString, 0) + Td(Format(a(81) / a(71), ".000"), 0) + Td(GetGamesBehind(a(81), a(82), var(1), var(2)), 0) + Td(GetGamesBehind(a(81), a(82), ldrwc2(WildCard2, 1), ldrwc2(WildCard2, 2)), 0) _
                              + Td(steak, 0) + Td(lastgame, 0) + Td((a(31) + a(131)).ToString, 0) + Td(a(62).ToString, 0) + Td(a(381).ToString, 0) + Td(a(382).ToString, 0) + Td(a(281).ToString, 0) + Td(a(282).ToString, 0) + "</tr>" + vbNewLine
                            Else
                                s += "<tr>" + Td(u, 2) + Td(a(81).ToString, 0) + Td(a(82).ToString, 0) + Td(Format(a(81) / a(71), ".000"), 0) + Td(GetGamesBehind(a(81), a(82), var(1), var(2)), 0) _
                              + Td(steak, 0) + Td(lastgame, 0) + Td((a(31) + a(131)).ToString, 0) + Td(a(62).ToString, 0) + Td(a(381).ToString, 0) + Td(a(382).ToString, 0) + Td(a(281).ToString, 0) + Td(a(282).ToString, 0) + "</tr>" + vbNewLine
                            End If
                        Else
                            ' With no games counted the percentage cell shows "---" instead of
                            ' dividing by zero, but every other cell is still written.
                            If X <= 3 And WildCard1 > 0 Then
                                s += "<tr>" + Td(u, 2) + Td(a(81).ToString, 0) + Td(a(82).ToString, 0) + Td("---", 0) + Td(GetGamesBehind(a(81), a(82), var(1), var(2)), 0) + Td(GetGamesBehind(a(81), a(82), ldrwc1(WildCard1, 1), ldrwc1(WildCard1, 2)), 0) _
                               + Td(steak, 0) + Td(lastgame, 0) + Td((a(31) + a(131)).ToString, 0) + Td(a(62).ToString, 0) + Td(a(381).ToString, 0) + Td(a(382).ToString, 0) + Td(a(281).ToString, 0) + Td(a(282).ToString, 0) + "</tr>" + vbNewLine
                            ElseIf X > 3 And WildCard2 > 0 Then
                                s += "<tr>" + Td(u, 2) + Td(a(81).ToString, 0) + Td(a(82).ToString, 0) + Td("---", 0) + Td(GetGamesBehind(a(81), a(82), var(1), var(2)), 0) + Td(GetGamesBehind(a(81), a(82), ldrwc2(WildCard2, 1), ldrwc2(WildCard2, 2)), 0) _
                               + Td(steak, 0) + Td(lastgame, 0) + Td((a(31) + a(131)).ToString, 0) + Td(a(62).ToString, 0) + Td(a(381).ToString, 0) + Td(a(382).ToString, 0) + Td(a(281).ToString, 0) + Td(a(282).ToString, 0) + "</tr>" + vbNewLine
                            Else
                                s += "<tr>" + Td(u, 2) + Td(a(81).ToString, 0) + Td(a(82).ToString, 0) + Td("---", 0) + Td(GetGamesBehind(a(81), a(82), var(1), var(2)), 0) + Td(steak, 0) + Td(lastgame, 0) + Td((a(31) + a(131)).ToString, 0) + Td(a(62).ToString, 0) + Td(a(381).ToString, 0) + Td(a(382).ToString, 0) + Td(a(281).ToString, 0) + Td(a(282).ToString, 0) + "</tr>" + vbNewLine
                            End If
                        End If
                    End If
                Next
                ' Team numbers are cleared so the next division does not inherit slots from this
                ' one; ttarray keeps a separate row per division.
                For Y = 1 To 10 : ttarray1(Y) = 0 : ttteam(Y) = 0 : Next
            End If
        Next
        s += "<tr><tfoot>"
        ' The footer spans 15 columns, the header count when the wild-card column is present, and
        ' shows the current year.
        s += "<td colspan=" + Q + "15" + Q + " class=" + Q + "b" + Q + ">&#x24D2; " + DateTime.Now.Year.ToString + " Contoso Works</td>"
        s += "</tfoot></tr>"
        s += "</TABLE>" + vbNewLine
        ' In single-division mode a blank division name drops the whole table, leaving only the
        ' page opening and closing tags.
        If dv <> 10 And isNotEmptyDiv = False Then s = "" ' No standings to display
        Return HTML1 + s + HTML2
    End Function
End Module
