' Compiles one finished game from the play-by-play stats document (xmlStats) into the league
' document (xmlBB). It updates per-player and per-team stat records, appearance counts, streak
' attributes, the credits in slot 81 and slot 83 to one chosen winning pitcher and one save
' pitcher, pitcher fatigue and injury status, and last-played and last-compiled days. Compile runs
' a fixed sequence of passes over the PLAYDATA nodes and reports steps 1 to 14 on the progress bar
' and label. Later passes rely on arrays filled by earlier ones: BattingSlot, PitcherList,
' PitcherOuts, the PitcherEntry tables, WinTeam/LoseTeam and DecidingRun. Records are updated by a
' GetStat call, additions to the arrays and a PutStat call. After SaveBBFile writes the league
' document, the stats file is renamed to the .XGC extension, which the opening check uses to
' refuse a second compile.
Imports System.Xml

Partial Module stuff

    ''' <summary>
    ''' Reads the stats file named by the module-level StatsFile through xmlStats and updates xmlBB
    ''' in place. pb and lbl receive the step number, and lbl also receives any injury notices and a
    ''' final status line. GameDayRecord is used only when GAMEDATE has no readable num attribute.
    ''' FromGame decides what happens to StatsFile after a successful rename: it either keeps the
    ''' new path or is set to an empty string.
    ''' </summary>
    Public Sub Compile(pb As ToolStripProgressBar, lbl As ToolStripTextBox, FromGame As Boolean, GameDayRecord As Short)
        Dim NewFileName As String = ""
        Dim HandCode As String
        Dim PlayerCounts(2) As Short
        Dim FatigueVal As Short = 0
        ' Per-play copies of the four FIELDING texts, indexed by play number from 1, so slot 0
        ' stays unused. A game can hold up to 1000 plays before these indexes fall out of range.
        ' Every Extractor call below takes its input from these caches rather than from the XML.
        Dim ListOfTotal(1000) As String
        Dim SF(1000) As String
        Dim SB(1000) As String
        Dim CS(1000) As String
        Dim GameDay As Short = 0
        Dim MatchupInitials As String = ""
        ' Flags indexed by player number. PlayerInGame is 1 for anyone who appeared anywhere in
        ' the game, and PlayerStarted is 1 for anyone in a starting lineup. Both are added
        ' directly into stat slots 71 and 72, so they must stay 0 or 1.
        Dim PlayerInGame(PlayerLast) As Short
        Dim PlayerStarted(PlayerLast) As Short
        ' StatVal holds one player's figures for this game. TeamStatVal and YearStatVal are the
        ' arrays passed to GetStat and PutStat for a player, and TeamStats and TeamYearStats are
        ' the ones passed for a team. Each is declared (400) and so has 401 slots, which is why
        ' every Array.Clear and summing loop covers 0 to 400.
        Dim StatVal(400) As Integer
        Dim WinPitcherCount As Short
        Dim LeadRuns As Short = 0
        Dim LeadTeam As Short = 0
        Dim HomeTeam As Short
        Dim HomeInitials As String = ""
        Dim HomeName As String = ""
        Dim i, Inning, j, k As Short
        Dim Errors As Short = 0
        Dim NumOfPlays As Short
        Dim ReplacedPitcher As Short = 0
        Dim LeadInning As Short = 0
        ' BattingSlot(team, order position, n). Entry n = 1 holds the starter. Later n values hold
        ' each different batter seen in that order position, in order of first appearance, up to
        ' 10.
        Dim BattingSlot(2, 9, 10) As Short
        Dim RunCount As Short
        Dim CareerErrors As Short
        Dim LoseTeam As Short
        Dim Slot As Short
        Dim Found As Boolean = False
        Dim xmlNode As XmlElement
        Dim PrevLead As Short = 0
        Dim PossTeam As String = ""
        Dim SavePitcher As Short = 0
        Dim WinningPitcher As Short = 0
        Dim SaveSituation As Boolean = False
        ' Per-team pitcher tables indexed by entry order, 1 to 20. They hold who pitched, the
        ' value stored as that pitcher's outs, the runner count worked out on entry, and the
        ' team's run margin on entry.
        Dim PitcherOuts(2, 20) As Short
        Dim PitcherEntryRunners(2, 20) As Short
        Dim PitcherEntryLead(2, 20) As Short
        Dim PitcherList(2, 20) As Short
        Dim PlayerNum As Short
        Dim Position As Short
        Dim GamePlayerIndex As Short
        ' Runs(0) counts visitor runs and Runs(1) counts home runs. Both are reset and recounted
        ' in steps 5 and 7, and the final values from step 7 decide the winner.
        Dim Runs(1) As Short
        Dim TeamStatVal(400) As Integer
        Dim YearStatVal(400) As Integer
        ' Lead is home runs minus visitor runs after each scoring runner, so a negative value
        ' means the visitor leads.
        Dim Lead As Short = 0
        Dim ScoringTeam As Short = 0
        Dim DecidingPlay As Short
        Dim Possession(50) As Short
        Dim GameTotals(400) As Integer
        Dim DestInitials As String = ""
        Dim TeamStats(400) As Integer
        Dim TeamYearStats(400) As Integer
        Dim CurrentTeam As Short = 0
        Dim Streak As String = ""
        Dim VisitTeam As Short
        Dim VisitInitials As String = ""
        Dim VisitName As String = ""
        Dim Finished As Boolean = False
        Dim Hold(2) As Short
        ' DecidingRun is the run total the final leader had when it went ahead, set when step 7
        ' finishes. RunCount is compared against it in step 8 to find the play and pitcher tied to
        ' that run.
        Dim DecidingRun As Short
        Dim WinTeam As Short
        Dim OutsTotal As Short
        Dim PitcherCount As Short
        Dim WinPitcherNum As Short

        ' There is nothing to compile without a stats file path.
        If StatsFile = "" Then Exit Sub

        ' A .XGC extension marks a file that was already compiled, because the final step renames
        ' the compiled file to that extension.
        If InStr(StatsFile, ".XGC") <> 0 Then
            MsgBox("This stats file was already compiled.")
            Exit Sub
        End If
        ' Team numbers from the stats file are used as 1-based XPath positions of TEAMDATA in the
        ' league document, so they must match the league's team order. MatchupInitials ends up as
        ' the visitor initials followed by the home initials.
        VisitTeam = Val(xmlStats.SelectSingleNode("/STATSDATA/VISITTEAM").InnerText.Trim)
        MatchupInitials = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & VisitTeam & "]/TEAMINITIALS").InnerText.Trim
        VisitInitials = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & VisitTeam & "]/TEAMINITIALS").InnerText.Trim
        VisitName = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & VisitTeam & "]/TEAMNAME").InnerText.Trim
        HomeTeam = Val(xmlStats.SelectSingleNode("/STATSDATA/HOMETEAM").InnerText.Trim)
        MatchupInitials = MatchupInitials & xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & HomeTeam & "]/TEAMINITIALS").InnerText.Trim
        HomeInitials = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & HomeTeam & "]/TEAMINITIALS").InnerText.Trim
        HomeName = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & HomeTeam & "]/TEAMNAME").InnerText.Trim
        ' Dressed is module-level state and is set from this game's options.
        Dressed = Val(xmlStats.SelectSingleNode("/STATSDATA/GAMEOPTIONS/DRESSED").InnerText.Trim)
        xmlNode = xmlStats.SelectSingleNode("/STATSDATA/GAMEDATE")
        ' When GAMEDATE has no num attribute, Attributes returns Nothing and the read throws. The
        ' caller's GameDayRecord is then used instead, and UpdateGameFile is called with it.
        Try
            GameDay = Val(xmlStats.SelectSingleNode("/STATSDATA/GAMEDATE").Attributes("num").InnerText.Trim)
        Catch ex As Exception
            GameDay = GameDayRecord
            UpdateGameFile(GameDay)
        End Try
        ' The progress bar counts the 14 steps of this method, and lbl echoes the current step
        ' number.
        pb.Maximum = 14
        pb.Value = 1
        lbl.Text = pb.Value.ToString
        k = 0

        ' Step 1 walks the PLAYDATA nodes from position 1 until FIELDING0 is missing, caching the
        ' four fielding strings for each play. The loop always runs one past the last play, so k
        ' is decremented before leaving and NumOfPlays ends as the number of plays found. A game
        ' with no PLAYDATA gives 0, and every later play loop then runs zero times.
        Do
            ' Keeps the form responsive during the long series of XPath lookups.
            Application.DoEvents()
            k = k + 1
            xmlNode = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & k & "]/FIELDING0")
            If xmlNode IsNot Nothing Then
                ListOfTotal(k) = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & k & "]/FIELDING0").InnerText.Trim
                SF(k) = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & k & "]/FIELDING1").InnerText.Trim
                SB(k) = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & k & "]/FIELDING2").InnerText.Trim
                CS(k) = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & k & "]/FIELDING3").InnerText.Trim
                If VisitName = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & k & "]/POSSESSION").InnerText.Trim And HomeTeam = LoseTeam Then
                    If DecidingPlay = 0 Then
                        For i = 0 To 3
                            If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & k & "]/SCORERS" & i).InnerText.Trim) <> 0 Then
                                RunCount = RunCount + 1
                                If RunCount = DecidingRun Then DecidingPlay = k
                            End If
                        Next
                    End If
                ElseIf HomeName = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & k & "]/POSSESSION").InnerText.Trim And VisitTeam = LoseTeam Then
                    If DecidingPlay = 0 Then
                        For i = 0 To 3
                            If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & k & "]/SCORERS" & i).InnerText.Trim) <> 0 Then
                                RunCount = RunCount + 1
                                If RunCount = DecidingRun Then DecidingPlay = k
                            End If
                        Next
                    End If
                End If
            Else
                k = k - 1
                Exit Do
            End If
        Loop
        NumOfPlays = k

        RunCount = 0

        ' Step 2 counts the PLAYERS entries for each team in the stats file into PlayerCounts(1)
        ' and PlayerCounts(2), stopping at the first missing position.
        pb.Value = 2
        For i = 1 To 2
            k = 0
            Do
                k = k + 1
                xmlNode = xmlStats.SelectSingleNode("/STATSDATA/TEAMDATA[" & i & "]/PLAYERS[" & k & "]")
                If xmlNode IsNot Nothing Then
                    PlayerNum = Val(xmlStats.SelectSingleNode("/STATSDATA/TEAMDATA[" & i & "]/PLAYERS[" & k & "]").InnerText.Trim)
                Else
                    k = k - 1
                    PlayerCounts(i) = k
                    Exit Do
                End If
            Loop
        Next
        pb.Value = 3
        lbl.Text = pb.Value.ToString
        ' Step 3. STARTINGLINEUPNUMBER holds ten entries per team: nine batters plus the starting
        ' pitcher in entry 10. Each one is marked as both started and in the game. A player number
        ' above PlayerLast would fall outside these arrays.
        For i = 1 To 2
            For j = 1 To 10
                PlayerStarted(Val(xmlStats.SelectSingleNode("/STATSDATA/TEAMDATA[" & i & "]/STARTINGLINEUPNUMBER[" & j & "]").InnerText.Trim)) = 1
                PlayerInGame(Val(xmlStats.SelectSingleNode("/STATSDATA/TEAMDATA[" & i & "]/STARTINGLINEUPNUMBER[" & j & "]").InnerText.Trim)) = 1
            Next
        Next
        ' Anyone named as batter, as pitcher or in either nine-man lineup on any play is marked as
        ' having appeared. This covers substitutes and relievers who are not in the starting
        ' lists.
        For i = 1 To NumOfPlays
            Application.DoEvents()
            PlayerInGame(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i & "]/BATTER").InnerText.Trim)) = 1
            PlayerInGame(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i & "]/PITCHER").InnerText.Trim)) = 1
            For j = 1 To 9
                PlayerInGame(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i & "]/VLINEUP[" & j & "]").InnerText.Trim)) = 1
                PlayerInGame(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i & "]/HLINEUP[" & j & "]").InnerText.Trim)) = 1
            Next
        Next

        ' Credits appearances to each flagged player found on the team's roster by FindPlayer100,
        ' where 0 means not found. Both passes read the same flags, so a player is credited only
        ' under the team whose roster holds them. Slot 71 gains the appearance flag and slot 72
        ' the start flag in both record arrays. The roster node's lastplayed attribute is set to
        ' this game day.
        For i = 1 To 2
            For k = 1 To PlayerLast
                PlayerNum = 0
                If PlayerInGame(k) = 1 Then
                    If i = 1 Then
                        PlayerNum = FindPlayer100(VisitTeam, k)
                        If PlayerNum <> 0 Then
                            GetStat(False, k, TeamStatVal, YearStatVal, VisitInitials)
                            TeamStatVal(71) = TeamStatVal(71) + PlayerInGame(k)
                            TeamStatVal(72) = TeamStatVal(72) + PlayerStarted(k)
                            YearStatVal(71) = YearStatVal(71) + PlayerInGame(k)
                            YearStatVal(72) = YearStatVal(72) + PlayerStarted(k)
                            PutStat(False, k, TeamStatVal, YearStatVal, VisitInitials)
                            ' FindPlayer100 returns a roster position here, and it is used
                            ' directly as the PLAYER index.
                            xmlNode = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & VisitTeam & "]/PLAYERS/PLAYER[" & PlayerNum & "]")
                            xmlNode.SetAttribute("lastplayed", GameDay.ToString)
                        End If
                    Else
                        PlayerNum = FindPlayer100(HomeTeam, k)
                        If PlayerNum <> 0 Then
                            GetStat(False, k, TeamStatVal, YearStatVal, HomeInitials)
                            TeamStatVal(71) = TeamStatVal(71) + PlayerInGame(k)
                            TeamStatVal(72) = TeamStatVal(72) + PlayerStarted(k)
                            YearStatVal(71) = YearStatVal(71) + PlayerInGame(k)
                            YearStatVal(72) = YearStatVal(72) + PlayerStarted(k)
                            PutStat(False, k, TeamStatVal, YearStatVal, HomeInitials)
                            xmlNode = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & HomeTeam & "]/PLAYERS/PLAYER[" & PlayerNum & "]")
                            xmlNode.SetAttribute("lastplayed", GameDay.ToString)
                        End If
                    End If
                End If
            Next
        Next

        ' Step 4 builds BattingSlot. Entry 1 of each order position is the starter. Then each play
        ' where that team batted and BATTERV (visitor) or BATTERH (home) equals the position adds
        ' its BATTER to the first empty entry, unless that batter is already listed. Example: the
        ' third spot starts 12 and 27 later bats there, giving BattingSlot(i,3,1)=12 and
        ' BattingSlot(i,3,2)=27. An eleventh different batter finds no empty entry and is not
        ' recorded.
        pb.Value = 4
        lbl.Text = pb.Value.ToString
        For i = 1 To 2
            For j = 1 To 9
                BattingSlot(i, j, 1) = Val(xmlStats.SelectSingleNode("/STATSDATA/TEAMDATA[" & i & "]/STARTINGLINEUPNUMBER[" & j & "]").InnerText.Trim)
            Next
            ' The tenth lineup entry becomes the team's first pitcher, and step 5 can overwrite
            ' it.
            PitcherList(i, 1) = Val(xmlStats.SelectSingleNode("/STATSDATA/TEAMDATA[" & i & "]/STARTINGLINEUPNUMBER[10]").InnerText.Trim)
            For j = 1 To 9
                For k = 1 To NumOfPlays
                    Application.DoEvents()
                    If i = 1 Then
                        If j = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & k & "]/BATTERV").InnerText.Trim) And xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & k & "]/POSSESSION").InnerText.Trim = xmlStats.SelectSingleNode("/STATSDATA/VISITTEAMS").InnerText.Trim Then
                            PlayerNum = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & k & "]/BATTER").InnerText.Trim)
                            Found = False
                            ' The duplicate check runs first, so a batter who comes to the plate
                            ' again is listed only once.
                            For Slot = 1 To 10
                                If BattingSlot(i, j, Slot) = PlayerNum Then
                                    Found = True
                                    Exit For
                                End If
                            Next Slot
                            If Found = False Then
                                For Slot = 1 To 10
                                    If BattingSlot(i, j, Slot) = 0 Then
                                        BattingSlot(i, j, Slot) = PlayerNum
                                        Exit For
                                    End If
                                Next Slot
                            End If
                        End If
                    ElseIf j = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & k & "]/BATTERH").InnerText.Trim) And xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & k & "]/POSSESSION").InnerText.Trim = xmlStats.SelectSingleNode("/STATSDATA/HOMETEAMS").InnerText.Trim Then
                        PlayerNum = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & k & "]/BATTER").InnerText.Trim)
                        Found = False
                        For Slot = 1 To 10
                            If BattingSlot(i, j, Slot) = PlayerNum Then
                                Found = True
                                Exit For
                            End If
                        Next Slot
                        If Found = False Then
                            For Slot = 1 To 10
                                If BattingSlot(i, j, Slot) = 0 Then
                                    BattingSlot(i, j, Slot) = PlayerNum
                                    Exit For
                                End If
                            Next Slot
                        End If
                    End If
                Next
            Next
        Next

        ' Step 5 builds each team's pitcher list. A team pitches on plays whose POSSESSION differs
        ' from its own PossTeam text. A new entry starts whenever PITCHER is nonzero and differs
        ' from the last pitcher recorded. Runs are tallied before this check, so a pitcher's entry
        ' lead already includes runs scored on the play where he is first seen.
        pb.Value = 5
        lbl.Text = pb.Value.ToString
        For i = 1 To 2
            PlayerNum = 0
            Runs(0) = 0
            Runs(1) = 0
            PitcherCount = 0
            If i = 1 Then
                PossTeam = xmlStats.SelectSingleNode("/STATSDATA/VISITTEAMS").InnerText.Trim
            Else
                PossTeam = xmlStats.SelectSingleNode("/STATSDATA/HOMETEAMS").InnerText.Trim
            End If

            For k = 1 To NumOfPlays
                Application.DoEvents()
                ' Each nonzero SCORERS0..3 adds one run to the side whose name matches POSSESSION.
                ' Any other POSSESSION text counts toward Runs(1).
                For j = 3 To 0 Step -1
                    If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & k & "]/SCORERS" & j).InnerText.Trim) <> 0 Then
                        If VisitName = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & k & "]/POSSESSION").InnerText.Trim Then
                            Runs(0) = Runs(0) + 1
                            ScoringTeam = VisitTeam
                        Else
                            Runs(1) = Runs(1) + 1
                            ScoringTeam = HomeTeam
                        End If
                    End If
                Next j
                If PossTeam <> xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & k & "]/POSSESSION").InnerText.Trim And PlayerNum <> Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & k & "]/PITCHER").InnerText.Trim) And Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & k & "]/PITCHER").InnerText.Trim) <> 0 Then
                    PitcherCount = PitcherCount + 1
                    PlayerNum = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & k & "]/PITCHER").InnerText.Trim)
                    PitcherList(i, PitcherCount) = PlayerNum
                    ' The entry runner count starts at 2 and adds 1 for each occupied base at the
                    ' start of the play. A pitcher entering with runners on first and third gets 2
                    ' + 1 + 1 = 4. Step 11 subtracts this count from the entry lead.
                    PitcherEntryRunners(i, PitcherCount) = PitcherEntryRunners(i, PitcherCount) + 2
                    If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & k & "]/BEGINRUNNERS1").InnerText.Trim) <> 0 Then
                        PitcherEntryRunners(i, PitcherCount) = PitcherEntryRunners(i, PitcherCount) + 1
                    End If
                    If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & k & "]/BEGINRUNNERS2").InnerText.Trim) <> 0 Then
                        PitcherEntryRunners(i, PitcherCount) = PitcherEntryRunners(i, PitcherCount) + 1
                    End If
                    If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & k & "]/BEGINRUNNERS3").InnerText.Trim) <> 0 Then
                        PitcherEntryRunners(i, PitcherCount) = PitcherEntryRunners(i, PitcherCount) + 1
                    End If
                    ' The margin is taken from the pitching team's side. With the home team up
                    ' 5-3, a home pitcher gets 5 - 3 = +2 and a visiting pitcher gets 3 - 5 = -2.
                    If i = 1 Then
                        PitcherEntryLead(i, PitcherCount) = Runs(0) - Runs(1)
                    Else
                        PitcherEntryLead(i, PitcherCount) = Runs(1) - Runs(0)
                    End If
                End If
            Next k
        Next i

        ' Step 6 covers batting and non-pitcher fielding. For each team, every batter in
        ' BattingSlot gets a fresh StatVal built from all plays. That StatVal is added into the
        ' player's stored records and into GameTotals, and GameTotals is finally added into the
        ' team record.
        pb.Value = 6
        lbl.Text = pb.Value.ToString
        For i = 1 To 2
            Array.Clear(GameTotals, 0, 401)
            If i = 1 Then
                GetStat(True, VisitTeam, TeamStats, TeamYearStats, "")
                DestInitials = VisitInitials
                PossTeam = xmlStats.SelectSingleNode("/STATSDATA/VISITTEAMS").InnerText.Trim
            Else
                GetStat(True, HomeTeam, TeamStats, TeamYearStats, "")
                DestInitials = HomeInitials
                PossTeam = xmlStats.SelectSingleNode("/STATSDATA/HOMETEAMS").InnerText.Trim
            End If
            'go through each starting lineup batting position
            For j = 1 To 9
                For Slot = 1 To 10
                    ' StatVal is cleared for each batter, so no values carry over from the
                    ' previous batter.
                    Array.Clear(StatVal, 0, 401)
                    k = 0

                    PlayerNum = 0

                    PlayerNum = BattingSlot(i, j, Slot)
                    If PlayerNum <> 0 Then PitcherCount = PitcherCount + 1
                    Found = False
                    If PlayerNum <> 0 Then
                        For k = 1 To NumOfPlays
                            Application.DoEvents()
                            ' A play counts as this batter's plate appearance only when the team
                            ' was batting, the order position matches and BATTER equals the
                            ' player. And binds tighter than Or, so the parenthesised test reads
                            ' as (visitor and BATTERV match) or (home and BATTERH match).
                            If (i = 1 And Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & k & "]/BATTERV").InnerText.Trim) = j Or i = 2 And Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & k & "]/BATTERH").InnerText.Trim) = j) And PossTeam = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & k & "]/POSSESSION").InnerText.Trim Then
                                If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & k & "]/BATTER").InnerText.Trim) = PlayerNum Then
                                    HandCode = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & k & "]/THROWS").InnerText.Trim
                                    Found = True
                                    Extractor("O", HandCode, PlayerNum, 0, ListOfTotal(k), StatVal)
                                    Extractor("O", HandCode, PlayerNum, 0, SF(k), StatVal)
                                    Extractor("O", HandCode, PlayerNum, 0, SB(k), StatVal)
                                    Extractor("O", HandCode, PlayerNum, 0, CS(k), StatVal)
                                End If
                            End If
                            ' StatVal(31) gains one for each play where the player appears in any
                            ' of SCORERS0..3. The Or limits this to at most one per play.
                            If PlayerNum = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & k & "]/SCORERS0").InnerText.Trim) Or PlayerNum = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & k & "]/SCORERS1").InnerText.Trim) Or PlayerNum = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & k & "]/SCORERS2").InnerText.Trim) Or PlayerNum = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & k & "]/SCORERS3").InnerText.Trim) Then
                                StatVal(31) = StatVal(31) + 1
                            End If
                            ' The S extraction runs on every play, not only on the player's own
                            ' plate appearances. Every play's strings therefore reach Extractor
                            ' along with this player's number.
                            Extractor("S", "", PlayerNum, 0, ListOfTotal(k), StatVal)
                            Extractor("S", "", PlayerNum, 0, SF(k), StatVal)
                            Extractor("S", "", PlayerNum, 0, SB(k), StatVal)
                            Extractor("S", "", PlayerNum, 0, CS(k), StatVal)
                        Next
                        ' Fielding pass over the plays where the other team batted. Each DEFENSE
                        ' column equal to the player sets its flag in StatVal(52..59) and sets
                        ' Position. If several columns match, the last one wins. Only positions
                        ' above 1 are extracted here, and the DEFENSE1 column is handled in step
                        ' 8.
                        For k = 1 To NumOfPlays
                            Position = 0
                            If PossTeam <> xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & k & "]/POSSESSION").InnerText.Trim Then
                                If PlayerNum = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & k & "]/DEFENSE1").InnerText.Trim) Then
                                    Position = 1
                                End If
                                If PlayerNum = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & k & "]/DEFENSE2").InnerText.Trim) Then
                                    StatVal(52) = 1
                                    Position = 2
                                End If
                                If PlayerNum = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & k & "]/DEFENSE3").InnerText.Trim) Then
                                    StatVal(53) = 1
                                    Position = 3
                                End If
                                If PlayerNum = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & k & "]/DEFENSE4").InnerText.Trim) Then
                                    StatVal(54) = 1
                                    Position = 4
                                End If
                                If PlayerNum = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & k & "]/DEFENSE5").InnerText.Trim) Then
                                    StatVal(55) = 1
                                    Position = 5
                                End If
                                If PlayerNum = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & k & "]/DEFENSE6").InnerText.Trim) Then
                                    StatVal(56) = 1
                                    Position = 6
                                End If
                                If PlayerNum = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & k & "]/DEFENSE7").InnerText.Trim) Then
                                    StatVal(57) = 1
                                    Position = 7
                                End If
                                If PlayerNum = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & k & "]/DEFENSE8").InnerText.Trim) Then
                                    StatVal(58) = 1
                                    Position = 8
                                End If
                                If PlayerNum = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & k & "]/DEFENSE9").InnerText.Trim) Then
                                    StatVal(59) = 1
                                    Position = 9
                                End If
                                If Position > 1 Then
                                    Extractor("D", "", PlayerNum, Position, ListOfTotal(k), StatVal)
                                    Extractor("D", "", PlayerNum, Position, SF(k), StatVal)
                                    Extractor("D", "", PlayerNum, Position, SB(k), StatVal)
                                    Extractor("D", "", PlayerNum, Position, CS(k), StatVal)
                                End If
                            End If
                        Next
                        If PlayerNum <> 0 Then
                            ' StatVal(80) is derived from slots 40, 44, 45, 60 and 36, and
                            ' StatVal(180) from the same slots plus 100. Example: values 5, 1, 0,
                            ' 1 and 0 give 5 - 1 - 0 - 1 - 0 = 3.
                            StatVal(80) = StatVal(40) - StatVal(44) - StatVal(45) - StatVal(60) - StatVal(36)
                            StatVal(180) = StatVal(140) - StatVal(144) - StatVal(145) - StatVal(160) - StatVal(136)
                            ' The stored player records are fetched, this game's values are added
                            ' slot by slot, and PutStat writes them back under this team's
                            ' initials. GameTotals collects the same values for the team record.
                            GetStat(False, PlayerNum, TeamStatVal, YearStatVal, DestInitials)
                            For k = 0 To 400
                                TeamStatVal(k) = TeamStatVal(k) + StatVal(k)
                                YearStatVal(k) = YearStatVal(k) + StatVal(k)
                                GameTotals(k) = GameTotals(k) + StatVal(k)
                            Next
                            PutStat(False, PlayerNum, TeamStatVal, YearStatVal, DestInitials)
                        End If
                    End If
                Next Slot
            Next j
            ' Team totals get the summed batter figures plus one each in slots 71 and 72. The
            ' visiting side also gets one in 271 and 272, and the home side in 371 and 372.
            For k = 0 To 400
                TeamStats(k) = TeamStats(k) + GameTotals(k)
            Next
            If i = 1 Then
                TeamStats(71) = TeamStats(71) + 1
                TeamStats(72) = TeamStats(72) + 1
                TeamStats(271) = TeamStats(271) + 1
                TeamStats(272) = TeamStats(272) + 1
                PutStat(True, VisitTeam, TeamStats, TeamYearStats, "")
            Else
                TeamStats(71) = TeamStats(71) + 1
                TeamStats(72) = TeamStats(72) + 1
                TeamStats(371) = TeamStats(371) + 1
                TeamStats(372) = TeamStats(372) + 1
                PutStat(True, HomeTeam, TeamStats, TeamYearStats, "")
            End If
        Next i

        ' Step 7 replays the scoring in order to find the winner, the last lead change and whether
        ' the final margin leaves SaveSituation set. The loop has no end test. It ends when a
        ' missing PLAYDATA or SCORERS node makes a read throw, and the catch then sets
        ' DecidingRun.
        pb.Value = 7
        Runs(0) = 0
        Runs(1) = 0
        lbl.Text = pb.Value.ToString
        k = 0
        Do
            k = k + 1
            Try
                ' Scorers are taken from 3 down to 0, one runner at a time, so each run updates
                ' Lead separately.
                For i = 3 To 0 Step -1
                    Application.DoEvents()
                    If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & k & "]/SCORERS" & i).InnerText.Trim) <> 0 Then
                        Inning = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & k & "]/INNING").InnerText.Trim)
                        If VisitName = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & k & "]/POSSESSION").InnerText.Trim Then
                            Runs(0) = Runs(0) + 1
                            ScoringTeam = VisitTeam
                        Else
                            Runs(1) = Runs(1) + 1
                            ScoringTeam = HomeTeam
                        End If

                        ' Lead changes are handled according to the previous margin. From a tie,
                        ' the scoring side goes ahead: LeadRuns becomes its new total, LeadInning
                        ' becomes this inning and SaveSituation is set. A change that keeps the
                        ' same side ahead sets SaveSituation to whether the margin is 3 or less. A
                        ' change of leader records the new lead, and a return to a tie clears it.
                        ' Example: the visitor leads 2-1 and home scores twice, so Lead goes to 0
                        ' and then 1, and LeadRuns becomes 3.
                        PrevLead = Lead
                        Lead = Runs(1) - Runs(0)
                        If PrevLead <> Lead Then
                            Select Case PrevLead
                                Case 0
                                    If Lead < 0 Then
                                        LeadRuns = Runs(0)
                                        LeadTeam = ScoringTeam
                                        LeadInning = Inning
                                        SaveSituation = True
                                    Else
                                        LeadRuns = Runs(1)
                                        LeadTeam = ScoringTeam
                                        LeadInning = Inning
                                        SaveSituation = True
                                    End If
                                Case Is < 0
                                    If Lead < 0 Then
                                        If Runs(0) - Runs(1) <= 3 Then
                                            SaveSituation = True
                                        Else
                                            SaveSituation = False
                                        End If
                                    ElseIf Lead > 0 Then
                                        LeadRuns = Runs(1)
                                        LeadTeam = ScoringTeam
                                        LeadInning = Inning
                                    ElseIf Lead = 0 Then
                                        LeadRuns = 0
                                        LeadTeam = 0
                                        LeadInning = 0
                                    End If
                                Case Is > 0
                                    If Lead < 0 Then
                                        LeadRuns = Runs(0)
                                        LeadTeam = ScoringTeam
                                        LeadInning = Inning
                                    ElseIf Lead > 0 Then
                                        If Runs(1) - Runs(0) <= 3 Then
                                            SaveSituation = True
                                        Else
                                            SaveSituation = False
                                        End If
                                    ElseIf Lead = 0 Then
                                        LeadRuns = 0
                                        LeadTeam = 0
                                        LeadInning = 0
                                    End If
                            End Select
                        End If

                    End If
                Next
            Catch ex As Exception
                ' k steps back to the last play read. DecidingRun takes the run total at which the
                ' final leader went ahead, and it is 0 if the game ends tied.
                k = k - 1
                DecidingRun = LeadRuns
                Exit Do
            End Try
        Loop
        ' With equal runs neither branch runs, so WinTeam and LoseTeam keep their initial value of
        ' 0.
        If Runs(0) > Runs(1) Then
            WinTeam = VisitTeam
            LoseTeam = HomeTeam
        ElseIf Runs(1) > Runs(0) Then
            WinTeam = HomeTeam
            LoseTeam = VisitTeam
        End If
        ' SetWLStreak is given each team along with the result, and its return value is stored as
        ' that team's streak attribute in the league stats section.
        Streak = SetWLStreak(VisitTeam, WinTeam, LoseTeam)
        xmlNode = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/TEAMDATA/TEAM[" & VisitTeam & "]")
        xmlNode.SetAttribute("streak", Streak)
        Streak = SetWLStreak(HomeTeam, WinTeam, LoseTeam)
        xmlNode = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/TEAMDATA/TEAM[" & HomeTeam & "]")
        xmlNode.SetAttribute("streak", Streak)

        ' Step 8 handles pitching. Each team's PitcherList entries 1 to 20 are processed in entry
        ' order. For each pitcher it builds pitching figures, charged runs, fatigue and the
        ' pitcher's own fielding, then adds them into the player and team records as in step 6.
        pb.Value = 8
        lbl.Text = pb.Value.ToString
        RunCount = 0
        CareerErrors = 0
        For i = 1 To 2
            Array.Clear(GameTotals, 0, 401)
            If i = 1 Then
                GetStat(True, VisitTeam, TeamStats, TeamYearStats, "")
                CurrentTeam = VisitTeam
                DestInitials = VisitInitials
                PossTeam = xmlStats.SelectSingleNode("/STATSDATA/VISITTEAMS").InnerText.Trim
            Else
                GetStat(True, HomeTeam, TeamStats, TeamYearStats, "")
                CurrentTeam = HomeTeam
                DestInitials = HomeInitials
                PossTeam = xmlStats.SelectSingleNode("/STATSDATA/HOMETEAMS").InnerText.Trim
            End If
            ' Step 5 fills entries from 1 without gaps, so PitcherCount equals j for each listed
            ' pitcher.
            PitcherCount = 0
            For j = 1 To 20
                Application.DoEvents()
                Array.Clear(StatVal, 0, 401)
                k = 0
                FatigueVal = 0

                PlayerNum = 0
                PlayerNum = PitcherList(i, j)
                If PlayerNum <> 0 Then
                    PitcherCount = PitcherCount + 1
                    ' WinPitcherNum and WinPitcherCount both count the winning team's pitchers and
                    ' are only incremented together here, so they stay equal. After this step they
                    ' give the entry index of that team's last pitcher.
                    If i = 1 And WinTeam = VisitTeam Or i = 2 And WinTeam = HomeTeam Then
                        WinPitcherNum = WinPitcherNum + 1
                        WinPitcherCount = WinPitcherCount + 1
                    End If
                    ' Pitching plays are those where the other team batted and PITCHER is this
                    ' player. The hand code passed to Extractor is the play's BATS value.
                    For k = 1 To NumOfPlays
                        If PossTeam <> xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & k & "]/POSSESSION").InnerText.Trim Then
                            If PlayerNum <> 0 And PlayerNum = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & k & "]/PITCHER").InnerText.Trim) Then
                                HandCode = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & k & "]/BATS").InnerText.Trim
                                Extractor("P", HandCode, PlayerNum, 0, ListOfTotal(k), StatVal)
                                Extractor("P", HandCode, PlayerNum, 0, SF(k), StatVal)
                                Extractor("P", HandCode, PlayerNum, 0, SB(k), StatVal)
                                Extractor("P", HandCode, PlayerNum, 0, CS(k), StatVal)
                            End If
                            If PlayerNum <> 0 Then
                                ' Each PITCHERSCORERSn equal to this pitcher is a run charged to
                                ' this pitcher. Slot 62 counts all of them, and slot 63 counts
                                ' those whose ERRORSCORERSn is 0. On the losing team, charged runs
                                ' are counted in RunCount in pitcher-list order. The run that
                                ' reaches DecidingRun sets slot 82 and takes that play's
                                ' PITCHEROTHER as WinningPitcher.
                                If PlayerNum = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & k & "]/PITCHERSCORERS0").InnerText.Trim) Then
                                    If i = 1 And LoseTeam = VisitTeam Or i = 2 And LoseTeam = HomeTeam Then
                                        RunCount = RunCount + 1
                                        If RunCount = DecidingRun Then
                                            StatVal(82) = 1
                                            WinningPitcher = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & k & "]/PITCHEROTHER").InnerText.Trim)
                                        End If
                                    End If
                                    StatVal(62) = StatVal(62) + 1
                                    If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & k & "]/ERRORSCORERS0").InnerText.Trim) = 0 Then StatVal(63) = StatVal(63) + 1
                                End If
                                If PlayerNum = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & k & "]/PITCHERSCORERS1").InnerText.Trim) Then
                                    If i = 1 And LoseTeam = VisitTeam Or i = 2 And LoseTeam = HomeTeam Then
                                        RunCount = RunCount + 1
                                        If RunCount = DecidingRun Then
                                            StatVal(82) = 1
                                            WinningPitcher = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & k & "]/PITCHEROTHER").InnerText.Trim)
                                        End If
                                    End If
                                    StatVal(62) = StatVal(62) + 1
                                    If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & k & "]/ERRORSCORERS1").InnerText.Trim) = 0 Then StatVal(63) = StatVal(63) + 1
                                End If
                                If PlayerNum = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & k & "]/PITCHERSCORERS2").InnerText.Trim) Then
                                    If i = 1 And LoseTeam = VisitTeam Or i = 2 And LoseTeam = HomeTeam Then
                                        RunCount = RunCount + 1
                                        If RunCount = DecidingRun Then
                                            StatVal(82) = 1
                                            WinningPitcher = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & k & "]/PITCHEROTHER").InnerText.Trim)
                                        End If
                                    End If
                                    StatVal(62) = StatVal(62) + 1
                                    If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & k & "]/ERRORSCORERS2").InnerText.Trim) = 0 Then StatVal(63) = StatVal(63) + 1
                                End If
                                If PlayerNum = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & k & "]/PITCHERSCORERS3").InnerText.Trim) Then
                                    If i = 1 And LoseTeam = VisitTeam Or i = 2 And LoseTeam = HomeTeam Then
                                        RunCount = RunCount + 1
                                        If RunCount = DecidingRun Then
                                            StatVal(82) = 1
                                            WinningPitcher = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & k & "]/PITCHEROTHER").InnerText.Trim)
                                        End If
                                    End If
                                    StatVal(62) = StatVal(62) + 1
                                    If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & k & "]/ERRORSCORERS3").InnerText.Trim) = 0 Then StatVal(63) = StatVal(63) + 1
                                End If
                            End If
                        End If
                    Next
                    GamePlayerIndex = FindPlayer100Game(i, PlayerNum)

                    ' FindPlayer100 gives the roster position. If it returns 0, PLAYER[0] matches
                    ' no node because XPath positions start at 1, and the fatigue update is
                    ' skipped.
                    xmlNode = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CurrentTeam & "]/PLAYERS/PLAYER[" & FindPlayer100(CurrentTeam, PlayerNum) & "]")
                    If xmlNode IsNot Nothing Then
                        ' There are two fatigue modes, set in the game options. In pitches mode,
                        ' if stored sfatigue plus this game's UpdateFatigue value reaches 100,
                        ' sfatigue resets to 0. If injuries are enabled in user settings, status1
                        ' is also set to G15 on the league-wide player node and a notice is added
                        ' to lbl. Below 100, the sum is stored. Endurance mode does the same with
                        ' a threshold of 27. Example: 90 + 12 = 102 in pitches mode, so sfatigue
                        ' resets.
                        If xmlStats.SelectSingleNode("/STATSDATA/GAMEOPTIONS/FATIGUE").InnerText.Trim = "pitches" Then
                            FatigueVal = Val(UpdateFatigue(CurrentTeam, PlayerNum, GameDay, "pitches"))
                            ' The roster node must carry an sfatigue attribute. If it is
                            ' absent, Attributes returns Nothing and this read throws.
                            If Val(xmlNode.Attributes("sfatigue").InnerText.Trim) + FatigueVal >= 100 Then
                                xmlNode.SetAttribute("sfatigue", "0")
                                If Val(xmlUser.SelectSingleNode("/USER/SETTINGS/UseInjuries").InnerText.Trim) = 1 Then
                                    ' xmlNode now points at the league-wide PLAYERDATA entry found
                                    ' by player number. That is why the roster node is fetched
                                    ' again before the fatigue attribute is written.
                                    xmlNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerNum & "]")
                                    xmlNode.SetAttribute("status1", "G15")
                                    lbl.Text = lbl.Text & vbCrLf & "After the game, " & ExtractFirstName(PlayerNum) & " " & ExtractLastName(PlayerNum) & " was placed on the 15-day disabled list due to a sore arm."
                                End If
                            Else
                                xmlNode.SetAttribute("sfatigue", (Val(xmlNode.GetAttribute("sfatigue")) + FatigueVal).ToString)
                            End If
                        Else
                            FatigueVal = Val(UpdateFatigue(CurrentTeam, PlayerNum, GameDay, "endurance"))
                            If Val(xmlNode.Attributes("sfatigue").InnerText.Trim) + FatigueVal >= 27 Then
                                xmlNode.SetAttribute("sfatigue", "0")
                                If Val(xmlUser.SelectSingleNode("/USER/SETTINGS/UseInjuries").InnerText.Trim) = 1 Then
                                    xmlNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerNum & "]")
                                    xmlNode.SetAttribute("status1", "G15")
                                    lbl.Text = lbl.Text & vbCrLf & "After the game, " & ExtractFirstName(PlayerNum) & " " & ExtractLastName(PlayerNum) & " was placed on the 15-day disabled list due to a sore arm."
                                End If
                            Else
                                xmlNode.SetAttribute("sfatigue", (Val(xmlNode.GetAttribute("sfatigue")) + FatigueVal).ToString)
                            End If
                        End If

                        ' The fatigue attribute is this game's UpdateFatigue result plus the
                        ' pitcher's game values in slots 69/269/369 in pitches mode, or in slots
                        ' 40/240/340 in endurance mode.
                        If xmlStats.SelectSingleNode("/STATSDATA/GAMEOPTIONS/FATIGUE").InnerText.Trim = "pitches" Then
                            FatigueVal = FatigueVal + (StatVal(69) + StatVal(269) + StatVal(369))
                        Else
                            FatigueVal = FatigueVal + (StatVal(40) + StatVal(240) + StatVal(340))
                        End If
                        xmlNode = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CurrentTeam & "]/PLAYERS/PLAYER[" & FindPlayer100(CurrentTeam, PlayerNum) & "]")
                        xmlNode.SetAttribute("fatigue", FatigueVal.ToString)
                    End If

                    ' Slot 70 is the sum of slots 0, 200 and 300 and is stored as this pitcher's
                    ' outs. Steps 10 and 11 divide it by 3, so a value of 7 gives 7 / 3 = 2.33 in
                    ' those comparisons.
                    StatVal(70) = StatVal(0) + StatVal(200) + StatVal(300)
                    PitcherOuts(i, PitcherCount) = StatVal(70)

                    ' Slots 0-10, 200-201 and 300-301 are zeroed before the pitcher's fielding
                    ' pass. After this point they hold only what that pass writes, and that is
                    ' what gets added to the stored records.
                    For k = 0 To 10
                        StatVal(k) = 0
                    Next
                    For k = 0 To 1
                        StatVal(200 + k) = 0
                        StatVal(300 + k) = 0
                    Next
                    ' The pitcher's own fielding pass checks only DEFENSE1, which sets flag slot
                    ' 51. It uses the same possession test as the pitching plays above.
                    For k = 1 To NumOfPlays
                        Position = 0

                        If PossTeam <> xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & k & "]/POSSESSION").InnerText.Trim Then
                            If PlayerNum = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & k & "]/DEFENSE1").InnerText.Trim) Then
                                StatVal(51) = 1
                                Position = 1
                            End If

                            If Position <> 0 Then
                                Extractor("D", "", PlayerNum, Position, ListOfTotal(k), StatVal)
                                Extractor("D", "", PlayerNum, Position, SF(k), StatVal)
                                Extractor("D", "", PlayerNum, Position, SB(k), StatVal)
                                Extractor("D", "", PlayerNum, Position, CS(k), StatVal)
                            End If
                        End If
                    Next
                End If
                ' Slot 84 goes to a pitcher only when that pitcher is the team's first and the
                ' list has no second entry. Slot 85 also requires that the team won and the
                ' opponent scored no runs.
                If PitcherCount = 1 And PlayerNum <> 0 AndAlso PitcherList(i, 2) = 0 Then
                    StatVal(84) = 1
                    If i = 1 And WinTeam = VisitTeam And Runs(1) = 0 Or i = 2 And WinTeam = HomeTeam And Runs(0) = 0 Then
                        StatVal(85) = 1
                    End If
                End If
                ' While PitcherCount is 1, the team result flags are set: 81 when the team won,
                ' 281 or 282 for the visitor, and 381 or 382 for home. These are assignments, not
                ' additions, so repeated passes through j keep them at 1. A tie sets 282 and 382.
                If PitcherCount = 1 Then
                    If i = 1 And WinTeam = VisitTeam Or i = 2 And WinTeam = HomeTeam Then
                        GameTotals(81) = 1
                    End If
                    If i = 1 Then
                        If WinTeam = VisitTeam Then
                            GameTotals(281) = 1
                        Else
                            GameTotals(282) = 1
                        End If
                    ElseIf WinTeam = HomeTeam Then
                        GameTotals(381) = 1
                    Else
                        GameTotals(382) = 1
                    End If
                End If
                If PlayerNum <> 0 Then
                    If PlayerNum <> 0 Then
                        GetStat(False, PlayerNum, TeamStatVal, YearStatVal, DestInitials)
                        For k = 0 To 400
                            TeamStatVal(k) = TeamStatVal(k) + StatVal(k)
                            YearStatVal(k) = YearStatVal(k) + StatVal(k)
                            ' Slot 85 is set in GameTotals rather than summed, so the team gets at
                            ' most 1 for it per game. All other slots are summed.
                            If k = 85 Then
                                If i = 1 And WinTeam = VisitTeam And Runs(1) = 0 Or i = 2 And WinTeam = HomeTeam And Runs(0) = 0 Then
                                    GameTotals(85) = 1
                                End If
                            Else
                                GameTotals(k) = GameTotals(k) + StatVal(k)
                            End If
                        Next
                        PutStat(False, PlayerNum, TeamStatVal, YearStatVal, DestInitials)
                    End If
                End If
            Next
            ' The pitching totals are added to the team record fetched at the start of this team's
            ' pass and written back.
            For k = 0 To 400
                TeamStats(k) = TeamStats(k) + GameTotals(k)
            Next
            If i = 1 Then
                PutStat(True, VisitTeam, TeamStats, TeamYearStats, "")
            Else
                PutStat(True, HomeTeam, TeamStats, TeamYearStats, "")
            End If
        Next
        'end of pitchers***********************************************************************

        pb.Value = 9
        lbl.Text = pb.Value.ToString
        ' Step 9 updates fatigue for players who did not pitch. Roster positions 1 to 100 are
        ' read, and each player for whom FindPos(PlayerNum, "1") is positive gets a new fatigue
        ' value from UpdateFatigue. Players in this team's PitcherList already had fatigue set in
        ' step 8, and zeroing PlayerNum skips them.
        For i = 1 To 2
            Application.DoEvents()
            If i = 1 Then CurrentTeam = VisitTeam
            If i = 2 Then CurrentTeam = HomeTeam
            For k = 1 To 100
                FatigueVal = 0
                PlayerNum = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CurrentTeam & "]/PLAYERS/PLAYER[" & k & "]").InnerText.Trim)
                If PlayerNum <> 0 AndAlso FindPos(PlayerNum, "1") > 0 Then
                    For j = 1 To 20
                        'remove the pitchers who pitched in this game
                        If PlayerNum = PitcherList(i, j) And PlayerNum <> 0 Then
                            PlayerNum = 0
                            Exit For
                        End If
                    Next
                    If PlayerNum <> 0 Then
                        If xmlStats.SelectSingleNode("/STATSDATA/GAMEOPTIONS/FATIGUE").InnerText.Trim = "pitches" Then
                            FatigueVal = UpdateFatigue(CurrentTeam, PlayerNum, GameDay, "pitches")
                        Else
                            FatigueVal = UpdateFatigue(CurrentTeam, PlayerNum, GameDay, "endurance")
                        End If

                        ' k is the roster position here, so the node is fetched by position rather
                        ' than through FindPlayer100.
                        xmlNode = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CurrentTeam & "]/PLAYERS/PLAYER[" & k & "]")
                        xmlNode.SetAttribute("fatigue", FatigueVal.ToString)
                    End If
                End If
            Next
        Next
        pb.Value = 10
        ' Step 10. When LeadInning is 5 or less, which includes 0 when it was cleared or never
        ' set, the winning team's pitchers are walked in entry order, summing PitcherOuts. The
        ' first pitcher at whom the sum divided by 3 reaches 5 replaces WinningPitcher. Example:
        ' starter 12 and reliever 6 give 4 and then 6, so the reliever is chosen. Otherwise
        ' WinningPitcher keeps its value from step 8.
        For i = 1 To 2
            If i = 1 And WinTeam = VisitTeam Or i = 2 And WinTeam = HomeTeam Then
                OutsTotal = 0
                For j = 1 To 20
                    If LeadInning <= 5 Then
                        OutsTotal = OutsTotal + PitcherOuts(i, j)
                        If OutsTotal / 3 >= 5 Then
                            WinningPitcher = PitcherList(i, j)
                            Exit For
                        End If
                    End If
                Next
            End If
        Next

        ' The winning pitcher's records are read and written under the winning team's initials,
        ' and slot 81 gains one.
        If WinTeam = VisitTeam Then DestInitials = VisitInitials
        If WinTeam = HomeTeam Then DestInitials = HomeInitials
        GetStat(False, WinningPitcher, TeamStatVal, YearStatVal, DestInitials)
        TeamStatVal(81) = TeamStatVal(81) + 1
        YearStatVal(81) = YearStatVal(81) + 1
        PutStat(False, WinningPitcher, TeamStatVal, YearStatVal, DestInitials)
        pb.Value = 11

        ' Step 11 runs only when the winning team used more than one pitcher. Its last listed
        ' pitcher, if not WinningPitcher, becomes SavePitcher when outs / 3 is 3 or more, or 1 or
        ' more with SaveSituation set. The same applies under 1 with SaveSituation set when the
        ' entry lead minus entry runners is at most 0. Example: entering up 2 with a runner on
        ' first gives 2 - 3 = -1, which qualifies.
        If WinPitcherNum > 1 And WinPitcherNum = WinPitcherCount Then
            If WinTeam = VisitTeam Then
                i = 1
            Else
                i = 2
            End If
            If i = 1 Then
                GetStat(True, VisitTeam, TeamStats, TeamYearStats, "")
            Else
                GetStat(True, HomeTeam, TeamStats, TeamYearStats, "")
            End If
            If (i = 1 And WinTeam = VisitTeam Or i = 2 And WinTeam = HomeTeam) AndAlso PitcherList(i, WinPitcherNum) <> WinningPitcher Then
                If PitcherOuts(i, WinPitcherNum) / 3 >= 3 Then
                    SaveSituation = True
                    SavePitcher = PitcherList(i, WinPitcherNum)
                ElseIf PitcherOuts(i, WinPitcherNum) / 3 >= 1 And SaveSituation Then
                    SavePitcher = PitcherList(i, WinPitcherNum)
                ElseIf PitcherOuts(i, WinPitcherNum) / 3 < 1 And SaveSituation Then
                    If PitcherEntryLead(i, WinPitcherNum) - PitcherEntryRunners(i, WinPitcherNum) <= 0 Then
                        SaveSituation = True
                        SavePitcher = PitcherList(i, WinPitcherNum)
                    End If
                Else
                    SaveSituation = False
                    SavePitcher = 0
                End If
            End If
            ' The save adds one to slot 83 in the pitcher's records and in the team record read at
            ' the start of this step, and both are then written back.
            If SavePitcher > 0 Then
                If i = 1 Then
                    GetStat(False, SavePitcher, TeamStatVal, YearStatVal, VisitInitials)
                    TeamStatVal(83) = TeamStatVal(83) + 1
                    YearStatVal(83) = YearStatVal(83) + 1
                    TeamStats(83) = TeamStats(83) + 1
                    PutStat(False, SavePitcher, TeamStatVal, YearStatVal, VisitInitials)
                    PutStat(True, VisitTeam, TeamStats, TeamYearStats, "")
                Else
                    GetStat(False, SavePitcher, TeamStatVal, YearStatVal, HomeInitials)
                    TeamStatVal(83) = TeamStatVal(83) + 1
                    YearStatVal(83) = YearStatVal(83) + 1
                    TeamStats(83) = TeamStats(83) + 1
                    PutStat(False, SavePitcher, TeamStatVal, YearStatVal, HomeInitials)
                    PutStat(True, HomeTeam, TeamStats, TeamYearStats, "")
                End If
            End If
        End If
        pb.Value = 12

        ' Stores this game day as the last compiled day for both teams.
        xmlNode = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/TEAMDATA/TEAM[" & VisitTeam & "]")
        xmlNode.SetAttribute("lastcompiled", GameDay.ToString)
        xmlNode = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/TEAMDATA/TEAM[" & HomeTeam & "]")
        xmlNode.SetAttribute("lastcompiled", GameDay.ToString)
        pb.Value = 13
        lbl.Text = pb.Value.ToString
        ' The league document is saved first, and the rename below runs only after this call
        ' returns.
        SaveBBFile(xmlBB, BBFile)
        pb.Value = 14
        lbl.Text = pb.Value.ToString
        'change the file name so no one can do it again

        i = 0
        ' Rename loop. The .XGS or .XGM extension becomes .XGC, any existing file with that name
        ' is deleted, and the file is renamed. Success sets i to -1, which ends the loop. A
        ' failure retries until more than 10 attempts have failed, then shows the error in lbl and
        ' leaves without the final status. Example: a file that is locked for three tries is
        ' renamed on the fourth.
        Do
            i = i + 1
            Application.DoEvents()
            Try
                'change the name of the file when moving it to the compiled file name.
                If InStr(StatsFile, ".XGS") > 0 Then
                    NewFileName = StatsFile.Replace(".XGS", ".XGC")
                ElseIf InStr(StatsFile, ".XGM") > 0 Then
                    NewFileName = StatsFile.Replace(".XGM", ".XGC")
                End If
                ' An older compiled file with the same name is removed so that Rename does not
                ' fail on an existing target.
                If My.Computer.FileSystem.FileExists(NewFileName) Then Kill(NewFileName)
                Rename(StatsFile, NewFileName)
                StatsFile = ""
                ' StatsFile is cleared so this path is not compiled again. When called from a game
                ' it keeps the new .XGC path instead, which the opening check then refuses.
                If FromGame Then StatsFile = NewFileName
                i = -1
            Catch ex As Exception
                If i > 10 Then
                    lbl.Text = ex.Message
                    Exit Sub
                End If
            End Try
        Loop Until i = -1
        ' This is reported only after the rename succeeds, and the progress bar is then reset.
        lbl.Text = "File backed up"

        pb.Value = 0
    End Sub

End Module
