' Resolves a "weird play" roll for the at-bat in progress. Each routine rolls dice, picks the
' fielding lineup, and then maps the sum of two six-sided dice (2 to 12) to a single outcome. That
' outcome updates shared form state (Outs, Strikes, CBS, Runners, Fielding, PitchersWarned,
' SacFly) and reports the batter's and one runner's advance back through ByRef arguments. The four
' routines share one layout and differ mainly in which runner slot they touch: none,
' MoveRunners(1), MoveRunners(2) or MoveRunners(3). A d20 value, which a non-blank programmer text
' box can override, is tested against ratings read through stuff.FindPos or the xmlBB league
' document. Players to remove are collected during the Select and passed to Injury only
' afterwards.
Imports System.Math

Partial Public Class frmGame
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes no runner argument, so the result comes back only through MoveBatter, eR, NextBatter
    ''' and ShortDescription. Any argument a case does not assign keeps the caller's value; for
    ''' example, the rain branch of case 11 leaves all four untouched.
    ''' </summary>
    Private Sub WeirdPlay000(ByRef MoveBatter As Short, ByRef eR As Boolean, ByRef NextBatter As Boolean, ByRef ShortDescription As String)
        Dim RemovePlayers As Boolean = False
        ' Slots 1 to 10 hold player ids to remove, and zero marks an empty slot. Slot 0 is never
        ' read, so cases fill the list from index 1 upward.
        Dim PlayerList(0 To 10) As Short
        Dim i As Short
        ' Sent to Injury with every listed player; the ejection cases switch it to "ejected", and
        ' other cases leave "yes".
        Dim scorekeeperMessage As String = "yes"
        Dim visitingTeam(0 To 20) As Short
        ' The size given here does not last, because the assignment below makes this name refer to
        ' one of the form's lineup arrays.
        Dim homeTeam(0 To 20) As Short

        frmManualDice.titleBar = "Weird Play"

        ' The Select below reads d6aZ, d6bZ and d20Z after this call, so the roll must come before
        ' any of the checks.
        RollDiceZ(False, False, True, True, True, True)

        ' Only the label is trimmed, not Possession. When they match, homeTeam becomes HLineup; in
        ' every other case it becomes VLineup. FindDefender then looks up fielders in homeTeam,
        ' and visitingTeam is not read afterwards.
        If Possession = lblScoreBoardV.Text.Trim Then
            visitingTeam = VLineup
            homeTeam = HLineup
        Else
            visitingTeam = HLineup
            homeTeam = VLineup
        End If

        ' A non-blank programmer box replaces the rolled d20Z. Val keeps only a leading number, so
        ' "7x" gives 7 and text starting with a letter gives 0.
        If txtProgrammerD20z.Text.Trim <> "" Then
            d20Z = Val(txtProgrammerD20z.Text)
        End If

        ' The total runs from 2 to 12. A sum outside that range matches no case, so only the dice
        ' and lineups change and no player is removed.
        Select Case d6aZ + d6bZ
            Case 2
                'ERROR
                Outs = Outs + 0
                ' eR marks the play as an error while the batter still takes first, and NextBatter
                ' True moves the order on.
                eR = True
                MoveBatter = 1

                ShortDescription = "Catcher's inteference"

                ' Fielding rows are indexed by the current Outs. On a play that adds no out, the
                ' entry lands in the row for the unchanged count.
                Fielding(Outs, 10) = 2
                Fielding(Outs, 65) = 1
                NextBatter = True
            Case 3
                'NiteMare
                Outs = Outs + 0

                ' The batter reaches first on a strikeout, yet no out is added and no strike
                ' counter is touched.
                MoveBatter = 1

                ShortDescription = "Strikeout, batter safe on passed ball"

                Fielding(Outs, 42) = 1
                Fielding(Outs, 43) = 1
            Case 4
                Outs = Outs + 0
                MoveBatter = 1
                ShortDescription = "HBP, pitcher and batter ejected for fighting"
                ' Both ids are passed to Injury with "ejected". PitchersWarned is also set, and
                ' WeirdPlay001 reads it on a later hit-by-pitch roll.
                PlayerList(1) = Pitcher
                PlayerList(2) = Hitter
                scorekeeperMessage = "ejected"
                RemovePlayers = True

                Fielding(Outs, 45) = 1
                PitchersWarned = True
            Case 5
                'NiteMare
                Outs = Outs + 1
                MoveBatter = 0

                ShortDescription = "Strikeout, batter ejected for arguing"

                PlayerList(1) = Hitter
                scorekeeperMessage = "ejected"
                RemovePlayers = True

                ' Outs was raised above, so the out is written in the row of the new count; for
                ' example, one out before the play puts this entry in row 2.
                Fielding(Outs, 0) = 2
                Fielding(Outs, 43) = 1
            Case 6
                ' The catcher's position rating from FindPos is the catch threshold. With a rating
                ' of 12, a d20Z of 12 or less is an out on the pop foul, and 13 or more is a foul
                ' that adds a strike.
                If d20Z <= stuff.FindPos(Catcher, "2") Then
                    Outs = Outs + 1
                    Fielding(Outs, 0) = 2

                    ShortDescription = "F2"
                Else
                    Outs = Outs + 0
                    ShortDescription = "Foul ball, out of play"
                    CBS = 4
                    Strikes = Strikes + 1
                    ' A foul can raise Strikes only to 2. At two strikes it goes to 3 and is
                    ' pulled back to 2, so this branch never ends the at-bat.
                    If Strikes > 2 Then Strikes = 2
                End If

            Case 7
                ' The first baseman's id comes from the fielding lineup, whereas the catcher case
                ' uses Catcher directly. The variable i is borrowed here and later reused as the
                ' removal loop counter.
                i = FindDefender(3, homeTeam)

                ' A d20Z at or below the first baseman's rating catches the foul for an out;
                ' otherwise it is a strike on a foul.
                If d20Z <= stuff.FindPos(i, "3") Then
                    Outs = Outs + 1
                    MoveBatter = 0

                    Fielding(Outs, 0) = 3

                    ShortDescription = "F3"

                Else
                    Outs = Outs + 0
                    ShortDescription = "Foul ball, out of play"
                    CBS = 4
                    Strikes = Strikes + 1
                    If Strikes > 2 Then Strikes = 2
                End If

            Case 8
                i = FindDefender(5, homeTeam)

                ' Same test using the third baseman's rating; for example, a rating of 9 catches
                ' on 1 through 9 and fouls on 10 through 20.
                If d20Z <= (stuff.FindPos(i, "5")) Then
                    Outs = Outs + 1
                    MoveBatter = 0

                    Fielding(Outs, 0) = 5

                    ShortDescription = "F5"
                Else
                    Outs = Outs + 0
                    ShortDescription = "Foul ball, out of play"
                    CBS = 4
                    Strikes = Strikes + 1
                    If Strikes > 2 Then Strikes = 2
                End If

            Case 9
                'SwissCheese
                Outs = Outs + 1
                MoveBatter = 0

                ShortDescription = "Strikeout, batter injured"

                ' The hitter is charged the out first and then sent to Injury with "yes".
                PlayerList(1) = Hitter
                scorekeeperMessage = "yes"
                RemovePlayers = True

                Fielding(Outs, 0) = 2
                Fielding(Outs, 43) = 1
            Case 10
                Outs = Outs + 0
                MoveBatter = 1

                ShortDescription = "SINGLE off pitcher's kneecap. Pitcher injured."
                ' The batter gets a single while the pitcher goes to Injury, so the out count
                ' stays as it was.
                PlayerList(1) = Pitcher
                scorekeeperMessage = "yes"
                RemovePlayers = True

                Fielding(Outs, 11) = 1
            Case 11
                ' Only the exact uppercase text "RAIN" triggers the delay check. That branch sets
                ' no out, strike, description or base move here, so the caller's values stand.
                If WeatherPrecip = "RAIN" Then
                    CheckRainDelay("both")
                Else
                    Outs = Outs + 0

                    ShortDescription = "Foul ball, out of play"
                    CBS = 4
                    Strikes = Strikes + 1
                    If Strikes > 2 Then Strikes = 2
                End If

            Case 12
                'Collision
                'Centerfielder and left fielder collide and must leave the game
                Outs = Outs + 0
                MoveBatter = 2
                Fielding(Outs, 28) = 1
                ShortDescription = "DOUBLE to CF. LF and CF collide and are injured"

                ' Both outfielders are looked up in the fielding lineup and go to Injury together
                ' after the Select.
                PlayerList(1) = FindDefender(7, homeTeam)
                PlayerList(2) = FindDefender(8, homeTeam)
                scorekeeperMessage = "yes"
                RemovePlayers = True
        End Select

        ' Removal runs after the Select so that every count and description is already final. Zero
        ' slots are skipped, so cases only need to fill one or two entries.
        If RemovePlayers = True Then
            For i = 1 To 10
                If PlayerList(i) <> 0 Then
                    Injury(PlayerList(i), scorekeeperMessage)
                End If
            Next i
        End If
    End Sub

    ''' <summary>
    ''' Same flow as WeirdPlay000, plus a runner array. Every case here that moves a runner writes
    ''' MoveRunners(1), and pickoffs also clear Runners(1). Several totals map to different outcomes
    ''' than in WeirdPlay000.
    ''' </summary>
    Private Sub WeirdPlay100(ByRef MoveBatter As Short, ByRef MoveRunners() As Short, ByRef eR As Boolean, ByRef NextBatter As Boolean, ByRef ShortDescription As String)
        Dim RemovePlayers As Boolean = False
        Dim PlayerList(0 To 10) As Short
        Dim i As Short
        Dim scorekeeperMessage As String = "yes"
        Dim visitingTeam(0 To 20) As Short
        Dim homeTeam(0 To 20) As Short

        frmManualDice.titleBar = "Weird Play"

        RollDiceZ(False, False, True, True, True, True)

        If Possession = lblScoreBoardV.Text.Trim Then
            visitingTeam = VLineup
            homeTeam = HLineup
        Else
            visitingTeam = HLineup
            homeTeam = VLineup
        End If

        If txtProgrammerD20z.Text.Trim <> "" Then
            d20Z = Val(txtProgrammerD20z.Text)
        End If

        Select Case d6aZ + d6bZ
            Case 2
                'ERROR
                Outs = Outs + 0
                eR = True
                MoveBatter = 1
                ' The runner on first is sent two bases while the batter takes one, and eR marks
                ' the error.
                MoveRunners(1) = 2

                ShortDescription = "throwing error e-6"

                Fielding(Outs, 10) = 6
                NextBatter = True
            Case 3
                ' Adds a strike, and only an exact count of 3 ends the at-bat. Any other count,
                ' including one already past 3, goes to the Else branch.
                Strikes = Strikes + 1
                BallStrikeCall = "strike"
                If Strikes = 3 Then
                    ' The text ends with a line break so that a pickoff below can be appended on
                    ' its own line.
                    ShortDescription = "Strike three!" & vbNewLine
                    Outs = Outs + 1
                    MoveBatter = 0

                    NextBatter = True

                    Fielding(Outs, 43) = 1
                Else
                    Outs = Outs + 0
                    ShortDescription = "Strike" & vbNewLine
                    NextBatter = False
                    CBS = 4
                End If

                ' The pickoff check follows the strike and runs only while the inning is alive.
                ' Catcher is used as the 1-based XPath position of the PLAYER node. Example: with
                ' 1 out and 2 strikes, strike three makes 2 outs, and then an armC of 0 picks off
                ' the runner for the third out.
                If Outs < 3 Then
                    'to find a catcher's arm
                    'look at their runner reading and reverse the numbers
                    'if the catcher can move two spots to the left, he has an arm of 2.
                    'if he can move 1 or 0 to the left, he has an arm of 1 - You may always roll a 6 - you'll always be successful.
                    'if he moves 0 to the right, he has an arm of 0.
                    'if he moves 1 or 2 to the right, he has an arm of -1.
                    'if he can move 3 or 4 right, he has an arm of -2.
                    'if he moves 5 or 6 to the right, he has an arm of -3
                    If Val(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Catcher & "]").Attributes("armC").InnerText.Trim) <= 0 Then
                        ' Both Runners(1) and MoveRunners(1) are cleared, so the runner leaves the
                        ' bases instead of merely holding. The out is written to the row just
                        ' reached.
                        Outs = Outs + 1
                        MoveBatter = 0
                        Runners(1) = 0
                        MoveRunners(1) = 0
                        ShortDescription = ShortDescription & "Runner picked off first, 2-3"
                        Fielding(Outs, 0) = 3
                        Fielding(Outs, 1) = 2
                    End If
                End If
            Case 4
                ' Case 4 uses no dice: a Throwing value of "L" always picks the runner off, and
                ' any other value always fails.
                If Throwing = "L" Then
                    ShortDescription = "Runner picked off first!  1-3"
                    Outs = Outs + 1
                    MoveBatter = 0
                    CBS = 4
                    MoveRunners(1) = 0
                    Runners(1) = 0
                    Fielding(Outs, 0) = 3
                    Fielding(Outs, 1) = 1
                Else
                    ' On the failed attempt neither batter nor runner moves, and NextBatter is
                    ' left as the caller passed it.
                    Outs = Outs + 0
                    ShortDescription = "Runner gets back safely on pickoff attempt"
                    MoveBatter = 0
                    MoveRunners(1) = 0
                    CBS = 4
                End If
            Case 5
                Outs = Outs + 0
                MoveBatter = 1
                ' The hit batter takes first and forces the runner one base, and then the hitter
                ' is removed with "yes".
                MoveRunners(1) = 1

                ShortDescription = "Hit by pitch, batter injured"

                PlayerList(1) = Hitter
                scorekeeperMessage = "yes"
                RemovePlayers = True

                Fielding(Outs, 45) = 1
            Case 6
                ' Both branches set MoveRunners(1) to 0, so the runner stays put whether the pop
                ' foul is caught or not.
                If d20Z <= stuff.FindPos(Catcher, "2") Then
                    Outs = Outs + 1
                    MoveRunners(1) = 0
                    Fielding(Outs, 0) = 2

                    ShortDescription = "F2"
                Else
                    Outs = Outs + 0
                    MoveRunners(1) = 0
                    ShortDescription = "Foul ball, out of play"
                    CBS = 4
                    Strikes = Strikes + 1
                    If Strikes > 2 Then Strikes = 2
                End If
            Case 7
                i = FindDefender(3, homeTeam)

                If d20Z <= stuff.FindPos(i, "3") Then
                    Outs = Outs + 1
                    MoveBatter = 0
                    MoveRunners(1) = 0

                    Fielding(Outs, 0) = 3

                    ShortDescription = "F3"
                Else
                    Outs = Outs + 0
                    MoveRunners(1) = 0
                    ShortDescription = "Foul ball, out of play"
                    CBS = 4
                    Strikes = Strikes + 1
                    If Strikes > 2 Then Strikes = 2
                End If
            Case 8
                i = FindDefender(5, homeTeam)

                If d20Z <= (stuff.FindPos(i, "5")) Then
                    Outs = Outs + 1
                    MoveBatter = 0
                    MoveRunners(1) = 0
                    Fielding(Outs, 0) = 5

                    ShortDescription = "F5"
                Else
                    Outs = Outs + 0
                    MoveRunners(1) = 0
                    ShortDescription = "Foul ball, out of play"
                    CBS = 4
                    Strikes = Strikes + 1
                    If Strikes > 2 Then Strikes = 2
                End If
            Case 9
                Outs = Outs + 1
                MoveBatter = 0
                MoveRunners(1) = 0

                ShortDescription = "Strikeout, batter injured"

                PlayerList(1) = Hitter
                scorekeeperMessage = "yes"
                RemovePlayers = True

                Fielding(Outs, 0) = 2
                Fielding(Outs, 43) = 1
            Case 10
                Outs = Outs + 0
                MoveBatter = 1
                ' The single moves the batter and the runner one base each, before the pitcher
                ' goes to Injury.
                MoveRunners(1) = 1

                ShortDescription = "SINGLE off pitcher's foot. Pitcher injured."
                PlayerList(1) = Pitcher
                scorekeeperMessage = "yes"
                RemovePlayers = True

                Fielding(Outs, 11) = 1
            Case 11
                If WeatherPrecip = "RAIN" Then
                    CheckRainDelay("both")
                Else
                    Outs = Outs + 0

                    ShortDescription = "Foul ball, out of play"
                    CBS = 4
                    Strikes = Strikes + 1
                    If Strikes > 2 Then Strikes = 2
                End If
            Case 12
                Outs = Outs + 0
                ' The batter is moved four bases and the runner three, so both score on the play
                ' flagged by eR.
                eR = True
                MoveBatter = 4
                MoveRunners(1) = 3

                ' Two different Fielding columns are set in the same row, because Outs does not
                ' change.
                Fielding(Outs, 19) = 1
                Fielding(Outs, 10) = 9

                ShortDescription = "SINGLE and 3-base error to RF"

        End Select

        If RemovePlayers = True Then
            For i = 1 To 10
                If PlayerList(i) <> 0 Then
                    Injury(PlayerList(i), scorekeeperMessage)
                End If
            Next i
        End If
    End Sub

    ''' <summary>
    ''' Runner-on-second variant that writes MoveRunners(2) and Runners(2). Its pickoffs use a
    ''' stricter arm threshold than WeirdPlay100 and a pitcher's hold rating.
    ''' </summary>
    Private Sub WeirdPlay010(ByRef MoveBatter As Short, ByRef MoveRunners() As Short, ByRef eR As Boolean, ByRef NextBatter As Boolean, ByRef ShortDescription As String)
        Dim RemovePlayers As Boolean = False
        Dim PlayerList(0 To 10) As Short
        Dim i As Short
        Dim scorekeeperMessage As String = "yes"

        Dim visitingTeam(0 To 20) As Short
        Dim homeTeam(0 To 20) As Short

        frmManualDice.titleBar = "Weird Play"

        RollDiceZ(False, False, True, True, True, True)

        If Possession = lblScoreBoardV.Text.Trim Then
            visitingTeam = VLineup
            homeTeam = HLineup
        Else
            visitingTeam = HLineup
            homeTeam = VLineup
        End If

        If txtProgrammerD20z.Text.Trim <> "" Then
            d20Z = Val(txtProgrammerD20z.Text)
        End If

        Select Case d6aZ + d6bZ
            Case 2
                ' The pickoff here uses no rating check. NextBatter False keeps the same hitter at
                ' the plate.
                Outs = Outs + 1
                MoveBatter = 0
                MoveRunners(2) = 0
                Runners(2) = 0
                ShortDescription = "Runner picked off second"
                Fielding(Outs, 0) = 4
                CBS = 4
                NextBatter = False
            Case 3
                Strikes = Strikes + 1
                BallStrikeCall = "strike"
                If Strikes = 3 Then
                    ShortDescription = "Strike three!" & vbNewLine
                    Outs = Outs + 1
                    MoveBatter = 0
                    MoveRunners(2) = 0

                    NextBatter = True

                    Fielding(Outs, 43) = 1
                Else
                    Outs = Outs + 0
                    MoveRunners(2) = 0
                    ShortDescription = "Strike" & vbNewLine
                    NextBatter = False
                    CBS = 4
                End If

                If Outs < 3 Then
                    ' An armC of -1 or lower is needed here, so a catcher with arm 0 catches a
                    ' runner off first in WeirdPlay100 but not one off second.
                    If Val(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Catcher & "]").Attributes("armC").InnerText.Trim) <= -1 Then
                        Outs = Outs + 1
                        MoveBatter = 0
                        Runners(2) = 0
                        MoveRunners(2) = 0
                        ShortDescription = ShortDescription & "Runner picked off second, 2-4"
                        Fielding(Outs, 0) = 4
                        Fielding(Outs, 1) = 2
                    End If
                End If
            Case 4
                'Batter & pitcher fight. Both ejected.
                Outs = Outs + 0
                MoveBatter = 1
                MoveRunners(2) = 0

                ShortDescription = "HBP, pitcher and batter ejected for fighting"

                PlayerList(1) = Pitcher
                PlayerList(2) = Hitter
                scorekeeperMessage = "ejected"
                RemovePlayers = True

                Fielding(Outs, 45) = 1
                PitchersWarned = True
            Case 5
                ' The pitcher's PITCH hold attribute decides: at 0 or below, the runner is picked
                ' off. ShortDescription is appended to, so any text the caller passed in stays in
                ' front.
                If Val(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Pitcher & "]/PITCH").Attributes("hold").InnerText.Trim) <= 0 Then
                    Outs = Outs + 1
                    MoveBatter = 0
                    Runners(2) = 0
                    MoveRunners(2) = 0
                    ShortDescription = ShortDescription & "Runner picked off second, 1-6"
                    Fielding(Outs, 0) = 6
                    Fielding(Outs, 1) = 1
                    CBS = 4
                    NextBatter = False
                Else
                    Outs = Outs + 0
                    MoveBatter = 0
                    MoveRunners(2) = 0
                    ' The runner returns safely, no base moves, and the same batter stays up.
                    ShortDescription = "Runner is back safetly on pickoff attempt"
                    CBS = 4
                    NextBatter = False
                End If
            Case 6
                ' The catch test matches WeirdPlay000. The runner on second is held in both
                ' branches.
                If d20Z <= stuff.FindPos(Catcher, "2") Then
                    Outs = Outs + 1
                    MoveRunners(2) = 0

                    Fielding(Outs, 0) = 2

                    ShortDescription = "F2"
                Else
                    Outs = Outs + 0
                    MoveRunners(2) = 0
                    ShortDescription = "Foul ball, out of play"
                    CBS = 4
                    Strikes = Strikes + 1
                    If Strikes > 2 Then Strikes = 2
                End If
            Case 7
                i = FindDefender(3, homeTeam)

                ' A d20Z at or below the first baseman's rating is the out, and the runner stays
                ' on second either way.
                If d20Z <= stuff.FindPos(i, "3") Then
                    Outs = Outs + 1
                    MoveBatter = 0
                    MoveRunners(2) = 0

                    Fielding(Outs, 0) = 3

                    ShortDescription = "F3"
                Else
                    Outs = Outs + 0
                    MoveRunners(2) = 0
                    ShortDescription = "Foul ball, out of play"
                    CBS = 4
                    Strikes = Strikes + 1
                    If Strikes > 2 Then Strikes = 2
                End If
            Case 8
                i = FindDefender(5, homeTeam)

                If d20Z <= (stuff.FindPos(i, "5")) Then
                    Outs = Outs + 1
                    MoveBatter = 0
                    MoveRunners(2) = 0

                    Fielding(Outs, 0) = 5

                    ShortDescription = "F5"
                Else
                    Outs = Outs + 0
                    MoveRunners(2) = 0
                    ShortDescription = "Foul ball, out of play"
                    CBS = 4
                    Strikes = Strikes + 1
                    If Strikes > 2 Then Strikes = 2
                End If
            Case 9
                Outs = Outs + 1
                MoveBatter = 0
                MoveRunners(2) = 0

                ShortDescription = "Strikeout, batter injured"
                PlayerList(1) = Hitter
                scorekeeperMessage = "yes"
                RemovePlayers = True

                Fielding(Outs, 0) = 2
                Fielding(Outs, 43) = 1
            Case 10
                Outs = Outs + 0
                MoveBatter = 1
                MoveRunners(2) = 1

                ShortDescription = "SINGLE off pitcher's shoulder. Pitcher injured."
                PlayerList(1) = Pitcher
                scorekeeperMessage = "yes"
                RemovePlayers = True

                Fielding(Outs, 11) = 1
            Case 11
                ' Same rain rule as the other variants: a delay check replaces the foul ball
                ' result.
                If WeatherPrecip = "RAIN" Then
                    CheckRainDelay("both")
                Else
                    Outs = Outs + 0

                    ShortDescription = "Foul ball, out of play"
                    CBS = 4
                    Strikes = Strikes + 1
                    If Strikes > 2 Then Strikes = 2
                End If
            Case 12
                Outs = Outs + 0
                MoveBatter = 2
                ' Outs is unchanged above, so this reads the count before the play. With 2 outs
                ' the runner scores from second (2 bases); otherwise he stops at third after 1
                ' base.
                If Outs = 2 Then
                    MoveRunners(2) = 2
                    ShortDescription = "Double off LF wall"
                Else
                    MoveRunners(2) = 1
                    ShortDescription = "Double off LF wall." & vbNewLine & "Runner holds at third"
                End If

                Fielding(Outs, 27) = 1
        End Select

        If RemovePlayers = True Then
            For i = 1 To 10
                If PlayerList(i) <> 0 Then
                    Injury(PlayerList(i), scorekeeperMessage)
                End If
            Next i
        End If
    End Sub

    ''' <summary>
    ''' Runner-on-third variant. It also reports through AwardRBI(3) whether that runner's run earns
    ''' an RBI, and it can set SacFly on a tag-up.
    ''' </summary>
    Private Sub WeirdPlay001(ByRef MoveBatter As Short, ByRef MoveRunners() As Short, ByRef eR As Boolean, ByRef NextBatter As Boolean, ByRef ShortDescription As String, ByRef AwardRBI() As Boolean)
        Dim RemovePlayers As Boolean = False
        Dim PlayerList(0 To 10) As Short
        Dim i As Short
        Dim scorekeeperMessage As String = "yes"
        Dim visitingTeam(0 To 20) As Short
        Dim homeTeam(0 To 20) As Short

        frmManualDice.titleBar = "Weird Play"

        RollDiceZ(False, False, True, True, True, True)

        If Possession = lblScoreBoardV.Text.Trim Then
            visitingTeam = VLineup
            homeTeam = HLineup
        Else
            visitingTeam = HLineup
            homeTeam = VLineup
        End If

        If txtProgrammerD20z.Text.Trim <> "" Then
            d20Z = Val(txtProgrammerD20z.Text)
        End If

        Select Case d6aZ + d6bZ
            Case 2
                Outs = Outs + 1
                MoveBatter = 0
                MoveRunners(3) = 0

                ShortDescription = "Batter out 5-3. Runner holds." & vbNewLine
                ShortDescription = ShortDescription & "He's being ejected (and suspended) for a corked bat!"

                Fielding(Outs, 0) = 3
                Fielding(Outs, 1) = 5

                PlayerList(1) = Hitter
                ' Passed to Injury as the message for this removal; across these routines the
                ' values are "yes", "ejected" and this one.
                scorekeeperMessage = "suspended10"
                RemovePlayers = True
            Case 3
                Outs = Outs + 0
                ' On the balk the runner scores, the batter stays up with NextBatter False, and
                ' AwardRBI(3) is cleared so the run gives no RBI.
                MoveRunners(3) = 1
                MoveBatter = 0
                NextBatter = False
                ShortDescription = "Balk"
                CBS = 4

                Fielding(Outs, 46) = 1

                AwardRBI(3) = False
            Case 4
                Outs = Outs + 1
                MoveBatter = 0
                MoveRunners(3) = 0

                ShortDescription = "F3 putout"
                Fielding(Outs, 0) = 3
                ' Thrower is set to 3 for the tag-up throw that may follow.
                Thrower = 3

                ' The tag-up happens only with fewer than 3 outs. With 2 outs before the play, the
                ' catch ends the inning and the runner stays.
                If Outs < 3 Then
                    ShortDescription = ShortDescription + vbNewLine + "The runner on 3rd tags up..." & vbNewLine

                    ' Runners(3) holds the runner's id, used as the XPath position. A d20Z at or
                    ' below his HIT run rating scores him; for example, with run 14, a d20Z of 12
                    ' is safe and 15 is out.
                    If d20Z <= Val(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Runners(3) & "]/HIT").Attributes("run").InnerText.Trim) Then
                        MoveRunners(3) = 1
                        SacFly = True
                        ShortDescription = ShortDescription + "he's safe!"
                    Else
                        ' The failed tag adds a second out, recorded in the next Fielding row.
                        Outs = Outs + 1
                        MoveRunners(3) = 0
                        Runners(3) = 0
                        ShortDescription = ShortDescription + "he's out!"
                        Fielding(Outs, 0) = 2
                        Fielding(Outs, 1) = 3
                    End If
                End If

            Case 5
                Outs = Outs + 0
                MoveBatter = 1
                MoveRunners(3) = 0

                Fielding(Outs, 45) = 1
                ShortDescription = "Hit by pitch" & vbNewLine

                ' The first hit batter only sets PitchersWarned. If the flag is already set,
                ' including by a fight in WeirdPlay000 or WeirdPlay010, the pitcher is ejected
                ' instead.
                If PitchersWarned = True Then
                    ShortDescription = ShortDescription + stuff.ExtractLastName(Pitcher) + " has been ejected"
                    scorekeeperMessage = "ejected"
                    PlayerList(1) = Pitcher
                    RemovePlayers = True
                Else
                    ShortDescription = ShortDescription + "Both benches have been warned."
                    PitchersWarned = True
                End If

            Case 6
                ' The catch test matches the other variants, and the runner on third holds in both
                ' branches.
                If d20Z <= stuff.FindPos(Catcher, "2") Then
                    Outs = Outs + 1
                    MoveRunners(3) = 0
                    Fielding(Outs, 0) = 2

                    ShortDescription = "F2"
                Else
                    Outs = Outs + 0
                    MoveRunners(3) = 0
                    ShortDescription = "Foul ball, out of play"
                    CBS = 4
                    Strikes = Strikes + 1
                    If Strikes > 2 Then Strikes = 2
                End If
            Case 7
                i = FindDefender(3, homeTeam)

                If d20Z <= stuff.FindPos(i, "3") Then
                    Outs = Outs + 1
                    MoveBatter = 0
                    MoveRunners(3) = 0

                    Fielding(Outs, 0) = 3

                    ShortDescription = "F3"
                Else
                    Outs = Outs + 0
                    MoveRunners(3) = 0
                    ShortDescription = "Foul ball, out of play"
                    CBS = 4
                    Strikes = Strikes + 1
                    If Strikes > 2 Then Strikes = 2
                End If
            Case 8
                i = FindDefender(5, homeTeam)

                If d20Z <= (stuff.FindPos(i, "5")) Then
                    Outs = Outs + 1
                    MoveBatter = 0
                    MoveRunners(3) = 0

                    Fielding(Outs, 0) = 5

                    ShortDescription = "F5"
                Else
                    Outs = Outs + 0
                    MoveRunners(3) = 0
                    ShortDescription = "Foul ball, out of play"
                    CBS = 4
                    Strikes = Strikes + 1
                    If Strikes > 2 Then Strikes = 2
                End If
            Case 9
                Outs = Outs + 1
                MoveBatter = 0
                MoveRunners(3) = 0

                ShortDescription = "Strikeout, batter injured"

                PlayerList(1) = Hitter
                scorekeeperMessage = "yes"
                RemovePlayers = True

                Fielding(Outs, 0) = 2
                Fielding(Outs, 43) = 1
            Case 10
                Outs = Outs + 0
                MoveBatter = 1
                MoveRunners(3) = 1

                ShortDescription = "SINGLE off pitcher's arm. Pitcher injured."
                PlayerList(1) = Pitcher
                scorekeeperMessage = "yes"
                RemovePlayers = True

                Fielding(Outs, 11) = 1
            Case 11
                ' Rain turns this total into a delay check; otherwise it is a foul that adds a
                ' strike but never a third one.
                If WeatherPrecip = "RAIN" Then
                    CheckRainDelay("both")
                Else
                    Outs = Outs + 0

                    ShortDescription = "Foul ball, out of play"
                    CBS = 4
                    Strikes = Strikes + 1
                    If Strikes > 2 Then Strikes = 2
                End If
            Case 12
                Outs = Outs + 0
                eR = True
                MoveBatter = 2
                MoveRunners(3) = 1

                ShortDescription = "Wild throw results in 2-base error, e-6"
                Fielding(Outs, 10) = 6

                ' Outs is unchanged by this case, so this reads the count before the play. With 0
                ' or 1 out the run from third earns an RBI, and with 2 outs it does not.
                If Outs < 2 Then
                    AwardRBI(3) = True
                Else
                    AwardRBI(3) = False
                End If
        End Select

        ' Runs after the Select, so an ejected pitcher is listed only once the description already
        ' names him.
        If RemovePlayers = True Then
            For i = 1 To 10
                If PlayerList(i) <> 0 Then
                    Injury(PlayerList(i), scorekeeperMessage)
                End If
            Next i
        End If
    End Sub

End Class
