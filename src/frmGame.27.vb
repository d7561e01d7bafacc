' Resolves one play result for the batting team, centred on the runner on third: only Runners(3)
' is scored here. First it turns bare tens codes into fielder-specific codes by adding Defender,
' clears the per-play arrays, rewrites some codes from the count, and calls AddPitches. A Select
' on ResultNumber then changes the count, Outs, ShadowOuts, the Fielding rows and the play text.
' It also sets two advance values: NewAdvanceBatter for the batter and AdvanceBatter(3) for the
' runner on third. These are copied into AdvanceBatter(1) and (2) and passed to MoveShadowRunners
' with "03" before the real Runners, Scorers and ErrorRunners arrays change, which happens only
' while fewer than three outs stand. The method ends with a stretch-hit out, the play text, runs
' added to Score for the inning, and a call to Injury for an injured or ejected player.
Partial Public Class frmGame
    Inherits System.Windows.Forms.Form

    Sub FindResult001()
        ' Holds the player handed to Injury at the end: Pitcher for codes 32 and 45, Hitter for
        ' code 82, and used only when EjectRunner is True.
        Dim CalledShotInjuredPlayerID As Short
        Dim i As Short
        Dim StartAdvanceBatter As Short
        Dim EndAdvanceBatter As Short
        ' Index 3 carries the runner on third's outcome: -1 out, 0 holds, 1 to 3 scores, 6 a
        ' tag-up decision that later sets SendRunner and CBS 5. Indices 1 and 2 are filled after
        ' the Select from either the batter's or that runner's value.
        Dim AdvanceBatter(3) As Short
        ' Batter outcome: 0 no base, 1 to 3 the base reached, 4 home run, and 5 to 7 the same
        ' bases as 1 to 3 but also setting CBS to 5 for a stretch attempt. Left at the Short
        ' default 0 unless a case sets it.
        Dim NewAdvanceBatter As Short
        ' Only index 3 is used; it starts True and is cleared by the plain-error, wild-pitch,
        ' passed-ball and balk paths. It gates SacFly in the error case and the write of runs to
        ' Fielding column 50 at the end.
        Dim StretchHitAllowed(3) As Boolean
        ' Placeholder only; both branches after the Select overwrite it before it is read.
        StartAdvanceBatter = -2
        ' Nonzero means a fielding error happened on this play: 2 for an outright error, 1 when
        ' the roll fell within ResultNumber + 10. It sets ErrorInInning and the ErrorRunners and
        ' ErrorScorers flags for the batter.
        EndAdvanceBatter = 0
        Dim RunScored As Short = 0
        ' Set True only by the passed-ball case and forwarded to MoveShadowRunners.
        Dim tWP As Boolean = False
        Dim ShowBalls As String

        ShowBalls = Balls.ToString & "-" & Strikes.ToString & " " & Outs.ToString & " " & Outs.ToString
        Dim d20BallInPlay As Int16
        d20BallInPlay = stuff.GenRandomInt(1, 20)
        Dim DoGraphic As Boolean = True
        Dim ScoringString As String = ""
        Dim EjectRunner As Boolean = False
        ' Second argument to Injury: "yes" for the popout injury cases, "ejected" when a warned
        ' pitcher hits the batter.
        Dim EjectRunnerType As String = "yes"


        ' Only exact multiples of ten from 10 to 90 are rewritten, by adding the fielder number.
        ' For example, 60 with Defender 4 becomes 64 and takes the 4-3 branch, and 30 with
        ' Defender 2 becomes 32, the catcher popout. Code 1 is kept so it reaches WeirdPlay001,
        ' and codes 2 to 9 and above 90 pass through unchanged.
        If ResultNumber <> 1 Then
            If ResultNumber = 10 Then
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
        End If

        If ResultNumber Mod 10 = 0 Then
            Defender = Defender
        End If

        ' Clears slots 0 to 3 of the per-play arrays so that they describe only this play.
        ' BeginRunners keeps a copy of the bases as they stood before the result is applied.
        Dim CountRunner As Short
        For CountRunner = 0 To 3
            AdvanceBatter(CountRunner) = 0
            BeginRunners(CountRunner) = Runners(CountRunner)
            PitcherScorers(CountRunner) = 0
            Scorers(CountRunner) = 0
            ErrorScorers(CountRunner) = 0

            Dim SetFielding As Short
            ' Only columns 1 to 15 of each Fielding row are zeroed here; column 0 and higher
            ' columns such as 24, 30, 43, 44 and 50 keep whatever they held.
            For SetFielding = 1 To 15
                Fielding(CountRunner, SetFielding) = 0
            Next SetFielding

        Next CountRunner

        ' These count-driven rewrites apply only when the offense is not bunting. A ball on a
        ' 3-ball count becomes a walk (44), and a strike on a 2-strike count becomes a strikeout
        ' (43). A pickoff code with two outs and two strikes also becomes a strikeout, and 34 and
        ' 36 become lineouts to second and short (84, 86). Under Sacrifice or either squeeze, none
        ' of this happens, and the ball and strike cases also leave the count alone.
        If OPlay <> "Sacrifice" AndAlso OPlay <> "Squeeze Play" AndAlso OPlay <> "Safety Squeeze" Then
            If Balls = 3 And ResultNumber = 21 Then
                ResultNumber = 44
            End If
            If Strikes = 2 And ResultNumber = 22 Then
                ResultNumber = 43
            End If
            If Outs = 2 And Strikes = 2 And ResultNumber = 24 Then
                ResultNumber = 43
            End If
            If ResultNumber = 34 Then ResultNumber = 84
            If ResultNumber = 36 Then ResultNumber = 86
        End If

        ' Runs after the rewrites and before the Select, so it happens once for every result code,
        ' including pure ball and strike results.
        AddPitches()

        StretchHitAllowed(3) = True

        Select Case ResultNumber
            Case 1 'weird play
                ' The Select cases that follow and the post-Select advancement code then work from
                ' the same locals passed in here.
                WeirdPlay001(NewAdvanceBatter, AdvanceBatter, EndAdvanceBatter, DoGraphic, ScoringString, StretchHitAllowed)

            Case 2, 3, 4, 5, 6, 7, 8, 9

                frmManualDice.titleBar = "Error?"
                ' RollDiceZ leaves its d20 result in d20Z, which every branch below compares
                ' against.
                RollDiceZ(False, False, True, False, False, True)

                'Determines if it is an error
                If d20Z = 1 Then ' An error
                    EndAdvanceBatter = 2
                    NewAdvanceBatter = 2
                    AdvanceBatter(3) = 1
                    ScoringString = "e-" & Defender.ToString
                    ' Column 10 of the current out row records the fielder charged with the error.
                    ' ShadowOuts rises while Outs does not, so the shadow count runs one ahead of
                    ' the real count for each out lost to an error.
                    Fielding(Outs, 10) = Defender
                    ShadowOuts += 1
                    StretchHitAllowed(3) = False
                Else
                    ' Sets the error marker for a roll within ResultNumber + 10. For ResultNumber
                    ' 4, a roll of 12 gives 12 <= 14, so it is an error, while 16 is not. Every
                    ' roll of 10 or less always qualifies, because ResultNumber is at least 2.
                    If d20Z <= ResultNumber + 10 Then
                        EndAdvanceBatter = 1
                    End If

                    ' Fielders 1 to 6 take this branch, and the runner on third is set to score
                    ' whatever happens to the batter.
                    If Defender <= 6 Then
                        AdvanceBatter(3) = 1

                        ' A roll of 2 to 5 is a single plus an error with the batter on second.
                        ' Since such a roll is also within ResultNumber + 10, EndAdvanceBatter is
                        ' already 1 and the error is charged below.
                        If d20Z <= 5 Then
                            NewAdvanceBatter = 2
                            ScoringString = "SINGLE and e-" & Defender.ToString
                            Fielding(Outs, 10) = Defender
                            ' Flags the hit in column 10 + Defender, the same column the matching
                            ' single code uses. Defender 4, for example, marks column 14, as code
                            ' 14 does.
                            Fielding(Outs, 10 + Defender) = 1
                            StretchHitAllowed(3) = True
                        Else
                            ' A roll within ResultNumber + 10 that is above 5 puts the batter on
                            ' first on the error alone, with ShadowOuts counting the out that was
                            ' not made.
                            If EndAdvanceBatter = 1 Then
                                NewAdvanceBatter = 1
                                ScoringString = "e-" & Defender.ToString
                                Fielding(Outs, 10) = Defender
                                ShadowOuts += 1
                                StretchHitAllowed(3) = False
                            ElseIf Defender <> 3 Then
                                NewAdvanceBatter = 0
                                Outs += 1
                                ShadowOuts += 1
                                ' Outs is capped at 3 after every increment throughout this
                                ' method, so a further out recorded on a third-out play lands in
                                ' row 3 again.
                                If Outs > 3 Then Outs = 3
                                ScoringString = Defender.ToString & "-3 putout"
                                Fielding(Outs, 0) = 3
                                Fielding(Outs, 1) = Defender
                            Else 'Unassisted putouts by the first baseman do not error
                                NewAdvanceBatter = 0
                                Outs += 1
                                ShadowOuts += 1
                                If Outs > 3 Then Outs = 3
                                ScoringString = Defender.ToString & "-unassisted putout"
                                Fielding(Outs, 0) = 3
                            End If
                        End If
                    Else
                        ' Fielders 7 and above use a wider band: a roll of 10 or less is a single
                        ' plus an error with the batter on second. That roll is always within
                        ' ResultNumber + 10, so the error is charged.
                        If d20Z <= 10 Then
                            NewAdvanceBatter = 2
                            AdvanceBatter(3) = 1
                            ScoringString = "SINGLE and e-" & Defender.ToString
                            Fielding(Outs, 10) = Defender
                            Fielding(Outs, 10 + Defender) = 1
                        Else
                            If EndAdvanceBatter = 1 Then
                                NewAdvanceBatter = 1
                                AdvanceBatter(3) = 1
                                ScoringString = "e-" & Defender.ToString
                                Fielding(Outs, 10) = Defender
                                ShadowOuts += 1
                                StretchHitAllowed(3) = False
                            Else
                                NewAdvanceBatter = 0
                                AdvanceBatter(3) = 1
                                Outs += 1
                                ShadowOuts += 1
                                If Outs > 3 Then Outs = 3
                                ScoringString = "F" & Defender.ToString & " flyout"
                                Fielding(Outs, 0) = Defender
                            End If
                        End If
                    End If
                End If
                ' Possession names the batting team, so the error goes to the other side. A
                ' visiting team at bat adds to Errors(2), and a home team at bat adds to
                ' Errors(1).
                If EndAdvanceBatter > 0 Then
                    If Possession = lblScoreBoardV.Text.Trim Then Errors(2) += 1
                    If Possession = lblScoreBoardH.Text.Trim Then Errors(1) += 1
                End If

                ' Only an outfielder's play that did not go down the plain-error path counts as a
                ' sacrifice-fly situation.
                If StretchHitAllowed(3) And Defender >= 7 Then SacFly = True

            Case 11, 12, 13, 14, 15, 16 'Single to general area
                ' Column ResultNumber flags the kind of hit, here 11 to 16 for infield singles.
                ' The runner on third scores and the batter takes first.
                Fielding(Outs, ResultNumber) = 1
                AdvanceBatter(3) = 1
                NewAdvanceBatter = 1
                Select Case ResultNumber
                    Case 11
                        ScoringString = "P"
                        ' Thrower is set only when Hitter is the MatchupWinner: 8 for a ball near
                        ' the pitcher, 9 toward first or second, 7 toward third or short. The
                        ' catcher single leaves it alone.
                        If Hitter = MatchupWinner Then Thrower = 8
                    Case 12
                        ScoringString = "C"
                    Case 13
                        ScoringString = "1B"
                        If Hitter = MatchupWinner Then Thrower = 9
                    Case 14
                        ScoringString = "2B"
                        If Hitter = MatchupWinner Then Thrower = 9
                    Case 15
                        ScoringString = "3B"
                        If Hitter = MatchupWinner Then Thrower = 7
                    Case 16
                        ScoringString = "SS"
                        If Hitter = MatchupWinner Then Thrower = 7
                End Select
                ScoringString = "SINGLE to " & ScoringString

            Case 17, 18, 19 'Single to OF
                Fielding(Outs, ResultNumber) = 1
                AdvanceBatter(3) = 1
                NewAdvanceBatter = 1
                ' On a "Prk" matchup the batter gets 5 instead of 1. He still lands on first but
                ' CBS becomes 5, and StretchHitCan is raised.
                If Matchup = "Prk" Then
                    NewAdvanceBatter = 5
                    StretchHitCan = True
                End If
                Select Case ResultNumber
                    Case 17
                        ScoringString = "LF"
                    Case 18
                        ScoringString = "CF"
                    Case 19
                        ScoringString = "RF"
                End Select
                ScoringString = "SINGLE to " & ScoringString

            Case 21 ' Ball
                ' During bunt or squeeze plays the ball is not added, yet the text still shows the
                ' current Balls. The runner holds and the batter stays at the plate because both
                ' advance values remain 0.
                If OPlay <> "Sacrifice" AndAlso OPlay <> "Squeeze Play" AndAlso OPlay <> "Safety Squeeze" Then
                    Balls += 1
                    BallStrikeCall = "ball"
                End If
                ' CBS 4 and no graphic mark a pitch that does not end the at-bat.
                CBS = 4
                DoGraphic = False
                ScoringString = "Ball " & Balls.ToString & " "

            Case 22 ' Strike
                ' Mirrors the ball case: the strike is not counted during bunt or squeeze plays,
                ' and a two-strike strike never reaches here outside them because it was already
                ' rewritten to 43.
                If OPlay <> "Sacrifice" AndAlso OPlay <> "Squeeze Play" AndAlso OPlay <> "Safety Squeeze" Then
                    Strikes += 1
                    BallStrikeCall = "strike"
                End If
                CBS = 4
                DoGraphic = False
                ScoringString = "Strike " & Strikes.ToString & " "

            Case 23, 25, 27, 28, 29 'Double result

                Fielding(Outs, ResultNumber) = 1
                AdvanceBatter(3) = 1
                NewAdvanceBatter = 2
                ' Only the outfield doubles 27 to 29 can become a stretch option on "Prk" (6:
                ' second base plus CBS 5). Codes 23 and 25 always stay 2.
                If ResultNumber = 27 Or ResultNumber = 28 Or ResultNumber = 29 Then
                    If Matchup = "Prk" Then
                        NewAdvanceBatter = 6
                        StretchHitCan = True
                    End If
                End If
                Select Case ResultNumber
                    Case 23
                        ScoringString = "RF"
                    Case 25
                        ScoringString = "LF"
                    Case 27
                        ScoringString = "LF"
                    Case 28
                        ScoringString = "CF"
                    Case 29
                        ScoringString = "RF"
                End Select
                ScoringString = "DOUBLE to " & ScoringString

            Case 24 'Pick-off
                ' With the pitcher as Defender, the runner on third is picked off 1-5 and the
                ' batter stays up because AdvanceTheBatter is False. If this is the third out,
                ' RunnerThirdOutOfInning is set and CBS switches to 1, and Scoreboard is refreshed
                ' at once.
                If Defender = 1 Then
                    AdvanceBatter(3) = -1
                    Runners(3) = 0
                    Outs += 1
                    ShadowOuts += 1
                    If Outs > 3 Then Outs = 3
                    CBS = 4
                    If Outs = 3 Then
                        RunnerThirdOutOfInning = True
                        CBS = 1
                    End If
                    Scoreboard()
                    DoGraphic = False
                    AdvanceTheBatter = False
                    Fielding(Outs, 0) = 5
                    Fielding(Outs, 1) = 1
                    Fielding(Outs, 24) = 1
                    ScoringString = "Runner picked off, 1-5"
                Else
                    ' For any other Defender the pitch is a strike and a catcher's 2-5 pickoff
                    ' follows. With 1 out and 1 strike: Strikes 2, Outs 2, runner out, CBS 4. With
                    ' 1 out and 2 strikes: the strikeout makes Outs 2 and the pickoff makes Outs
                    ' 3. CBS is then 1, but RunnerThirdOutOfInning stays False because Strikes is
                    ' 3.
                    Strikes += 1
                    BallStrikeCall = "strike"
                    If Strikes = 3 Then
                        Outs += 1
                        ShadowOuts += 1
                        If Outs > 3 Then Outs = 3
                        NewAdvanceBatter = 0
                        DoGraphic = True
                        Fielding(Outs, 0) = 2
                        Fielding(Outs, 43) = 1
                        ScoringString = "STRIKEOUT" & vbCrLf
                    End If
                    If Outs < 3 Then
                        Outs += 1
                        ShadowOuts += 1
                        If Outs > 3 Then Outs = 3
                        If Outs = 3 Then
                            If Strikes < 3 Then RunnerThirdOutOfInning = True
                            CBS = 1
                        Else
                            If Strikes < 3 Then CBS = 4
                        End If
                        AdvanceBatter(3) = -1
                        Runners(3) = 0
                        DoGraphic = False
                        AdvanceTheBatter = False
                        Fielding(Outs, 0) = 5
                        Fielding(Outs, 1) = 2
                        Fielding(Outs, 24) = 1
                        ' Appended so that a strikeout earlier in this branch keeps its
                        ' "STRIKEOUT" line ahead of the pickoff text.
                        ScoringString &= "Runner picked off, 2-5"
                    Else
                        ' This runs only when the strikeout already ended the inning. The Select
                        ' has already chosen this case, so the new value matters only to later
                        ' code that reads ResultNumber, such as the stretch-out band below.
                        ResultNumber = 43
                    End If
                End If

            Case 26 'Strike Out Steal Home
                DoGraphic = False
                ' Called a squeeze attempt: StealHome supplies StealChance, and the runner is safe
                ' when the d20 roll is no higher than it.
                ScoringString = "Strike " & Strikes.ToString & " " & vbCrLf & "Squeeze play!" & vbCrLf
                StealHome()
                frmManualDice.titleBar = "Steal Home"
                RollDiceZ(False, False, True, False, False, True)
                If d20Z <= StealChance Then
                    ScoringString &= stuff.ExtractLastName(Runners(3)) & " is safe at home!"
                    AdvanceBatter(3) = 1
                    ' Column 32 records the runner who scored on the steal, in the row for the
                    ' outs before the play. On a failed attempt, column 34 records the runner
                    ' thrown out in the new out row, read before Runners(3) is cleared.
                    Fielding(Outs, 32) = Runners(3)
                Else
                    ScoringString &= stuff.ExtractLastName(Runners(3)) & " is out at the plate!"
                    Outs += 1
                    ShadowOuts += 1
                    If Outs > 3 Then Outs = 3
                    AdvanceBatter(3) = -1
                    Fielding(Outs, 0) = 2
                    Fielding(Outs, 1) = 1
                    Fielding(Outs, 34) = Runners(3)
                    Runners(3) = 0
                    PitcherRunners(3) = 0
                    ErrorRunners(3) = 0
                End If
                CBS = 4

            Case 32 ' popout (C) and called injury
                ' The catcher catches the popup and the runner holds. The pitcher goes to Injury
                ' with "yes" only after scoring is finished.
                AdvanceBatter(3) = 0
                NewAdvanceBatter = 0
                Outs += 1
                ShadowOuts += 1
                If Outs > 3 Then Outs = 3
                ScoringString = "Popout to C.  Pitcher is injured."
                EjectRunnerType = "yes"
                CalledShotInjuredPlayerID = Pitcher
                EjectRunner = True
                Fielding(Outs, 0) = 2

            Case 33, 35, 37, 38, 39 'Triple

                Fielding(Outs, ResultNumber) = 1
                AdvanceBatter(3) = 1
                ' Triples put the batter on third. Outfield triples 37 to 39 on a "Prk" matchup
                ' use 7 (third plus CBS 5).
                NewAdvanceBatter = 3
                If ResultNumber = 37 Or ResultNumber = 38 Or ResultNumber = 39 Then
                    If Matchup = "Prk" Then
                        NewAdvanceBatter = 7
                        StretchHitCan = True
                    End If
                End If
                Select Case ResultNumber
                    Case 33
                        ScoringString = "RF"
                    Case 35
                        ScoringString = "LF"
                    Case 37
                        ScoringString = "LF"
                    Case 38
                        ScoringString = "CF"
                    Case 39
                        ScoringString = "RF"
                End Select
                ScoringString = "TRIPLE to " & ScoringString

            Case 41 ' Wild Pitch
                ' Unlike a plain ball, a wild pitch adds to Balls even during bunt or squeeze
                ' plays. The runner on third scores, and a fourth ball also flags a walk in column
                ' 44 and puts the batter on first.
                Fielding(Outs, ResultNumber) = 1
                AdvanceBatter(3) = 1
                Balls += 1
                If Balls >= 4 Then
                    Fielding(Outs, 44) = 1
                    NewAdvanceBatter = 1
                    ScoringString = "Walk & Wild Pitch"
                Else
                    CBS = 4
                    DoGraphic = False
                    ScoringString = "Wild Pitch"
                End If
                ' Clearing this keeps the run that scores from being written to Fielding column 50
                ' at the end.
                StretchHitAllowed(3) = False

            Case 42 ' Passed Ball
                Fielding(Outs, ResultNumber) = 1
                AdvanceBatter(3) = 1
                Balls += 1
                ' The only difference from a wild pitch is that tWP is set for MoveShadowRunners.
                tWP = True
                If Balls >= 4 Then
                    Fielding(Outs, 44) = 1
                    NewAdvanceBatter = 1
                    ScoringString = "Walk & Passed Ball"
                Else
                    CBS = 4
                    DoGraphic = False
                    ScoringString = "Passed Ball"
                End If
                StretchHitAllowed(3) = False

            Case 43 ' Strikeout
                ' The runner holds unless a squeeze is on. The batter's out is recorded first,
                ' then the runner tries for home on the d20 roll against StealChance.
                AdvanceBatter(3) = 0
                NewAdvanceBatter = 0
                Outs += 1
                ShadowOuts += 1
                If Outs > 3 Then Outs = 3
                Fielding(Outs, ResultNumber) = 1
                ScoringString = "STRIKEOUT"
                Fielding(Outs, 0) = 2
                If OPlay = "Squeeze Play" Then
                    StealHome()
                    frmManualDice.titleBar = "Steal Home"
                    RollDiceZ(False, False, True, False, False, True)
                    If d20Z <= StealChance Then
                        ScoringString &= stuff.ExtractLastName(Runners(3)) & " is safe at home!"
                        AdvanceBatter(3) = 1
                        Fielding(Outs, 32) = Runners(3)
                    Else
                        ScoringString &= stuff.ExtractLastName(Runners(3)) & " is out at the plate!"
                        Outs += 1
                        ShadowOuts += 1
                        If Outs > 3 Then Outs = 3
                        AdvanceBatter(3) = -1
                        Fielding(Outs, 0) = 2
                        Fielding(Outs, 1) = 1
                        Fielding(Outs, 34) = Runners(3)
                        Runners(3) = 0
                        PitcherRunners(3) = 0
                        ErrorRunners(3) = 0
                    End If
                    ' CBS 1 follows the squeeze attempt whether the runner is safe or out.
                    CBS = 1
                End If

            Case 44 ' Walk
                Fielding(Outs, ResultNumber) = 1
                ' The runner on third holds on a walk because the batter only takes first. An
                ' intentional walk is also flagged in column 30.
                AdvanceBatter(3) = 0
                NewAdvanceBatter = 1
                ScoringString = "WALK"
                If DPlay = "Intentional Walk" Then Fielding(Outs, 30) = 1

            Case 45 ' Hit by pitch
                Fielding(Outs, ResultNumber) = 1
                AdvanceBatter(3) = 0
                NewAdvanceBatter = 1
                ScoringString = "Hit by Pitch"
                ' A hit batter with pitchers already warned puts the pitcher out of the game.
                ' Injury is called with "ejected" after the run and base updates.
                If PitchersWarned Then
                    ScoringString &= vbCrLf & stuff.ExtractLastName(Pitcher) & " has been ejected"
                    EjectRunnerType = "ejected"
                    CalledShotInjuredPlayerID = Pitcher
                    EjectRunner = True
                End If
            Case 46 ' Pitching Balk
                ' The runner on third scores, and the batter stays at the plate with the count
                ' unchanged.
                Fielding(Outs, ResultNumber) = 1
                AdvanceBatter(3) = 1
                NewAdvanceBatter = 0
                DoGraphic = False
                ScoringString = "Balk"
                CBS = 4
                StretchHitAllowed(3) = False
            Case 47, 48, 49 ' Homerun

                Fielding(Outs, ResultNumber) = 1
                AdvanceBatter(3) = 1
                ' 4 makes the batter score through Scorers(0) below, while the runner on third
                ' scores through AdvanceBatter(3).
                NewAdvanceBatter = 4
                Select Case ResultNumber
                    Case 47
                        ScoringString = "LF"
                    Case 48
                        ScoringString = "CF"
                    Case 49
                        ScoringString = "RF"
                End Select
                ScoringString = "Homerun to " & ScoringString

            Case 51, 52, 53, 54, 55, 56 'putout
                ' On these ground outs the batter is out and the runner on third is set to score,
                ' which happens only if this out is not the third. Column 0 holds the fielder
                ' making the putout and column 1 the one who threw: "4-3" stores 3 then 4.
                AdvanceBatter(3) = 1
                NewAdvanceBatter = 0
                Outs += 1
                ShadowOuts += 1
                If Outs > 3 Then Outs = 3
                Select Case ResultNumber
                    Case 51
                        ScoringString = "1-3 putout"
                        Fielding(Outs, 0) = 3
                        Fielding(Outs, 1) = 1
                    Case 52
                        ScoringString = "2-3 putout"
                        Fielding(Outs, 0) = 3
                        Fielding(Outs, 1) = 2
                    Case 53
                        ' On a squeeze, the first baseman's play is recorded as unassisted instead
                        ' of a 3-1 putout.
                        If OPlay = "Squeeze Play" Or OPlay = "Safety Squeeze" Then
                            ScoringString = "3-unassisted"
                            Fielding(Outs, 0) = 3
                        Else
                            ScoringString = "3-1 putout"
                            Fielding(Outs, 0) = 1
                            Fielding(Outs, 1) = 3
                        End If
                    Case 54
                        ScoringString = "4-3 putout"
                        Fielding(Outs, 0) = 3
                        Fielding(Outs, 1) = 4
                    Case 55
                        ScoringString = "5-3 putout"
                        Fielding(Outs, 0) = 3
                        Fielding(Outs, 1) = 5
                    Case 56
                        ScoringString = "6-3 putout"
                        Fielding(Outs, 0) = 3
                        Fielding(Outs, 1) = 6
                End Select

            Case 57, 58, 59 'Sac fly
                ' Unlike the 67 to 69, 87 to 89 and 97 to 99 flies, these let the runner score
                ' outright rather than leaving a tag-up decision.
                AdvanceBatter(3) = 1
                NewAdvanceBatter = 0
                Outs += 1
                ShadowOuts += 1
                If Outs > 3 Then Outs = 3
                Select Case ResultNumber
                    Case 57
                        ScoringString = "F7 putout"
                        Fielding(Outs, 0) = 7
                    Case 58
                        ScoringString = "F8 putout"
                        Fielding(Outs, 0) = 8
                    Case 59
                        ScoringString = "F9 putout"
                        Fielding(Outs, 0) = 9
                End Select
                SacFly = True
            Case 61
                Outs += 1
                ShadowOuts += 1
                If Outs > 3 Then Outs = 3
                ' With a contact or squeeze play on, the runner breaks for home and is tagged out
                ' 1-2 while the batter reaches first. Otherwise the batter is thrown out and the
                ' runner holds.
                If OPlay = "Contact Play ON" Or OPlay = "Squeeze Play" Or OPlay = "Safety Squeeze" Then
                    NewAdvanceBatter = 1
                    ScoringString = "1-2 putout"
                    Fielding(Outs, 0) = 2
                    Fielding(Outs, 1) = 1
                    AdvanceBatter(3) = -1
                    Runners(3) = 0
                Else
                    NewAdvanceBatter = 0
                    ScoringString = "1-3 putout"
                    Fielding(Outs, 0) = 3
                    Fielding(Outs, 1) = 1
                    AdvanceBatter(3) = 0
                End If
            Case 62
                Outs += 1
                ShadowOuts += 1
                If Outs > 3 Then Outs = 3
                ' Only the contact play starts the rundown; a squeeze does not. The runner is
                ' caught 2-5-2, and his "run" rating decides how far the batter gets. A rating of
                ' 14 puts the batter on second, while 9 leaves him on first.
                If OPlay = "Contact Play ON" Then
                    ' Runners(3) is used as the 1-based position of the PLAYER element in the
                    ' XPath, and Val turns the attribute text into the number compared with 12.
                    If Val(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Runners(3) & "]/HIT").Attributes("run").InnerText.Trim) >= 12 Then
                        NewAdvanceBatter = 2
                    Else
                        NewAdvanceBatter = 1
                    End If
                    AdvanceBatter(3) = -1
                    Runners(3) = 0
                    Fielding(Outs, 0) = 2
                    Fielding(Outs, 1) = 5
                    Fielding(Outs, 2) = 2
                    ScoringString = "2-5-2 rundown"
                Else
                    NewAdvanceBatter = 0
                    AdvanceBatter(3) = 0
                    Fielding(Outs, 0) = 3
                    Fielding(Outs, 1) = 2
                    ScoringString = "2-3 putout"
                End If
            Case 63 '3-u double play
                ' With fewer than two outs, the first baseman playing at the depth FielderDepth 1
                ' and a contact or squeeze play on, the throw goes home. The runner is safe when
                ' the d20 roll is at most his "run" rating (rating 11, roll 9: safe), and the
                ' batter reaches first either way.
                If Outs < 2 Then
                    If FielderDepth(3) = 1 Then 'infield at 1b
                        If OPlay = "Contact Play ON" Or OPlay = "Squeeze Play" Or OPlay = "Safety Squeeze" Then
                            frmManualDice.titleBar = "Runner Beats Throw?"
                            RollDiceZ(False, False, True, False, False, True)
                            If d20Z <= Val(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Runners(3) & "]/HIT").Attributes("run").InnerText.Trim) Then
                                AdvanceBatter(3) = 1
                                ScoringString = "Runner safe!  FC"
                                ' PBPSpecialFC is set only in this case; the matching 64 and 66
                                ' branches leave it alone.
                                PBPSpecialFC = "Safe"
                            Else
                                Outs += 1
                                ShadowOuts += 1
                                If Outs > 3 Then Outs = 3
                                AdvanceBatter(3) = -1
                                Runners(3) = 0
                                ScoringString = "3-2 putout"
                                Fielding(Outs, 0) = 2
                                Fielding(Outs, 1) = 3
                                PBPSpecialFC = "Out"
                            End If
                            NewAdvanceBatter = 1
                        Else
                            ' In this branch the batter is out and the putout is recorded in the
                            ' row for the new Outs.
                            Outs += 1
                            ShadowOuts += 1
                            If Outs > 3 Then Outs = 3
                            ScoringString = "3-unassisted putout"
                            Fielding(Outs, 0) = 3
                            AdvanceBatter(3) = 0
                        End If
                    Else
                        Outs += 1
                        ShadowOuts += 1
                        If Outs > 3 Then Outs = 3
                        AdvanceBatter(3) = 1
                        NewAdvanceBatter = 0
                        ScoringString = "3-unassisted"
                        Fielding(Outs, 0) = 3
                    End If
                Else
                    Outs += 1
                    ShadowOuts += 1
                    If Outs > 3 Then Outs = 3
                    AdvanceBatter(3) = 0
                    NewAdvanceBatter = 0
                    ScoringString = "3-unassisted"
                    Fielding(Outs, 0) = 3
                End If

            Case 64 '4-3 double play

                If Outs < 2 Then
                    If FielderDepth(4) = 1 Then 'infield at 2b
                        ' Only the contact play sends the runner here; a squeeze falls to the
                        ' plain 4-3 putout with the runner holding.
                        If OPlay = "Contact Play ON" Then
                            frmManualDice.titleBar = "Runner Beats Throw?"
                            RollDiceZ(False, False, True, False, False, True)
                            If d20Z <= Val(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Runners(3) & "]/HIT").Attributes("run").InnerText.Trim) Then
                                AdvanceBatter(3) = 1
                                ScoringString = "Runner safe!  FC"
                            Else
                                Outs += 1
                                ShadowOuts += 1
                                If Outs > 3 Then Outs = 3
                                AdvanceBatter(3) = -1
                                Runners(3) = 0
                                ScoringString = "4-2 putout"
                                Fielding(Outs, 0) = 2
                                Fielding(Outs, 1) = 4
                            End If
                            NewAdvanceBatter = 1
                        Else
                            Outs += 1
                            ShadowOuts += 1
                            If Outs > 3 Then Outs = 3
                            ScoringString = "4-3 putout"
                            Fielding(Outs, 0) = 3
                            Fielding(Outs, 1) = 4
                            AdvanceBatter(3) = 0
                        End If
                    Else
                        Outs += 1
                        ShadowOuts += 1
                        If Outs > 3 Then Outs = 3
                        ScoringString = "4-3 putout"
                        Fielding(Outs, 0) = 3
                        Fielding(Outs, 1) = 4
                        AdvanceBatter(3) = 1
                    End If

                Else
                    Outs += 1
                    ShadowOuts += 1
                    If Outs > 3 Then Outs = 3
                    AdvanceBatter(3) = 0
                    ScoringString = "4-3 putout"
                    Fielding(Outs, 0) = 3
                    Fielding(Outs, 1) = 4
                End If

            Case 65 '5-3 double play

                If Outs < 2 Then
                    If FielderDepth(5) = 1 Then 'infield at 3b
                        ' At third base, contact or squeeze is always a 5-2 out at home with the
                        ' batter on first, and no roll is made.
                        If OPlay = "Contact Play ON" Or OPlay = "Squeeze Play" Or OPlay = "Safety Squeeze" Then
                            Outs += 1
                            ShadowOuts += 1
                            If Outs > 3 Then Outs = 3
                            AdvanceBatter(3) = -1
                            Runners(3) = 0
                            ScoringString = "5-2 putout"
                            Fielding(Outs, 0) = 2
                            Fielding(Outs, 1) = 5
                            NewAdvanceBatter = 1
                        Else
                            Outs += 1
                            ShadowOuts += 1
                            If Outs > 3 Then Outs = 3
                            ScoringString = "5-3 putout"
                            Fielding(Outs, 0) = 3
                            Fielding(Outs, 1) = 5
                            AdvanceBatter(3) = 0
                        End If
                    Else
                        Outs += 1
                        ShadowOuts += 1
                        If Outs > 3 Then Outs = 3
                        ScoringString = "5-3 putout"
                        Fielding(Outs, 0) = 3
                        Fielding(Outs, 1) = 5
                        AdvanceBatter(3) = 1
                    End If
                Else
                    Outs += 1
                    ShadowOuts += 1
                    If Outs > 3 Then Outs = 3
                    AdvanceBatter(3) = 0
                    ScoringString = "5-3 putout"
                    Fielding(Outs, 0) = 3
                    Fielding(Outs, 1) = 5
                End If
            Case 66 '6-3 double play

                If Outs < 2 Then
                    If FielderDepth(6) = 1 Then 'infield at ss
                        ' Same pattern as the second-base case, with the shortstop throwing home
                        ' on a contact play only.
                        If OPlay = "Contact Play ON" Then
                            frmManualDice.titleBar = "Runner Beats Throw?"
                            RollDiceZ(False, False, True, False, False, True)
                            If d20Z <= Val(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Runners(3) & "]/HIT").Attributes("run").InnerText.Trim) Then
                                AdvanceBatter(3) = 1
                                ScoringString = "Runner safe!  FC"
                            Else
                                Outs += 1
                                ShadowOuts += 1
                                If Outs > 3 Then Outs = 3
                                AdvanceBatter(3) = -1
                                Runners(3) = 0
                                ScoringString = "6-2 putout"
                                Fielding(Outs, 0) = 2
                                Fielding(Outs, 1) = 6
                            End If
                            NewAdvanceBatter = 1
                        Else
                            Outs += 1
                            ShadowOuts += 1
                            If Outs > 3 Then Outs = 3
                            ScoringString = "6-3 putout"
                            Fielding(Outs, 0) = 3
                            Fielding(Outs, 1) = 6
                            AdvanceBatter(3) = 0
                        End If
                    Else
                        Outs += 1
                        ShadowOuts += 1
                        If Outs > 3 Then Outs = 3
                        ScoringString = "6-3 putout"
                        Fielding(Outs, 0) = 3
                        Fielding(Outs, 1) = 6
                        AdvanceBatter(3) = 1
                    End If
                Else
                    Outs += 1
                    ShadowOuts += 1
                    If Outs > 3 Then Outs = 3
                    AdvanceBatter(3) = 0
                    ScoringString = "6-3 putout"
                    Fielding(Outs, 0) = 3
                    Fielding(Outs, 1) = 6
                End If
            Case 67, 68, 69 'Deep sacrifice fly
                NewAdvanceBatter = 0
                Outs += 1
                ShadowOuts += 1
                If Outs > 3 Then Outs = 3
                ' A value of 6 leaves the runner on third to a tag-up decision: with outs
                ' remaining, SendRunner gets the runner and CBS becomes 5. Thrower records the
                ' outfielder who would make the throw.
                AdvanceBatter(3) = 6
                Select Case ResultNumber
                    Case 67
                        ScoringString = "F7 putout"
                        Fielding(Outs, 0) = 7
                        Thrower = 7
                    Case 68
                        ScoringString = "F8 putout"
                        Fielding(Outs, 0) = 8
                        Thrower = 8
                    Case 69
                        ScoringString = "F9 putout"
                        Fielding(Outs, 0) = 9
                        Thrower = 9
                End Select
                SacFly = True
            Case 71, 73, 74, 75, 76 '1-u double play

                NewAdvanceBatter = 0

                Select Case ResultNumber
                    Case 71
                        ' Code 71 scores the runner only when the contact play is on with fewer
                        ' than two outs; otherwise he holds.
                        If OPlay = "Contact Play ON" And Outs < 2 Then
                            AdvanceBatter(3) = 1
                        Else
                            AdvanceBatter(3) = 0
                        End If

                        ScoringString = "1-3 putout"
                        Outs += 1
                        ShadowOuts += 1
                        If Outs > 3 Then Outs = 3
                        Fielding(Outs, 0) = 3
                        Fielding(Outs, 1) = 1
                    Case 73
                        ' For 73 to 76, a fielder at depth 1 on a contact play makes no out at
                        ' all: the batter is safe at first and the runner scores. Without the
                        ' contact play, the batter is out and the runner holds. At any other
                        ' depth, the batter is out and the runner scores.
                        If FielderDepth(3) = 1 Then 'infield at 1b
                            If OPlay = "Contact Play ON" Then
                                AdvanceBatter(3) = 1
                                ' Overrides the NewAdvanceBatter of 0 set at the top of this case.
                                NewAdvanceBatter = 1
                                ScoringString = "batter safe at first on fielder's choice"
                            Else
                                Outs += 1
                                ShadowOuts += 1
                                If Outs > 3 Then Outs = 3
                                AdvanceBatter(3) = 0
                                ScoringString = "3-1 putout"
                                Fielding(Outs, 0) = 1
                                Fielding(Outs, 1) = 3
                            End If
                        Else
                            Outs += 1
                            ShadowOuts += 1
                            If Outs > 3 Then Outs = 3
                            AdvanceBatter(3) = 1
                            ScoringString = "3-1 putout"
                            Fielding(Outs, 0) = 1
                            Fielding(Outs, 1) = 3
                        End If

                    Case 74
                        If FielderDepth(4) = 1 Then 'infield at 2b
                            If OPlay = "Contact Play ON" Then
                                AdvanceBatter(3) = 1
                                NewAdvanceBatter = 1
                                ScoringString = "batter safe at first on fielder's choice"
                            Else
                                Outs += 1
                                ShadowOuts += 1
                                If Outs > 3 Then Outs = 3
                                AdvanceBatter(3) = 0
                                ScoringString = "4-3 putout"
                                Fielding(Outs, 0) = 3
                                Fielding(Outs, 1) = 4
                            End If
                        Else
                            Outs += 1
                            ShadowOuts += 1
                            If Outs > 3 Then Outs = 3
                            AdvanceBatter(3) = 1
                            ScoringString = "4-3 putout"
                            Fielding(Outs, 0) = 3
                            Fielding(Outs, 1) = 4
                        End If

                    Case 75
                        If FielderDepth(5) = 1 Then 'infield at 3b
                            If OPlay = "Contact Play ON" Then
                                AdvanceBatter(3) = 1
                                NewAdvanceBatter = 1
                                ScoringString = "batter safe at first on fielder's choice"
                            Else
                                Outs += 1
                                ShadowOuts += 1
                                If Outs > 3 Then Outs = 3
                                AdvanceBatter(3) = 0
                                ScoringString = "5-3 putout"
                                Fielding(Outs, 0) = 3
                                Fielding(Outs, 1) = 5
                            End If
                        Else
                            Outs += 1
                            ShadowOuts += 1
                            If Outs > 3 Then Outs = 3
                            AdvanceBatter(3) = 1
                            ScoringString = "5-3 putout"
                            Fielding(Outs, 0) = 3
                            Fielding(Outs, 1) = 5
                        End If

                    Case 76
                        If FielderDepth(6) = 1 Then 'infield at ss
                            If OPlay = "Contact Play ON" Then
                                AdvanceBatter(3) = 1
                                NewAdvanceBatter = 1
                                ScoringString = "batter safe at first on fielder's choice"
                            Else
                                Outs += 1
                                ShadowOuts += 1
                                If Outs > 3 Then Outs = 3
                                AdvanceBatter(3) = 0
                                ScoringString = "6-3 putout"
                                Fielding(Outs, 0) = 3
                                Fielding(Outs, 1) = 6
                            End If
                        Else
                            Outs += 1
                            ShadowOuts += 1
                            If Outs > 3 Then Outs = 3
                            AdvanceBatter(3) = 1
                            ScoringString = "6-3 putout"
                            Fielding(Outs, 0) = 3
                            Fielding(Outs, 1) = 6
                        End If

                End Select

            Case 72 '2-u double play

                ' With the contact play on, the runner on third is set to score on the catcher's
                ' 2-3 putout; otherwise he holds.
                If OPlay = "Contact Play ON" And Outs < 3 Then
                    AdvanceBatter(3) = 1
                Else
                    AdvanceBatter(3) = 0
                End If

                NewAdvanceBatter = 0
                Outs += 1
                ShadowOuts += 1
                If Outs > 3 Then Outs = 3
                ScoringString = "2-3 putout"
                Fielding(Outs, 0) = 3
                Fielding(Outs, 1) = 2

            Case 77, 78, 79 'Deep sacrifice fly
                ' These deep flies let the runner score outright and also set SacFly.
                AdvanceBatter(3) = 1
                NewAdvanceBatter = 0
                Outs += 1
                ShadowOuts += 1
                If Outs > 3 Then Outs = 3
                Select Case ResultNumber
                    Case 77
                        ScoringString = "Deep F7 putout"
                        Fielding(Outs, 0) = 7
                    Case 78
                        ScoringString = "Deep F8 putout"
                        Fielding(Outs, 0) = 8
                    Case 79
                        ScoringString = "Deep F9 putout"
                        Fielding(Outs, 0) = 9
                End Select
                SacFly = True

            Case 82 ' popout (C) and called injury
                ' Same as code 32 but the batter is the injured player, with Injury called at the
                ' end.
                AdvanceBatter(3) = 0
                NewAdvanceBatter = 0
                Outs += 1
                ShadowOuts += 1
                If Outs > 3 Then Outs = 3
                ScoringString = "Popout to C.  Batter is injured."
                EjectRunnerType = "yes"
                CalledShotInjuredPlayerID = Hitter
                EjectRunner = True
                Fielding(Outs, 0) = 2
            Case 81, 83, 84, 85, 86 'lineout
                ' Line drives hold the runner. 84 and 86 also arrive here from the rewritten 34
                ' and 36.
                AdvanceBatter(3) = 0
                NewAdvanceBatter = 0
                Outs += 1
                ShadowOuts += 1
                If Outs > 3 Then Outs = 3
                Select Case ResultNumber
                    Case 81
                        ScoringString = "Lineout to P"
                        Fielding(Outs, 0) = 1
                    Case 83
                        ScoringString = "Lineout to 1B"
                        Fielding(Outs, 0) = 3
                    Case 84
                        ScoringString = "Lineout to 2B"
                        Fielding(Outs, 0) = 4
                    Case 85
                        ScoringString = "Lineout to 3B"
                        Fielding(Outs, 0) = 5
                    Case 86
                        ScoringString = "Lineout to SS"
                        Fielding(Outs, 0) = 6

                End Select
            Case 87, 88, 89 'Shallow fly ball out
                ' Shallow flies leave the runner to a tag-up decision (6). RunnerBonus is lowered
                ' by 5 only when this out does not end the inning.
                AdvanceBatter(3) = 6
                NewAdvanceBatter = 0
                Outs += 1
                ShadowOuts += 1
                If Outs > 3 Then Outs = 3
                If Outs < 3 Then RunnerBonus -= 5
                SacFly = True
                Select Case ResultNumber
                    Case 87
                        ScoringString = "Shallow F7 flyout"
                        Fielding(Outs, 0) = 7
                    Case 88
                        ScoringString = "Shallow F8 flyout"
                        Fielding(Outs, 0) = 8
                    Case 89
                        ScoringString = "Shallow F9 flyout"
                        Fielding(Outs, 0) = 9
                End Select
            Case 91, 92, 93, 94, 95, 96 'Pop fly ball out
                ' The runner holds on an infield or catcher popup.
                AdvanceBatter(3) = 0
                NewAdvanceBatter = 0
                Outs += 1
                ShadowOuts += 1
                If Outs > 3 Then Outs = 3
                Select Case ResultNumber
                    Case 91
                        ScoringString = "F1 popout"
                        Fielding(Outs, 0) = 1
                    Case 92
                        ScoringString = "F2 popout"
                        Fielding(Outs, 0) = 2
                    Case 93
                        ScoringString = "F3 popout"
                        Fielding(Outs, 0) = 3
                    Case 94
                        ScoringString = "F4 popout"
                        Fielding(Outs, 0) = 4
                    Case 95
                        ScoringString = "F5 popout"
                        Fielding(Outs, 0) = 5
                    Case 96
                        ScoringString = "F6 popout"
                        Fielding(Outs, 0) = 6
                End Select
                ' On a squeeze the runner has left third, so a popup with outs to spare also
                ' doubles him off. The second out goes into the next row, with 5 in column 0 and
                ' the catching fielder in column 1, except when the third baseman makes the catch
                ' unassisted.
                If OPlay = "Squeeze Play" Then
                    If Outs < 3 Then
                        AdvanceBatter(3) = -1
                        Runners(3) = 0
                        Outs += 1
                        ShadowOuts += 1
                        If Outs > 3 Then Outs = 3
                        Select Case ResultNumber
                            Case 91
                                ScoringString &= vbCrLf & "...and the runner is doubled-off third, 1-5"
                                Fielding(Outs, 0) = 5
                                Fielding(Outs, 1) = 1
                            Case 92
                                ScoringString &= vbCrLf & "...and the runner is doubled-off third, 2-5"
                                Fielding(Outs, 0) = 5
                                Fielding(Outs, 1) = 2
                            Case 93
                                ScoringString &= vbCrLf & "...and the runner is doubled-off third, 3-5"
                                Fielding(Outs, 0) = 5
                                Fielding(Outs, 1) = 3
                            Case 94
                                ScoringString &= vbCrLf & "...and the runner is doubled-off third, 4-5"
                                Fielding(Outs, 0) = 5
                                Fielding(Outs, 1) = 4
                            Case 95
                                ScoringString &= vbCrLf & "...and the runner is doubled-off third, 5-unassisted"
                                Fielding(Outs, 0) = 5
                            Case 96
                                ScoringString &= vbCrLf & "...and the runner is doubled-off third, 6-5"
                                Fielding(Outs, 0) = 5
                                Fielding(Outs, 1) = 6
                        End Select
                    End If
                End If
            Case 97, 98, 99 'Deep sac outfield

                ' Handled the same way as codes 67 to 69: a tag-up decision for the runner, and
                ' Thrower set to the outfielder.
                AdvanceBatter(3) = 6
                NewAdvanceBatter = 0
                Outs += 1
                ShadowOuts += 1
                If Outs > 3 Then Outs = 3
                Select Case ResultNumber
                    Case 97
                        ScoringString = "F7 flyout"
                        Fielding(Outs, 0) = 7
                        Thrower = 7
                    Case 98
                        ScoringString = "F8 flyout"
                        Fielding(Outs, 0) = 8
                        Thrower = 8
                    Case 99
                        ScoringString = "F9 flyout"
                        Fielding(Outs, 0) = 9
                        Thrower = 9
                End Select
                SacFly = True

            ' Codes above 99 are not produced by the tens rewrite, so these arrive only as given.
            ' The lead runner is cut down at home, and his pitcher and error flags are cleared
            ' with him, while the batter reaches first.
            Case 103, 105 'runner thrown out at home
                AdvanceBatter(3) = -1
                Runners(3) = 0
                ErrorRunners(3) = 0
                PitcherRunners(3) = 0
                NewAdvanceBatter = 1
                Outs += 1
                ShadowOuts += 1
                If Outs > 3 Then Outs = 3
                Select Case ResultNumber
                    Case 103
                        ScoringString = "3-2 put-out" & vbCrLf & " Charging 1B cuts down lead runner at home"
                        Fielding(Outs, 0) = 2
                        Fielding(Outs, 1) = 3
                    Case 105
                        ScoringString = "5-2 put-out" & vbCrLf & " Charging 3B cuts down lead runner at home"
                        Fielding(Outs, 0) = 2
                        Fielding(Outs, 1) = 5
                End Select
        End Select


        ' ErrorInInning stays set after this play, so later plays with two outs still treat
        ' runners as reaching in an error inning.
        If EndAdvanceBatter > 0 Then ErrorInInning = True

        ' When the batter advanced more than one base, entries 1 and 2 take his value capped at
        ' third. For a double (2) both become 2, for a home run (4) 3, for a "Prk" double (6) 2
        ' and for a "Prk" triple (7) 3.
        If NewAdvanceBatter > 1 Then
            StartAdvanceBatter = NewAdvanceBatter
            For i = 1 To 2
                If StartAdvanceBatter <= 3 Then
                    AdvanceBatter(i) = StartAdvanceBatter
                End If
                If StartAdvanceBatter = 4 Then AdvanceBatter(i) = 3
                If StartAdvanceBatter = 5 Then AdvanceBatter(i) = 2
                If StartAdvanceBatter = 6 Then AdvanceBatter(i) = 2
                If StartAdvanceBatter = 7 Then AdvanceBatter(i) = 3
            Next

        Else
            ' Otherwise entries 1 and 2 copy the runner on third's outcome: an out (-1) becomes 0
            ' and a tag-up (6) becomes 0. A ground out that scores the runner (1) gives 1 to both.
            StartAdvanceBatter = AdvanceBatter(3)
            If StartAdvanceBatter = -1 Then StartAdvanceBatter = 0
            For i = 1 To 2
                If StartAdvanceBatter <= 3 Then AdvanceBatter(i) = StartAdvanceBatter
                If StartAdvanceBatter = 4 Then AdvanceBatter(i) = 3
                If StartAdvanceBatter = 5 Then AdvanceBatter(i) = 2
                If StartAdvanceBatter = 6 Then AdvanceBatter(i) = 0
            Next
        End If
        ' Runs with the finished AdvanceBatter values before the real Runners and scorer arrays
        ' below are changed.
        MoveShadowRunners("03", EndAdvanceBatter, tWP, False, NewAdvanceBatter, AdvanceBatter, ScoringString)



        ' With two outs in an error inning, or three shadow outs counted, every occupied base is
        ' marked as reached in error. A runner scoring later carries that flag into ErrorScorers.
        If (Outs = 2 And ErrorInInning = True) Or ShadowOuts >= 3 Then
            If Runners(1) <> 0 Then ErrorRunners(1) = 1
            If Runners(2) <> 0 Then ErrorRunners(2) = 1
            If Runners(3) <> 0 Then ErrorRunners(3) = 1
        End If
        ' These play-by-play states are set even on a third out. The block below repeats them and
        ' adds the scoring states only while the inning goes on.
        Select Case AdvanceBatter(3)
            Case -1
                PBPRunner1Sit = "NA"
                PBPRunner2Sit = "NA"
                PBPRunner3Sit = "Out"
            Case 0
                PBPRunner1Sit = "NA"
                PBPRunner2Sit = "NA"
                PBPRunner3Sit = "Holds"
        End Select
        ' The runner and batter are moved only if the inning is still alive. A 5-3 putout with two
        ' outs sets AdvanceBatter(3) to 1, but Outs reaches 3, so the run never counts.
        If Outs < 3 Then
            Select Case AdvanceBatter(3)
                Case -1
                    Runners(3) = 0
                    PBPRunner1Sit = "NA"
                    PBPRunner2Sit = "NA"
                    PBPRunner3Sit = "Out"
                Case 0
                    PBPRunner1Sit = "NA"
                    PBPRunner2Sit = "NA"
                    PBPRunner3Sit = "Holds"
                ' Any scoring value moves the runner's identity, pitcher and error flag from the
                ' runner arrays into slot 3 of the scorer arrays and empties third base, adding
                ' one to RunScored.
                Case 1, 4, 5
                    PBPRunner1Sit = "NA"
                    PBPRunner2Sit = "NA"
                    PBPRunner3Sit = "Safe"
                    PBPScoring &= vbCrLf & stuff.ExtractLastName(Runners(3)) & " scores!"
                    RunScored += 1
                    Scorers(3) = Runners(3)
                    Runners(3) = 0
                    PitcherScorers(3) = PitcherRunners(3)
                    PitcherRunners(3) = 0
                    ErrorScorers(3) = ErrorRunners(3)
                    ErrorRunners(3) = 0
                Case 2
                    PBPRunner1Sit = "NA"
                    PBPRunner2Sit = "NA"
                    PBPRunner3Sit = "Safe"
                    PBPScoring &= vbCrLf & stuff.ExtractLastName(Runners(3)) & " scores!"
                    RunScored += 1
                    Scorers(3) = Runners(3)
                    Runners(3) = 0
                    PitcherScorers(3) = PitcherRunners(3)
                    PitcherRunners(3) = 0
                    ErrorScorers(3) = ErrorRunners(3)
                    ErrorRunners(3) = 0
                Case 3
                    PBPRunner1Sit = "NA"
                    PBPRunner2Sit = "NA"
                    PBPRunner3Sit = "Safe"
                    PBPScoring &= vbCrLf & stuff.ExtractLastName(Runners(3)) & " scores!"
                    RunScored += 1
                    Scorers(3) = Runners(3)
                    Runners(3) = 0
                    PitcherScorers(3) = PitcherRunners(3)
                    PitcherRunners(3) = 0
                    ErrorScorers(3) = ErrorRunners(3)
                    ErrorRunners(3) = 0
                ' The runner stays on third while SendRunner and CBS 5 hand the tag-up decision
                ' onward.
                Case 6 'Sac fly
                    SendRunner = Runners(3)
                    CBS = 5
            End Select

            ' The batter is placed on the base his value names, with the current Pitcher recorded
            ' as responsible. His error flag is set for an error on this play, or for two outs in
            ' an error inning.
            Select Case NewAdvanceBatter
                Case 1
                    Runners(1) = Hitter
                    If EndAdvanceBatter > 0 Or (Outs = 2 And ErrorInInning = True) Then
                        ErrorRunners(1) = 1
                    End If
                    PitcherRunners(1) = Pitcher
                Case 2
                    Runners(2) = Hitter
                    If EndAdvanceBatter > 0 Or (Outs = 2 And ErrorInInning = True) Then ErrorRunners(2) = 1
                    PitcherRunners(2) = Pitcher
                Case 3
                    Runners(3) = Hitter
                    If EndAdvanceBatter > 0 Or (Outs = 2 And ErrorInInning = True) Then ErrorRunners(3) = 1
                    PitcherRunners(3) = Pitcher
                Case 4
                    RunScored += 1
                    Scorers(0) = Hitter
                    ' A home run puts the batter straight into Scorers(0) and the shadow scorer
                    ' list, so he never occupies a base.
                    MarkShadowScorer(Hitter)
                    If EndAdvanceBatter > 0 Or (Outs = 2 And ErrorInInning = True) Then ErrorScorers(0) = 1
                    PitcherScorers(0) = Pitcher
                Case 5
                    Runners(1) = Hitter
                    If EndAdvanceBatter > 0 Or (Outs = 2 And ErrorInInning = True) Then ErrorRunners(1) = 1
                    PitcherRunners(1) = Pitcher
                    ' Values 5 to 7 land the batter like 1 to 3 but set CBS 5 for the stretch
                    ' attempt.
                    CBS = 5
                Case 6
                    Runners(2) = Hitter
                    If EndAdvanceBatter > 0 Or (Outs = 2 And ErrorInInning = True) Then ErrorRunners(2) = 1
                    PitcherRunners(2) = Pitcher
                    CBS = 5
                Case 7
                    Runners(3) = Hitter
                    If EndAdvanceBatter > 0 Or (Outs = 2 And ErrorInInning = True) Then ErrorRunners(3) = 1
                    PitcherRunners(3) = Pitcher
                    CBS = 5
            End Select

        End If
        ' A nonzero ThrownOutOnStretch adds an out. This check comes after the Outs check above,
        ' so it applies even once three outs stand. ResultNumber bands pick the base: below 20
        ' clears first, below 30 clears second, anything else clears third, including a pickoff
        ' changed to 43.
        If ThrownOutOnStretch <> 0 Then
            Outs += 1
            ShadowOuts += 1
            If Outs > 3 Then Outs = 3
            Select Case ResultNumber
                Case Is < 20
                    ' On a single, a throw from right field is taken by the shortstop and any
                    ' other by the second baseman. For example, code 17 with Defender 7 and
                    ' ThrownOutOnStretch 7 stores 4 and reads "7-4".
                    If Defender = 9 Then
                        Fielding(Outs, 0) = 6
                    Else
                        Fielding(Outs, 0) = 4
                    End If
                    Runners(1) = 0
                    ShadowRunners(1) = 0
                Case Is < 30
                    Fielding(Outs, 0) = 5
                    Runners(2) = 0
                    ShadowRunners(2) = 0
                Case Else
                    Fielding(Outs, 0) = 2
                    Runners(3) = 0
                    ShadowRunners(3) = 0
            End Select
            Fielding(Outs, 1) = ThrownOutOnStretch
            ScoringString &= "Batter thrown out attempting to stretch hit, " & ThrownOutOnStretch.ToString & "-" & Fielding(Outs, 0).ToString
        End If

        ' The play text is shown in every interactive mode, and in AutoPlay or RunSched only when
        ' UseAutoPlayGraphics is 1.
        If (UseAutoPlayGraphics = 1 And (ProgramType = "AutoPlay" Or ProgramType = "RunSched")) Or (ProgramType <> "AutoPlay" And ProgramType <> "RunSched") Then

            lblScoring.Text = ScoringString
        End If

        ' Runs go to the batting team's row for the current Inning: row 1 when the visitor is at
        ' bat, row 2 otherwise. The second test is the negation of the first, so exactly one row
        ' changes.
        If Possession.Trim = lblScoreBoardV.Text.Trim Then Score(1, Inning) += RunScored
        If Possession.Trim <> lblScoreBoardV.Text.Trim Then Score(2, Inning) += RunScored
        ' Together these two lines write RunScored to column 50 whenever StretchHitAllowed(3) is
        ' still True, whatever EndAdvanceBatter holds. A home run with a runner on third and one
        ' out writes 2 into row 1.
        If EndAdvanceBatter = 0 And StretchHitAllowed(3) Then Fielding(Outs, 50) = RunScored
        If EndAdvanceBatter > 0 And StretchHitAllowed(3) Then Fielding(Outs, 50) = RunScored
        ' Injury runs last, after runs and bases are settled, with the chosen player and "yes" or
        ' "ejected".
        If EjectRunner Then Injury(CalledShotInjuredPlayerID, EjectRunnerType)

    End Sub

End Class
