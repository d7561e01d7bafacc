' Works out the winning, losing and saving pitchers for one game from its play-by-play stats, and
' resets every league roster so each player goes back to the team whose initials match his MLB
' attribute. FindWLS_OLD reads the global xmlStats play records several times: once to list each
' team's pitchers in order, once to replay the scoring and find the go-ahead run, and once to
' collect each pitcher's lines through Extractor. It then applies an innings test for the win and
' a lead test for the save. ResetOriginalRosters checks player codes against the global
' TeamInitials array, then rewrites the league document in xmlBB in three stages, saving to BBFile
' after each stage.
Partial Module stuff
    '************************************************************************************************************************************************
    'Find Winning and Losing Pitcher from stats/boxscore
    '************************************************************************************************************************************************
    Public Sub FindWLS_OLD(pb As ToolStripProgressBar, lbl As ToolStripTextBox, ByRef Wn As Integer, ByRef Ls As Int16, ByRef Sv As Integer, LastXML As Int16,
                       F0() As String, F1() As String, F2() As String, F3() As String)
        ' Results come back through Wn (winner), Ls (loser) and Sv (save) as pitcher numbers,
        ' where 0 means none was found. Plays are read as PLAYDATA[1] to PLAYDATA[LastXML]. F0 to
        ' F3 hold four text lines per play, indexed by the same play number.
        Dim oldWinner As String, thisTeam As String, oldTeamIni As String
        Dim currccount() As Int16, oldccount() As Int16
        Dim stLine() As Integer
        Dim winPitchCount As Int16, goAheadRun As Int16, leadTeam As Int16, hometeam As Int16
        Dim oldTeam As String, newTeamFull As String
        Dim T As Int16, inning As Int16, ThisKicker As Int16, NL As Int16, highscore0 As Int16, losstart As Int16, Ts As Int16
        Dim pitchGrid(,,) As Int16
        Dim currentPitcher As Int16, currPitcherLead As Int16, loseTeam As Int16
        Dim found As Boolean = False
        Dim oldLead0 As Int16
        Dim thisTeamIni As String
        Dim savePitcher As Int16, winPitcher As Int16
        Dim match As Boolean
        ' Every two-dimensional array here is indexed (team, pitcher slot). Team 1 is the visitor
        ' and team 2 is home, and slots 1 to 20 follow the order in which the pitchers first
        ' appear.
        Dim pitcherOuts(,) As Int16, currlead(,) As Int16, leadIn(,) As Int16, oldlead(,) As Int16
        Dim lastPitcher As Int16
        Dim score() As Int16
        Dim tin() As Integer, tout() As Integer
        Dim lead As Int16, lastwinner As Int16
        Dim oldWinRuns() As Int16
        Dim innings() As Integer
        Dim teamShort As String = ""
        Dim XinningIn() As Integer, XinningOut() As Integer
        Dim visitTeam As Int16
        Dim winT As String = ""
        Dim oldTeamFull As String
        Dim newPlayer As Boolean
        Dim winningRun As Int16, winTeam As Int16, sumOuts As Int16, pcount As Int16, WinRunsCount As Int16

        oldTeam = ""
        oldTeamFull = ""
        newTeamFull = ""
        oldTeamIni = ""
        thisTeamIni = ""
        ReDim stLine(400)
        ReDim tin(400)
        ReDim tout(400)
        ReDim innings(400)
        ReDim XinningIn(400)
        ReDim XinningOut(400)
        highscore0 = 0
        ReDim oldWinRuns(50)
        ReDim pitchGrid(2, 9, 10)
        ReDim oldlead(2, 20)
        ReDim pitcherOuts(2, 20)
        ReDim currlead(2, 20)
        ReDim leadIn(2, 20)
        oldWinner = ""
        ReDim currccount(PlayerLast)
        ReDim oldccount(PlayerLast)
        ReDim score(1)
        losstart = 0
        Ts = 0
        lead = 0
        oldLead0 = 0
        lastwinner = 0
        goAheadRun = 0
        leadTeam = 0
        winPitcher = 0
        match = False
        savePitcher = 0
        newPlayer = False

        ' With no stats file the sub returns before touching Wn, Ls or Sv, so the caller's values
        ' stay as they were.
        If StatsFile = "" Then Exit Sub

        ' A play's POSSESSION is compared with the visitor's full name (oldTeamFull) to credit
        ' runs, but with the VISITTEAMS and HOMETEAMS stats values to decide which team is
        ' pitching.
        visitTeam = Val(xmlStats.SelectSingleNode("/STATSDATA/VISITTEAM").InnerText.Trim)
        oldTeamIni = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & visitTeam & "]/TEAMINITIALS").InnerText.Trim
        winT = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & visitTeam & "]/TEAMINITIALS").InnerText.Trim
        oldTeamFull = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & visitTeam & "]/TEAMNAME").InnerText.Trim
        hometeam = Val(xmlStats.SelectSingleNode("/STATSDATA/HOMETEAM").InnerText.Trim)
        oldTeamIni = oldTeamIni & xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & hometeam & "]/TEAMINITIALS").InnerText.Trim
        oldTeam = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & hometeam & "]/TEAMINITIALS").InnerText.Trim
        newTeamFull = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & hometeam & "]/TEAMNAME").InnerText.Trim

        pb.Maximum = 10
        pb.Value = 1
        pb.Value = 4

        lbl.Text = "Identifying all pitchers..."

        ' First pass, once per team: it replays the score and records a new slot each time this
        ' team is in the field and the PITCHER value changes to a nonzero number. A pitcher who
        ' comes back after someone else pitched gets a second slot.
        For T = 1 To 2
            lastPitcher = 0
            score(0) = 0
            score(1) = 0
            pcount = 0
            If T = 1 Then
                thisTeamIni = xmlStats.SelectSingleNode("/STATSDATA/VISITTEAMS").InnerText.Trim
            Else
                thisTeamIni = xmlStats.SelectSingleNode("/STATSDATA/HOMETEAMS").InnerText.Trim
            End If
            For NL = 1 To LastXML
                For ThisKicker = 3 To 0 Step -1
                    ' Each nonzero SCORERS0 to SCORERS3 entry is one run for the team in
                    ' possession.
                    If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & NL & "]/SCORERS" & ThisKicker).InnerText.Trim) <> 0 Then
                        If oldTeamFull = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & NL & "]/POSSESSION").InnerText.Trim Then
                            score(0) += 1
                            lastwinner = visitTeam
                        Else
                            score(1) += 1
                            lastwinner = hometeam
                        End If
                    End If
                Next
                If thisTeamIni <> xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & NL & "]/POSSESSION").InnerText.Trim And
                    lastPitcher <> Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & NL & "]/PITCHER").InnerText.Trim) And
                    Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & NL & "]/PITCHER").InnerText.Trim) <> 0 Then

                    pcount += 1
                    lastPitcher = CShort(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & NL & "]/PITCHER").InnerText.Trim))
                    oldlead(T, pcount) = lastPitcher
                    ' currlead stores 2 plus one for each occupied base when the pitcher enters.
                    ' For example, runners on first and third give 2 + 1 + 1 = 4. The save test
                    ' compares this against the entering lead.
                    currlead(T, pcount) += 2
                    If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & NL & "]/BEGINRUNNERS1").InnerText.Trim) <> 0 Then currlead(T, pcount) += 1

                    If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & NL & "]/BEGINRUNNERS2").InnerText.Trim) <> 0 Then currlead(T, pcount) += 1
                    If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & NL & "]/BEGINRUNNERS3").InnerText.Trim) <> 0 Then currlead(T, pcount) += 1

                    ' leadIn is this team's margin when the pitcher enters. If the visitor leads
                    ' 5-2, a visitor pitcher gets 3 and a home pitcher gets -3.
                    If T = 1 Then
                        leadIn(T, pcount) = score(0) - score(1)
                    Else
                        leadIn(T, pcount) = score(1) - score(0)
                    End If
                End If
            Next
        Next
        pb.Value = 5
        score(0) = 0
        score(1) = 0
        lbl.Text = "Finding score..."
        NL = 0
        ' Second pass: it replays the scoring, tracks each lead change, and records the go-ahead
        ' run number, the team that took the lead and the inning.
        For NL = 1 To LastXML
            For T = 3 To 0 Step -1
                If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & NL & "]/SCORERS" & T).InnerText.Trim) <> 0 Then
                    inning = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & NL & "]/INNING").InnerText.Trim)

                    If oldTeamFull = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & NL & "]/POSSESSION").InnerText.Trim Then
                        score(0) += 1
                        lastwinner = visitTeam
                    Else
                        score(1) += 1
                        lastwinner = hometeam

                    End If
                    oldLead0 = lead
                    ' A positive lead means home is ahead and a negative lead means the visitor is
                    ' ahead.
                    lead = score(1) - score(0)

                    If oldLead0 <> lead Then

                        ' From a tie, goAheadRun becomes the run total of the team that just went
                        ' ahead. When the leader flips, it becomes the new leader's total. When
                        ' the game is tied again, all three go-ahead values go back to 0.
                        Select Case oldLead0
                            Case 0
                                If lead < 0 Then 'If opposition gets lead then set
                                    goAheadRun = score(0)
                                    leadTeam = lastwinner
                                    Ts = inning
                                    match = True
                                Else
                                    goAheadRun = score(1)
                                    leadTeam = lastwinner
                                    Ts = inning
                                    match = True
                                End If

                            Case Is < 0
                                If lead < 0 Then
                                    ' While the same team stays ahead, match records whether its
                                    ' margin is 3 runs or fewer. The save test later reads this
                                    ' flag.
                                    If score(0) - score(1) <= 3 Then
                                        match = True
                                    Else
                                        match = False
                                    End If
                                ElseIf lead > 0 Then
                                    goAheadRun = score(1)
                                    leadTeam = lastwinner
                                    Ts = inning
                                ElseIf lead = 0 Then
                                    goAheadRun = 0
                                    leadTeam = 0
                                    Ts = 0
                                End If
                            Case Is > 0
                                If lead < 0 Then
                                    goAheadRun = score(0)
                                    leadTeam = lastwinner
                                    Ts = inning
                                ElseIf lead > 0 Then
                                    If score(1) - score(0) <= 3 Then
                                        match = True
                                    Else
                                        match = False
                                    End If
                                ElseIf lead = 0 Then
                                    goAheadRun = 0
                                    leadTeam = 0
                                    Ts = 0
                                End If
                        End Select
                    End If
                End If

            Next

            ' winningRun ends up as the last go-ahead value. For example, visitor scores to lead
            ' 1-0, home ties 1-1 (values reset), then home scores to lead 2-1: winningRun = 2 and
            ' Ts is that inning.
            winningRun = goAheadRun

        Next

        'Find winning team
        If score(0) > score(1) Then
            winTeam = visitTeam
            loseTeam = hometeam
        Else
            If score(1) > score(0) Then
                winTeam = hometeam
                loseTeam = visitTeam
            End If
        End If

        pb.Value = 6
        lbl.Text = "Extracting pitching statistics..."

        ' currentPitcher counts runs charged to the losing team's pitchers. It is not reset
        ' between pitcher slots, so it runs through the staff in slot order.
        currentPitcher = 0
        currPitcherLead = 0
        For T = 1 To 2

            Array.Clear(innings, 0, 400)
            If T = 1 Then
                teamShort = winT
                thisTeamIni = xmlStats.SelectSingleNode("/STATSDATA/VISITTEAMS").InnerText.Trim
            Else
                teamShort = oldTeam
                thisTeamIni = xmlStats.SelectSingleNode("/STATSDATA/HOMETEAMS").InnerText.Trim
            End If

            pcount = 0

            ' Third pass: for each recorded pitcher, it gathers his plays into stLine, derives his
            ' outs, and finds who gave up the go-ahead run.
            For ThisKicker = 1 To 20
                Array.Clear(stLine, 0, 400)
                NL = 0
                lastPitcher = 0
                lastPitcher = oldlead(T, ThisKicker)

                If lastPitcher <> 0 Then

                    pcount += 1 'Active pitcher
                    ' Both counters go up only here and always together, so they are equal and
                    ' hold the number of pitcher slots the winning team used.
                    If (T = 1 And winTeam = visitTeam) Or (T = 2 And winTeam = hometeam) Then
                        WinRunsCount += 1
                        winPitchCount += 1
                    End If

                    For NL = 1 To LastXML
                        If thisTeamIni <> xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & NL & "]/POSSESSION").InnerText.Trim Then
                            If lastPitcher <> 0 And lastPitcher = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & NL & "]/PITCHER").InnerText.Trim) Then
                                thisTeam = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & NL & "]/BATS").InnerText.Trim
                                ' stLine is passed to Extractor with each of the play's four text
                                ' lines. Slots 0, 200, 300 and 82 are read back afterwards.
                                Extractor("P", thisTeam, lastPitcher, 0, F0(NL), stLine)
                                Extractor("P", thisTeam, lastPitcher, 0, F1(NL), stLine)
                                Extractor("P", thisTeam, lastPitcher, 0, F2(NL), stLine)
                                Extractor("P", thisTeam, lastPitcher, 0, F3(NL), stLine)
                            End If
                            If lastPitcher <> 0 Then
                                ' Each PITCHERSCORERS entry matching this pitcher is one run
                                ' charged to him. Example: winningRun = 3, the losing starter is
                                ' charged 2 runs and the reliever's first charged run makes the
                                ' count 3. The reliever is then marked, and PITCHEROTHER on that
                                ' play becomes the provisional winner.
                                If lastPitcher = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & NL & "]/PITCHERSCORERS0").InnerText.Trim) Then
                                    If (T = 1 And loseTeam = visitTeam) Or (T = 2 And loseTeam = hometeam) Then
                                        currentPitcher += 1
                                        If currentPitcher = winningRun Then
                                            stLine(82) = 1
                                            winPitcher = CShort(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & NL & "]/PITCHEROTHER").InnerText.Trim))
                                        End If
                                    End If
                                End If
                                If lastPitcher = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & NL & "]/PITCHERSCORERS1").InnerText.Trim) Then
                                    If (T = 1 And loseTeam = visitTeam) Or (T = 2 And loseTeam = hometeam) Then
                                        currentPitcher += 1
                                        If currentPitcher = winningRun Then
                                            stLine(82) = 1
                                            winPitcher = CShort(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & NL & "]/PITCHEROTHER").InnerText.Trim))
                                        End If
                                    End If
                                End If
                                If lastPitcher = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & NL & "]/PITCHERSCORERS2").InnerText.Trim) Then
                                    If (T = 1 And loseTeam = visitTeam) Or (T = 2 And loseTeam = hometeam) Then
                                        currentPitcher += 1
                                        If currentPitcher = winningRun Then
                                            stLine(82) = 1
                                            winPitcher = CShort(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & NL & "]/PITCHEROTHER").InnerText.Trim))
                                        End If
                                    End If
                                End If
                                If lastPitcher = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & NL & "]/PITCHERSCORERS3").InnerText.Trim) Then
                                    If (T = 1 And loseTeam = visitTeam) Or (T = 2 And loseTeam = hometeam) Then
                                        currentPitcher += 1
                                        If currentPitcher = winningRun Then
                                            stLine(82) = 1
                                            winPitcher = CShort(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & NL & "]/PITCHEROTHER").InnerText.Trim))
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    Next

                    ' The sum of slots 0, 200 and 300 is stored as the pitcher's outs. Later tests
                    ' divide it by 3 to get innings.
                    stLine(70) = stLine(0) + stLine(200) + stLine(300)
                    pitcherOuts(T, pcount) = stLine(70)

                    ' This reset clears the counters read above but leaves slot 82, so the check
                    ' below can still see the go-ahead mark.
                    For NL = 0 To 10
                        stLine(NL) = 0
                    Next

                    For NL = 0 To 1
                        stLine(200 + NL) = 0
                        stLine(300 + NL) = 0
                    Next
                End If
                ' Ls is set only for the pitcher whose slot carried the mark. Otherwise the
                ' caller's value stays.
                If stLine(82) = 1 Then Ls = lastPitcher
            Next
        Next
        ' Fourth pass, winning team only: it adds outs slot by slot, and the first pitcher at whom
        ' the team total reaches 15 outs becomes the winner. Example: starter 12 outs, reliever 6
        ' gives 18 / 3 = 6 innings at slot 2, so the reliever wins.
        For T = 1 To 2
            If (T = 1 And winTeam = visitTeam) Or (T = 2 And winTeam = hometeam) Then
                sumOuts = 0
                For ThisKicker = 1 To 20
                    ' Ts of 0, which is left when the go-ahead values were reset, also passes this
                    ' test. If Ts is above 5 or 15 outs are never reached, the PITCHEROTHER choice
                    ' stays.
                    If Ts <= 5 Then
                        sumOuts += pitcherOuts(T, ThisKicker)

                        If sumOuts / 3 >= 5 Then
                            winPitcher = oldlead(T, ThisKicker)
                            Exit For
                        End If
                    End If
                Next
            End If
        Next

        Wn = winPitcher

        ' A save is considered only when the winning team used more than one pitcher slot.
        If WinRunsCount > 1 And WinRunsCount = winPitchCount Then
            If winTeam = visitTeam Then
                T = 1
            Else
                T = 2
            End If

            If T = 1 Then
                ' Called with the winning team's index. Its output arrays are not read again in
                ' this sub.
                GetStat(True, visitTeam, XinningIn, XinningOut, "")
            Else
                GetStat(True, hometeam, XinningIn, XinningOut, "")
            End If

            If (T = 1 And winTeam = visitTeam) Or (T = 2 And winTeam = hometeam) Then
                ' Slot WinRunsCount is the winning team's last pitcher, because slots are filled
                ' from 1 with no gaps. He cannot also be the winner.
                If oldlead(T, WinRunsCount) <> winPitcher Then
                    ' Nine or more outs earns a save without any check on the lead.
                    If pitcherOuts(T, WinRunsCount) / 3 >= 3 Then
                        match = True
                        savePitcher = oldlead(T, WinRunsCount)
                    ElseIf pitcherOuts(T, WinRunsCount) / 3 >= 1 And match Then
                        If leadIn(T, WinRunsCount) > 3 Then
                            If leadIn(T, WinRunsCount) <= currlead(T, WinRunsCount) Then
                                savePitcher = oldlead(T, WinRunsCount)
                            Else
                                match = False
                                savePitcher = 0
                            End If
                        Else
                            savePitcher = oldlead(T, WinRunsCount)
                        End If
                    ElseIf pitcherOuts(T, WinRunsCount) / 3 < 1 Then
                        If leadIn(T, WinRunsCount) - currlead(T, WinRunsCount) <= 0 Then
                            match = True
                            savePitcher = oldlead(T, WinRunsCount)
                        End If
                    Else
                        ' This branch covers 1 to under 3 innings when match is False.
                        match = False
                        savePitcher = 0
                    End If
                End If
            End If
        End If

        ' Sv is always assigned past the early exit, even when no save was found.
        Sv = savePitcher

        pb.Value = 0
    End Sub

    ''' <summary>
    ''' Rebuilds every team roster from each player's MLB attribute. Nothing changes unless the
    ''' codes check out and the user answers Yes.
    ''' </summary>
    Public Sub ResetOriginalRosters(ProgressBar1 As ToolStripProgressBar)
        Dim i As Integer, X As Integer, slot As Integer
        Dim matchedPlayers As Short
        Dim ThisElement As System.Xml.XmlElement
        Dim rosterPlayers() As String
        Dim AskStart As DialogResult
        Dim GetRetro As String
        Dim ThisPlayer As String = ""
        Dim found As Boolean
        Dim teamMatches As Short = 0

        found = False
        matchedPlayers = 0
        ' Distinct MLB codes go into slots 1 to 80, and slot 0 is unused. Once all 80 slots are
        ' full, further new codes are neither stored nor counted.
        ReDim rosterPlayers(80)
        GetRetro = ""
        For i = 1 To 80
            rosterPlayers(i) = ""
        Next

        For i = 1 To PlayerLast
            found = False
            ThisElement = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & i & "]")
            ThisPlayer = ThisElement.GetAttribute("MLB").Trim
            For X = 1 To 80
                If rosterPlayers(X) = ThisPlayer Then
                    found = True
                    Exit For
                End If
            Next
            If found = False Then
                For X = 1 To 80
                    If rosterPlayers(X) = "" Then
                        rosterPlayers(X) = ThisPlayer
                        matchedPlayers = matchedPlayers + 1
                        Exit For
                    End If
                Next
            End If
        Next

        teamMatches = 0

        ' Each team whose initials equal one of the collected codes adds one. Codes with no
        ' matching team make the count come up short.
        For i = 1 To 80
            If TeamInitials(i) <> "" And TeamInitials(i) IsNot Nothing Then
                For X = 1 To 80
                    If TeamInitials(i) = rosterPlayers(X) Then
                        teamMatches = teamMatches + 1
                        Exit For
                    End If
                Next
            End If
        Next

        ' The rebuild only proceeds if there are at least as many matching teams as distinct
        ' player codes.
        If teamMatches < matchedPlayers Then
            MsgBox("Team initial count does not meet team initial count from player list.")
            Exit Sub
        End If

        AskStart = MsgBox("Do you want to place all players on their original team?", vbYesNo, "Auto Place")
        If AskStart = DialogResult.No Then Exit Sub

        ProgressBar1.Value = 0
        ProgressBar1.Maximum = PlayerLast
        ' Stage one marks every player with status1 "A" and saves.
        For i = 1 To PlayerLast
            ProgressBar1.Value = i
            ThisElement = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & i & "]")
            ThisElement.SetAttribute("status1", "A")
        Next

        SaveBBFile(xmlBB, BBFile)

        'Remove all players from roster.

        ProgressBar1.Value = 0
        ProgressBar1.Maximum = 80

        ' Stage two empties all 80 teams. Each team must have at least 100 PLAYER slots, because
        ' each lookup result is used without a check. A slot text of "0" marks it as free for
        ' stage three.
        For i = 1 To 80
            ProgressBar1.Value = i
            For X = 1 To 100
                ThisElement = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & i & "]/PLAYERS/PLAYER[" & X & "]")
                ThisElement.SetAttribute("retro", "")
                ThisElement.SetAttribute("active", "N")
                ThisElement.SetAttribute("fatigue", "0")
                ThisElement.SetAttribute("sfatigue", "0")
                ThisElement.SetAttribute("lastplayed", "0")
                ThisElement.InnerText = "0"
            Next
        Next

        SaveBBFile(xmlBB, BBFile)
        ProgressBar1.Value = 0

        ' Stage three places each player, in player-list order, into his team's first free slot.
        ' DoEvents lets the window repaint during the loop.
        For i = 1 To 80
            Application.DoEvents()
            ProgressBar1.Value = i
            ThisPlayer = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & i & "]/TEAMINITIALS").InnerText.Trim
            If Trim2(ThisPlayer) = "" Then Continue For

            For X = 1 To PlayerLast
                ThisElement = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & X & "]")
                ' The retro value is read here because ThisElement is reused for the team slot
                ' below. Reading it after that would copy the wrong node.
                GetRetro = ThisElement.GetAttribute("retro").Trim
                If ThisElement.GetAttribute("MLB").Trim = ThisPlayer Then
                    ThisElement.SetAttribute("status1", "N")

                    ' The slot stores the player's index in PLAYERDATA. If a team has more than
                    ' 100 matching players, the extra ones still get status1 "N" but no slot.
                    For slot = 1 To 100
                        ThisElement = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & i & "]/PLAYERS/PLAYER[" & slot & "]")
                        If Val(ThisElement.InnerText.Trim) = 0 Then
                            ThisElement.InnerText = X.ToString
                            ThisElement.SetAttribute("retro", GetRetro)
                            Exit For
                        End If
                    Next

                End If
            Next
        Next

        ' This third save writes the rebuilt rosters.
        SaveBBFile(xmlBB, BBFile)
        ProgressBar1.Value = 0
    End Sub

End Module
