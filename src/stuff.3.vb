' Builds an HTML box score for one game from the game-stats document already loaded in xmlStats
' and returns it as a string. The league name in that document must match the one in xmlBB, or an
' empty string is returned. The function first reads each play's four fielding strings into ID0 to
' ID3. It then records which players filled each batting slot and which pitchers worked, and uses
' both lists to add a line score, a batting table and a pitching table for each team. The progress
' bar steps from 1 to 11 and is reset to 0 at the end.
Imports System.IO

Partial Module stuff
    Function DisplayGameStats(ByVal GameStatsFile As String, ByVal pb As ToolStripProgressBar, ByVal lbl As ToolStripTextBox) As String
        Dim GameStatsString As String = ""
        Dim PlayedAtLocation As Boolean = False
        Dim AtYYY As String
        Dim VisitTeamPlayerID As Integer
        Dim HomeTeamPlayerID As Integer

        Dim VisInitials As String
        Dim VisTeams As String
        Dim HomeInitials As String
        Dim HomeTeams As String
        Dim Team As String = ""
        Dim VTeam As String = ""
        Dim P, LastPlay As Integer
        Dim L As Integer
        Dim S As Short
        Dim DefPos As Short
        Dim Total As Integer
        Dim Stats(400) As Integer
        Dim Stat(PlayerLast, 400) As Integer
        Dim TotalStats(400) As Integer
        Dim ss As Integer = 0
        Dim team_score(50) As Integer
        Dim ID0(1000) As String
        Dim ID1(1000) As String
        Dim ID2(1000) As String
        Dim ID3(1000) As String
        Dim Lineup(2, 9, 25) As Integer
        Dim StartLineup(2, 25) As Integer
        Dim li As Integer
        Dim i, j As Integer
        Dim Win As Integer
        Dim Lose As Integer

        Dim TeamRecord(1) As Integer
        Dim Scores(1) As Integer

        Dim TitleHeader As String
        Dim current_New_Stats_String As String


        'load the game stats

        If File.Exists(GameStatsFile) = False Then
            ' Only the path's existence is checked; all game data is read from xmlStats, which the
            ' caller must have loaded beforehand.
            MsgBox("Open a game stat file, first.")
            Return GameStatsString
        End If

        ' A game played with another league's teams is refused, because the player IDs in the
        ' plays index this league's data.
        If xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE").Attributes("name").InnerText.Trim = xmlStats.SelectSingleNode("/STATSDATA/LEAGUENAME").InnerText.Trim Then

        Else
            MsgBox("This game was not played with league " & xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE").Attributes("name").InnerText.Trim & " teams.")
            Return GameStatsString
        End If

        'fetch the current game stats
        VisitTeamPlayerID = Val(xmlStats.SelectSingleNode("/STATSDATA/VISITTEAM").InnerText.Trim)
        ' Index 1 of the TEAMDATA nodes is treated as the visitor and index 2 as the home team in
        ' every two-pass loop below.
        VisInitials = xmlStats.SelectSingleNode("/STATSDATA/VISITINITIALS").InnerText.Trim
        VisTeams = xmlStats.SelectSingleNode("/STATSDATA/VISITTEAMS").InnerText.Trim
        HomeTeamPlayerID = Val(xmlStats.SelectSingleNode("/STATSDATA/HOMETEAM").InnerText.Trim)
        HomeInitials = xmlStats.SelectSingleNode("/STATSDATA/HOMEINITIALS").InnerText.Trim
        HomeTeams = xmlStats.SelectSingleNode("/STATSDATA/HOMETEAMS").InnerText.Trim
        AtYYY = VisInitials & HomeInitials

        ' Sets the shared Dressed setting from the game options before any row builders that may
        ' read it are called.
        Dressed = Val(xmlStats.SelectSingleNode("/STATSDATA/GAMEOPTIONS/DRESSED").InnerText.Trim)

        ' The bar advances through fixed steps: 2 for fielding strings, 3 and 4 for lineups, 5 for
        ' pitchers, 6 and 7 for line-score rows, 8 and 9 for batting, and 10 and 11 for pitching.
        pb.Maximum = 11
        pb.Value = 1

        ' Scores(0) is shown next to the visitor initials and Scores(1) next to the home initials,
        ' both in the title and in the heading.
        FindScore(Scores)

        ' The HTML head and the closing tags are kept apart and only wrapped around the body at
        ' the very end, once the body is complete.
        TitleHeader = "<HTML>" & vbCrLf & "<TITLE>" & VisInitials & " " & Scores(0).ToString.Trim & " at " & HomeInitials & " " & Scores(1).ToString.Trim & "</TITLE>" & vbCrLf & "<HEAD><link rel=" & Chr(34) & "stylesheet" & Chr(34) & " title=" & Chr(34) & "RENMEFEN BB StyleSheet" & Chr(34) & " type=" & Chr(34) & "text/css" & Chr(34) & " href=" & Chr(34) & "BBStyleSheetStats.CSS" & Chr(34) & ">" & vbCrLf & "</HEAD>" & vbCrLf & "<BODY>"
        current_New_Stats_String = "</BODY>" & vbCrLf & "</HTML>" & vbCrLf

        GameStatsString = GameStatsString & "<H4 ALIGN=" & Chr(34) & "left" & Chr(34) & ">" & VisInitials & " " & Scores(0).ToString.Trim & " at " & HomeInitials & " " & Scores(1).ToString.Trim & "</H4>" & vbCrLf

        ' The date heading is optional and is written only when a GAMEDATE node exists.
        If xmlStats.SelectSingleNode("/STATSDATA/GAMEDATE") Is Nothing Then
        Else
            GameStatsString = GameStatsString & "<h6>" & xmlStats.SelectSingleNode("/STATSDATA/GAMEDATE").InnerText.Trim & "</h6>" & vbCrLf
        End If


        pb.Value = 2
        'build fielding usage
        P = 0
        ' Counts the plays by reading PLAYDATA[1], PLAYDATA[2] and so on. When a node is missing,
        ' SelectSingleNode returns Nothing and InnerText throws, so the catch steps P back to the
        ' last complete play and leaves the loop.
        Do
            Try
                P = P + 1
                ID0(P) = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & P & "]/FIELDING0").InnerText.Trim
                ID1(P) = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & P & "]/FIELDING1").InnerText.Trim
                ID2(P) = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & P & "]/FIELDING2").InnerText.Trim
                ID3(P) = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & P & "]/FIELDING3").InnerText.Trim
            Catch ex As Exception
                P = P - 1
                Exit Do
            End Try
        Loop
        ' S is the play count used by every later loop. The ID arrays allow indexes up to 1000, so
        ' at most 1000 plays are read.
        S = P

        ' For each team, Lineup(i, j, 1..25) lists the distinct players who occupied batting slot
        ' j, in order of first appearance. Slot 1 is seeded with the starter.
        For i = 1 To 2
            Application.DoEvents()
            pb.Value = 2 + i
            lbl.Text = pb.Value.ToString
            For j = 1 To 9
                Lineup(i, j, 1) = Val(xmlStats.SelectSingleNode("/STATSDATA/TEAMDATA[" & i & "]/STARTINGLINEUPNUMBER[" & j & "]").InnerText.Trim)
            Next
            ' Entry 10 of the starting lineup goes into StartLineup(i, 1). The pitcher scan below
            ' replaces it whenever that team fields at least once.
            StartLineup(i, 1) = Val(xmlStats.SelectSingleNode("/STATSDATA/TEAMDATA[" & i & "]/STARTINGLINEUPNUMBER[10]").InnerText.Trim)
            For P = 1 To S
                For j = 1 To 9
                    If i = 1 Then
                        li = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & P & "]/VLINEUP[" & j & "]").InnerText.Trim)
                        PlayedAtLocation = False
                        ' Looks for the player among the IDs already stored for this slot. A
                        ' player ID of 0 matches the first empty cell, so 0 is never added as a
                        ' player.
                        For L = 1 To 25
                            If Lineup(i, j, L) = li Then
                                PlayedAtLocation = True
                                Exit For
                            End If
                        Next
                        If PlayedAtLocation = False Then
                            ' Appends a new player to the first empty cell. Example: slot 3 starts
                            ' with 12 and the plays show 12, 12, 40, 12, which gives Lineup(i, 3,
                            ' 1) = 12 and Lineup(i, 3, 2) = 40. A 26th distinct player is not
                            ' stored.
                            For L = 1 To 25
                                If Lineup(i, j, L) = 0 Then
                                    Lineup(i, j, L) = li
                                    Exit For
                                End If
                            Next
                        End If
                    Else
                        'home team
                        li = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & P & "]/HLINEUP[" & j & "]").InnerText.Trim)
                        PlayedAtLocation = False
                        For L = 1 To 25
                            If Lineup(i, j, L) = li Then
                                PlayedAtLocation = True
                                Exit For
                            End If
                        Next
                        If PlayedAtLocation = False Then
                            For L = 1 To 25
                                If Lineup(i, j, L) = 0 Then
                                    Lineup(i, j, L) = li
                                    Exit For
                                End If
                            Next
                        End If
                    End If
                Next
            Next
        Next

        pb.Value = 5
        lbl.Text = pb.Value.ToString

        'find the pitchers used by each team
        For i = 1 To 2
            ' li holds the previous pitcher recorded for this team, and Total is the next
            ' StartLineup slot to fill.
            li = 0
            Total = 0
            If i = 1 Then
                VTeam = xmlStats.SelectSingleNode("/STATSDATA/VISITTEAMS").InnerText.Trim
            Else
                VTeam = xmlStats.SelectSingleNode("/STATSDATA/HOMETEAMS").InnerText.Trim
            End If

            For P = 1 To S
                ' Only plays where this team is not in possession are counted, meaning it is
                ' fielding. A new entry is added each time the PITCHER value differs from the
                ' previous one. Example: pitchers 7, 7, 15, 15 give StartLineup(i, 1) = 7 and
                ' StartLineup(i, 2) = 15.
                If Not VTeam = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & P & "]/POSSESSION").InnerText.Trim And Not li = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & P & "]/PITCHER").InnerText.Trim) Then
                    Total = Total + 1
                    li = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & P & "]/PITCHER").InnerText.Trim)
                    StartLineup(i, Total) = li
                End If

            Next
        Next


        GameStatsString = GameStatsString & "<TABLE width='95%'>" & vbCrLf
        GameStatsString = GameStatsString & " <tr>" & vbCrLf
        Total = 0
        GameStatsString = GameStatsString & Th(" ", 2, 0)
        ' Adds a column for each j from 1 to 50 whose TildaParser field in the visitor score
        ' string is not blank. Total counts those columns, and both team rows later print exactly
        ' that many cells.
        For j = 1 To 50
            If TildaParser(xmlStats.SelectSingleNode("/STATSDATA/SCORE/VIS").InnerText.Trim, 50, CShort(j)).Trim = "" Then
            Else
                Total = Total + 1
                GameStatsString = GameStatsString & Th(j.ToString, 0, 0)
            End If
        Next
        GameStatsString = GameStatsString & Th("R", 0, 0) & Th("H", 0, 0) & Th("E", 0, 0) & vbCrLf
        GameStatsString = GameStatsString & "</tr>" & vbCrLf
        For i = 1 To 2
            Application.DoEvents()
            pb.Value = 5 + i
            lbl.Text = pb.Value.ToString
            ' Only indexes 0 to 69 are reset between teams; every Stats index read in this loop
            ' lies in that range.
            Array.Clear(Stats, 0, 70)
            If i = 1 Then
                VTeam = VisTeams
            Else
                VTeam = HomeTeams
            End If

            For P = 1 To S
                ' Team totals come only from plays where this team holds possession. Each nonzero
                ' SCORERS field adds one to Stats(31), which becomes the R cell.
                If VTeam = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & P & "]/POSSESSION").InnerText.Trim Then

                    Extractor("T", "", li, 0, ID0(P), Stats)
                    Extractor("T", "", li, 0, ID1(P), Stats)
                    Extractor("T", "", li, 0, ID2(P), Stats)
                    Extractor("T", "", li, 0, ID3(P), Stats)

                    If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & P & "]/SCORERS0").InnerText.Trim) = 0 Then
                    Else
                        Stats(31) = Stats(31) + 1
                    End If
                    If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & P & "]/SCORERS1").InnerText.Trim) = 0 Then
                    Else
                        Stats(31) = Stats(31) + 1
                    End If
                    If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & P & "]/SCORERS2").InnerText.Trim) = 0 Then
                    Else
                        Stats(31) = Stats(31) + 1
                    End If
                    If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & P & "]/SCORERS3").InnerText.Trim) = 0 Then
                    Else
                        Stats(31) = Stats(31) + 1
                    End If
                Else
                End If

            Next
            ' The rows are interleaved. The visitor row is left open without its last cell, and
            ' the visitor's Stats(10) is saved in TeamRecord(1).
            If i = 1 Then
                GameStatsString = GameStatsString & "<tr>" & vbCrLf
                GameStatsString = GameStatsString & ThLeft(VisTeams, 2, 0, "left")
                For j = 1 To Total
                    GameStatsString = GameStatsString & Td(TildaParser(xmlStats.SelectSingleNode("/STATSDATA/SCORE/VIS").InnerText.Trim, 50, CShort(j)), 0)
                Next
                GameStatsString = GameStatsString & Td(Stats(31).ToString, 0)
                ' The H cell is the sum of a fixed set of 22 Stats indexes, and the same set is
                ' used for both teams.
                GameStatsString = GameStatsString & Td((Stats(11) + Stats(12) + Stats(13) + Stats(14) + Stats(15) + Stats(16) + Stats(17) + Stats(18) + Stats(19) + Stats(23) + Stats(25) + Stats(27) + Stats(28) + Stats(29) + Stats(33) + Stats(35) + Stats(37) + Stats(38) + Stats(39) + Stats(47) + Stats(48) + Stats(49)).ToString, 0)
                TeamRecord(1) = Stats(10)
            Else
                ' The first cell written for the home team's pass closes the visitor row, so the
                ' visitor's E cell shows the home team's Stats(10). The home row then ends with
                ' the saved visitor value.
                GameStatsString = GameStatsString & Td(Stats(10).ToString, 0)
                GameStatsString = GameStatsString & "</tr>" & vbCrLf
                GameStatsString = GameStatsString & "<tr>" & vbCrLf
                GameStatsString = GameStatsString & ThLeft(HomeTeams, 2, 0, "left")
                For j = 1 To Total
                    GameStatsString = GameStatsString & Td(TildaParser(xmlStats.SelectSingleNode("/STATSDATA/SCORE/HOM").InnerText.Trim, 50, CShort(j)), 0)
                Next
                GameStatsString = GameStatsString & Td(Stats(31).ToString, 0)
                GameStatsString = GameStatsString & Td((Stats(11) + Stats(12) + Stats(13) + Stats(14) + Stats(15) + Stats(16) + Stats(17) + Stats(18) + Stats(19) + Stats(23) + Stats(25) + Stats(27) + Stats(28) + Stats(29) + Stats(33) + Stats(35) + Stats(37) + Stats(38) + Stats(39) + Stats(47) + Stats(48) + Stats(49)).ToString, 0)
                GameStatsString = GameStatsString & Td(TeamRecord(1).ToString, 0)
                GameStatsString = GameStatsString & "</tr>" & vbCrLf
            End If
        Next
        GameStatsString = GameStatsString & " </tr>" & vbCrLf

        GameStatsString = GameStatsString & "</table>" & vbCrLf & vbCrLf
        GameStatsString = GameStatsString & "<table width='95%'>" & vbCrLf
        GameStatsString = GameStatsString & " <tr>" & vbCrLf

        ' Per-player totals for every play go into Stat(playerID, index), with no split by team.
        ' Team membership is applied later through Lineup, so every player ID must lie between 0
        ' and PlayerLast.
        For P = 1 To S
            li = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & P & "]/BATTER").InnerText.Trim)
            Extractor2("O", Team, li, 0, ID0(P), Stat)
            Extractor2("O", Team, li, 0, ID1(P), Stat)
            Extractor2("O", Team, li, 0, ID2(P), Stat)
            Extractor2("O", Team, li, 0, ID3(P), Stat)
            ' Each nonzero scorer ID adds one run to that player's Stat(ID, 31).
            If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & P & "]/SCORERS0").InnerText.Trim) = 0 Then
            Else
                Stat(CInt(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & P & "]/SCORERS0").InnerText.Trim)), 31) = Stat(CInt(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & P & "]/SCORERS0").InnerText.Trim)), 31) + 1
            End If
            If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & P & "]/SCORERS1").InnerText.Trim) = 0 Then
            Else
                Stat(CInt(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & P & "]/SCORERS1").InnerText.Trim)), 31) = Stat(CInt(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & P & "]/SCORERS1").InnerText.Trim)), 31) + 1
            End If
            If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & P & "]/SCORERS2").InnerText.Trim) = 0 Then
            Else
                Stat(CInt(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & P & "]/SCORERS2").InnerText.Trim)), 31) = Stat(CInt(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & P & "]/SCORERS2").InnerText.Trim)), 31) + 1
            End If
            If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & P & "]/SCORERS3").InnerText.Trim) = 0 Then
            Else
                Stat(CInt(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & P & "]/SCORERS3").InnerText.Trim)), 31) = Stat(CInt(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & P & "]/SCORERS3").InnerText.Trim)), 31) + 1
            End If
            Extractor2("S", "", li, 0, ID0(P), Stat)
            Extractor2("S", "", li, 0, ID1(P), Stat)
            Extractor2("S", "", li, 0, ID2(P), Stat)
            Extractor2("S", "", li, 0, ID3(P), Stat)
            For j = 1 To 9
                ' Marks Stat(ID, 51..59) with 1 for each of the nine defensive positions the
                ' player held in any play. Extractor2 is then called in mode D with that position.
                Stat(CInt(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & P & "]/DEFENSE" & j).InnerText.Trim)), 50 + j) = 1
                Extractor2("D", "", CShort(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & P & "]/DEFENSE" & j).InnerText.Trim)), CShort(j), ID0(P), Stat)
                Extractor2("D", "", CShort(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & P & "]/DEFENSE" & j).InnerText.Trim)), CShort(j), ID1(P), Stat)
                Extractor2("D", "", CShort(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & P & "]/DEFENSE" & j).InnerText.Trim)), CShort(j), ID2(P), Stat)
                Extractor2("D", "", CShort(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & P & "]/DEFENSE" & j).InnerText.Trim)), CShort(j), ID3(P), Stat)

                ' A lineup entry whose pos attribute is 10, 11 or 12 sets the flag in Stat column
                ' 20, 21 or 22 for that player. Both teams' lineups are checked on every play.
                If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & P & "]/VLINEUP[" & j & "]").Attributes("pos").InnerText.Trim) = 10 Then
                    Stat(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & P & "]/VLINEUP[" & j & "]").InnerText.Trim), 20) = 1
                End If
                If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & P & "]/VLINEUP[" & j & "]").Attributes("pos").InnerText.Trim) = 11 Then
                    Stat(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & P & "]/VLINEUP[" & j & "]").InnerText.Trim), 21) = 1
                End If
                If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & P & "]/VLINEUP[" & j & "]").Attributes("pos").InnerText.Trim) = 12 Then
                    Stat(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & P & "]/VLINEUP[" & j & "]").InnerText.Trim), 22) = 1
                End If
                If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & P & "]/HLINEUP[" & j & "]").Attributes("pos").InnerText.Trim) = 10 Then
                    Stat(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & P & "]/HLINEUP[" & j & "]").InnerText.Trim), 20) = 1
                End If
                If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & P & "]/HLINEUP[" & j & "]").Attributes("pos").InnerText.Trim) = 11 Then
                    Stat(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & P & "]/HLINEUP[" & j & "]").InnerText.Trim), 21) = 1
                End If
                If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & P & "]/HLINEUP[" & j & "]").Attributes("pos").InnerText.Trim) = 12 Then
                    Stat(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & P & "]/HLINEUP[" & j & "]").InnerText.Trim), 22) = 1
                End If
            Next
        Next

        For i = 1 To 2
            Application.DoEvents()
            pb.Value = 7 + i
            lbl.Text = pb.Value.ToString

            ' The whole TotalStats array is reset, so each team's total row sums only its own
            ' players.
            Array.Clear(TotalStats, 0, 400)
            If i = 1 Then
                GameStatsString = GameStatsString & ThLeft(VisTeams, 2, 0, "left")
                VTeam = VisTeams
            Else
                GameStatsString = GameStatsString & ThLeft(HomeTeams, 2, 0, "left")
                VTeam = HomeTeams
            End If
            GameStatsString = GameStatsString & Th("Pos", 0, 0)
            GameStatsString = GameStatsString & Th("AB", 0, 0)
            GameStatsString = GameStatsString & Th("R", 0, 0)
            GameStatsString = GameStatsString & Th("H", 0, 0)
            GameStatsString = GameStatsString & Th("DO", 0, 0)
            GameStatsString = GameStatsString & Th("TR", 0, 0)
            GameStatsString = GameStatsString & Th("HR", 0, 0)
            GameStatsString = GameStatsString & Th("RBI", 0, 0)
            GameStatsString = GameStatsString & Th("BB", 0, 0)
            GameStatsString = GameStatsString & Th("IBB", 0, 0)
            GameStatsString = GameStatsString & Th("SO", 0, 0)
            GameStatsString = GameStatsString & Th("SB", 0, 0)
            GameStatsString = GameStatsString & Th("CS", 0, 0)
            GameStatsString = GameStatsString & Th("S", 0, 0)
            GameStatsString = GameStatsString & Th("SF", 0, 0)
            GameStatsString = GameStatsString & Th("GDP", 0, 0)
            GameStatsString = GameStatsString & Th("PO", 0, 0)
            GameStatsString = GameStatsString & Th("A", 0, 0)
            GameStatsString = GameStatsString & Th("E", 0, 0)
            GameStatsString = GameStatsString & Th("HBP", 0, 0)
            GameStatsString = GameStatsString & Th("Avg", 0, 0)
            GameStatsString = GameStatsString & " </tr>" & vbCrLf
            ' Players are listed slot by slot in order of first appearance. L, the player's place
            ' within the slot, is passed to the row builder, and L = 1 is the starter. Each
            ' player's full Stat row is added into TotalStats before the row is written.
            For j = 1 To 9
                For L = 1 To 25
                    li = 0
                    li = Lineup(i, j, L)
                    If li = 0 Then
                    Else
                        GameStatsString = GameStatsString & "<tr>" & vbCrLf
                        For P = 0 To 400
                            TotalStats(P) = TotalStats(P) + Stat(li, P)
                        Next
                        GameStatsString = GameStatsString & XLSPlayerStatsConstructor2(CShort(i), CShort(L), CShort(li), Stat)
                        GameStatsString = GameStatsString & "</tr>" & vbCrLf
                    End If
                Next
            Next
            GameStatsString = GameStatsString & "<tr>" & vbCrLf
            ' The team total row is built from TotalStats, with 10 and 0 passed in place of a slot
            ' and a player.
            GameStatsString = GameStatsString & XLSPlayerStatsConstructor(CShort(i), 10, 0, TotalStats)
            GameStatsString = GameStatsString & "</tr>" & vbCrLf
        Next
        GameStatsString = GameStatsString & "</table>" & vbCrLf

        ' Win, LastPlay and Lose are filled in only when the CBS setting is 99; otherwise they
        ' stay 0 when passed to the pitcher rows.
        If Val(xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/CBS").InnerText.Trim) = 99 Then
            Call FindWLS(pb, lbl, Win, LastPlay, Lose, S, ID0, ID1, ID2, ID3)
        End If

        pb.Maximum = 11
        GameStatsString = GameStatsString & "<table width='95%'>" & vbCrLf
        GameStatsString = GameStatsString & " <tr>" & vbCrLf

        For i = 1 To 2
            Application.DoEvents()
            pb.Value = 9 + i
            lbl.Text = pb.Value.ToString


            Array.Clear(TotalStats, 0, 400)

            If i = 1 Then
                VTeam = VisTeams
            Else
                VTeam = HomeTeams
            End If

            If i = 1 Then
                GameStatsString = GameStatsString & Th(VisTeams, 2, 0)
            Else
                GameStatsString = GameStatsString & Th(HomeTeams, 2, 0)
            End If
            GameStatsString = GameStatsString & Th("IP", 0, 0)
            GameStatsString = GameStatsString & Th("NP", 0, 0)
            GameStatsString = GameStatsString & Th("BF", 0, 0)
            GameStatsString = GameStatsString & Th("BB", 0, 0)
            GameStatsString = GameStatsString & Th("IBB", 0, 0)
            GameStatsString = GameStatsString & Th("SO", 0, 0)
            GameStatsString = GameStatsString & Th("R", 0, 0)
            GameStatsString = GameStatsString & Th("ER", 0, 0)
            GameStatsString = GameStatsString & Th("H", 0, 0)
            GameStatsString = GameStatsString & Th("HR", 0, 0)
            GameStatsString = GameStatsString & Th("PO", 0, 0)
            GameStatsString = GameStatsString & Th("A", 0, 0)
            GameStatsString = GameStatsString & Th("E", 0, 0)
            GameStatsString = GameStatsString & Th("HB", 0, 0)
            GameStatsString = GameStatsString & Th("WP", 0, 0)
            GameStatsString = GameStatsString & Th("ERA", 0, 0)
            ' Each nonzero entry in StartLineup(i, 1..25) gets its own pitching row. Empty entries
            ' add only zeros to the totals, because Stats has just been cleared.
            For j = 1 To 25
                Array.Clear(Stats, 0, 400)
                P = 0
                li = 0
                li = StartLineup(i, j)
                If li = 0 Then
                Else
                    For P = 1 To S
                        If Not VTeam = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & P & "]/POSSESSION").InnerText.Trim Then
                            ' Pitching events are taken only from plays where this pitcher was on
                            ' the mound while his team was fielding.
                            If (Not li = 0) And li = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & P & "]/PITCHER").InnerText.Trim) Then
                                Extractor("P", Team, li, 0, ID0(P), Stats)
                                Extractor("P", Team, li, 0, ID1(P), Stats)
                                Extractor("P", Team, li, 0, ID2(P), Stats)
                                Extractor("P", Team, li, 0, ID3(P), Stats)
                            Else
                            End If
                            ' A run is charged to li whenever he is named in a PITCHERSCORERS
                            ' field, even on plays after he left. It counts in Stats(62), and also
                            ' in Stats(63) when the matching ERRORSCORERS field is 0. Example: two
                            ' such scorers, one with a nonzero error field, give 62 = 2 and 63 =
                            ' 1.
                            If Not (li = 0) Then
                                If li = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & P & "]/PITCHERSCORERS0").InnerText.Trim) Then
                                    Stats(62) = Stats(62) + 1
                                    If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & P & "]/ERRORSCORERS0").InnerText.Trim) = 0 Then
                                        Stats(63) = Stats(63) + 1
                                    End If
                                Else
                                End If
                                If li = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & P & "]/PITCHERSCORERS1").InnerText.Trim) Then
                                    Stats(62) = Stats(62) + 1
                                    If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & P & "]/ERRORSCORERS1").InnerText.Trim) = 0 Then
                                        Stats(63) = Stats(63) + 1
                                    End If
                                End If
                                If li = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & P & "]/PITCHERSCORERS2").InnerText.Trim) Then
                                    Stats(62) = Stats(62) + 1
                                    If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & P & "]/ERRORSCORERS2").InnerText.Trim) = 0 Then
                                        Stats(63) = Stats(63) + 1
                                    End If
                                End If
                                If li = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & P & "]/PITCHERSCORERS3").InnerText.Trim) Then
                                    Stats(62) = Stats(62) + 1
                                    If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & P & "]/ERRORSCORERS3").InnerText.Trim) = 0 Then
                                        Stats(63) = Stats(63) + 1
                                    End If
                                End If
                            End If
                        End If
                    Next

                    ' Stats(0) from the pitching pass is kept in Stats(70), because indexes 0 to
                    ' 10 are zeroed before the fielding pass below.
                    Stats(70) = Stats(0)
                    For P = 0 To 10
                        Stats(P) = 0

                    Next
                    For P = 1 To S
                        DefPos = 0
                        If Not VTeam = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & P & "]/POSSESSION").InnerText.Trim Then
                            ' Only plays where this pitcher is in DEFENSE1 give fielding events
                            ' here, so any play he made at another position is not counted in this
                            ' row.
                            If li = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & P & "]/DEFENSE1").InnerText.Trim) Then
                                Stats(51) = 1
                                DefPos = 1
                            Else
                            End If
                            If Not DefPos = 0 Then
                                Extractor("D", "", li, DefPos, ID0(P), Stats)
                                Extractor("D", "", li, DefPos, ID1(P), Stats)
                                Extractor("D", "", li, DefPos, ID2(P), Stats)
                                Extractor("D", "", li, DefPos, ID3(P), Stats)
                            Else
                            End If
                        Else
                        End If
                    Next
                End If
                ' Adding every pitcher's Stats into TotalStats builds the team line that follows
                ' his rows.
                For P = 0 To 400
                    TotalStats(P) = TotalStats(P) + Stats(P)
                Next
                If li = 0 Then
                Else
                    GameStatsString = GameStatsString & "<tr>" & vbCrLf
                    GameStatsString = GameStatsString & XLSPitcherStatsConstructor(CShort(i), CShort(li), Win, LastPlay, Lose, Stats)
                    GameStatsString = GameStatsString & "</tr>" & vbCrLf
                End If
            Next
            GameStatsString = GameStatsString & "<tr>" & vbCrLf
            ' Passing 0 as the player tells the row builder that this is the team total row.
            GameStatsString = GameStatsString & XLSPitcherStatsConstructor(CShort(i), 0, Win, LastPlay, Lose, TotalStats)
            GameStatsString = GameStatsString & "</tr>" & vbCrLf
        Next

        GameStatsString = GameStatsString & "</table>" & vbCrLf
        ' Resets the progress display so that it does not stay full after the report is built.
        pb.Value = 0
        lbl.Text = ""

        ' Wraps the finished body in the head built earlier and the closing tags to make the
        ' complete HTML page.
        GameStatsString = TitleHeader & vbCrLf & GameStatsString & vbCrLf & current_New_Stats_String & vbCrLf


        Return GameStatsString
    End Function
End Module
