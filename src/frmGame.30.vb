' Resolves one result code into what happens to the batter and to the runners at second and third.
' It updates the shared count, outs, runners, fielding credits, errors and score. The method first
' folds the tens codes with Defender, clears the per-play arrays and remaps codes that depend on
' the count. A large Select then fills three locals: Advance (a destination code for the runners
' at second and third), ns (the batter's destination code) and TempString (the play text). A
' shared tail derives Advance(1), calls MoveShadowRunners, moves the real runners and the batter
' only while Outs is below 3, applies any stretch-hit out, posts runs to Score and the credited
' runs to Fielding(Outs, 50), and finally calls Injury when a branch set Warned.
Option Explicit On

Partial Public Class frmGame
    Inherits Form

    ''' <summary>
    ''' Works entirely on shared form state (ResultNumber, Defender, OPlay, DPlay, Matchup, Hitter,
    ''' Pitcher, the count and the base arrays) and returns nothing. Every Advance code that scores
    ''' adds to Scorer without checking whether that base is occupied, so the run counts assume
    ''' runners on both second and third.
    ''' </summary>
    Public Sub FindResult011()

        'Givens:  ResultNumber, batter, pitcher, Outs, fielding(xOut,7to9)

        'Set initial variables
        Dim AdvaRB(3) As Boolean
        ' Advance holds one destination code per base. Indexes 2 and 3 are set by the Select and
        ' index 1 is derived from index 2 afterwards. For third, -1 is out, 0 holds, 1 to 5 score
        ' and 6 sends him home. For second, -1 is out, 0 holds, 1 goes to third, 2, 3 and 5 score,
        ' 4 goes to third and is sent home, and 6 sends him home from second.
        Dim Advance(3) As Short
        ' ErrorResult is 0 for no error, 1 for the one-base error and 2 for the two-base error on
        ' a roll of 1. Any nonzero value marks the batter as an error runner and changes how
        ' Fielding(Outs, 50) is counted at the end.
        Dim ErrorResult As Short
        Dim OCount As String
        ' Scorer counts the runs scored on this play, including the batter on a home run. It is
        ' added to the Score row of the batting side and decides which branch computes the
        ' credited-run count.
        Dim Scorer As Short

        Dim d20 As Short
        ' ns is the batter's destination code, read after the Select. 0 leaves him out or still at
        ' the plate, 1 to 3 put him on that base, 4 is a home run, and 5 to 7 put him on first,
        ' second or third and also set CBS to 5.
        Dim ns As Short
        ' Error2 is set only by the passed ball branch and is only passed on to MoveShadowRunners.
        Dim Error2 As Boolean
        Dim temp As Boolean
        ' EjectFromGame names the player handed to Injury when Warned is True. It is set to
        ' Pitcher by the foul-popout and hit-by-pitch branches and to Hitter by the other popout
        ' injury.
        Dim EjectFromGame As Short
        Dim Warned As Boolean
        ' TempString holds the play description written to lblScoring. Several branches append to
        ' it, so it must start empty.
        Dim TempString As String
        ' InjuryType goes to Injury along with EjectFromGame. Only the hit-by-pitch ejection
        ' changes it from "yes" to "ejected".
        Dim InjuryType As String


        ErrorResult = 0


        ' The count text is balls-strikes followed by Outs twice. For example, 3 balls, 2 strikes
        ' and 1 out give "3-2 1 1". It is only compared with literal strings in the single
        ' branches.
        OCount = Balls.ToString + "-" + Strikes.ToString + " " + Outs.ToString + " " + Outs.ToString
        ' d20 is rolled once here, apart from the d20Z rolls made by RollDiceZ. Only the 53 and 63
        ' branches read it, to pick between two fielding variants.
        d20 = stuff.GenRandomInt(1, 20)
        temp = True

        TempString = ""
        Error2 = False
        InjuryType = "yes"
        Warned = False

        'If a result of 10, 20, 30... is returned, then the fly ball is
        'hit relative to the defensive astericks.  Otherwise, it is... well...
        'just a fly ball.
        If ResultNumber = 1 Then
        ElseIf ResultNumber = 10 Then
            ' An exact multiple of 10 from 10 to 90 takes its units digit from Defender. For
            ' example, 20 with Defender 7 becomes 27, a double to left, and 90 with Defender 4
            ' becomes 94, a popout to second. Code 1 and every other code pass through unchanged.
            ResultNumber = 10 + Defender
        ElseIf ResultNumber = 20 Then
            ResultNumber = 20 + Defender
        ElseIf ResultNumber = 30 Then
            ResultNumber = 30 + Defender
        ElseIf ResultNumber = 40 Then
            ResultNumber = 40 + Defender
        ElseIf ResultNumber = 50 Then
            ResultNumber = 50 + Defender
        ElseIf ResultNumber = 60 Then
            ResultNumber = 60 + Defender
        ElseIf ResultNumber = 70 Then
            ResultNumber = 70 + Defender
        ElseIf ResultNumber = 80 Then
            ResultNumber = 80 + Defender
        ElseIf ResultNumber = 90 Then
            ResultNumber = 90 + Defender
        End If

        'If the result is a single which rolls to the grass, then no
        'rolling is required.
        If ResultNumber Mod 10 = 0 Then
            Defender = Defender
        End If

        ' Clears the per-play scorer and advance arrays for indexes 0 to 3 and copies the current
        ' runners into BeginRunners. Only Fielding columns 1 to 15 of rows 0 to 3 are zeroed, so
        ' column 0 and columns such as 24, 30, 44 and 50 keep their values unless a branch writes
        ' them.
        For xx As Short = 0 To 3
            AdvaRB(xx) = False
            Advance(xx) = 0
            BeginRunners(xx) = Runners(xx)
            PitcherScorers(xx) = 0
            Scorers(xx) = 0
            ErrorScorers(xx) = 0

            For xi As Short = 1 To 15

                Fielding(xx, xi) = 0

            Next
        Next

        'This fixes a problem where a batter is automatically awarded first base
        'even though a runner is thrown out on the basepaths.
        Select Case OPlay
            ' Under any of the three bunt plays the count remaps below are skipped. The ball and
            ' strike branches also leave the count alone under those plays, so a bunt attempt
            ' never becomes a walk or strikeout through this path.
            Case "Sacrifice", "Squeeze Play", "Safety Squeeze"
            Case Else
                ' A ball on 3 balls becomes a walk (44) and a strike on 2 strikes becomes a
                ' strikeout (43). With 2 outs, the 24 play on 2 strikes becomes a strikeout, and
                ' the 34 and 36 double-play lineouts become plain lineouts 84 and 86, so the
                ' batter makes the last out.
                If Balls = 3 And ResultNumber = 21 Then ResultNumber = 44
                If Strikes = 2 And ResultNumber = 22 Then ResultNumber = 43
                If Outs = 2 And Strikes = 2 And ResultNumber = 24 Then ResultNumber = 43
                If Outs = 2 And ResultNumber = 34 Then ResultNumber = 84
                If Outs = 2 And ResultNumber = 36 Then ResultNumber = 86
        End Select


        AddPitches()

        ' AdvaRB holds per-base flags that decide whether a run from that base is counted in
        ' Fielding(Outs, 50) at the end. Second and third start True, and the error, wild pitch,
        ' passed ball, balk and double-play branches clear them.
        AdvaRB(2) = True
        AdvaRB(3) = True


        Select Case ResultNumber

            Case 1
                ' Code 1 goes to WeirdPlay011 with ns, Advance, ErrorResult, temp, TempString and
                ' AdvaRB. The tail below reads these same locals afterwards, so whatever they hold
                ' is applied like the result of any other branch.
                WeirdPlay011(ns, Advance, ErrorResult, temp, TempString, AdvaRB)

            Case 2, 3, 4, 5, 6, 7, 8, 9
                'Flyouts, or base hits with an Error

                frmManualDice.titleBar = "Error?"
                ' RollDiceZ sets the shared d20Z, which every test in this branch reads. The title
                ' set just before labels this roll.
                RollDiceZ(False, False, True, False, False, True)

                ' A roll of 1 is the two-base error. The batter takes second, both runners score
                ' (codes 2 and 1), a shadow out is charged, and neither run is counted in
                ' Fielding(Outs, 50).
                If d20Z = 1 Then
                    ErrorResult = 2
                    ns = 2
                    Advance(2) = 2
                    Advance(3) = 1
                    TempString = "e-" + Defender.ToString
                    Fielding(Outs, 10) = Defender
                    ShadowOuts += 1
                    AdvaRB(2) = False
                    AdvaRB(3) = False
                Else
                    ' Any other roll up to ResultNumber + 10 marks an error; for example, code 7
                    ' errs on rolls 2 to 17. Codes here are at least 2, so every roll of 10 or
                    ' less already has ErrorResult 1 when the single-and-error tests below
                    ' succeed.
                    If d20Z <= ResultNumber + 10 Then
                        'Single and Error
                        ErrorResult = 1
                    End If

                    ' Defender above 6 takes the outfield path, where rolls up to 10 are a single
                    ' plus an error that puts the batter on second. Infielders use a threshold of
                    ' 5 instead.
                    If Defender > 6 Then
                        If d20Z <= 10 Then
                            ns = 2
                            Advance(2) = 2
                            Advance(3) = 1
                            TempString = "SINGLE and e-" + Defender.ToString
                            Fielding(Outs, 10) = Defender
                            ' Also marks the hit in column 10 + Defender. For example, Defender 8
                            ' writes column 18, the same column the clean outfield single codes
                            ' mark.
                            Fielding(Outs, 10 + Defender) = 1
                            AdvaRB(2) = False
                        Else
                            If ErrorResult = 1 Then
                                ' The plain error puts the batter on first, scores the runner from
                                ' third without credit and moves the runner from second to third.
                                ' A shadow out is still charged, though the real Outs is
                                ' unchanged.
                                ns = 1
                                Advance(2) = 1
                                Advance(3) = 1
                                TempString = "e-" + Defender.ToString
                                Fielding(Outs, 10) = Defender

                                ShadowOuts += 1
                                AdvaRB(3) = False
                            Else
                                ns = 0
                                ' On the clean outfield flyout the runner from third scores (code
                                ' 1) and the runner from second is sent home (code 6). In the tail
                                ' this sets SendRunner and CBS 5, and it gives Advance(1) a value
                                ' of 0.
                                Advance(2) = 6
                                Advance(3) = 1
                                Outs += 1
                                ShadowOuts += 1

                                ' Outs is capped at 3 after every increment in the method, so it
                                ' stays a valid first index into the Fielding rows 0 to 3 cleared
                                ' above.
                                If Outs > 3 Then Outs = 3

                                TempString = "F" + Defender.ToString + " flyout"
                                ' Column 0 of the Fielding row for the new out count holds the
                                ' fielder credited with the putout, and column 1 holds the
                                ' assisting fielder. This matches the text; for example, "6-3
                                ' putout" writes 3 and then 6.
                                Fielding(Outs, 0) = Defender

                            End If

                        End If

                    Else
                        If d20Z <= 5 Then
                            ns = 2
                            Advance(2) = 2
                            Advance(3) = 1
                            TempString = "SINGLE and e-" + Defender.ToString
                            Fielding(Outs, 10) = Defender
                            Fielding(Outs, 10 + Defender) = 1
                            AdvaRB(2) = False
                        Else

                            If ErrorResult = 1 Then
                                ns = 1
                                Advance(2) = 1
                                Advance(3) = 1
                                TempString = "e-" + Defender.ToString
                                Fielding(Outs, 10) = Defender

                                ShadowOuts += 1
                                AdvaRB(3) = False
                            Else
                                ns = 0
                                ' On the clean infield out the runner from third scores and the
                                ' runner from second takes third, whoever fields the ball.
                                Advance(2) = 1
                                Advance(3) = 1

                                ' Any infielder except the first baseman throws to first, so the
                                ' putout goes to 3 and the assist to Defender. A ball to the first
                                ' baseman is recorded as unassisted.
                                If Defender <> 3 Then
                                    Outs += 1
                                    ShadowOuts += 1

                                    If Outs > 3 Then Outs = 3

                                    TempString = Defender.ToString + "-3 putout"
                                    Fielding(Outs, 0) = 3
                                    Fielding(Outs, 1) = Defender
                                Else
                                    Outs += 1

                                    ShadowOuts += 1
                                    If Outs > 3 Then Outs = 3

                                    TempString = Defender.ToString + "-unassisted putout"
                                    Fielding(Outs, 0) = 3

                                End If

                            End If
                        End If
                    End If




                End If

                If ErrorResult > 0 Then
                    ' The error is added to index 2 while the visitor is batting and to index 1
                    ' while the home team is batting. That is the opposite of the Score row the
                    ' batting side uses further down.
                    If Possession = lblScoreBoardV.Text.Trim Then
                        Errors(2) += 1
                    End If

                    If Possession = lblScoreBoardH.Text.Trim Then
                        Errors(1) += 1
                    End If

                End If

                ' SacFly is raised on every outfield result in this branch that still credits the
                ' runner from third. That includes the single-and-error results as well as the
                ' clean flyout.
                If AdvaRB(3) = True And Defender >= 7 Then
                    SacFly = True
                End If


                'Single, no Errors
            Case 11, 12, 13, 14, 15, 16
                ' Flags the hit type in the current Fielding row, using ResultNumber itself as the
                ' column.
                Fielding(Outs, ResultNumber) = 1
                ' When the hitter won the matchup, the play is not a Sacrifice and the ball is not
                ' to the catcher, the runner from second goes to third and is sent home (code 4).
                ' In every other case he stops at third.
                If Hitter = MatchupWinner And OPlay <> "Sacrifice" And Defender <> 2 Then

                    ' RunnerBonus becomes 5 under Send Runners, with 2 outs, or when OCount equals
                    ' the literal "3-2 2". Otherwise it keeps whatever value it already had.
                    If OPlay = "Send Runners" Or OCount = "3-2 2" Or Outs = 2 Then RunnerBonus = 5
                    Advance(2) = 4

                    ' Sacrifice is already excluded by the outer test, so this only resets the
                    ' bonus for the two squeeze plays. The send home is kept.
                    If OPlay = "Sacrifice" Or OPlay = "Squeeze Play" Or OPlay = "Safety Squeeze" Then
                        RunnerBonus = 0
                        Advance(2) = 4
                    End If
                Else
                    Advance(2) = 1
                End If
                Advance(3) = 1
                ns = 1
                ' A "Prk" matchup scores both runners, overriding the advance chosen above. The
                ' batter still stops at first.
                If Matchup = "Prk" Then
                    Advance(2) = 2
                    Advance(3) = 2
                End If

                Select Case ResultNumber
                    Case 11
                        TempString = "P"
                        ' Thrower is assigned only for the pitcher, first, second, third and
                        ' short, and only when the hitter won. In every other case it keeps its
                        ' earlier value.
                        If Hitter = MatchupWinner Then Thrower = 8
                    Case 12
                        TempString = "C"
                    Case 13
                        TempString = "1B"
                        If Hitter = MatchupWinner Then Thrower = 9
                    Case 14
                        TempString = "2B"
                        If Hitter = MatchupWinner Then Thrower = 9
                    Case 15
                        TempString = "3B"
                        If Hitter = MatchupWinner Then Thrower = 7
                    Case 16
                        TempString = "SS"
                        If Hitter = MatchupWinner Then Thrower = 7
                End Select
                TempString = "SINGLE to " + TempString

            Case 17, 18, 19

                Fielding(Outs, ResultNumber) = 1
                ' Outfield singles use the same send rule as the infield ones, but without the
                ' Sacrifice and catcher exclusions.
                If MatchupWinner = Hitter Then
                    If OPlay = "Send Runners" Or OCount = "3-2 2" Or Outs = 2 Then RunnerBonus = 5
                    Advance(2) = 4
                Else
                    Advance(2) = 1
                End If

                Advance(3) = 1
                ns = 1

                If Matchup = "Prk" Then
                    ns = 5
                    StretchHitCan = True
                End If

                ' Thrower becomes the outfielder who fielded the single, 7, 8 or 9, whatever the
                ' matchup outcome.
                Thrower = Defender
                If Matchup = "Prk" Then Advance(2) = 2
                Select Case ResultNumber
                    Case 17
                        TempString = "LF"
                    Case 18
                        TempString = "CF"
                    Case 19
                        TempString = "RF"
                End Select
                TempString = "SINGLE to " + TempString


            Case 21
                'Ball

                If OPlay <> "Sacrifice" And OPlay <> "Squeeze Play" And OPlay <> "Safety Squeeze" Then
                    Balls += 1
                    BallStrikeCall = "ball"
                End If
                ' CBS 4 with ns still 0 keeps the batter at the plate. Advance codes are still 0
                ' from the reset, so no runner moves on a ball.
                CBS = 4
                temp = False
                ' Balls is read after the increment. Outside bunt plays a fourth ball never gets
                ' here, because the remap has already turned it into code 44.
                TempString = "Ball " + Balls.ToString + " "

            Case 22
                'Swinging strike 
                If OPlay <> "Sacrifice" And OPlay <> "Squeeze Play" And OPlay <> "Safety Squeeze" Then
                    Strikes += 1
                    BallStrikeCall = "strike"
                End If
                CBS = 4
                temp = False
                ' As with the ball, the strike count shown is the updated one. A third strike
                ' outside bunt plays has already become code 43.
                TempString = "Strike " + Strikes.ToString + " "

            Case 23, 25, 27, 28, 29
                'Double

                Fielding(Outs, ResultNumber) = 1
                ' Doubles score both runners (codes 2 and 1) and put the batter on second.
                Advance(2) = 2
                Advance(3) = 1
                ns = 2

                ' Only the outfield doubles 27 to 29 can switch to code 6 under "Prk". That places
                ' the batter at second with CBS 5 and raises StretchHitCan.
                If ((ResultNumber = 27) Or (ResultNumber = 28) Or (ResultNumber = 29)) Then
                    If Matchup = "Prk" Then
                        ns = 6
                        StretchHitCan = True
                    End If
                End If


                Thrower = Defender


                Select Case ResultNumber
                    Case 23
                        TempString = "RF"
                    Case 25
                        TempString = "LF"
                    Case 27
                        TempString = "LF"

                    Case 28
                        TempString = "CF"
                    Case 29
                        TempString = "RF"
                End Select
                TempString = "DOUBLE to " + TempString

            Case 24
                'Strikeout Swinging OR Runner Thrown Out Attempting to Steal 3rd

                If Defender = 1 Then
                    ' With Defender 1 the runner at third is removed at once and coded -1, the
                    ' count is left unchanged, and Scoreboard is refreshed before the rest of the
                    ' play is applied. CBS is 1 if this is the third out and 4 otherwise.
                    Runners(3) = 0
                    Outs += 1
                    ShadowOuts += 1
                    If Outs > 3 Then Outs = 3
                    Advance(3) = -1
                    CBS = 4
                    If Outs = 3 Then
                        RunnerThirdOutOfInning = True
                        CBS = 1
                    End If
                    Scoreboard()
                    temp = False
                    AdvanceTheBatter = False
                    Fielding(Outs, 0) = 5
                    Fielding(Outs, 1) = 1
                    'fielding(xOuts,24)--picked off third
                    Fielding(Outs, 24) = 1

                    TempString = "Runner picked off, 1-5"

                Else
                    ' Otherwise the strike is added, and a third strike puts the batter out. If
                    ' outs then remain, the runner at third is also put out 2-5. For example, 0
                    ' outs and 2 strikes end with 2 outs, while fewer strikes give only the
                    ' runner's out.
                    Strikes += 1
                    BallStrikeCall = "strike"
                    If Strikes = 3 Then
                        Outs += 1
                        ShadowOuts += 1
                        If Outs > 3 Then Outs = 3
                        ns = 0
                        temp = True
                        Fielding(Outs, 0) = 2
                        Fielding(Outs, 43) = 1
                        TempString = "STRIKEOUT" + vbCrLf
                    End If

                    ' RunnerThirdOutOfInning is raised only when the runner's out ends the inning
                    ' and the batter did not strike out.
                    If Outs < 3 Then
                        Outs += 1
                        ShadowOuts += 1
                        If Outs > 3 Then Outs = 3
                        If Outs = 3 Then
                            If Strikes < 3 Then
                                RunnerThirdOutOfInning = True
                            End If
                            CBS = 1

                        Else

                            If Strikes < 3 Then
                                CBS = 4
                            End If

                        End If

                        Advance(3) = -1
                        Runners(3) = 0
                        temp = False
                        AdvanceTheBatter = False
                        Fielding(Outs, 0) = 5
                        Fielding(Outs, 1) = 2
                        'fielding(xOuts,24)--picked off third
                        Fielding(Outs, 24) = 1
                        TempString = TempString + "Runner picked off, 2-5"
                    Else
                        ' Reached when Outs is already 3 here, as after a strikeout for the third
                        ' out. The new code is not re-dispatched by this Select; only the stretch
                        ' check after it reads it.
                        ResultNumber = 43
                    End If

                End If

            Case 26
                'Strikeout Swinging BUT Runner on Third is Home Safe
                'e.g. Squeeze play

                temp = False
                ' The strike is shown, but Strikes is not incremented in this branch. The runner
                ' at third then tries to score.
                TempString = "Strike " + Strikes.ToString + " " + vbCrLf + "Squeeze play!" + vbCrLf

                StealHome()
                frmManualDice.titleBar = "Steal Home"
                RollDiceZ(False, False, True, False, False, True)
                ' StealHome runs before the roll, and the d20Z roll is compared with StealChance.
                ' At or under it the runner scores and his player number goes to column 32.
                ' Otherwise he is out 1-2, his number goes to column 34, and his base, pitcher and
                ' error marks are cleared at once.
                If d20Z <= StealChance Then
                    'Runner is home safe
                    TempString = TempString + stuff.ExtractLastName(Runners(3)) + " is safe at home!"
                    Advance(3) = 1

                    Fielding(Outs, 32) = Runners(3)

                Else
                    'In the first two innings (ONLY) this run was called off, and
                    'declared to be the 3rd out of the game.  The problem with
                    'this is that three outs have been recorded for the second
                    'inning.  It is not at all consistent, so it is not done
                    'here to prevent any display problems.

                    TempString = TempString + stuff.ExtractLastName(Runners(3)) + " is out at the plate!"
                    Outs += 1
                    ShadowOuts += 1
                    If Outs > 3 Then Outs = 3
                    Advance(3) = -1
                    Fielding(Outs, 0) = 2
                    Fielding(Outs, 1) = 1
                    Fielding(Outs, 34) = Runners(3)
                    Runners(3) = 0
                    PitcherRunners(3) = 0
                    ErrorRunners(3) = 0

                End If

                ' CBS 4 is set for both outcomes, so the batter stays at the plate.
                CBS = 4

            Case 32
                'Foul popout to catcher.  Pitcher injured.

                Advance(2) = 0
                ' The batter pops out and both runners hold. Warned makes the tail call Injury on
                ' the pitcher with type "yes" after the scoring is recorded.
                Advance(3) = 0
                ns = 0
                Outs += 1
                ShadowOuts += 1
                If Outs > 3 Then Outs = 3

                TempString = "Popout to C.  Pitcher is injured."

                InjuryType = "yes"

                EjectFromGame = Pitcher
                Warned = True
                Fielding(Outs, 0) = 2

            Case 34, 36

                ' The lineout is the first out. The double play then doubles the runner off second
                ' while outs remain, and code -1 removes him in the tail.
                Outs += 1
                ShadowOuts += 1
                If Outs > 3 Then Outs = 3

                Advance(1) = 0
                Advance(2) = 0
                Advance(3) = 0
                ns = 0

                ' The runner at third holds and gets no run credit. Advance(1) is also forced to
                ' 0.
                AdvaRB(3) = False

                Select Case ResultNumber
                    Case 34

                        Fielding(Outs, 0) = 4

                        If Outs < 3 Then
                            Outs += 1
                            ' The second out is added to ShadowOuts only when ShadowRunners(2) is
                            ' set. For example, 0 outs end at 2 real outs, but only 1 shadow out
                            ' if the shadow base is empty.
                            If ShadowRunners(2) <> 0 Then
                                ShadowOuts += 1
                            End If
                            If Outs > 3 Then Outs = 3
                            TempString = "Lineout to 2B, double play"
                            Advance(2) = -1
                            Fielding(Outs, 0) = 6
                            Fielding(Outs, 1) = 4
                        Else
                            TempString = "Lineout to 2B"
                        End If


                    Case 36

                        Fielding(Outs, 0) = 6

                        If Outs < 3 Then
                            Outs += 1
                            If ShadowRunners(2) <> 0 Then
                                ShadowOuts += 1
                            End If
                            If Outs > 3 Then Outs = 3
                            TempString = "Lineout to SS, double play"
                            Advance(2) = -1
                            Fielding(Outs, 0) = 4
                            Fielding(Outs, 1) = 6
                        Else
                            TempString = "Lineout to SS"
                        End If


                End Select

            Case 33, 35, 37, 38, 39
                'triple

                Fielding(Outs, ResultNumber) = 1
                ' Triples score both runners and put the batter on third. Only the outfield codes
                ' 37 to 39 switch to code 7 under "Prk".
                Advance(2) = 3
                Advance(3) = 1
                ns = 3
                If ((ResultNumber = 37) Or (ResultNumber = 38) Or (ResultNumber = 39)) Then
                    If Matchup = "Prk" Then
                        ns = 7
                        StretchHitCan = True
                    End If
                End If


                Select Case ResultNumber
                    Case 33
                        TempString = "RF"
                    Case 35
                        TempString = "LF"

                    Case 37
                        TempString = "LF"

                    Case 38
                        TempString = "CF"
                    Case 39
                        TempString = "RF"
                End Select
                TempString = "TRIPLE to " + TempString

            Case 41
                'Wild Pitch

                Fielding(Outs, ResultNumber) = 1

                ' The runner from third scores and the runner from second takes third, but the run
                ' is not credited. Balls is incremented here, so a wild pitch on 3 balls becomes a
                ' walk with the batter sent to first.
                Advance(2) = 1
                Advance(3) = 1
                Balls += 1

                If Balls >= 4 Then

                    Fielding(Outs, 44) = 1
                    ns = 1
                    TempString = "Walk & Wild Pitch"

                Else
                    CBS = 4
                    temp = False
                    TempString = "Wild Pitch"
                End If

                AdvaRB(3) = False
            Case 42
                'Passed Ball

                Fielding(Outs, ResultNumber) = 1

                Advance(2) = 1
                Advance(3) = 1

                ' A passed ball also sets ErrorInInning and Error2. These feed the error-runner
                ' marking below and the MoveShadowRunners call.
                ErrorInInning = True
                Balls += 1
                Error2 = True
                If Balls >= 4 Then
                    Fielding(Outs, 44) = 1
                    ns = 1
                    TempString = "Walk & Passed Ball"
                Else
                    CBS = 4
                    temp = False
                    TempString = "Passed Ball"
                End If

                AdvaRB(3) = False

            Case 43
                'regular strikeout

                Advance(2) = 0
                ' On a strikeout both runners hold unless the offense called Squeeze Play. Then
                ' the runner at third still tries for home and the runner from second takes third
                ' whatever the roll.
                Advance(3) = 0
                ns = 0
                Outs = Outs + 1
                ShadowOuts = ShadowOuts + 1

                If Outs > 3 Then Outs = 3
                Fielding(Outs, ResultNumber) = 1

                TempString = "STRIKEOUT"
                Fielding(Outs, 0) = 2

                If OPlay = "Squeeze Play" Then
                    StealHome()
                    frmManualDice.titleBar = "Steal Home"
                    RollDiceZ(False, False, True, False, False, True)
                    If d20Z <= StealChance Then
                        'Runner is home safe
                        TempString = TempString + stuff.ExtractLastName(Runners(3)) + " is safe at home!"
                        ' The safe runner's number goes to column 32 and the runner from second is
                        ' recorded in column 26.
                        Advance(3) = 1
                        Fielding(Outs, 32) = Runners(3)

                        Advance(2) = 1
                        Fielding(Outs, 26) = Runners(2)

                    Else
                        TempString = TempString + stuff.ExtractLastName(Runners(3)) + " is out at the plate!"
                        ' The failed squeeze adds a second out, 1-2 at the plate. With 0 outs the
                        ' play ends with 2 outs; with 1 out it ends the inning and the tail is
                        ' skipped.
                        Outs = Outs + 1
                        ShadowOuts += 1
                        If Outs > 3 Then Outs = 3
                        Advance(3) = -1
                        Fielding(Outs, 0) = 2
                        Fielding(Outs, 1) = 1
                        Fielding(Outs, 34) = Runners(3)
                        Runners(3) = 0
                        PitcherRunners(3) = 0
                        ErrorRunners(3) = 0
                        Advance(2) = 1
                    End If

                    ' CBS 1 is set only on the squeeze path; a plain strikeout leaves CBS
                    ' unchanged.
                    CBS = 1
                End If

            Case 44
                'walk

                Fielding(Outs, ResultNumber) = 1

                ' Walk: both runners hold and the batter takes first. An intentional walk is also
                ' flagged in column 30.
                Advance(2) = 0
                Advance(3) = 0
                ns = 1
                TempString = "WALK"

                If DPlay = "Intentional Walk" Then
                    Fielding(Outs, 30) = 1
                End If
            Case 45
                'hit by pitch

                Fielding(Outs, ResultNumber) = 1

                Advance(2) = 0
                Advance(3) = 0

                ns = 1
                TempString = "Hit by Pitch"

                ' If pitchers were already warned, the hit batter also ejects the pitcher. This
                ' happens through the Injury call at the end, with type "ejected".
                If PitchersWarned = True Then
                    TempString = TempString + vbCrLf + stuff.ExtractLastName(Pitcher) + " has been ejected"
                    InjuryType = "ejected"

                    EjectFromGame = Pitcher

                    Warned = True
                End If
            Case 46
                'Balk

                Fielding(Outs, ResultNumber) = 1

                ' Balk: both runners move up one base, the batter stays at the plate (ns 0 and CBS
                ' 4), and the run from third is not credited.
                Advance(2) = 1
                Advance(3) = 1
                ns = 0
                temp = False
                TempString = "Balk"
                CBS = 4
                AdvaRB(3) = False
            Case 47, 48, 49
                'Homerun
                'BASERUNNERS THROUGH ERROR

                Fielding(Outs, ResultNumber) = 1

                ' Home run: codes 2 and 1 score both runners and ns 4 scores the batter. Scorer
                ' therefore reaches 3, and an error-free play writes 3 to Fielding(Outs, 50).
                Advance(2) = 2
                Advance(3) = 1
                ns = 4

                Select Case ResultNumber
                    Case 47
                        TempString = "LF"
                    Case 48
                        TempString = "CF"
                    Case 49
                        TempString = "RF"
                End Select
                TempString = "Homerun to " + TempString

            Case 51, 52, 53, 54, 55, 56
                'Ground out
                'BASERUNNERS THROUGH ERROR

                Advance(2) = 1
                Advance(3) = 1
                ns = 0
                Outs += 1
                ShadowOuts += 1
                If Outs > 3 Then Outs = 3

                Select Case ResultNumber
                    Case 51
                        TempString = "1-3 putout"
                        Fielding(Outs, 0) = 3
                        Fielding(Outs, 1) = 1
                    Case 52
                        TempString = "2-3 putout"
                        Fielding(Outs, 0) = 3
                        Fielding(Outs, 1) = 2
                    Case 53

                        ' On 53 the first baseman takes it alone under either squeeze or when the
                        ' d20 rolled at the top is 5 or less. Otherwise it is recorded as putout 1
                        ' and assist 3.
                        If OPlay = "Squeeze Play" Or OPlay = "Safety Squeeze" Or d20 <= 5 Then
                            TempString = "3-unassisted"
                            Fielding(Outs, 0) = 3
                        Else
                            TempString = "3-1 putout"
                            Fielding(Outs, 0) = 1
                            Fielding(Outs, 1) = 3
                        End If

                    Case 54
                        TempString = "4-3 putout"
                        Fielding(Outs, 0) = 3
                        Fielding(Outs, 1) = 4
                    Case 55
                        TempString = "5-3 putout"
                        Fielding(Outs, 0) = 3
                        Fielding(Outs, 1) = 5
                    Case 56
                        TempString = "6-3 putout"
                        Fielding(Outs, 0) = 3
                        Fielding(Outs, 1) = 6
                End Select

            Case 57, 58, 59
                'ground outs to catcher

                Advance(2) = 6
                Advance(3) = 1
                ns = 0
                Outs += 1
                ShadowOuts += 1
                If Outs > 3 Then Outs = 3
                'BASERUNNERS THROUGH ERROR

                Thrower = Defender
                Select Case ResultNumber
                    Case 57
                        TempString = "F7 putout"
                        Fielding(Outs, 0) = 7
                        RunnerBonus = -2
                    Case 58
                        TempString = "F8 putout"
                        Fielding(Outs, 0) = 8
                        RunnerBonus = -1
                    Case 59
                        TempString = "F9 putout"
                        Fielding(Outs, 0) = 9
                End Select

            Case 61
                'Sacrifice Bunt

                ns = 0
                Outs += 1
                ShadowOuts += 1

                If Outs > 3 Then Outs = 3

                ' Contact Play ON: the runner at third is out at the plate 1-2, the batter reaches
                ' first and the runner from second takes third. Squeeze Play: the batter is out
                ' 1-3 and both runners advance. Any other play: the batter is out and the runners
                ' hold.
                If OPlay = "Contact Play ON" Then
                    TempString = "1-2 putout"
                    Fielding(Outs, 0) = 2
                    Fielding(Outs, 1) = 1
                    Advance(2) = 1
                    Advance(3) = -1
                    ns = 1
                ElseIf OPlay = "Squeeze Play" Then
                    TempString = "1-3 putout"
                    Fielding(Outs, 0) = 3
                    Fielding(Outs, 1) = 1
                    Advance(2) = 1
                    Advance(3) = 1
                    ns = 0
                Else
                    TempString = "1-3 putout"
                    Fielding(Outs, 0) = 3
                    Fielding(Outs, 1) = 1
                    Advance(2) = 0
                    Advance(3) = 0
                    ns = 0
                End If
            Case 62
                'Sacrifice Bunt

                Outs += 1
                ShadowOuts += 1

                If Outs > 3 Then Outs = 3

                ' Outs is incremented before this test, so the bunt outcomes apply only when there
                ' were no outs before the play. With 1 out the count becomes 2 and the plain 2-3
                ' out runs.
                If Outs < 2 Then

                    ' Under contact or either squeeze the catcher tags the runner at third for an
                    ' unassisted out. The batter reaches first and the runner from second takes
                    ' third.
                    If OPlay = "Contact Play ON" Or OPlay = "Squeeze Play" Or OPlay = "Safety Squeeze" Then
                        ns = 1
                        Advance(2) = 1
                        Advance(3) = -1
                        TempString = "2-unassisted putout"
                        Fielding(Outs, 0) = 2
                    Else
                        ns = 0
                        Advance(2) = 0
                        Advance(3) = 0
                        TempString = "2-3 putout"
                        Fielding(Outs, 0) = 3
                        Fielding(Outs, 1) = 2
                    End If

                Else
                    ns = 0
                    Advance(2) = 0
                    Advance(3) = 0
                    TempString = "2-3 putout"
                    Fielding(Outs, 0) = 3
                    Fielding(Outs, 1) = 2
                End If

            Case 63
                'Sacrifice Bunt

                If Outs < 2 Then
                    ' Unlike 62, Outs is tested before the increment here, so this applies with 0
                    ' or 1 out. FielderDepth(3) equal to 1 opens the play at the plate.
                    If FielderDepth(3) = 1 Then
                        If OPlay = "Contact Play ON" Or OPlay = "Safety Squeeze" Then
                            frmManualDice.titleBar = "Runner Beats Throw?"
                            RollDiceZ(False, False, True, False, False, True)
                            ' The runner at third is safe when d20Z is at or under the run
                            ' attribute of his HIT node. The node is found by using Runners(3) as
                            ' a one-based XPath position in xmlBB, so a runner must be on third.
                            If d20Z <= Val(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Runners(3) & "]/HIT").Attributes("run").InnerText.Trim) Then
                                'Runner is safe
                                Advance(2) = 1
                                Advance(3) = 1
                                ns = 1
                                TempString = "Runner safe at home!  fielder's choice"
                            Else
                                'Runner is doubled off third
                                Outs += 1
                                ShadowOuts += 1
                                If Outs > 3 Then Outs = 3
                                Advance(2) = 1
                                Advance(3) = -1
                                ns = 1
                                Runners(3) = 0
                                TempString = "3-2 putout"
                                Fielding(Outs, 0) = 2
                                Fielding(Outs, 1) = 3
                            End If
                        ElseIf OPlay = "Squeeze Play" Then
                            'A squeeze play result repeated with a runner advancing automatically, so... a runner should not advance on this play.
                            Outs += 1
                            ShadowOuts += 1
                            If Outs > 3 Then Outs = 3
                            Advance(2) = 1
                            Advance(3) = 1
                            ns = 0
                            TempString = "3-unassisted"
                            Fielding(Outs, 0) = 3
                        Else
                            'reg play, hit is supposed to be called a fielder's choice, OR runner on first base error possible
                            'a sac bunt or hit and run, for example
                            Outs += 1
                            ShadowOuts += 1
                            If Outs > 3 Then Outs = 3
                            Advance(2) = 0
                            Advance(3) = 0
                            ns = 0
                            TempString = "3-unassisted"
                            Fielding(Outs, 0) = 3
                        End If
                    Else
                        ' At any other depth, the d20 rolled at the top decides the fielder. A
                        ' roll of 15 or less gives an unassisted out and higher rolls a 3-1
                        ' putout; either way the runners advance one base.
                        If d20 <= 15 Then
                            'fielder is NOT on the grass
                            Outs += 1
                            ShadowOuts += 1
                            If Outs > 3 Then Outs = 3
                            ns = 0
                            Advance(2) = 1
                            Advance(3) = 1
                            TempString = "3-unassisted"
                            Fielding(Outs, 0) = 3

                        Else
                            Outs += 1
                            ShadowOuts += 1

                            If Outs > 3 Then Outs = 3
                            'fielder is ON THE GRASS BUT NOT IN THE INFIELD DEPTH SO NO FC

                            ns = 0
                            Advance(2) = 1
                            Advance(3) = 1
                            TempString = "3-1 putout"
                            Fielding(Outs, 0) = 1
                            Fielding(Outs, 1) = 3
                        End If

                    End If
                Else
                    ' With 2 outs the batter's out ends the inning, so the tail is skipped and the
                    ' runners' hold codes are never applied.
                    Outs += 1
                    ShadowOuts += 1

                    If Outs > 3 Then Outs = 3
                    ns = 0
                    Advance(2) = 0
                    Advance(3) = 0
                    TempString = "3-unassisted"
                    Fielding(Outs, 0) = 3
                End If

            Case 64
                'GROUNDOUT TO SHORTSTOP ON THE GRASS(S1)

                If Outs < 2 Then
                    ' Same shape as 63, keyed to FielderDepth(4), and only Contact Play ON sends
                    ' the runner home. The runner is out 4-2 when the race is lost; otherwise the
                    ' play is a 4-3 out with runners holding.
                    If FielderDepth(4) = 1 Then

                        If OPlay = "Contact Play ON" Then
                            frmManualDice.titleBar = "Runner Beats Throw?"

                            RollDiceZ(False, False, True, False, False, True)
                            If d20Z <= Val(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Runners(3) & "]/HIT").Attributes("run").InnerText.Trim) Then
                                'runner is safe
                                Advance(2) = 1
                                Advance(3) = 1
                                ns = 1
                                TempString = "Runner safe!  FC"
                            Else
                                Outs += 1
                                ShadowOuts += 1
                                If Outs > 3 Then Outs = 3
                                Advance(2) = 1
                                ' Runners(3) is left for the tail, where code -1 clears it. The
                                ' out count here is at most 2, so the tail always runs.
                                Advance(3) = -1
                                ns = 1
                                TempString = "4-2 putout"
                                Fielding(Outs, 0) = 2
                                Fielding(Outs, 1) = 4
                            End If
                        Else
                            Outs += 1
                            ShadowOuts += 1

                            If Outs > 3 Then Outs = 3
                            Advance(2) = 0
                            Advance(3) = 0
                            ns = 0
                            TempString = "4-3 putout"
                            Fielding(Outs, 0) = 3
                            Fielding(Outs, 1) = 4
                        End If
                    Else
                        ' At any depth other than 1, both runners advance one base on the 4-3 out.
                        Outs += 1
                        ShadowOuts += 1

                        If Outs > 3 Then Outs = 3
                        ns = 0
                        Advance(2) = 1
                        Advance(3) = 1
                        TempString = "4-3 putout"
                        Fielding(Outs, 0) = 3
                        Fielding(Outs, 1) = 4
                    End If
                Else
                    Outs += 1
                    ShadowOuts += 1

                    If Outs > 3 Then Outs = 3
                    TempString = "4-3 putout"
                    Fielding(Outs, 0) = 3
                    Fielding(Outs, 1) = 4
                    Advance(2) = 0
                    Advance(3) = 0
                End If

            Case 65
                'Sacrifice Bunt
                If Outs < 2 Then
                    ' Keyed to FielderDepth(5). Contact or Safety Squeeze puts the runner out at
                    ' home 5-2 with the batter safe at first. An OPlay of "Suicide Squeeze"
                    ' advances both runners on a 5-3 out, and any other play holds them.
                    If FielderDepth(5) = 1 Then
                        If OPlay = "Contact Play ON" Or OPlay = "Safety Squeeze" Then
                            Outs += 1
                            ShadowOuts += 1
                            If Outs > 3 Then Outs = 3
                            Advance(2) = 1
                            Advance(3) = -1
                            ns = 1
                            TempString = "5-2 putout"
                            Fielding(Outs, 0) = 2
                            Fielding(Outs, 1) = 5
                        ElseIf OPlay = "Suicide Squeeze" Then
                            Outs += 1
                            ShadowOuts += 1
                            If Outs > 3 Then Outs = 3
                            Advance(2) = 1
                            Advance(3) = 1
                            ns = 0
                            TempString = "5-3 putout"
                            Fielding(Outs, 0) = 3
                            Fielding(Outs, 1) = 5
                        Else
                            Outs += 1
                            ShadowOuts += 1

                            If Outs > 3 Then Outs = 3
                            Advance(2) = 0
                            Advance(3) = 0
                            ns = 0
                            TempString = "5-3 putout"
                            Fielding(Outs, 0) = 3
                            Fielding(Outs, 1) = 5
                        End If
                    Else
                        ' At any other depth, both squeeze plays advance both runners. Otherwise
                        ' the runner from third scores and the runner from second holds.
                        If OPlay = "Safety Squeeze" Or OPlay = "Squeeze Play" Then
                            Outs += 1
                            ShadowOuts += 1

                            If Outs > 3 Then Outs = 3
                            ns = 0
                            Advance(2) = 1
                            Advance(3) = 1
                            TempString = "5-3 putout"
                            Fielding(Outs, 0) = 3
                            Fielding(Outs, 1) = 5
                        Else
                            Outs += 1
                            ShadowOuts += 1

                            If Outs > 3 Then Outs = 3
                            ns = 0
                            Advance(2) = 0
                            Advance(3) = 1
                            TempString = "5-3 putout"
                            Fielding(Outs, 0) = 3
                            Fielding(Outs, 1) = 5
                        End If
                    End If
                Else
                    Outs += 1
                    ShadowOuts += 1

                    If Outs > 3 Then Outs = 3
                    TempString = "5-3 putout"
                    Fielding(Outs, 0) = 3
                    Fielding(Outs, 1) = 5
                    Advance(2) = 0
                    Advance(3) = 0
                End If

            Case 66
                'GROUNDOUT TO SECOND BASEMAN ON THE GRASS(S1)

                If Outs < 2 Then
                    ' Mirrors 64 using FielderDepth(6), with throws of 6-2 and 6-3. Off depth 1,
                    ' the runner from third scores and the runner from second holds.
                    If FielderDepth(6) = 1 Then

                        If OPlay = "Contact Play ON" Then
                            frmManualDice.titleBar = "Runner Beats Throw?"

                            RollDiceZ(False, False, True, False, False, True)
                            If d20Z <= Val(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Runners(3) & "]/HIT").Attributes("run").InnerText.Trim) Then
                                'runner is safe
                                Advance(2) = 1
                                Advance(3) = 1
                                ns = 1
                                TempString = "Runner safe!  FC"
                            Else
                                Outs += 1
                                ShadowOuts += 1
                                If Outs > 3 Then Outs = 3
                                Advance(2) = 1
                                Advance(3) = -1
                                ns = 1
                                ' Here the runner at third is cleared at once, and code -1 clears
                                ' the same base again in the tail.
                                Runners(3) = 0
                                TempString = "6-2 putout"
                                Fielding(Outs, 0) = 2
                                Fielding(Outs, 1) = 6
                            End If
                        Else
                            Outs += 1
                            ShadowOuts += 1

                            If Outs > 3 Then Outs = 3
                            Advance(2) = 0
                            Advance(3) = 0
                            ns = 0
                            TempString = "6-3 putout"
                            Fielding(Outs, 0) = 3
                            Fielding(Outs, 1) = 6
                        End If
                    Else
                        Outs += 1
                        ShadowOuts += 1

                        If Outs > 3 Then Outs = 3
                        ns = 0
                        Advance(2) = 0
                        Advance(3) = 1
                        TempString = "6-3 putout"
                        Fielding(Outs, 0) = 3
                        Fielding(Outs, 1) = 6
                    End If
                Else
                    Outs += 1
                    ShadowOuts += 1

                    If Outs > 3 Then Outs = 3
                    TempString = "6-3 putout"
                    Fielding(Outs, 0) = 3
                    Fielding(Outs, 1) = 6
                    Advance(2) = 0
                    Advance(3) = 0
                End If


            Case 67, 68, 69
                'deep sacrifice flyouts

                ns = 0
                Outs += 1
                ShadowOuts += 1

                If Outs > 3 Then Outs = 3
                Advance(2) = 0
                ' Deep sacrifice flyouts leave the runner at second and send the runner from third
                ' home with code 6. In the tail that sets SendRunner and CBS 5 instead of scoring
                ' him directly, and Advance(1) stays 0.
                Advance(3) = 6
                Thrower = Defender
                SacFly = True

                Select Case ResultNumber
                    Case 67
                        TempString = "F7 putout"
                        Fielding(Outs, 0) = 7
                    Case 68
                        TempString = "F8 putout"
                        Fielding(Outs, 0) = 8
                    Case 69
                        TempString = "F9 putout"
                        Fielding(Outs, 0) = 9
                End Select

            Case 71
                'Sac bunt popup to pitcher (F1)
                'Runner may advance

                If OPlay = "Contact Play ON" Then
                    Outs += 1
                    ShadowOuts += 1

                    If Outs > 3 Then Outs = 3
                    ns = 0
                    Advance(2) = 1
                    Advance(3) = 1
                    TempString = "1-3 putout"
                    Fielding(Outs, 0) = 3
                    Fielding(Outs, 1) = 1

                Else

                    Outs += 1
                    ShadowOuts += 1

                    If Outs > 3 Then Outs = 3
                    ns = 0
                    Advance(2) = 0
                    Advance(3) = 0
                    TempString = "1-3 putout"
                    Fielding(Outs, 0) = 3
                    Fielding(Outs, 1) = 1

                End If

            Case 72
                'sac bunt to catcher (F2)

                If Outs < 2 Then
                    ' With fewer than 2 outs and Contact Play ON, the catcher tags the runner from
                    ' third, who is removed at once. The batter reaches first and the runner from
                    ' second takes third.
                    If OPlay = "Contact Play ON" Then
                        Outs += 1
                        ShadowOuts += 1
                        If Outs > 3 Then Outs = 3
                        ns = 1
                        Runners(3) = 0
                        Advance(2) = 1
                        Advance(3) = -1

                        TempString = "2-unassisted putout"
                        Fielding(Outs, 0) = 2

                    Else
                        Outs += 1
                        ShadowOuts += 1

                        If Outs > 3 Then Outs = 3
                        ns = 0
                        Advance(2) = 0
                        Advance(3) = 0

                        TempString = "2-3 putout"
                        Fielding(Outs, 0) = 3
                        Fielding(Outs, 1) = 2

                    End If

                Else

                    Outs += 1
                    ShadowOuts += 1

                    If Outs > 3 Then Outs = 3
                    ns = 0
                    Advance(2) = 0
                    Advance(3) = 0

                    TempString = "2-3 putout"
                    Fielding(Outs, 0) = 3
                    Fielding(Outs, 1) = 2

                End If

            Case 73
                'sac bunt to third (F3)
                'GROUNDOUT TO THIRDBASEMAN BACK ON THE GRASS(S1)

                If Outs <= 2 Then
                    ' Outs of 2 or less covers every normal count, so the outcome turns on
                    ' FielderDepth(3). At depth 1 with Contact Play ON no out is made: both
                    ' runners advance and the batter reaches. Otherwise it is a 3-1 out with the
                    ' runners holding, and at other depths the runners advance on the out.
                    If FielderDepth(3) = 1 Then
                        If OPlay = "Contact Play ON" Then

                            Advance(2) = 1
                            Advance(3) = 1
                            ns = 1
                            TempString = "Runner safe at home on fielder's choice"
                        Else
                            Outs += 1
                            ShadowOuts += 1
                            If Outs > 3 Then Outs = 3
                            Advance(2) = 0
                            Advance(3) = 0
                            ns = 0
                            TempString = "3-1 putout"
                            Fielding(Outs, 0) = 1
                            Fielding(Outs, 1) = 3
                        End If
                    Else
                        Outs += 1
                        ShadowOuts += 1

                        If Outs > 3 Then Outs = 3
                        Advance(2) = 1
                        Advance(3) = 1
                        ns = 0
                        TempString = "3-1 putout"
                        Fielding(Outs, 0) = 1
                        Fielding(Outs, 1) = 3
                    End If
                Else
                    Outs += 1
                    ShadowOuts += 1

                    If Outs > 3 Then Outs = 3
                    Advance(2) = 0
                    Advance(3) = 0
                    ns = 0
                    TempString = "3-1 putout"
                    Fielding(Outs, 0) = 1
                    Fielding(Outs, 1) = 3
                End If

            Case 74
                'sac bunt to shortstop (F4)
                If Outs <= 2 Then
                    ' Same structure as 73, keyed to FielderDepth(4) and recorded as a 4-3 out.
                    ' Only the depth-1 contact play spares the batter.
                    If FielderDepth(4) = 1 Then
                        If OPlay = "Contact Play ON" Then
                            Advance(2) = 1
                            Advance(3) = 1
                            ns = 1

                            TempString = "Runner safe at home on fielder's choice"
                        Else
                            Outs += 1
                            ShadowOuts += 1

                            If Outs > 3 Then Outs = 3
                            Advance(2) = 0
                            Advance(3) = 0
                            ns = 0

                            TempString = "4-3 putout"
                            Fielding(Outs, 0) = 3
                            Fielding(Outs, 1) = 4
                        End If
                    Else
                        Outs += 1
                        ShadowOuts += 1

                        If Outs > 3 Then Outs = 3
                        Advance(2) = 1
                        Advance(3) = 1
                        ns = 0

                        TempString = "4-3 putout"
                        Fielding(Outs, 0) = 3
                        Fielding(Outs, 1) = 4
                    End If

                Else

                    Outs += 1
                    ShadowOuts += 1

                    If Outs > 3 Then Outs = 3
                    Advance(2) = 0
                    Advance(3) = 0
                    ns = 0

                    TempString = "4-3 putout"
                    Fielding(Outs, 0) = 3
                    Fielding(Outs, 1) = 4

                End If

            Case 75
                'sac bunt to second (F5)
                'GROUNDOUT TO SECOND BASEMAN BACK ON THE GRASS(S1)

                If Outs <= 2 Then
                    ' Same structure as 73, keyed to FielderDepth(5) with a 5-3 out. Runners
                    ' advance on the out only when the fielder is not at depth 1.
                    If FielderDepth(5) = 1 Then
                        If OPlay = "Contact Play ON" Then

                            Advance(2) = 1
                            Advance(3) = 1
                            ns = 1

                            TempString = "Runner safe at home on fielder's choice"
                        Else
                            Outs += 1
                            ShadowOuts += 1

                            If Outs > 3 Then Outs = 3
                            Advance(2) = 0
                            Advance(3) = 0
                            ns = 0

                            TempString = "5-3 putout"
                            Fielding(Outs, 0) = 3
                            Fielding(Outs, 1) = 5
                        End If
                    Else
                        Outs += 1
                        ShadowOuts += 1

                        If Outs > 3 Then Outs = 3
                        Advance(2) = 1
                        Advance(3) = 1
                        ns = 0

                        TempString = "5-3 putout"
                        Fielding(Outs, 0) = 3
                        Fielding(Outs, 1) = 5
                    End If
                Else
                    Outs += 1
                    ShadowOuts += 1

                    If Outs > 3 Then Outs = 3
                    Advance(2) = 0
                    Advance(3) = 0
                    ns = 0

                    TempString = "5-3 putout"
                    Fielding(Outs, 0) = 3
                    Fielding(Outs, 1) = 5
                End If

            Case 76
                'sac bunt to first base (F6)
                'GROUNDOUT TO FIRST BASEMAN BACK ON THE GRASS(S1)

                If Outs <= 2 Then
                    ' Same structure as 73, keyed to FielderDepth(6) with a 6-3 out. With 2 outs
                    ' the batter's out ends the inning and nothing else moves.
                    If FielderDepth(6) = 1 Then
                        If OPlay = "Contact Play ON" Then

                            Advance(2) = 1
                            Advance(3) = 1
                            ns = 1

                            TempString = "Runner safe at home on fielder's choice"
                        Else
                            Outs += 1
                            ShadowOuts += 1

                            If Outs > 3 Then Outs = 3
                            Advance(2) = 0
                            Advance(3) = 0
                            ns = 0

                            TempString = "6-3 putout"
                            Fielding(Outs, 0) = 3
                            Fielding(Outs, 1) = 6
                        End If
                    Else
                        Outs += 1
                        ShadowOuts += 1

                        If Outs > 3 Then Outs = 3
                        Advance(2) = 1
                        Advance(3) = 1
                        ns = 0

                        TempString = "6-3 putout"
                        Fielding(Outs, 0) = 3
                        Fielding(Outs, 1) = 6

                    End If
                Else
                    Outs += 1
                    ShadowOuts += 1

                    If Outs > 3 Then Outs = 3
                    Advance(2) = 0
                    Advance(3) = 0
                    ns = 0

                    TempString = "6-3 putout"
                    Fielding(Outs, 0) = 3
                    Fielding(Outs, 1) = 6

                End If


            Case 77, 78, 79
                'Sac flyouts

                Advance(2) = 1
                Advance(3) = 1
                ns = 0
                Outs += 1
                ShadowOuts += 1

                If Outs > 3 Then Outs = 3
                SacFly = True

                Select Case ResultNumber
                    Case 77
                        TempString = "F7 putout"
                        Fielding(Outs, 0) = 7
                    Case 78
                        TempString = "F8 putout"
                        Fielding(Outs, 0) = 8
                    Case 79
                        TempString = "F9 putout"
                        Fielding(Outs, 0) = 9
                End Select


            Case 82
                'Popup to C... Batter Injured

                Advance(2) = 0
                ' Same as the 32 popout, except that the player passed to Injury is the hitter.
                Advance(3) = 0
                ns = 0
                Outs += 1
                ShadowOuts += 1

                If Outs > 3 Then Outs = 3
                TempString = "Popout to C.  Batter is injured."

                InjuryType = "yes"
                EjectFromGame = Hitter

                Warned = True
                Fielding(Outs, 0) = 2


            Case 81, 83, 84, 85, 86
                'lineouts
                'BASERUNNERS THROUGH ERROR (ON ONLY ONE RESULT NOT DOCUMENTED IN THE RULES)

                Advance(2) = 0
                Advance(3) = 0

                ns = 0
                Outs += 1
                ShadowOuts += 1

                If Outs > 3 Then Outs = 3
                Select Case ResultNumber
                    Case 81
                        TempString = "Lineout to P"
                        Fielding(Outs, 0) = 1
                    Case 83
                        TempString = "Lineout to 1B"
                        Fielding(Outs, 0) = 3
                    Case 84
                        TempString = "Lineout to 2B"
                        Fielding(Outs, 0) = 4
                    Case 85
                        TempString = "Lineout to 3B"
                        Fielding(Outs, 0) = 5
                    Case 86
                        TempString = "Lineout to SS"
                        Fielding(Outs, 0) = 6
                End Select

            Case 87, 88, 89
                'Shallow Flyouts

                Advance(2) = 0
                ' Shallow flyouts also send the runner from third home with code 6. RunnerBonus is
                ' lowered by 5, added to its current value, only when the catch did not end the
                ' inning.
                Advance(3) = 6
                ns = 0
                Outs += 1
                ShadowOuts += 1

                If Outs > 3 Then Outs = 3
                If Outs < 3 Then
                    RunnerBonus -= 5
                End If
                SacFly = True
                Select Case ResultNumber
                    Case 87
                        TempString = "Shallow F7 flyout"
                        Fielding(Outs, 0) = 7
                    Case 88
                        TempString = "Shallow F8 flyout"
                        Fielding(Outs, 0) = 8
                    Case 89
                        TempString = "Shallow F9 flyout"
                        Fielding(Outs, 0) = 9
                End Select

            Case 91, 92, 93, 94, 95, 96
                'Infield popouts

                Advance(2) = 0
                ' Popouts: the batter is out and both runners hold. Under Squeeze Play the runner
                ' at third is doubled off while outs remain, credited to the third baseman with
                ' the popout fielder as assist.
                Advance(3) = 0
                ns = 0
                Outs += 1
                ShadowOuts += 1

                If Outs > 3 Then Outs = 3

                Select Case ResultNumber
                    Case 91
                        TempString = "F1 popout"
                        Fielding(Outs, 0) = 1
                    Case 92
                        TempString = "F2 popout"
                        Fielding(Outs, 0) = 2
                    Case 93
                        TempString = "F3 popout"
                        Fielding(Outs, 0) = 3
                    Case 94
                        TempString = "F4 popout"
                        Fielding(Outs, 0) = 4
                    Case 95
                        TempString = "F5 popout"
                        Fielding(Outs, 0) = 5
                    Case 96
                        TempString = "F6 popout"
                        Fielding(Outs, 0) = 6
                End Select

                'squeeze play or sac bunt in play
                If OPlay = "Squeeze Play" Then

                    'runner on third cannot be at home for game to proceed
                    If Outs < 3 Then
                        ' With 0 outs before the play, the double-off leaves 2 outs; with 1 out it
                        ' ends the inning, and the tail then moves nobody.
                        Runners(3) = 0
                        Advance(3) = -1
                        Outs += 1
                        ShadowOuts += 1

                        If Outs > 3 Then Outs = 3

                        Select Case ResultNumber
                            Case 91
                                TempString = TempString + vbCrLf + "...and the runner is doubled-off third, 1-5"
                                Fielding(Outs, 0) = 5
                                Fielding(Outs, 1) = 1
                            Case 92
                                TempString = TempString + vbCrLf + "...and the runner is doubled-off third, 2-5"
                                Fielding(Outs, 0) = 5
                                Fielding(Outs, 1) = 2
                            Case 93
                                TempString = TempString + vbCrLf + "...and the runner is doubled-off third, 3-5"
                                Fielding(Outs, 0) = 5
                                Fielding(Outs, 1) = 3
                            Case 94
                                TempString = TempString + vbCrLf + "...and the runner is doubled-off third, 4-5"
                                Fielding(Outs, 0) = 5
                                Fielding(Outs, 1) = 4
                            Case 95
                                TempString = TempString + vbCrLf + "...and the runner is doubled-off third, 5-unassisted"
                                Fielding(Outs, 0) = 5
                            Case 96
                                TempString = TempString + vbCrLf + "...and the runner is doubled-off third, 6-5"
                                Fielding(Outs, 0) = 5
                                Fielding(Outs, 1) = 6
                        End Select

                    End If
                End If

            Case 97, 98, 99
                'deep flyouts

                Advance(2) = 0
                ' Deep flyouts send the runner from third home with code 6 and leave the runner
                ' from second. Thrower is set to the outfielder.
                Advance(3) = 6
                ns = 0
                Outs = Outs + 1
                ShadowOuts = ShadowOuts + 1

                If Outs > 3 Then Outs = 3
                Thrower = Defender
                SacFly = True

                Select Case ResultNumber
                    Case 97
                        TempString = "F7 flyout"
                        Fielding(Outs, 0) = 7
                    Case 98
                        TempString = "F8 flyout"
                        Fielding(Outs, 0) = 8
                    Case 99
                        TempString = "F9 flyout"
                        Fielding(Outs, 0) = 9
                End Select

            Case 103, 105
                'out at home during attempted steal or play at the plate on steal

                Advance(3) = -1
                Advance(2) = 1
                Runners(3) = 0
                ErrorRunners(3) = 0
                PitcherRunners(3) = 0
                ns = 1
                Outs = Outs + 1
                ShadowOuts = ShadowOuts + 1

                If Outs > 3 Then Outs = 3

                Select Case ResultNumber
                    Case 103
                        TempString = "3-2 put-out" & vbCrLf & " Charging 1B cuts down lead runner at home"
                        Fielding(Outs, 0) = 2
                        Fielding(Outs, 1) = 3

                    Case 105
                        TempString = "5-2 put-out" & vbCrLf & " Charging 3B cuts down lead runner at home"
                        Fielding(Outs, 0) = 2
                        Fielding(Outs, 1) = 5
                End Select
        End Select


        ' An error on the play marks the inning as having one before the error-runner checks below
        ' read ErrorInInning.
        If ErrorResult > 0 Then ErrorInInning = True
        ' Derives Advance(1) from the second-base code: 1, 2 and 3 map to themselves, 4 maps to 1,
        ' 5 to 2 and 6 to 0. For example, a send home from second (4) gives 1. Within this method
        ' Advance(1) is read only by MoveShadowRunners.
        If Advance(2) = 1 Then Advance(1) = 1
        If Advance(2) = 2 Then Advance(1) = 2
        If Advance(2) = 3 Then Advance(1) = 3
        If Advance(2) = 4 Then Advance(1) = 1
        If Advance(2) = 5 Then Advance(1) = 2
        If Advance(2) = 6 Then Advance(1) = 0

        ' MoveShadowRunners gets the whole Advance array and ns before the real runners move. It
        ' is called even when the play has made the third out.
        MoveShadowRunners("23", ErrorResult, Error2, False, ns, Advance, TempString)

        'This fixes a bug where a runner reaching base on error alters the boxscore.
        If Outs = 2 And ErrorInInning Or (ShadowOuts >= 3) Then
            If Runners(1) <> 0 Then ErrorRunners(1) = 1
            If Runners(2) <> 0 Then ErrorRunners(2) = 1
            If Runners(3) <> 0 Then ErrorRunners(3) = 1

        End If

        'Runners have determined where they are going...
        If Outs < 3 Then
            ' Third base is settled before second, so that the runner from second moving up (codes
            ' 1 and 4) lands on an emptied base instead of overwriting the runner already there.
            Select Case Advance(3)


                Case -1
                    'Die on third
                    Runners(3) = 0
                    PBPRunner3Sit = "Out"
                Case 0
                    'Hold
                    PBPRunner3Sit = "Holds"
                ' Codes 1 to 5 all score the runner and add to Scorer without checking that
                ' Runners(3) is occupied. His pitcher and error marks move into the scorer arrays
                ' with him.
                Case 1, 2, 3, 4, 5
                    'Runner from third scores
                    PBPRunner3Sit = "Safe"
                    PBPScoring += vbCrLf + stuff.ExtractLastName(Runners(3)) + " scores!"
                    Scorer += 1
                    Scorers(3) = Runners(3)
                    Runners(3) = 0
                    PitcherScorers(3) = PitcherRunners(3)
                    PitcherRunners(3) = 0
                    ErrorScorers(3) = ErrorRunners(3)
                    ErrorRunners(3) = 0

                ' Code 6 leaves the runner on third, records him as SendRunner and sets CBS 5. His
                ' run is not counted here.
                Case 6
                    'runner from third is sent home, until model is smarter about baserunning
                    SendRunner = Runners(3)
                    CBS = 5
            End Select

            Select Case Advance(2)
                Case -1
                    'die
                    PBPRunner2Sit = "Out"
                    Runners(2) = 0

                Case 0
                    'Hold
                    PBPRunner2Sit = "Holds"

                Case 1
                    'Go to 3rd over a grounder
                    PBPRunner2Sit = "Safe"
                    Runners(3) = Runners(2)
                    Runners(2) = 0
                    PitcherRunners(3) = PitcherRunners(2)
                    PitcherRunners(2) = 0
                    ErrorRunners(3) = ErrorRunners(2)
                    ErrorRunners(2) = 0

                ' Codes 2 and 3 run the same steps, scoring the runner from second along with his
                ' pitcher and error marks.
                Case 2
                    'RUNNER two scores
                    PBPRunner2Sit = "Safe"
                    PBPScoring += vbCrLf + stuff.ExtractLastName(Runners(2)) + " scores!"
                    Scorer += 1
                    Scorers(2) = Runners(2)
                    Runners(2) = 0
                    PitcherScorers(2) = PitcherRunners(2)
                    PitcherRunners(2) = 0
                    ErrorScorers(2) = ErrorRunners(2)
                    ErrorRunners(2) = 0

                Case 3
                    'runner 2nd scores, end of inning
                    PBPRunner2Sit = "Safe"
                    PBPScoring += vbCrLf + stuff.ExtractLastName(Runners(2)) + " scores!"
                    Scorer += 1
                    Scorers(2) = Runners(2)
                    Runners(2) = 0
                    PitcherScorers(2) = PitcherRunners(2)
                    PitcherRunners(2) = 0
                    ErrorScorers(2) = ErrorRunners(2)
                    ErrorRunners(2) = 0

                ' Code 4 moves the runner from second to third with his marks, then names him
                ' SendRunner with CBS 5. This relies on third having been emptied above; for
                ' example, the infield single pairs it with code 1 for the runner from third.
                Case 4
                    'Runner from second is sent home.  Until the model is made smarter...
                    Runners(3) = Runners(2)
                    Runners(2) = 0
                    PitcherRunners(3) = PitcherRunners(2)
                    PitcherRunners(2) = 0
                    ErrorRunners(3) = ErrorRunners(2)
                    ErrorRunners(2) = 0
                    SendRunner = Runners(3)
                    CBS = 5

                ' Code 5 scores the runner like codes 2 and 3, but leaves PBPRunner2Sit unchanged.
                Case 5
                    'RUNNER two scores, runner 3rd advances
                    PBPScoring += vbCrLf + stuff.ExtractLastName(Runners(2)) + " scores!"
                    Scorer += 1
                    Scorers(2) = Runners(2)
                    Runners(2) = 0
                    PitcherScorers(2) = PitcherRunners(2)
                    PitcherRunners(2) = 0
                    ErrorScorers(2) = ErrorRunners(2)
                    ErrorRunners(2) = 0

                Case 6
                    'runner from second is sent home, until model is smarter about baserunning
                    SendRunner = Runners(2)
                    CBS = 5
            End Select

            PBPRunner1Sit = "NA"

            'BatterToBase
            Select Case ns
                ' The batter is placed after both runners have moved. His error flag is set for an
                ' error on this play or for any error in the inning when there are 2 outs, and
                ' Pitcher is recorded for his base.
                Case 1
                    'single...(ErrorInIn)
                    Runners(1) = Hitter
                    If ErrorResult > 0 Or (Outs = 2 And ErrorInInning = True) Then ErrorRunners(1) = 1
                    PitcherRunners(1) = Pitcher
                Case 2
                    'double...(ErrorInIn)
                    Runners(2) = Hitter
                    If ErrorResult > 0 Or (Outs = 2 And ErrorInInning = True) Then ErrorRunners(2) = 1
                    PitcherRunners(2) = Pitcher
                Case 3
                    'triple...(ErrorInIn)
                    Runners(3) = Hitter
                    If ErrorResult > 0 Or (Outs = 2 And ErrorInInning = True) Then ErrorRunners(3) = 1
                    PitcherRunners(3) = Pitcher
                ' A home run adds the batter to Scorer and to Scorers(0) and marks him through
                ' MarkShadowScorer. His pitcher and error marks go to index 0.
                Case 4
                    'home run
                    Scorer += 1
                    Scorers(0) = Hitter
                    MarkShadowScorer(Hitter)
                    If ErrorResult > 0 Or (Outs = 2 And ErrorInInning = True) Then ErrorScorers(0) = 1
                    PitcherScorers(0) = Pitcher
                ' Codes 5 to 7 place the batter as 1 to 3 do, but also set CBS 5, overriding any
                ' CBS set by the runner section above.
                Case 5
                    'single to centerfield, runner on 2nd advances
                    Runners(1) = Hitter
                    If ErrorResult > 0 Or (Outs = 2 And ErrorInInning = True) Then ErrorRunners(1) = 1
                    PitcherRunners(1) = Pitcher
                    CBS = 5 'leadrunner to third
                Case 6
                    'single, runner on second thrown out for out #2
                    Runners(2) = Hitter
                    If ErrorResult > 0 Or (Outs = 2 And ErrorInInning = True) Then ErrorRunners(2) = 1
                    PitcherRunners(2) = Pitcher
                    CBS = 5
                Case 7
                    'triple in the park
                    Runners(3) = Hitter
                    If ErrorResult > 0 Or (Outs = 2 And ErrorInInning = True) Then ErrorRunners(3) = 1
                    PitcherRunners(3) = Pitcher
                    CBS = 5
            End Select
        End If


        ' ThrownOutOnStretch is tested as a Boolean and also written as a fielder number. Any
        ' nonzero value means the batter was put out, and that value is the assisting fielder.
        ' This block runs even when Outs is already 3.
        If ThrownOutOnStretch Then
            Outs += 1
            ShadowOuts += 1
            If Outs > 3 Then Outs = 3

            ' The base cleared follows the hit code: under 20 clears first, under 30 clears
            ' second, anything higher clears third. For example, 28 clears second with the putout
            ' to 5, and 38 clears third with the putout to 2.
            Select Case ResultNumber
                Case Is < 20
                    'Infield grounders
                    If Defender = 9 Then
                        'Home team grounders
                        Fielding(Outs, 0) = 6
                    Else
                        'Visitors grounders
                        Fielding(Outs, 0) = 4
                    End If
                    Runners(1) = 0
                    ShadowRunners(1) = 0
                Case Is < 30
                    'Infield grounders
                    Fielding(Outs, 0) = 5
                    Runners(2) = 0
                    ShadowRunners(2) = 0
                Case Else
                    'Infield grounders
                    Fielding(Outs, 0) = 2
                    Runners(3) = 0
                    ShadowRunners(3) = 0
            End Select
            ' The assisting fielder is recorded alongside the putout chosen above, and both
            ' numbers go into the text as assist-putout.
            Fielding(Outs, 1) = ThrownOutOnStretch

            ' Add it just to be cautious...
            TempString = TempString + "Batter thrown out attempting to stretch hit, " + ThrownOutOnStretch.ToString + "-" + Fielding(Outs, 0).ToString

        End If

        ' The play text is shown unless the program type is AutoPlay or RunSched and
        ' UseAutoPlayGraphics is not 1.
        If (UseAutoPlayGraphics = 1 And (ProgramType = "AutoPlay" Or ProgramType = "RunSched")) Or Not (ProgramType = "AutoPlay" Or ProgramType = "RunSched") Then
            lblScoring.Text = TempString
        End If


        ' Runs go to row 1 of Score when the visitor is batting and to row 2 otherwise, in the
        ' column for the current Inning. When the tail was skipped, Scorer adds 0.
        If Possession.Trim = lblScoreBoardV.Text.Trim Then
            Score(1, Inning) += Scorer
        Else
            Score(2, Inning) += Scorer
        End If

        ' Fielding(Outs, 50) holds the credited runs. A single run counts only if the third-base
        ' flag stayed set; for example, on a wild pitch (AdvaRB(3) False) column 50 is not written
        ' even though Scorer is 1.
        If Scorer = 1 Then
            If AdvaRB(3) = True Then Fielding(Outs, 50) = 1

        ElseIf Scorer = 2 Then

            ' Two runs are counted the same way with or without an error. The runner from third
            ' counts 1 if flagged, plus 1 if the runner from second scored and is still flagged.
            If ErrorResult = 0 Then

                If AdvaRB(3) = True Then Fielding(Outs, 50) = 1
                If AdvaRB(2) = True And Scorers(2) <> 0 Then Fielding(Outs, 50) += 1

            Else
                If AdvaRB(3) = True Then Fielding(Outs, 50) = 1
                If AdvaRB(2) = True And Scorers(2) <> 0 Then Fielding(Outs, 50) += 1

            End If

        Else
            ' For no runs or three or more, an error-free play credits every run, for example 3 on
            ' a home run or 0 on an out. A play with an error credits only flagged scorers,
            ' including the batter through AdvaRB(0).
            If ErrorResult = 0 Then
                Fielding(Outs, 50) = Scorer
            Else
                If AdvaRB(3) = True Then Fielding(Outs, 50) = 1
                If AdvaRB(2) = True And Scorers(2) <> 0 Then Fielding(Outs, 50) += 1
                If AdvaRB(0) = True And Scorers(0) <> 0 Then Fielding(Outs, 50) += 1

            End If

        End If

        ' The injury or ejection is applied last, after the play's runs and fielding credits have
        ' been recorded.
        If Warned = True Then
            Injury(EjectFromGame, InjuryType)
        End If


    End Sub

End Class
