' Turns one saved game's play-by-play XML into per-player counters. Both routines load the file
' into the shared xmlStats document and refuse it unless its league name matches the one in xmlBB.
' They then copy the four FIELDING strings of each PLAYDATA entry into parallel arrays, and pass
' each string, with that play's batter or pitcher number, to Extractor2, which writes into a
' player-by-column integer table. ExtractMostInGameStreaks tallies into a local table for one
' game, then folds chosen columns into layer 1 of pStats and a running maximum in layer 0.
' ExtractHitTime accumulates directly into the caller's PlayerStats2, so repeated calls add up
' across games.
Partial Module stuff
    ''' <summary>
    ''' pStats is indexed (player, column, layer): layer 1 receives this game's value and layer 0
    ''' keeps the best value seen over all games passed in so far, so callers must keep the same
    ''' array between calls.
    ''' </summary>
    Sub ExtractMostInGameStreaks(ByVal GameStatsFile As String, ByRef pStats As Integer(,,))
        ' Modified                 9-26-19
        ' called by      PerfectGames  
        ' calls          Extractor2
        Dim C As Short, F As Short, g As Short, i As Short, TotalLines As Short
        Dim WasInGame(PlayerLast) As Boolean
        ' Local tally rebuilt from zero on every call, so its columns describe this game alone;
        ' rows are player numbers up to PlayerLast.
        Dim x As Short, pl(PlayerLast, 400) As Integer
        g = 0
        Dim LineUp(50) As Short
        Dim Ftag0(1000) As String, Ftag1(1000) As String
        Dim Ftag2(1000) As String, Ftag3(1000) As String

        ' A missing file or a league mismatch returns before pStats is touched, leaving earlier
        ' maxima intact.
        If System.IO.File.Exists(GameStatsFile) = False Then
            MsgBox("Open a game stat file, first.") : Exit Sub
        End If
        xmlStats.Load(GameStatsFile)

        If xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE").Attributes("name").InnerText.Trim <>
        xmlStats.SelectSingleNode("/STATSDATA/LEAGUENAME").InnerText.Trim Then
            MsgBox("This game was not played with league " & xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE").Attributes("name").InnerText.Trim & " teams.")
            Exit Sub
        End If

        i = 0
        ' Reads plays 1, 2, 3… until a PLAYDATA index has no FIELDING node; SelectSingleNode then
        ' returns Nothing, InnerText throws, and the catch steps i back so TotalLines counts only
        ' fully read plays. The arrays stop at index 1000, and going past that also lands in the
        ' catch.
        Do
            Try
                i += 1
                Ftag0(i) = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i & "]/FIELDING0").InnerText.Trim
                Ftag1(i) = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i & "]/FIELDING1").InnerText.Trim
                Ftag2(i) = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i & "]/FIELDING2").InnerText.Trim
                Ftag3(i) = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i & "]/FIELDING3").InnerText.Trim
            Catch ex As Exception : i -= 1 : Exit Do
            End Try
        Loop 'until we add too many i's to fit the xml file datastructure 
        TotalLines = i

        For i = 1 To TotalLines
            Application.DoEvents()
            x = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i & "]/BATTER").InnerText.Trim)
            Extractor2("O", "", x, 0, Ftag0(i), pl)
            Extractor2("O", "", x, 0, Ftag1(i), pl)
            Extractor2("O", "", x, 0, Ftag2(i), pl)
            Extractor2("O", "", x, 0, Ftag3(i), pl)
            ' Only players flagged here are updated below; anyone who never batted keeps their
            ' pStats rows untouched.
            WasInGame(x) = True
        Next
        For C = 1 To PlayerLast
            If WasInGame(C) Then
                ' Clears columns 1 to 10 of the current-game layer; column 0 is not reset here but
                ' is still compared in the final max loop.
                For F = 1 To 10 'batting streaks, 0 previous game max to this game max
                    pStats(C, F, 1) = 0
                Next
                ' Column 1 is a fallback chain: it takes the positive sum of pl columns 11 to 19,
                ' and only if that is zero tries 23, 25, 27, 28, 29, then 33, 35, 37, 38, 39, then
                ' 47 to 49. Negative tallies are skipped.
                For F = 11 To 19 'batting streaks in this game only
                    If pl(C, F) > 0 Then pStats(C, 1, 1) += pl(C, F)
                Next
                If pStats(C, 1, 1) = 0 Then 'singles streaks
                    For F = 23 To 29 : If Not F = 24 And Not F = 26 Then If pl(C, F) > 0 Then pStats(C, 1, 1) += pl(C, F)
                    Next
                End If
                If pStats(C, 1, 1) = 0 Then 'extra bases hit streaks
                    For F = 33 To 39 : If Not F = 34 And Not F = 36 Then If pl(C, F) > 0 Then pStats(C, 1, 1) += pl(C, F)
                    Next
                End If
                If pStats(C, 1, 1) = 0 Then
                    For F = 47 To 49 : If pl(C, F) > 0 Then pStats(C, 1, 1) += pl(C, F)
                    Next
                End If

                ' Columns 2 to 10 were just zeroed, so each of these "= 0" tests always passes
                ' within this method.
                If pStats(C, 2, 1) = 0 Then 'Singles streaks including this game
                    For F = 23 To 29 : If Not F = 24 And Not F = 26 Then If pl(C, F) > 0 Then pStats(C, 2, 1) += pl(C, F)
                    Next
                End If
                If pStats(C, 3, 1) = 0 Then ''extra bases hit streaks including this game
                    For F = 33 To 39 : If Not F = 34 And Not F = 36 Then If pl(C, F) > 0 Then pStats(C, 3, 1) += pl(C, F)
                    Next
                End If
                If pStats(C, 4, 1) = 0 Then
                    For F = 47 To 49 : If pl(C, F) > 0 Then pStats(C, 4, 1) += pl(C, F)
                    Next
                End If

                If pStats(C, 5, 1) = 0 Then If pl(C, 50) >= 1 Then pStats(C, 5, 1) = pl(C, 50)
                If pStats(C, 6, 1) = 0 Then If pl(C, 44) > 0 Then pStats(C, 6, 1) = pl(C, 44)
                If pStats(C, 7, 1) = 0 Then If pl(C, 43) >= 1 Then pStats(C, 7, 1) = pl(C, 43)
                ' Column 8 is column 1 plus column 6; for example pl(C,11)=2 and pl(C,15)=1 give
                ' column 1 = 3, and pl(C,44)=2 gives column 6 = 2, so column 8 = 5. Columns 9 and
                ' 10 stay zero.
                If pStats(C, 8, 1) = 0 Then pStats(C, 8, 1) += pStats(C, 1, 1) + pStats(C, 6, 1)

                ' Raises layer 0 to this game's value where it is higher: with the example above
                ' and an earlier pStats(C,8,0)=4, it becomes 5; an earlier 6 would stay 6.
                For F = 0 To 10 : If pStats(C, F, 1) > pStats(C, F, 0) Then pStats(C, F, 0) = pStats(C, F, 1)
                Next
            End If
        Next
    End Sub

    ''' <summary>
    ''' Adds one game's counts into PlayerStats2, whose rows are player numbers and columns are stat
    ''' slots; TmGames is bumped for both teams. Games where neither team is flagged in Tm are
    ''' skipped entirely.
    ''' </summary>
    Sub ExtractHitTime(ByVal GameStatsFile As String, ByRef PlayerStats2(,) As Integer, ByVal pb As ToolStripProgressBar, ByVal lbl As ToolStripTextBox, ByVal SchedSetRange() As Integer, ByVal Tm() As Boolean, ByVal TmGames() As Integer)
        ' Modified    8-22-19
        ' Called by   InindexStats,
        ' Calls       extractor2 FindWLS identifyrun
        Dim FnameStat As String
        Dim HV As Integer, HT As Integer, Fld As Integer
        Dim G As Short, i As Short, j As Short, i2 As Integer, TotalLines As Short
        Dim WasInGame(PlayerLast) As Boolean
        j = 0
        Dim LineUp(50) As Short
        Dim Ftag0(1000) As String, Ftag1(1000) As String
        Dim Ftag2(1000) As String, Ftag3(1000) As String


        ' integers to hold Batter and Pitcher
        Dim BAT As Short, pit As Integer, w As Integer
        Dim Wpitcher As Integer, Lpitcher As Integer, Spitcher As Integer
        '
        pit = 0
        FnameStat = ""

        If System.IO.File.Exists(GameStatsFile) = False Then
            MsgBox("Open a game stat file, first.") : Exit Sub
        End If
        xmlStats.Load(GameStatsFile)

        ' If either team node is missing, the error is shown and HV or HT stays 0, so the Tm check
        ' below looks at index 0.
        Try
            HV = Val(xmlStats.SelectSingleNode("/STATSDATA/VISITTEAM").InnerText.Trim)
            HT = Val(xmlStats.SelectSingleNode("/STATSDATA/HOMETEAM").InnerText.Trim)
        Catch ex As Exception : MsgBox(ex.ToString) : End Try

        If Tm(HV) = False And Tm(HT) = False Then Exit Sub

        If xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE").Attributes("name").InnerText.Trim <>
        xmlStats.SelectSingleNode("/STATSDATA/LEAGUENAME").InnerText.Trim Then
            MsgBox("This game was not played with league " & xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE").Attributes("name").InnerText.Trim & " teams.")
            Exit Sub
        End If
        ' Counted only after both the team filter and the league check pass, so TmGames matches
        ' the games actually tallied.
        TmGames(HV) += 1
        TmGames(HT) += 1

        i = 0
        ' Stores the path in the module-level StatsFile before FindWLS runs.
        StatsFile = GameStatsFile
        Do
            Try
                i += 1
                Ftag0(i) = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i & "]/FIELDING0").InnerText.Trim
                Ftag1(i) = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i & "]/FIELDING1").InnerText.Trim
                Ftag2(i) = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i & "]/FIELDING2").InnerText.Trim
                Ftag3(i) = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i & "]/FIELDING3").InnerText.Trim
            Catch ex As Exception : i -= 1 : Exit Do
            End Try
        Loop 'until we add too many i's to fit the xml file datastructure 
        TotalLines = i

        ' The values left in w, i2 and Fld after this call are used directly as player rows; only
        ' Fld is guarded against 0.
        FindWLS(pb, lbl, w, i2, Fld, TotalLines, Ftag0, Ftag1, Ftag2, Ftag3) ' stuff.vb
        PlayerStats2(w, 81) += 1 ' pitchers list

        PlayerStats2(i2, 82) += 1
        If Fld <> 0 Then PlayerStats2(Fld, 83) += 1 'saver

        'Starting pitchers' games started
        pit = Val(xmlStats.SelectSingleNode("/STATSDATA/TEAMDATA[1]/STARTINGLINEUPNUMBER[10]").InnerText.Trim)
        PlayerStats2(pit, 72) += 1 'starting pitchers' games started

        pit = Val(xmlStats.SelectSingleNode("/STATSDATA/TEAMDATA[2]/STARTINGLINEUPNUMBER[10]").InnerText.Trim)
        PlayerStats2(pit, 72) += 1

        For i = 1 To TotalLines
            Application.DoEvents()
            BAT = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i & "]/BATTER").InnerText.Trim)
            ' Each play's four FIELDING strings go to Extractor2 three times: modes O and S
            ' against the batter, and mode P against the pitcher further down.
            Extractor2("O", "", BAT, 0, Ftag0(i), PlayerStats2)
            Extractor2("O", "", BAT, 0, Ftag1(i), PlayerStats2)
            Extractor2("O", "", BAT, 0, Ftag2(i), PlayerStats2)
            Extractor2("O", "", BAT, 0, Ftag3(i), PlayerStats2)

            Extractor2("S", "", BAT, 0, Ftag0(i), PlayerStats2)
            Extractor2("S", "", BAT, 0, Ftag1(i), PlayerStats2)
            Extractor2("S", "", BAT, 0, Ftag2(i), PlayerStats2)
            Extractor2("S", "", BAT, 0, Ftag3(i), PlayerStats2)

            'scoring help
            If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i & "]/SCORERS0").InnerText.Trim) <> 0.0 Then PlayerStats2(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i & "]/SCORERS0").InnerText.Trim), 31) += 1
            If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i & "]/SCORERS1").InnerText.Trim) <> 0.0 Then PlayerStats2(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i & "]/SCORERS1").InnerText.Trim), 31) += 1
            If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i & "]/SCORERS2").InnerText.Trim) <> 0.0 Then PlayerStats2(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i & "]/SCORERS2").InnerText.Trim), 31) += 1
            If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i & "]/SCORERS3").InnerText.Trim) <> 0.0 Then PlayerStats2(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i & "]/SCORERS3").InnerText.Trim), 31) += 1

            'batter 
            WasInGame(BAT) = True

            pit = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i & "]/PITCHER").InnerText.Trim)
            Extractor2("P", "", pit, 0, Ftag0(i), PlayerStats2)
            Extractor2("P", "", pit, 0, Ftag1(i), PlayerStats2)
            Extractor2("P", "", pit, 0, Ftag2(i), PlayerStats2)
            Extractor2("P", "", pit, 0, Ftag3(i), PlayerStats2)

            ' Column 62 counts each run charged through a PITCHERSCORERS slot, and column 63
            ' counts only those whose matching ERRORSCORERS slot is zero or blank.
            If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i & "]/PITCHERSCORERS0").InnerText.Trim) <> 0.0 Then
                PlayerStats2(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i & "]/PITCHERSCORERS0").InnerText.Trim), 62) += 1
                If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i & "]/ERRORSCORERS0").InnerText.Trim) = 0.0 Then PlayerStats2(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i & "]/PITCHERSCORERS0").InnerText.Trim), 63) += 1
            End If
            If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i & "]/PITCHERSCORERS1").InnerText.Trim) <> 0.0 Then
                PlayerStats2(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i & "]/PITCHERSCORERS1").InnerText.Trim), 62) += 1
                If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i & "]/ERRORSCORERS1").InnerText.Trim) = 0.0 Then PlayerStats2(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i & "]/PITCHERSCORERS1").InnerText.Trim), 63) += 1
            End If
            If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i & "]/PITCHERSCORERS2").InnerText.Trim) <> 0.0 Then
                PlayerStats2(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i & "]/PITCHERSCORERS2").InnerText.Trim), 62) += 1
                If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i & "]/ERRORSCORERS2").InnerText.Trim) = 0.0 Then PlayerStats2(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i & "]/PITCHERSCORERS2").InnerText.Trim), 63) += 1
            End If
            If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i & "]/PITCHERSCORERS3").InnerText.Trim) <> 0.0 Then
                PlayerStats2(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i & "]/PITCHERSCORERS3").InnerText.Trim), 62) += 1
                If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i & "]/ERRORSCORERS3").InnerText.Trim) = 0.0 Then PlayerStats2(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i & "]/PITCHERSCORERS3").InnerText.Trim), 63) += 1
            End If

            ' Overwrites rather than adds: column 70 mirrors whatever column 0 holds for the
            ' current pitcher after this play's P extraction.
            PlayerStats2(pit, 70) = PlayerStats2(pit, 0) 'pitcher outs
            WasInGame(pit) = True
        Next

        For G = 1 To 9
            PlayerStats2(Val(xmlStats.SelectSingleNode("/STATSDATA/TEAMDATA[1]/STARTINGLINEUPNUMBER[" & G & "]").InnerText.Trim), 72) += 1
            PlayerStats2(Val(xmlStats.SelectSingleNode("/STATSDATA/TEAMDATA[2]/STARTINGLINEUPNUMBER[" & G & "]").InnerText.Trim), 72) += 1
        Next
        ' The WasInGame flags let a player who batted or pitched many times still gain only one in
        ' column 71 for this game.
        For G = 1 To PlayerLast
            If WasInGame(G) Then PlayerStats2(G, 71) += 1 'pctg
        Next
        PlayerStats2 = PlayerStats2
    End Sub

End Module
