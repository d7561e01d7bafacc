' Turns one at-bat result code into changes to the game state. FindResult111 adds the defender's
' position into ResultNumber and rewrites some codes from the count. A large Select Case then sets
' outs, the count, Fielding records, the play text and per-base movement codes. A shared tail runs
' MoveShadowRunners, then moves real runners from third, second and first in that order before
' placing the batter. It then charges a failed stretch attempt, shows the text, adds runs to Score
' and calls Injury last. ResultNumber, Defender, OPlay, the count and the base arrays must be set
' before the call.
Partial Public Class frmGame
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Nothing is returned; every result lands in form fields. Outs is raised inside the branches,
    ''' and the tail only moves runners while Outs &lt; 3. So an out that ends the inning leaves
    ''' every runner where he stood, except runners a case removed from Runners itself.
    ''' </summary>
    Public Sub FindResult111()
        '********CALCULATE RESULT
        'This sub calculates what resulted from the AB
        'Determine the result of an at-bat.  This function:
        '1. Determines the outcome of the play
        '2. Determines which runners move where as a result
        '3. Calculates the number of outs in the play
        Dim RunnerInjuryName As Short ' For use in determining if a Runner's been injured
        ' IsInjured and RunnerInjuryName are set together only by cases 32, 45 and 82. They are
        ' read only by the Injury call that closes the sub, after runs and runners are settled.
        Dim IsInjured As Boolean
        Dim InjuryType As String
        ' Entries 1 to 3 start True, and some branches clear them. Only entries 2 and 3 are read,
        ' in the Fielding column 50 tally at the end; index 0 is not used here.
        Dim Movement(3) As Boolean  ' For determining who has advanced
        ' One code per base, read by the tail for the runner on that base. -1 removes him as out
        ' and 0 holds; 1 to 3 move him that many bases, and any of 1 to 5 scores a runner from
        ' third. 4 moves one base and sets CBS to 5, and from second also makes him SendRunner. 5
        ' takes a runner from first to third as SendRunner, or scores one from second. 6 leaves
        ' him put, and on third names him SendRunner. The reset loop zeroes all entries, so an
        ' unset base holds.
        Dim MoveOuts(3) As Short
        ' Where the batter ends up, applied after the runners. 1, 2 and 3 put him on that base and
        ' 4 scores him. 5 to 7 put him on first, second or third and also set CBS to 5. The
        ' default 0 leaves him off the bases.
        Dim RunnerMovement As Short
        ' 0 is no error, 1 an error from the d20 check in cases 2 to 9, and 2 the natural-1 branch
        ' there. Any nonzero value sets ErrorInInning and flags the batter in ErrorRunners or
        ' ErrorScorers. Only cases 2 to 9 charge Errors.
        Dim Error1 As Short = 0
        Dim CurrentCount As String
        Dim RollTotal As Short
        Dim BCS As Boolean
        ' Only case 42 sets this, and it is only passed to MoveShadowRunners.
        Dim PassedBall As Boolean = False
        ' Runs on this play, counted as each runner or the batter crosses in the tail. It is added
        ' to the batting side's Score entry for Inning and drives the column 50 value.
        Dim NumberOfScores As Short = 0
        Dim Descriptor As String
        ' Captured before any branch changes the count, as balls-strikes outs. 3 balls, 2 strikes
        ' and 2 outs give "3-2 2", the value the single and double branches test.
        CurrentCount = Balls.ToString & "-" & Strikes.ToString & " " & Outs.ToString

        RollTotal = stuff.GenRandomInt(1, 20) 'roll a d20 on all plays
        BCS = True
        Descriptor = ""
        IsInjured = False
        ' Default label passed to Injury; only the hit-by-pitch branch replaces it, with
        ' "ejected".
        InjuryType = "yes"

        ' A code that is a multiple of ten from 10 to 90 gets Defender added to it: 50 with
        ' Defender 6 becomes 56, the 6-3 putout below. Code 1 is kept for WeirdPlay111, and any
        ' other code passes through unchanged.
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

        If ResultNumber Mod 10 = 0 Then Defender = Defender

        ' Clears the per-play arrays for indexes 0 to 3. It also copies Runners into BeginRunners
        ' before any branch can remove a runner. Fielding is zeroed only in columns 1 to 15 of
        ' rows 0 to 3.
        For A As Short = 0 To 3
            MoveOuts(A) = 0
            BeginRunners(A) = Runners(A)
            PitcherScorers(A) = 0
            Scorers(A) = 0
            ErrorScorers(A) = 0
            For E As Short = 1 To 15
                Fielding(A, E) = 0
            Next E
        Next A

        ' The count rewrites apply to every play except the sacrifice and squeeze plays. This
        ' matches the ball and strike branches, which do not change the count during those plays.
        Select Case OPlay
            Case "Sacrifice", "Squeeze Play", "Safety Squeeze"
            Case Else
                ' A ball on three balls is a walk, so code 21 becomes 44.
                If Balls = 3 And ResultNumber = 21 Then ResultNumber = 44
                ' A strike on two strikes becomes the strikeout code 43.
                If Strikes = 2 And ResultNumber = 22 Then ResultNumber = 43
                ' With two outs and two strikes, the pick-off code 24 becomes a plain strikeout.
                ' Outside the sacrifice and squeeze plays, case 24 therefore sees two strikes only
                ' with fewer than two outs.
                If Outs = 2 And Strikes = 2 And ResultNumber = 24 Then ResultNumber = 43
                ' A wild pitch or passed ball on three balls is scored as a walk instead. Case 41
                ' keeps its own four-ball check for counts this rewrite skips.
                If Balls = 3 And (ResultNumber = 41 Or ResultNumber = 42) Then ResultNumber = 44
                ' With two outs, the double-play lineouts 34 and 36 become the one-out lineouts 84
                ' and 86 for the same fielder.
                If Outs = 2 And ResultNumber = 34 Then ResultNumber = 84
                If Outs = 2 And ResultNumber = 36 Then ResultNumber = 86
        End Select

        ' AddPitches runs after the rewrites and before the outcome branch. It sees the final
        ' ResultNumber, but Balls and Strikes as they stood before this pitch.
        AddPitches()

        ' Branches clear entries for errors, wild pitches, passed balls, balks and some outs. That
        ' lowers or withholds the column 50 tally at the end.
        Movement(1) = True
        Movement(2) = True
        Movement(3) = True

        ' Each case sets outs, the count, Fielding entries, Descriptor, MoveOuts and
        ' RunnerMovement. A code with no case, such as 31, falls through with runners holding and
        ' the batter unplaced.
        Select Case ResultNumber
            Case 1 'POSSIBLE WEIRD PLAY
                ' WeirdPlay111 receives the locals the tail reads. MoveOuts is an array and so
                ' shared by reference, so entries it sets are applied below.
                WeirdPlay111(RunnerMovement, MoveOuts, Error1, BCS, Descriptor)
            Case 2 To 9
                'GENERIC ERROR
                frmManualDice.titleBar = "Error?"
                ' After RollDiceZ the d20 is read from d20Z. titleBar on frmManualDice is assigned
                ' just before the roll, the same order the steal-home rolls use.
                RollDiceZ(False, False, True, False, False, True)
                ' A natural 1 is the worst case. The batter reaches second, the runner on first
                ' goes to third, and the runners on second and third score. Movement(2) and
                ' Movement(3) are cleared.
                If d20Z = 1 Then
                    Error1 = 2 ' Throwing error
                    RunnerMovement = 2
                    MoveOuts(1) = 2
                    MoveOuts(2) = 2
                    MoveOuts(3) = 1
                    Descriptor = "e-" & Defender.ToString
                    Fielding(Outs, 10) = Defender
                    Movement(2) = False
                    Movement(3) = False
                Else
                    ' The error chance grows with the code: ResultNumber 5 makes d20Z 2 to 15 an
                    ' error, and 9 makes 2 to 19. The threshold is at least 12. So the
                    ' single-plus-error rolls below, d20Z 2 to 5 or 2 to 10, always carry Error1 =
                    ' 1.
                    If d20Z <= ResultNumber + 10 Then Error1 = 1
                    ' Defender 1 to 6 take the infield branch, with d20Z 2 to 5 giving the
                    ' single-plus-error. Higher Defender values take the outfield branch, where
                    ' d20Z 2 to 10 does.
                    If Defender <= 6 Then
                        ' Batter to second. Runners on first and second go two bases and the
                        ' runner on third scores. Only Movement(2) is cleared, so the run from
                        ' third still counts in the column 50 tally.
                        If d20Z <= 5 Then
                            RunnerMovement = 2
                            MoveOuts(1) = 2
                            MoveOuts(2) = 2
                            MoveOuts(3) = 1
                            Descriptor = "SINGLE and e-" & Defender.ToString
                            Fielding(Outs, 10) = Defender
                            Fielding(Outs, 10 + Defender) = 1  'Assist
                            Movement(2) = False
                        Else
                            ' An error without a hit: every runner moves one base and the batter
                            ' takes first. ShadowOuts rises although Outs does not, so it runs one
                            ' ahead of Outs after this play.
                            If Error1 = 1 Then
                                RunnerMovement = 1
                                MoveOuts(1) = 1
                                MoveOuts(2) = 1
                                MoveOuts(3) = 1
                                Descriptor = "e-" & Defender.ToString
                                Fielding(Outs, 10) = Defender
                                ShadowOuts += 1
                                Movement(3) = False
                            Else
                                ' No error: a ground out with every runner moving up one. The
                                ' runner on third scores through MoveOuts(3) = 1 unless the out
                                ' ends the inning.
                                RunnerMovement = 0
                                MoveOuts(1) = 1
                                MoveOuts(2) = 1
                                MoveOuts(3) = 1
                                ' Any infielder but the first baseman throws to first: 3 goes in
                                ' column 0 and the thrower in column 1. The first baseman takes
                                ' the out alone, so column 1 stays 0.
                                If Defender <> 3 Then
                                    Outs += 1
                                    ShadowOuts += 1
                                    If Outs > 3 Then Outs = 3
                                    Descriptor = Defender.ToString & "-3 putout"
                                    Fielding(Outs, 0) = 3
                                    Fielding(Outs, 1) = Defender
                                Else
                                    Outs += 1
                                    ShadowOuts += 1
                                    If Outs > 3 Then Outs = 3
                                    Descriptor = Defender.ToString & "-unassisted putout"
                                    Fielding(Outs, 0) = 3
                                End If
                            End If
                        End If
                    Else
                        If d20Z <= 10 Then
                            RunnerMovement = 2
                            MoveOuts(1) = 2
                            MoveOuts(2) = 2
                            MoveOuts(3) = 1
                            Descriptor = "SINGLE and e-" & Defender.ToString
                            Fielding(Outs, 10) = Defender
                            Fielding(Outs, 10 + Defender) = 1  'Assist
                            Movement(2) = False
                        Else
                            If Error1 = 1 Then
                                RunnerMovement = 1
                                MoveOuts(1) = 1
                                MoveOuts(2) = 1
                                MoveOuts(3) = 1
                                Descriptor = "e-" & Defender.ToString
                                Fielding(Outs, 10) = Defender
                                ShadowOuts += 1
                                Movement(3) = False
                            Else
                                ' Outfield catch: code 6 keeps the runners on first and second in
                                ' place, and the runner on third scores through code 1.
                                RunnerMovement = 0
                                MoveOuts(1) = 6
                                MoveOuts(2) = 6
                                MoveOuts(3) = 1
                                Outs += 1
                                ShadowOuts += 1
                                If Outs > 3 Then Outs = 3
                                Descriptor = "F" & Defender.ToString & " flyout"
                                Fielding(Outs, 0) = Defender
                            End If
                        End If
                    End If
                End If
                ' With Possession matching lblScoreBoardV the error goes to Errors(2), and with
                ' lblScoreBoardH to Errors(1). If it matches neither label, nothing is charged.
                If Error1 > 0 Then
                    If Possession = lblScoreBoardV.Text.Trim Then Errors(2) += 1
                    If Possession = lblScoreBoardH.Text.Trim Then Errors(1) += 1
                End If
                ' SacFly needs an outfielder and a cleared Movement(3) flag left untouched. That
                ' rules out the natural-1 branch and the plain error branch.
                If Movement(3) And Defender >= 7 Then SacFly = True
            Case 11 To 16 ' 1) SINGLE
                ' A hit adds no out, so the hit code is flagged in its own Fielding column at the
                ' current out row.
                Fielding(Outs, ResultNumber) = 1
                ' Applies when the batter won the matchup, outside a sacrifice and not to the
                ' catcher: runners on first and second take code 4. RunnerBonus 5 is set for Send
                ' Runners or two outs; the "3-2 2" count already implies two outs.
                If Hitter = MatchupWinner And OPlay <> "Sacrifice" And Defender <> 2 Then
                    If OPlay = "Send Runners" Or CurrentCount = "3-2 2" Or Outs = 2 Then
                        RunnerBonus = 5
                    End If
                    MoveOuts(1) = 4
                    MoveOuts(2) = 4
                    ' Only Sacrifice is excluded above, so squeeze plays can reach this point.
                    ' They cancel the bonus and move the runner on first a plain base, while the
                    ' runner on second keeps code 4.
                    If OPlay = "Sacrifice" Or OPlay = "Squeeze Play" Or OPlay = "Safety Squeeze" Then
                        RunnerBonus = 0
                        MoveOuts(1) = 1
                        MoveOuts(2) = 4
                    End If
                Else
                    MoveOuts(1) = 1
                    MoveOuts(2) = 1
                End If
                MoveOuts(3) = 1
                ' Prk overrides the matchup choice for both runners: first goes to third and
                ' second scores.
                If Matchup = "Prk" Then
                    MoveOuts(1) = 2
                    MoveOuts(2) = 2
                End If
                RunnerMovement = 1 ' RESULT: SINGLE - 1
                Select Case ResultNumber
                    Case 11 ' 1a) POSS. FLARE
                        Descriptor = "P"
                        ' Thrower is set only when the batter won the matchup, and never for code
                        ' 12. Otherwise it keeps its previous value.
                        If Hitter = MatchupWinner Then Thrower = 8
                    Case 12 ' 1b) POSS. FLARE
                        Descriptor = "C"
                    Case 13 ' 1c) POSS. FLARE
                        Descriptor = "1B"
                        If Hitter = MatchupWinner Then Thrower = 9
                    Case 14 ' 1d) POSS. FLARE
                        Descriptor = "2B"
                        If Hitter = MatchupWinner Then Thrower = 9
                    Case 15 ' 1e) POSS. FLARE
                        Descriptor = "3B"
                        If Hitter = MatchupWinner Then Thrower = 7
                    Case 16 ' 1f) POSS. FLARE
                        Descriptor = "SS"
                        If Hitter = MatchupWinner Then Thrower = 7
                End Select
                Descriptor = "SINGLE to " & Descriptor
            Case 17 To 19
                Fielding(Outs, ResultNumber) = 1 ' RESULT: SINGLE - 2
                ' Outfield single: the matchup winner chooses between code 4 and a plain one-base
                ' move. The Prk and send-runner overrides below come after this choice.
                If MatchupWinner = Hitter Then
                    MoveOuts(1) = 4
                    MoveOuts(2) = 4
                Else
                    MoveOuts(1) = 1
                    MoveOuts(2) = 1
                End If

                RunnerMovement = 1
                ' Under Prk, RunnerMovement 5 still puts the batter on first but sets CBS to 5,
                ' and StretchHitCan is raised.
                If Matchup = "Prk" Then
                    RunnerMovement = 5
                    StretchHitCan = True
                End If
                MoveOuts(3) = 1
                If Matchup = "Prk" Then
                    MoveOuts(1) = 2
                    MoveOuts(2) = 2
                End If
                ' This runs after the Prk block and wins over it. With Prk and two outs, runners
                ' end on code 4, one base, rather than 2.
                If OPlay = "Send Runners" Or CurrentCount = "3-2 2" Or Outs = 2 Then
                    RunnerBonus = 5
                    MoveOuts(1) = 4
                    MoveOuts(2) = 4
                End If

                ' Unlike the infield singles, the fielding outfielder is always the Thrower here.
                Thrower = Defender

                Select Case ResultNumber
                    Case 17 ' 2a) POSS LF ON SINGLE; LOW PROB OUTS
                        Descriptor = "LF"
                    Case 18 ' 2b) POSS CF ON SINGLE
                        Descriptor = "CF"
                    Case 19 ' 2c) POSS RF FLARE/HX ON SINGLE
                        Descriptor = "RF"
                End Select
                Descriptor = "SINGLE to " & Descriptor
            Case 21  'BALL
                ' During the sacrifice and squeeze plays the count is left alone. CBS, BCS and the
                ' text are still set, so the text shows the unchanged ball count.
                If OPlay <> "Sacrifice" And OPlay <> "Squeeze Play" And OPlay <> "Safety Squeeze" Then
                    Balls += 1
                    BallStrikeCall = "ball"
                End If
                CBS = 4
                BCS = False
                Descriptor = "Ball " & Balls.ToString & " "
            Case 22  'STRIKE
                If OPlay <> "Sacrifice" And OPlay <> "Squeeze Play" And OPlay <> "Safety Squeeze" Then
                    Strikes += 1
                    BallStrikeCall = "strike"
                End If
                CBS = 4
                BCS = False
                Descriptor = "Strike " & Strikes.ToString & " "
            Case 23, 25, 27 To 29  'DOUBLE
                Fielding(Outs, ResultNumber) = 1

                ' The runner on first gets code 5, to third as SendRunner, and the runners on
                ' second and third score. Prk upgrades the runner on first to score.
                MoveOuts(1) = 5
                MoveOuts(2) = 2
                MoveOuts(3) = 1
                If Matchup = "Prk" Then MoveOuts(1) = 3

                RunnerMovement = 2
                ' Only the outfield doubles 27 to 29 offer a stretch under Prk and take the
                ' send-runner bonus; the flare doubles 23 and 25 do not.
                If ResultNumber = 27 Or ResultNumber = 28 Or ResultNumber = 29 Then
                    If Matchup = "Prk" Then
                        RunnerMovement = 6
                        StretchHitCan = True
                    End If
                    If OPlay = "Send Runners" Or CurrentCount = "3-2 2" Or Outs = 2 Then RunnerBonus = 5
                End If
                Select Case ResultNumber
                    Case 23 '3a) POSS RF FLARE
                        Descriptor = "RF"
                        Thrower = 9
                    Case 25 '3b) POSS LF FLARE
                        Descriptor = "LF"
                        Thrower = 7
                    Case 27 '3c) POSS LF
                        Descriptor = "LF"
                        Thrower = 7
                    Case 28 '3d) POSS CF
                        Descriptor = "CF"
                        Thrower = 8
                    Case 29 '3e) POSS RF
                        Descriptor = "RF"
                        Thrower = 9
                End Select
                Descriptor = "DOUBLE to " & Descriptor
            Case 24  'PICK-OFF WITH STRIKE ADDED
                ' A pitcher's pick-off removes the runner on third at once; MoveOuts(3) = -1
                ' repeats that in the tail if the inning goes on. RunnerMovement stays 0,
                ' AdvanceTheBatter is set False, and Scoreboard is called within the case.
                If Defender = 1 Then
                    Runners(3) = 0
                    Outs += 1
                    ShadowOuts += 1
                    If Outs > 3 Then Outs = 3
                    MoveOuts(3) = -1
                    CBS = 4
                    ' When the pick-off is the third out, CBS becomes 1 instead of 4 and
                    ' RunnerThirdOutOfInning is raised.
                    If Outs = 3 Then
                        RunnerThirdOutOfInning = True
                        CBS = 1
                    End If
                    Scoreboard()
                    BCS = False
                    AdvanceTheBatter = False
                    Fielding(Outs, 0) = 5
                    Fielding(Outs, 1) = 1
                    Fielding(Outs, 24) = 1
                    Descriptor = "Runner picked off, 1-5"
                Else
                    ' Any other fielder: the strike is added first, so a third strike records the
                    ' batter's out before the catcher's throw to third.
                    Strikes += 1
                    BallStrikeCall = "strike"
                    'Get another strikeout
                    If Strikes = 3 Then
                        Outs += 1
                        ShadowOuts += 1
                        If Outs > 3 Then Outs = 3
                        RunnerMovement = 0
                        BCS = True
                        Fielding(Outs, 0) = 2
                        Fielding(Outs, 43) = 1   'Strikeout
                        Descriptor = "STRIKEOUT" & vbNewLine
                    End If
                    'Get a 2-5-z
                    If Outs < 3 Then
                        ' Worked case: Outs 1, Strikes 2. The strike makes the strikeout, Outs 2.
                        ' The throw to third then makes Outs 3 and CBS 1. RunnerThirdOutOfInning
                        ' stays unset because Strikes is 3.
                        Outs += 1
                        ShadowOuts += 1
                        If Outs > 3 Then Outs = 3
                        If Outs = 3 Then
                            If Strikes < 3 Then RunnerThirdOutOfInning = True
                            CBS = 1
                        Else
                            If Strikes < 3 Then CBS = 4
                        End If
                        MoveOuts(3) = -1
                        Runners(3) = 0
                        BCS = False
                        AdvanceTheBatter = False
                        Fielding(Outs, 0) = 5
                        Fielding(Outs, 1) = 2
                        Fielding(Outs, 24) = 1
                        Descriptor = Descriptor & "Runner picked off, 2-5"
                    Else
                        ' If the strikeout already ended the inning, ResultNumber becomes 43. In
                        ' this sub only the stretch block below reads it again.
                        ResultNumber = 43
                    End If
                End If
            Case 26 '4) SQUEEZE PLAY
                BCS = False
                Descriptor = "Strike " & Strikes.ToString & " " & vbNewLine & "Squeeze play!" & vbNewLine
                ' StealHome runs first, and the d20 is then compared with StealChance. A roll at
                ' or under it scores the runner from third through MoveOuts(3) = 1 and records him
                ' in column 32.
                StealHome()
                frmManualDice.titleBar = "Steal Home"
                RollDiceZ(False, False, True, False, False, True) 'roll D20
                If d20Z <= StealChance Then
                    Descriptor = Descriptor & stuff.ExtractLastName(Runners(3)) & " is safe at home!"
                    MoveOuts(3) = 1
                    Fielding(Outs, 32) = Runners(3)
                Else
                    Descriptor = Descriptor & stuff.ExtractLastName(Runners(3)) & " is out at the plate!"
                    Outs += 1
                    ShadowOuts += 1
                    If Outs > 3 Then Outs = 3
                    MoveOuts(3) = -1
                    Fielding(Outs, 0) = 2
                    Fielding(Outs, 1) = 1
                    ' Written before Runners(3) is cleared, so column 34 keeps the runner rather
                    ' than 0. His PitcherRunners and ErrorRunners entries are cleared with him.
                    Fielding(Outs, 34) = Runners(3)
                    Runners(3) = 0
                    PitcherRunners(3) = 0
                    ErrorRunners(3) = 0
                End If
                CBS = 4
            ' The catcher's catch ends the at-bat with every runner held at code 0.
            Case 32  'POPOUT TO C, PITCHER INJURED
                MoveOuts(1) = 0 : MoveOuts(2) = 0 : MoveOuts(3) = 0
                RunnerMovement = 0
                Outs += 1
                ShadowOuts += 1
                If Outs > 3 Then Outs = 3
                Descriptor = "Popout to C.  Pitcher is injured."
                InjuryType = "yes"
                ' RunnerInjuryName takes Pitcher here and Hitter in case 82; the Injury call at
                ' the end uses it.
                RunnerInjuryName = Pitcher
                IsInjured = True
                Fielding(Outs, 0) = 2
            ' Outside the sacrifice and squeeze plays this is reached with fewer than two outs,
            ' since two-out 34 and 36 were rewritten. The runner on second is doubled off through
            ' MoveOuts(2) = -1, and the others hold.
            Case 34, 36 '8) LINEOUT ON BASES
                Outs += 1
                ShadowOuts += 1
                If Outs > 3 Then Outs = 3
                MoveOuts(1) = 0 : MoveOuts(2) = 0 : MoveOuts(3) = 0
                RunnerMovement = 0 : Movement(3) = False
                Select Case ResultNumber
                    Case 34 '8a) LO 2B
                        Fielding(Outs, 0) = 4
                        If Outs < 3 Then
                            Outs += 1
                            ' The second out reaches ShadowOuts only when ShadowRunners(2) is set.
                            ' The other double plays use the same test on the base of the runner
                            ' put out.
                            If ShadowRunners(2) Then ShadowOuts += 1
                            If Outs > 3 Then Outs = 3
                            Descriptor = "Lineout to 2B, double play"
                            MoveOuts(2) = -1
                            Fielding(Outs, 0) = 6
                            Fielding(Outs, 1) = 4
                        Else
                            Descriptor = "Lineout to 2B"
                        End If
                    Case 36 '8b) LO SS
                        Fielding(Outs, 0) = 6
                        If Outs < 3 Then
                            Outs += 1
                            If ShadowRunners(2) Then ShadowOuts += 1
                            If Outs > 3 Then Outs = 3
                            Descriptor = "Lineout to SS, double play"
                            MoveOuts(2) = -1
                            Fielding(Outs, 0) = 4
                            Fielding(Outs, 1) = 6
                        Else
                            Descriptor = "Lineout to SS"
                        End If
                End Select
            Case 33, 35, 37 To 39 '9) TRIPLE
                Fielding(Outs, ResultNumber) = 1 ' RESULT: TRIPLE
                ' Code 3 scores the runners from first and second, and code 1 scores the runner
                ' from third.
                MoveOuts(1) = 3
                MoveOuts(2) = 3
                MoveOuts(3) = 1

                RunnerMovement = 3
                ' Only the outfield triples 37 to 39 allow a stretch under Prk. RunnerMovement 7
                ' still places the batter on third and sets CBS to 5.
                If (ResultNumber = 37 Or ResultNumber = 38 Or ResultNumber = 39) AndAlso Matchup = "Prk" Then
                    RunnerMovement = 7
                    StretchHitCan = True
                End If

                Select Case ResultNumber
                    Case 33 ' 9a) POSS RF
                        Descriptor = "RF"
                    Case 35 ' 9b) POSS LF
                        Descriptor = "LF"
                    Case 37 ' 9c) POSS LF
                        Descriptor = "LF"
                    Case 38 ' 9d) POSS CF
                        Descriptor = "CF"
                    Case 39 ' 9e) POSS RF
                        Descriptor = "RF"
                End Select
                Descriptor = "TRIPLE to " & Descriptor
            Case 41 '10) WILD PITCH
                Fielding(Outs, ResultNumber) = 1
                MoveOuts(1) = 1
                MoveOuts(2) = 1
                MoveOuts(3) = 1
                ' A three-ball wild pitch was already rewritten to a walk outside the sacrifice
                ' and squeeze plays. This walk branch serves counts that rewrite skipped.
                Balls += 1
                ' Below four balls every runner moves one base and the batter stays at the plate.
                ' Movement(3) is cleared, so a run from third is kept out of the column 50 tally.
                If Balls >= 4 Then
                    Fielding(Outs, 44) = 1
                    RunnerMovement = 1 ' RESULT: 1B
                    Descriptor = "WALK"
                Else
                    CBS = 4
                    BCS = False
                    Descriptor = "Wild Pitch"
                    Movement(3) = False
                End If
            Case 42  '11) PASSED BALL
                Fielding(Outs, ResultNumber) = 1
                MoveOuts(1) = 1
                MoveOuts(2) = 1
                MoveOuts(3) = 1
                ' Balls rises with no four-ball check here. PassedBall and ErrorInInning carry the
                ' passed ball into MoveShadowRunners and the error-runner rules below.
                Balls += 1
                PassedBall = True
                CBS = 4
                ErrorInInning = True
                BCS = False
                Descriptor = "Passed Ball"
                Movement(3) = False
            Case 43  '12) STRIKEOUT MOVEMENT
                MoveOuts(1) = 0 : MoveOuts(2) = 0 : MoveOuts(3) = 0
                RunnerMovement = 0
                Outs += 1
                ShadowOuts += 1
                If Outs > 3 Then Outs = 3
                Fielding(Outs, ResultNumber) = 1
                Descriptor = "STRIKEOUT"
                Fielding(Outs, 0) = 2
                ' On a squeeze play the runner on third still tries to steal home after the
                ' strikeout, with the same d20 against StealChance as case 26. Being thrown out
                ' adds another out, and CBS ends at 1 either way.
                If OPlay = "Squeeze Play" Then
                    StealHome()
                    frmManualDice.titleBar = "Steal Home"
                    RollDiceZ(False, False, True, False, False, True) 'roll D20
                    If d20Z <= StealChance Then
                        Descriptor = Descriptor & stuff.ExtractLastName(Runners(3)) & " is safe at home!"
                        MoveOuts(3) = 1
                        Fielding(Outs, 32) = Runners(3)
                    Else
                        Descriptor = Descriptor & stuff.ExtractLastName(Runners(3)) & " is out at the plate!"
                        Outs += 1
                        ShadowOuts += 1
                        If Outs > 3 Then Outs = 3
                        MoveOuts(3) = -1
                        Fielding(Outs, 0) = 2
                        Fielding(Outs, 1) = 1
                        Fielding(Outs, 34) = Runners(3)
                        Runners(3) = 0
                        PitcherRunners(3) = 0
                        ErrorRunners(3) = 0
                    End If
                    CBS = 1
                End If
            Case 44  '13) WALK
                Fielding(Outs, ResultNumber) = 1
                MoveOuts(1) = 1
                MoveOuts(2) = 1
                MoveOuts(3) = 1
                RunnerMovement = 1 ' RESULT: 1B
                Descriptor = "WALK"
                ' All three MoveOuts are 1, so every runner moves one base whether forced or not.
                ' DPlay only adds the column 30 flag.
                If DPlay = "Intentional Walk" Then Fielding(Outs, 30) = 1   'Intentional Walk
            Case 45  '14)  HIT BY PITCH
                Fielding(Outs, ResultNumber) = 1 ' RESULT: HBP
                MoveOuts(1) = 1
                MoveOuts(2) = 1
                MoveOuts(3) = 1
                RunnerMovement = 1 ' RESULT: 1B
                Descriptor = "Hit by Pitch"
                ' With PitchersWarned set, the hit batter also ejects the pitcher. The ejection is
                ' routed through Injury with InjuryType "ejected" at the end of the sub.
                If PitchersWarned Then
                    Descriptor = Descriptor & vbNewLine & stuff.ExtractLastName(Pitcher) & " has been ejected"
                    InjuryType = "ejected"
                    RunnerInjuryName = Pitcher
                    IsInjured = True
                End If
            Case 46  '15) BALK
                Fielding(Outs, ResultNumber) = 1
                MoveOuts(1) = 1
                MoveOuts(2) = 1
                MoveOuts(3) = 1
                ' A balk moves each runner one base and leaves the batter at the plate with the
                ' count unchanged. Movement(3) is cleared as for the wild pitch.
                RunnerMovement = 0
                BCS = False
                Descriptor = "Balk"
                CBS = 4
                Movement(3) = False
            Case 47 To 49  '16) HOMERUN
                Fielding(Outs, ResultNumber) = 1 ' RESULT: HR
                ' Codes 3, 2 and 1 each bring their runner home and RunnerMovement 4 scores the
                ' batter, so bases loaded makes NumberOfScores 4.
                MoveOuts(1) = 3 'To Home
                MoveOuts(2) = 2 'To Home
                MoveOuts(3) = 1 'To Home
                RunnerMovement = 4

                Select Case ResultNumber
                    Case 47
                        Descriptor = "LF"
                    Case 48
                        Descriptor = "CF"
                    Case 49
                        Descriptor = "RF"
                End Select
                Descriptor = "Homerun to " & Descriptor
            Case 51 To 56
                'PUT OUT
                MoveOuts(1) = 1
                MoveOuts(2) = 1
                MoveOuts(3) = 1
                RunnerMovement = 0

                Outs += 1
                ShadowOuts += 1
                If Outs > 3 Then Outs = 3
                Select Case ResultNumber
                    Case 51 ' 17a) PROB OUT 1 UNASSISTED
                        Descriptor = "1-3 putout"
                        Fielding(Outs, 0) = 3
                        Fielding(Outs, 1) = 1
                    Case 52 ' 17b) PROB OUT 2 UNASSISTED
                        Descriptor = "2-3 putout"
                        Fielding(Outs, 0) = 3
                        Fielding(Outs, 1) = 2
                    Case 53 ' 17c) PROB 3-1 POPUP OUT STANDARD
                        Descriptor = "3-1 putout"
                        Fielding(Outs, 0) = 1
                        Fielding(Outs, 1) = 3
                    Case 54 ' 17z) PROB 4-3 PUT OUT
                        Descriptor = "4-3 putout"
                        Fielding(Outs, 0) = 3
                        Fielding(Outs, 1) = 4
                    Case 55 ' 17d) PROB 5-3 UNASSISTED
                        Descriptor = "5-3 putout"
                        Fielding(Outs, 0) = 3
                        Fielding(Outs, 1) = 5
                    Case 56 ' 17e) PROB 6-3 PUTOUT STANDARD
                        Descriptor = "6-3 putout"
                        Fielding(Outs, 0) = 3
                        Fielding(Outs, 1) = 6
                End Select
            Case 57 To 59
                ' OUTFIELD FLYOUT
                MoveOuts(1) = 6
                MoveOuts(2) = 6
                MoveOuts(3) = 1
                RunnerMovement = 0

                Outs += 1
                ShadowOuts += 1
                If Outs > 3 Then Outs = 3
                Thrower = Defender
                SacFly = True
                Select Case ResultNumber
                    Case 57 ' 18a) PROB OUT 7 UNASSISTED
                        Descriptor = "F7 putout"
                        Fielding(Outs, 0) = 7
                        RunnerBonus = -2
                    Case 58 ' 18b) PROB OUT 8 UNASSISTED
                        Descriptor = "F8 putout"
                        Fielding(Outs, 0) = 8
                        RunnerBonus = -1
                    Case 59 ' 18c) PROB OUT 9 UNASSISTED
                        Descriptor = "F9 putout"
                        Fielding(Outs, 0) = 9
                End Select
            Case 61  ' 19a) 1-2-3 DOUBLE PLAY FOR 1B
                RunnerMovement = 0
                Outs += 1
                ShadowOuts += 1
                If Outs > 3 Then Outs = 3
                ' The first out is the catcher's at home from the pitcher. If that leaves Outs
                ' below 3, the throw to first is written at row Outs + 1 before Outs rises, so the
                ' two outs fill consecutive rows. A first out that ends the inning becomes a plain
                ' 1-3 putout, with MoveOuts still 0 from the reset.
                If Outs < 3 Then
                    Runners(3) = 0
                    MoveOuts(1) = 1
                    MoveOuts(2) = 1
                    MoveOuts(3) = -1
                    Descriptor = "1-2-3 double play"
                    Fielding(Outs, 0) = 2
                    Fielding(Outs, 1) = 1
                    Fielding(Outs + 1, 0) = 3
                    Fielding(Outs + 1, 1) = 2
                    Fielding(Outs + 1, 61) = 1
                    Outs += 1
                    If ShadowRunners(3) Then ShadowOuts += 1
                    If Outs > 3 Then Outs = 3
                    Movement(3) = False
                Else
                    Descriptor = "1-3 putout"
                    Fielding(Outs, 0) = 3
                    Fielding(Outs, 1) = 1
                End If
            Case 62  ' DOUBLE PLAY FOR C
                RunnerMovement = 0
                Outs += 1
                ShadowOuts += 1
                If Outs > 3 Then Outs = 3
                ' Here the catcher's out is written at the current row and the throw to first
                ' after Outs rises. These are the same two rows that case 61 fills using Outs + 1.
                If Outs < 3 Then
                    MoveOuts(1) = 1
                    MoveOuts(2) = 1
                    MoveOuts(3) = -1
                    Runners(3) = 0
                    Descriptor = "2,2-3 double play"
                    Fielding(Outs, 0) = 2
                    Outs += 1
                    If ShadowRunners(3) Then ShadowOuts += 1
                    If Outs > 3 Then Outs = 3
                    Fielding(Outs, 0) = 3
                    Fielding(Outs, 1) = 2
                    Movement(3) = False
                Else
                    MoveOuts(1) = 0
                    MoveOuts(2) = 0
                    MoveOuts(3) = 0
                    Descriptor = "2-3 putout"
                    Fielding(Outs, 0) = 3
                    Fielding(Outs, 1) = 2
                End If
            Case 63  ' DOUBLE PLAY FOR 1B
                ' These double plays need fewer than two outs; otherwise only the batter is out
                ' and runners hold. FielderDepth(3) = 1 turns the play home, 3-2-3, and removes
                ' the runner on third. Any other depth goes 3-6-3 and removes the runner on first.
                If Outs < 2 Then
                    If FielderDepth(3) = 1 Then
                        Outs += 1
                        ShadowOuts += 1
                        If Outs > 3 Then Outs = 3
                        Descriptor = "3-2-3 double play"
                        MoveOuts(1) = 1
                        MoveOuts(2) = 1
                        MoveOuts(3) = -1
                        RunnerMovement = 0
                        Fielding(Outs, 0) = 2
                        Fielding(Outs, 1) = 3
                        Outs += 1
                        If ShadowRunners(3) Then ShadowOuts += 1
                        If Outs > 3 Then Outs = 3
                        Fielding(Outs, 0) = 3
                        Fielding(Outs, 1) = 2
                        Fielding(Outs, 61) = 1
                        Movement(3) = False
                    Else
                        Outs += 1
                        ShadowOuts += 1
                        If Outs > 3 Then Outs = 3
                        Descriptor = "3-6-3 double play"
                        MoveOuts(1) = -1
                        MoveOuts(2) = 1
                        MoveOuts(3) = 1
                        RunnerMovement = 0
                        Fielding(Outs, 0) = 6
                        Fielding(Outs, 1) = 3
                        Outs += 1
                        If ShadowRunners(1) Then ShadowOuts += 1
                        If Outs > 3 Then Outs = 3
                        Fielding(Outs, 0) = 3
                        Fielding(Outs, 1) = 6
                        Fielding(Outs, 61) = 1
                        Movement(3) = False
                    End If
                Else
                    Outs += 1
                    ShadowOuts += 1
                    If Outs > 3 Then Outs = 3
                    MoveOuts(1) = 0
                    MoveOuts(2) = 0
                    MoveOuts(3) = 0
                    RunnerMovement = 0
                    Descriptor = "3-unassisted"
                    Fielding(Outs, 0) = 3
                End If
            Case 64  ' DOUBLE PLAY FOR 2B
                If Outs < 2 Then
                    ' With FielderDepth(4) = 1, only the runner on third is forced at home and the
                    ' batter reaches first with one out. Any other depth gives the 4-6-3 double
                    ' play.
                    If FielderDepth(4) = 1 Then
                        Outs += 1
                        ShadowOuts += 1
                        If Outs > 3 Then Outs = 3
                        Descriptor = "4-2 force"
                        MoveOuts(1) = 1
                        MoveOuts(2) = 1
                        MoveOuts(3) = -1
                        RunnerMovement = 1
                        Fielding(Outs, 0) = 2
                        Fielding(Outs, 1) = 4
                    Else
                        Outs += 1
                        ShadowOuts += 1
                        If Outs > 3 Then Outs = 3
                        Descriptor = "4-6-3 double play"
                        MoveOuts(1) = -1
                        MoveOuts(2) = 1
                        MoveOuts(3) = 1
                        RunnerMovement = 0
                        Fielding(Outs, 0) = 6
                        Fielding(Outs, 1) = 4
                        Outs += 1
                        If ShadowRunners(1) Then ShadowOuts += 1
                        If Outs > 3 Then Outs = 3
                        Fielding(Outs, 0) = 3
                        Fielding(Outs, 1) = 6
                        Fielding(Outs, 61) = 1
                        Movement(3) = False
                    End If
                Else
                    Outs += 1
                    ShadowOuts += 1
                    If Outs > 3 Then Outs = 3
                    MoveOuts(1) = 0
                    MoveOuts(2) = 0
                    MoveOuts(3) = 0
                    RunnerMovement = 0
                    Descriptor = "4-3 putout"
                    Fielding(Outs, 0) = 3
                    Fielding(Outs, 1) = 4
                End If
            Case 65  ' DOUBLE PLAY FOR 3B
                ' The third baseman always goes home first here, with no FielderDepth check.
                If Outs < 2 Then
                    Outs += 1
                    ShadowOuts += 1
                    If Outs > 3 Then Outs = 3
                    Descriptor = "5-2-3 double play"
                    MoveOuts(1) = 1
                    MoveOuts(2) = 1
                    MoveOuts(3) = -1
                    RunnerMovement = 0
                    Fielding(Outs, 0) = 2
                    Fielding(Outs, 1) = 5
                    Outs += 1
                    If ShadowRunners(3) Then ShadowOuts += 1
                    If Outs > 3 Then Outs = 3
                    Fielding(Outs, 0) = 3
                    Fielding(Outs, 1) = 2
                    Fielding(Outs, 61) = 1
                    Movement(3) = False
                Else
                    'Put Out to 1B
                    Outs += 1
                    ShadowOuts += 1
                    If Outs > 3 Then Outs = 3
                    MoveOuts(1) = 0
                    MoveOuts(2) = 0
                    MoveOuts(3) = 0
                    RunnerMovement = 0
                    Descriptor = "5-3 putout"
                    Fielding(Outs, 0) = 3
                    Fielding(Outs, 1) = 5
                End If
            Case 66  ' DOUBLE PLAY FOR SS
                If Outs < 2 Then
                    If FielderDepth(6) = 1 Then
                        Outs += 1
                        ShadowOuts += 1
                        If Outs > 3 Then Outs = 3
                        Descriptor = "6-2 force"
                        MoveOuts(1) = 1
                        MoveOuts(2) = 1
                        MoveOuts(3) = -1
                        RunnerMovement = 1
                        Fielding(Outs, 0) = 2
                        Fielding(Outs, 1) = 6
                    Else
                        Outs += 1
                        ShadowOuts += 1
                        If Outs > 3 Then Outs = 3
                        Descriptor = "6-4-3 double play"
                        MoveOuts(1) = -1
                        MoveOuts(2) = 1
                        MoveOuts(3) = 1
                        RunnerMovement = 0
                        Fielding(Outs, 0) = 4
                        Fielding(Outs, 1) = 6
                        Outs += 1
                        If ShadowRunners(1) Then ShadowOuts += 1
                        If Outs > 3 Then Outs = 3
                        Fielding(Outs, 0) = 3
                        Fielding(Outs, 1) = 4
                        Fielding(Outs, 61) = 1
                        Movement(3) = False
                    End If
                Else
                    Outs += 1
                    ShadowOuts += 1
                    If Outs > 3 Then Outs = 3
                    MoveOuts(1) = 0
                    MoveOuts(2) = 0
                    MoveOuts(3) = 0
                    RunnerMovement = 0
                    Descriptor = "6-3 putout"
                    Fielding(Outs, 0) = 3
                    Fielding(Outs, 1) = 6
                End If
            ' Only the runner on third gets a code: 6 keeps him on third as SendRunner with CBS 5.
            ' The runners on first and second hold with 0.
            Case 67 To 69  ' '20) OUTFIELD FOOT/DIVING CATCH
                RunnerMovement = 0

                Outs += 1
                ShadowOuts += 1
                If Outs > 3 Then Outs = 3
                MoveOuts(1) = 0
                MoveOuts(2) = 0
                MoveOuts(3) = 6 'Tag up
                SacFly = True
                Select Case ResultNumber
                    Case 67
                        Descriptor = "F7 putout"
                        Fielding(Outs, 0) = 7
                    Case 68
                        Descriptor = "F8 putout"
                        Fielding(Outs, 0) = 8
                    Case 69
                        Descriptor = "F9 putout"
                        Fielding(Outs, 0) = 9
                End Select
            Case 71 ' 21) PROB 1-6 PUTOUT (SHORT FIELD)
                ' With fewer than two outs the runner from first is forced at second and the
                ' batter takes first. The runners on second and third move up one, so the runner
                ' on third scores. With two outs only the batter is out.
                If Outs < 2 Then
                    Outs += 1
                    ShadowOuts += 1
                    If Outs > 3 Then Outs = 3
                    RunnerMovement = 1
                    MoveOuts(1) = -1
                    MoveOuts(2) = 1
                    MoveOuts(3) = 1
                    Descriptor = "1-6 putout"
                    Fielding(Outs, 0) = 6
                    Fielding(Outs, 1) = 1
                Else
                    Outs += 1
                    ShadowOuts += 1
                    If Outs > 3 Then Outs = 3
                    Descriptor = "1-3 putout"
                    Fielding(Outs, 0) = 3
                    Fielding(Outs, 1) = 1
                End If
            Case 72 ' 22) PROB 2 PUTOUT (SHORT FIELD)
                ' With fewer than two outs the catcher steps on home for the runner from third,
                ' the others move up one, and the batter takes first. With two outs the batter is
                ' thrown out and runners keep their reset code 0.
                If Outs < 2 Then
                    Outs += 1
                    ShadowOuts += 1
                    If Outs > 3 Then Outs = 3
                    RunnerMovement = 1
                    MoveOuts(1) = 1
                    MoveOuts(2) = 1
                    MoveOuts(3) = -1
                    Descriptor = "2-unassisted"
                    Fielding(Outs, 0) = 2
                Else
                    Outs += 1
                    ShadowOuts += 1
                    If Outs > 3 Then Outs = 3
                    RunnerMovement = 0
                    Descriptor = "2-3 putout"
                    Fielding(Outs, 0) = 3
                    Fielding(Outs, 1) = 2
                End If
            Case 73 ' 23a) PROB 3-2 PUTOUT (SHORT FIELD BY 1B)
                If Outs <= 2 Then
                    ' For cases 73 to 76, a FielderDepth of 1 sends the throw home for the runner
                    ' on third. Any other depth throws to second for the runner from first. Either
                    ' way the batter reaches first and the other runners move up one. With two
                    ' outs the force is still made and ends the inning.
                    If FielderDepth(3) = 1 Then
                        Outs += 1
                        ShadowOuts += 1
                        If Outs > 3 Then Outs = 3
                        MoveOuts(1) = 1
                        MoveOuts(2) = 1
                        MoveOuts(3) = -1
                        RunnerMovement = 1
                        Descriptor = "3-2 putout"
                        Fielding(Outs, 0) = 2
                        Fielding(Outs, 1) = 3
                    Else
                        Outs += 1
                        ShadowOuts += 1
                        If Outs > 3 Then Outs = 3
                        MoveOuts(1) = -1
                        MoveOuts(2) = 1
                        MoveOuts(3) = 1
                        RunnerMovement = 1
                        Descriptor = "3-6 putout"
                        Fielding(Outs, 0) = 6
                        Fielding(Outs, 1) = 3
                    End If
                Else
                    Outs += 1
                    ShadowOuts += 1
                    If Outs > 3 Then Outs = 3
                    MoveOuts(1) = 0
                    MoveOuts(2) = 0
                    MoveOuts(3) = 0
                    RunnerMovement = 0
                    Descriptor = "3-1 putout"
                    Fielding(Outs, 0) = 1
                    Fielding(Outs, 1) = 3
                End If
            Case 74 ' PROB 4-2 PUTOUT (SHORT FIELD BY 2B)
                If Outs <= 2 Then
                    If FielderDepth(4) = 1 Then
                        Outs += 1
                        ShadowOuts += 1
                        If Outs > 3 Then Outs = 3
                        MoveOuts(1) = 1
                        MoveOuts(2) = 1
                        MoveOuts(3) = -1
                        RunnerMovement = 1
                        Descriptor = "4-2 putout"
                        Fielding(Outs, 0) = 2
                        Fielding(Outs, 1) = 4
                    Else
                        Outs += 1
                        ShadowOuts += 1
                        If Outs > 3 Then Outs = 3
                        MoveOuts(1) = -1
                        MoveOuts(2) = 1
                        MoveOuts(3) = 1
                        RunnerMovement = 1
                        Descriptor = "4-6 putout"
                        Fielding(Outs, 0) = 6
                        Fielding(Outs, 1) = 4
                    End If
                Else
                    Outs += 1
                    ShadowOuts += 1
                    If Outs > 3 Then Outs = 3
                    MoveOuts(1) = 0
                    MoveOuts(2) = 0
                    MoveOuts(3) = 0
                    RunnerMovement = 0
                    Descriptor = "4-3 putout"
                    Fielding(Outs, 0) = 3
                    Fielding(Outs, 1) = 4
                End If
            Case 75 ' PROB 5-2 PUTOUT (SHORT FIELD BY 3B)
                If Outs <= 2 Then
                    If FielderDepth(5) = 1 Then
                        Outs += 1
                        ShadowOuts += 1
                        If Outs > 3 Then Outs = 3
                        MoveOuts(1) = 1
                        MoveOuts(2) = 1
                        MoveOuts(3) = -1
                        RunnerMovement = 1
                        Descriptor = "5-2 putout"
                        Fielding(Outs, 0) = 2
                        Fielding(Outs, 1) = 5
                    Else
                        Outs += 1
                        ShadowOuts += 1
                        If Outs > 3 Then Outs = 3
                        MoveOuts(1) = -1
                        MoveOuts(2) = 1
                        MoveOuts(3) = 1
                        RunnerMovement = 1
                        Descriptor = "5-4 putout"
                        Fielding(Outs, 0) = 4
                        Fielding(Outs, 1) = 5
                    End If
                Else
                    Outs += 1
                    ShadowOuts += 1
                    If Outs > 3 Then Outs = 3
                    MoveOuts(1) = 0
                    MoveOuts(2) = 0
                    MoveOuts(3) = 0
                    RunnerMovement = 0
                    Descriptor = "5-3 putout"
                    Fielding(Outs, 0) = 3
                    Fielding(Outs, 1) = 5
                End If
            Case 76 ' PROB 6-2 PUTOUT (SHORT FIELD BY SS)
                If Outs <= 2 Then
                    If FielderDepth(6) = 1 Then
                        Outs += 1
                        ShadowOuts += 1
                        If Outs > 3 Then Outs = 3
                        MoveOuts(1) = 1
                        MoveOuts(2) = 1
                        MoveOuts(3) = -1
                        RunnerMovement = 1
                        Descriptor = "6-2 putout"
                        Fielding(Outs, 0) = 2
                        Fielding(Outs, 1) = 6
                    Else
                        Outs += 1
                        ShadowOuts += 1
                        If Outs > 3 Then Outs = 3
                        MoveOuts(1) = -1
                        MoveOuts(2) = 1
                        MoveOuts(3) = 1
                        RunnerMovement = 1
                        Descriptor = "6-4 putout"
                        Fielding(Outs, 0) = 4
                        Fielding(Outs, 1) = 6
                    End If
                Else
                    Outs += 1
                    ShadowOuts += 1
                    If Outs > 3 Then Outs = 3
                    MoveOuts(1) = 0
                    MoveOuts(2) = 0
                    MoveOuts(3) = 0
                    RunnerMovement = 0
                    Descriptor = "6-3 putout"
                    Fielding(Outs, 0) = 3
                    Fielding(Outs, 1) = 6
                End If
            ' Deep flyout: code 6 keeps the runner on first in place, the runner on second takes
            ' third, and the runner on third scores.
            Case 77 To 79 ' DEEP OUTFIELD FLYOUT (TAG-UP)
                MoveOuts(1) = 6
                MoveOuts(2) = 1
                MoveOuts(3) = 1
                RunnerMovement = 0

                Outs += 1
                ShadowOuts += 1
                If Outs > 3 Then Outs = 3
                Thrower = Defender
                SacFly = True
                Select Case ResultNumber
                    Case 77
                        Descriptor = "F7 putout"
                        Fielding(Outs, 0) = 7
                    Case 78
                        Descriptor = "F8 putout"
                        Fielding(Outs, 0) = 8
                    Case 79
                        Descriptor = "F9 putout"
                        Fielding(Outs, 0) = 9
                End Select
            Case 82  'POPOUT TO C, BATTER INJURED
                MoveOuts(1) = 0 : MoveOuts(2) = 0 : MoveOuts(3) = 0
                RunnerMovement = 0
                Outs += 1
                ShadowOuts += 1
                If Outs > 3 Then Outs = 3
                Descriptor = "Popout to C.  Batter is injured."
                InjuryType = "yes"
                RunnerInjuryName = Hitter
                IsInjured = True
                Fielding(Outs, 0) = 2
            ' Runners hold on these lineouts. With Send Runners, the runner on second is doubled
            ' off, then the runner on first if outs remain. Each out is recorded on its own row
            ' after Outs rises.
            Case 81, 83 To 86 ' LINEOUT ON BASES
                MoveOuts(1) = 0 : MoveOuts(2) = 0 : MoveOuts(3) = 0
                RunnerMovement = 0
                Outs += 1
                ShadowOuts += 1
                If Outs > 3 Then Outs = 3
                Select Case ResultNumber
                    Case 81
                        Descriptor = "Lineout to P"
                        Fielding(Outs, 0) = 1
                    Case 83
                        Descriptor = "Lineout to 1B"
                        Fielding(Outs, 0) = 3
                    Case 84
                        Descriptor = "Lineout to 2B"
                        Fielding(Outs, 0) = 4
                    Case 85
                        Descriptor = "Lineout to 3B"
                        Fielding(Outs, 0) = 5
                    Case 86
                        Descriptor = "Lineout to SS"
                        Fielding(Outs, 0) = 6
                End Select
                If OPlay = "Send Runners" Then
                    If Outs < 3 Then
                        Outs += 1
                        ShadowOuts += 1
                        If Outs > 3 Then Outs = 3
                        Runners(2) = 0
                        MoveOuts(2) = -1
                        Descriptor = Descriptor & vbNewLine & " Runner is doubled off second "
                        Select Case ResultNumber
                            Case 81
                                Descriptor = Descriptor & "1-4 Force"
                                Fielding(Outs, 0) = 4
                                Fielding(Outs, 1) = 1
                            Case 83
                                Descriptor = Descriptor & "3-6 Force"
                                Fielding(Outs, 0) = 6
                                Fielding(Outs, 1) = 3
                            Case 84
                                Descriptor = Descriptor & "4-6 Force"
                                Fielding(Outs, 0) = 6
                                Fielding(Outs, 1) = 4
                            Case 85
                                Descriptor = Descriptor & "5-4 Force"
                                Fielding(Outs, 0) = 4
                                Fielding(Outs, 1) = 5
                            Case 86
                                Descriptor = Descriptor & "6-4 Force"
                                Fielding(Outs, 0) = 4
                                Fielding(Outs, 1) = 6
                        End Select

                        ' Worked case: Outs 0, Send Runners and code 84. The catch makes 1, the
                        ' throw to second 2, and the throw to first 3, a triple play. The tail
                        ' then skips, so Runners(2) and Runners(1) are cleared here directly.
                        If Outs < 3 Then
                            Outs += 1
                            ShadowOuts += 1
                            If Outs > 3 Then Outs = 3
                            Runners(1) = 0
                            MoveOuts(1) = -1
                            Descriptor = Descriptor & vbNewLine & " Runner is caught off first.  Triple play! "
                            Select Case ResultNumber
                                Case 81
                                    Descriptor = Descriptor & "1-4 Force"
                                    Fielding(Outs, 0) = 3
                                    Fielding(Outs, 1) = 4
                                Case 83
                                    Descriptor = Descriptor & "3-6 Force"
                                    Fielding(Outs, 0) = 3
                                    Fielding(Outs, 1) = 6
                                Case 84
                                    Descriptor = Descriptor & "4-6 Force"
                                    Fielding(Outs, 0) = 3
                                    Fielding(Outs, 1) = 6
                                Case 85
                                    Descriptor = Descriptor & "5-4 Force"
                                    Fielding(Outs, 0) = 3
                                    Fielding(Outs, 1) = 4
                                Case 86
                                    Descriptor = Descriptor & "6-4 Force"
                                    Fielding(Outs, 0) = 3
                                    Fielding(Outs, 1) = 4
                            End Select
                        End If
                    End If
                End If
            Case 87 To 89 ' 26) SHALLOW WITH RUNNER ON 3B MEANS OPTIONAL TAG UP ON 26
                MoveOuts(1) = 0
                MoveOuts(2) = 0
                MoveOuts(3) = 6 ' Tag up on any flyout ball
                RunnerMovement = 0
                Outs += 1
                ShadowOuts += 1
                If Outs > 3 Then Outs = 3
                ' RunnerBonus drops by 5 unless the catch ended the inning. The runner on third is
                ' left as SendRunner through code 6.
                If Outs < 3 Then RunnerBonus = RunnerBonus - 5
                SacFly = True
                Select Case ResultNumber
                    Case 87
                        Descriptor = "Shallow F7 flyout"
                        Fielding(Outs, 0) = 7
                    Case 88
                        Descriptor = "Shallow F8 flyout"
                        Fielding(Outs, 0) = 8
                    Case 89
                        Descriptor = "Shallow F9 flyout"
                        Fielding(Outs, 0) = 9
                End Select
            ' Infield popouts: every runner holds with code 0.
            Case 91 To 96 ' 27) POPOUT ON BASES
                MoveOuts(1) = 0 : MoveOuts(2) = 0 : MoveOuts(3) = 0
                RunnerMovement = 0
                Outs += 1
                ShadowOuts += 1
                If Outs > 3 Then Outs = 3
                Select Case ResultNumber
                    Case 91
                        Descriptor = "F1 popout"
                        Fielding(Outs, 0) = 1
                    Case 92
                        Descriptor = "F2 popout"
                        Fielding(Outs, 0) = 2
                    Case 93
                        Descriptor = "F3 popout"
                        Fielding(Outs, 0) = 3
                    Case 94
                        Descriptor = "F4 popout"
                        Fielding(Outs, 0) = 4
                    Case 95
                        Descriptor = "F5 popout"
                        Fielding(Outs, 0) = 5
                    Case 96
                        Descriptor = "F6 popout"
                        Fielding(Outs, 0) = 6
                End Select
                ' On a squeeze play, if the catch leaves fewer than three outs, the runner on
                ' third is doubled off. The catching fielder is recorded as throwing to third, or
                ' taking it alone on code 95.
                If OPlay = "Squeeze Play" Then
                    If Outs < 3 Then
                        Runners(3) = 0
                        MoveOuts(3) = -1
                        Outs += 1
                        ShadowOuts += 1
                        If Outs > 3 Then Outs = 3
                        Select Case ResultNumber
                            Case 91
                                Descriptor = Descriptor & vbNewLine & "...and the runner is doubled-off third, 1-5"
                                Fielding(Outs, 0) = 5
                                Fielding(Outs, 1) = 1
                            Case 92
                                Descriptor = Descriptor & vbNewLine & "...and the runner is doubled-off third, 2-5"
                                Fielding(Outs, 0) = 5
                                Fielding(Outs, 1) = 2
                            Case 93
                                Descriptor = Descriptor & vbNewLine & "...and the runner is doubled-off third, 3-5"
                                Fielding(Outs, 0) = 5
                                Fielding(Outs, 1) = 3
                            Case 94
                                Descriptor = Descriptor & vbNewLine & "...and the runner is doubled-off third, 4-5"
                                Fielding(Outs, 0) = 5
                                Fielding(Outs, 1) = 4
                            Case 95 : Descriptor = Descriptor & vbNewLine & "...and the runner is doubled-off third, 5-unassisted"
                                Fielding(Outs, 0) = 5
                            Case 96 : Descriptor = Descriptor & vbNewLine & "...and the runner is doubled-off third, 6-5"
                                Fielding(Outs, 0) = 5
                                Fielding(Outs, 1) = 6
                        End Select
                    End If
                End If
            ' Like 67 to 69, only the runner on third is coded 6; this case also sets Thrower to
            ' Defender.
            Case 97 To 99 ' DEEP OUTFIELD FLYOUT ON BASES
                MoveOuts(1) = 0
                MoveOuts(2) = 0
                MoveOuts(3) = 6 ' Tag up on any flyout ball
                RunnerMovement = 0
                Outs += 1
                ShadowOuts += 1
                If Outs > 3 Then Outs = 3

                Thrower = Defender
                SacFly = True
                Select Case ResultNumber
                    Case 97
                        Descriptor = "F7 flyout"
                        Fielding(Outs, 0) = 7
                    Case 98
                        Descriptor = "F8 flyout"
                        Fielding(Outs, 0) = 8
                    Case 99
                        Descriptor = "F9 flyout"
                        Fielding(Outs, 0) = 9
                End Select
            ' A charging fielder forces the runner from third at home, and his Runners,
            ' ErrorRunners and PitcherRunners entries are cleared at once. The batter takes first
            ' and the other runners move up one. No Outs check is made, and a third out still
            ' stops the tail.
            Case 103, 105
                MoveOuts(3) = -1
                MoveOuts(2) = 1
                MoveOuts(1) = 1
                Runners(3) = 0
                ErrorRunners(3) = 0
                PitcherRunners(3) = 0
                RunnerMovement = 1
                Outs += 1
                ShadowOuts += 1
                If Outs > 3 Then Outs = 3
                Select Case ResultNumber
                    Case 103
                        Descriptor = "3-2 force out" & vbNewLine & " Charging 1B cuts down lead runner at home"
                        Fielding(Outs, 0) = 2
                        Fielding(Outs, 1) = 3
                    Case 105
                        Descriptor = "5-2 force out" & vbNewLine & " Charging 3B cuts down lead runner at home"
                        Fielding(Outs, 0) = 2
                        Fielding(Outs, 1) = 5
                End Select
        End Select

        ' Cases 2 to 9 and WeirdPlay111 are the only places Error1 can change in this sub, so this
        ' also covers weird-play errors.
        If Error1 > 0 Then ErrorInInning = True

        ' Called with the codes settled by the outcome, before the real bases change below.
        ' MoveShadowRunners therefore sees Runners as the cases left them.
        MoveShadowRunners("123", Error1, PassedBall, False, RunnerMovement, MoveOuts, Descriptor)

        ' And binds tighter than Or, so this reads (Outs = 2 And ErrorInInning) Or ShadowOuts >=
        ' 3. Runners entries are tested as Booleans, so any nonzero value counts as occupied. Each
        ' occupied base is then flagged, and a later run from it carries the flag into
        ' ErrorScorers.
        If Outs = 2 And ErrorInInning = True Or ShadowOuts >= 3 Then
            If Runners(1) Then ErrorRunners(1) = 1
            If Runners(2) Then ErrorRunners(2) = 1
            If Runners(3) Then ErrorRunners(3) = 1
        End If

        ' Third is resolved before second, second before first, and the batter last, so a runner
        ' moves onto a base whose runner is already dealt with. Worked case: runners on first and
        ' second, a single with codes 1, 1 and 1. Third is empty, second goes to third, first to
        ' second, then the batter to first.
        If Outs < 3 Then
            Select Case MoveOuts(3)
                Case -1
                    PBPRunner3Sit = "Out"
                    Runners(3) = 0
                Case 0
                    PBPRunner3Sit = "Holds"
                Case 1
                    PBPRunner3Sit = "Safe"
                    ' An empty third base only sets the text state; no run is counted.
                    If Runners(3) = 0 Then Exit Select
                    PBPScoring = PBPScoring & vbNewLine & stuff.ExtractLastName(Runners(3)) & " scores!"
                    NumberOfScores = NumberOfScores + 1
                    ' Each scorer's entries move from the base arrays to the same index of
                    ' Scorers, PitcherScorers and ErrorScorers. That index is the base he started
                    ' from, and his base entries are then cleared.
                    Scorers(3) = Runners(3)
                    Runners(3) = 0
                    PitcherScorers(3) = PitcherRunners(3)
                    PitcherRunners(3) = 0
                    ErrorScorers(3) = ErrorRunners(3)
                    ErrorRunners(3) = 0
                Case 2
                    PBPRunner3Sit = "Safe"
                    PBPScoring = PBPScoring & vbNewLine & stuff.ExtractLastName(Runners(3)) & " scores!"
                    NumberOfScores = NumberOfScores + 1
                    Scorers(3) = Runners(3)
                    Runners(3) = 0
                    PitcherScorers(3) = PitcherRunners(3)
                    PitcherRunners(3) = 0
                    ErrorScorers(3) = ErrorRunners(3)
                    ErrorRunners(3) = 0
                Case 3
                    PBPRunner3Sit = "Safe"
                    PBPScoring = PBPScoring & vbNewLine & stuff.ExtractLastName(Runners(3)) & " scores!"
                    NumberOfScores = NumberOfScores + 1
                    Scorers(3) = Runners(3)
                    Runners(3) = 0
                    PitcherScorers(3) = PitcherRunners(3)
                    PitcherRunners(3) = 0
                    ErrorScorers(3) = ErrorRunners(3)
                    ErrorRunners(3) = 0
                Case 4
                    PBPRunner3Sit = "Safe"
                    PBPScoring = PBPScoring & vbNewLine & stuff.ExtractLastName(Runners(3)) & " scores!"
                    NumberOfScores = NumberOfScores + 1
                    Scorers(3) = Runners(3)
                    Runners(3) = 0
                    PitcherScorers(3) = PitcherRunners(3)
                    PitcherRunners(3) = 0
                    ErrorScorers(3) = ErrorRunners(3)
                    ErrorRunners(3) = 0
                    CBS = 5
                Case 5
                    PBPRunner3Sit = "Safe"
                    PBPScoring = PBPScoring & vbNewLine & stuff.ExtractLastName(Runners(3)) & " scores!"
                    NumberOfScores = NumberOfScores + 1
                    Scorers(3) = Runners(3)
                    Runners(3) = 0
                    PitcherScorers(3) = PitcherRunners(3)
                    PitcherRunners(3) = 0
                    ErrorScorers(3) = ErrorRunners(3)
                    ErrorRunners(3) = 0
                ' Code 6 leaves the runner on third in place and names him SendRunner with CBS 5.
                Case 6
                    SendRunner = Runners(3)
                    CBS = 5
            End Select

            ' Second is handled after third, so Runners(3) has already been resolved when codes 1
            ' and 4 move this runner there.
            Select Case MoveOuts(2)
                Case -1
                    PBPRunner2Sit = "Out"
                    Runners(2) = 0
                Case 0
                    PBPRunner2Sit = "Holds"
                Case 1
                    PBPRunner2Sit = "Safe"
                    Runners(3) = Runners(2)
                    Runners(2) = 0
                    PitcherRunners(3) = PitcherRunners(2)
                    PitcherRunners(2) = 0
                    ErrorRunners(3) = ErrorRunners(2)
                    ErrorRunners(2) = 0
                Case 2
                    PBPRunner2Sit = "Safe"
                    PBPScoring = PBPScoring & vbNewLine & stuff.ExtractLastName(Runners(2)) & " scores!" '2 base advancement from 2B to home
                    NumberOfScores = NumberOfScores + 1
                    Scorers(2) = Runners(2)
                    Runners(2) = 0
                    PitcherScorers(2) = PitcherRunners(2)
                    PitcherRunners(2) = 0
                    ErrorScorers(2) = ErrorRunners(2)
                    ErrorRunners(2) = 0
                Case 3
                    PBPRunner2Sit = "Safe"
                    PBPScoring = PBPScoring & vbNewLine & stuff.ExtractLastName(Runners(2)) & " scores!"
                    NumberOfScores = NumberOfScores + 1
                    Scorers(2) = Runners(2)
                    Runners(2) = 0
                    PitcherScorers(2) = PitcherRunners(2)
                    PitcherRunners(2) = 0
                    ErrorScorers(2) = ErrorRunners(2)
                    ErrorRunners(2) = 0
                Case 4
                    Runners(3) = Runners(2)
                    Runners(2) = 0
                    PitcherRunners(3) = PitcherRunners(2)
                    PitcherRunners(2) = 0
                    ErrorRunners(3) = ErrorRunners(2)
                    ErrorRunners(2) = 0
                    SendRunner = Runners(3)
                    CBS = 5
                ' Code 5 from second scores the runner without setting PBPRunner2Sit, so that
                ' field keeps its previous value.
                Case 5
                    PBPScoring = PBPScoring & vbNewLine & stuff.ExtractLastName(Runners(2)) & " scores!"
                    NumberOfScores = NumberOfScores + 1
                    Scorers(2) = Runners(2)
                    Runners(2) = 0
                    PitcherScorers(2) = PitcherRunners(2)
                    PitcherRunners(2) = 0
                    ErrorScorers(2) = ErrorRunners(2)
                    ErrorRunners(2) = 0
                Case 6
                    'No need for more code here
            End Select

            ' First base is resolved last among the runners, so codes that move him land on bases
            ' already resolved above.
            Select Case MoveOuts(1)
                Case -1
                    PBPRunner1Sit = "Out"
                    Runners(1) = 0
                Case 0
                    PBPRunner1Sit = "Holds"
                Case 1
                    PBPRunner1Sit = "Safe"
                    Runners(2) = Runners(1)
                    Runners(1) = 0
                    PitcherRunners(2) = PitcherRunners(1)
                    PitcherRunners(1) = 0
                    ErrorRunners(2) = ErrorRunners(1)
                    ErrorRunners(1) = 0
                Case 2
                    PBPRunner1Sit = "Safe"
                    Runners(3) = Runners(1)
                    Runners(1) = 0
                    PitcherRunners(3) = PitcherRunners(1)
                    PitcherRunners(1) = 0
                    ErrorRunners(3) = ErrorRunners(1)
                    ErrorRunners(1) = 0
                Case 3
                    PBPRunner1Sit = "Safe"
                    PBPScoring = PBPScoring & vbNewLine & stuff.ExtractLastName(Runners(1)) & " scores!" '3 base advancement from 1B to home
                    NumberOfScores = NumberOfScores + 1
                    Scorers(1) = Runners(1)
                    Runners(1) = 0
                    PitcherScorers(1) = PitcherRunners(1)
                    PitcherRunners(1) = 0
                    ErrorScorers(1) = ErrorRunners(1)
                    ErrorRunners(1) = 0
                ' Code 4 moves him one base and sets CBS 5. Unlike code 4 from second, it does not
                ' set SendRunner.
                Case 4
                    Runners(2) = Runners(1)
                    Runners(1) = 0
                    PitcherRunners(2) = PitcherRunners(1)
                    PitcherRunners(1) = 0
                    ErrorRunners(2) = ErrorRunners(1)
                    ErrorRunners(1) = 0
                    CBS = 5
                ' Code 5 puts him on third and names him SendRunner.
                Case 5
                    Runners(3) = Runners(1)
                    Runners(1) = 0
                    PitcherRunners(3) = PitcherRunners(1)
                    PitcherRunners(1) = 0
                    ErrorRunners(3) = ErrorRunners(1)
                    ErrorRunners(1) = 0
                    SendRunner = Runners(3)
                    CBS = 5
                Case 6
                    'No need for more code here
            End Select

            ' PitcherRunners takes Pitcher, so if this batter later scores, PitcherScorers charges
            ' the pitcher who let him on.
            Select Case RunnerMovement
                Case 1 ' SINGLE
                    Runners(1) = Hitter
                    ' Outs here already includes this play's outs. Worked case: Outs 2 with
                    ' ErrorInInning set makes a clean single's batter ErrorRunners(1) = 1.
                    If Error1 > 0 Or (Outs = 2 And ErrorInInning) Then ErrorRunners(1) = 1
                    PitcherRunners(1) = Pitcher
                Case 2 ' DOUBLE
                    Runners(2) = Hitter
                    If Error1 > 0 Or (Outs = 2 And ErrorInInning) Then ErrorRunners(2) = 1
                    PitcherRunners(2) = Pitcher
                Case 3 ' TRIPLE
                    Runners(3) = Hitter
                    If Error1 > 0 Or (Outs = 2 And ErrorInInning) Then ErrorRunners(3) = 1
                    PitcherRunners(3) = Pitcher
                ' A home-run batter scores at index 0 of the scorer arrays, the slot no base
                ' runner uses.
                Case 4 ' HOMERUN
                    NumberOfScores = NumberOfScores + 1
                    Scorers(0) = Hitter
                    If Error1 > 0 Or (Outs = 2 And ErrorInInning) Then ErrorScorers(0) = 1
                    PitcherScorers(0) = Pitcher
                Case 5
                    Runners(1) = Hitter
                    If Error1 > 0 Or (Outs = 2 And ErrorInInning) Then ErrorRunners(1) = 1
                    PitcherRunners(1) = Pitcher
                    CBS = 5
                Case 6
                    Runners(2) = Hitter
                    If Error1 > 0 Or (Outs = 2 And ErrorInInning) Then ErrorRunners(2) = 1
                    PitcherRunners(2) = Pitcher
                    CBS = 5
                Case 7
                    Runners(3) = Hitter
                    If Error1 > 0 Or (Outs = 2 And ErrorInInning) Then ErrorRunners(3) = 1
                    PitcherRunners(3) = Pitcher
                    CBS = 5
            End Select
        End If

        ' ThrownOutOnStretch is read but not set in this sub; a nonzero value is the throwing
        ' fielder. ResultNumber picks the runner cut down: below 20 at second, below 30 at third,
        ' otherwise at home. He is cleared from Runners and ShadowRunners.
        If ThrownOutOnStretch <> 0 Then
            Outs += 1
            ShadowOuts += 1
            If Outs > 3 Then Outs = 3
            Select Case ResultNumber
                Case Is < 20
                    ' On a single the covering fielder in column 0 is 6 when Defender is 9,
                    ' otherwise 4.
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
            ' The stretch text is appended with no separator; a thrower of 8 with 6 covering reads
            ' "...8-6".
            Fielding(Outs, 1) = ThrownOutOnStretch
            Descriptor = Descriptor & "Batter thrown out attempting to stretch hit, " & ThrownOutOnStretch.ToString & "-" & Fielding(Outs, 0).ToString
        End If

        ' The play text is shown when ProgramType is neither AutoPlay nor RunSched. In those two
        ' modes it is shown only when UseAutoPlayGraphics is 1. Scoring below happens either way.
        If (UseAutoPlayGraphics = 1 And (ProgramType = "AutoPlay" Or ProgramType = "RunSched")) Or (Not ProgramType = "AutoPlay" And Not ProgramType = "RunSched") Then

            lblScoring.Text = Descriptor

        End If
        ' Runs go to Score row 1 when the trimmed Possession matches lblScoreBoardV, otherwise row
        ' 2, at column Inning.
        If Possession.Trim = lblScoreBoardV.Text.Trim Then
            Score(1, Inning) += NumberOfScores
        Else
            Score(2, Inning) += NumberOfScores
        End If
        ' Column 50 at the final out row gets a run count adjusted for errors and Movement. Worked
        ' case: runners on second and third, and a SINGLE and e- roll in case 2 to 9 scores both.
        ' Error1 is 1 and Movement(3) is True, so the entry is 1, not 2.
        If NumberOfScores = 1 Then
            If Error1 = 0 And Movement(3) = True Then
                Fielding(Outs, 50) = NumberOfScores
            End If
            If Error1 > 0 And Movement(3) = True Then
                Fielding(Outs, 50) = NumberOfScores
            End If
        ElseIf NumberOfScores = 2 Then
            If Error1 = 0 And Movement(3) = True And Movement(2) = True Then
                Fielding(Outs, 50) = NumberOfScores
            End If
            If Error1 = 0 And Movement(3) = True And Movement(2) = False Then
                Fielding(Outs, 50) = 1
            End If
            If Error1 > 0 And Movement(3) = True Then
                Fielding(Outs, 50) = 1
            End If
        Else
            ' This Else covers zero runs as well as three or more. With no error it copies
            ' NumberOfScores, so a scoreless play writes 0 and a three-run homer writes 3.
            If Error1 = 0 Then
                Fielding(Outs, 50) = NumberOfScores
            End If
            If Error1 > 0 And Movement(3) = True Then
                Fielding(Outs, 50) = 1
            End If
        End If
        ' Injury runs last, after the score and bases are settled.
        If IsInjured = True Then
            Injury(RunnerInjuryName, InjuryType)
        End If
    End Sub
End Class
