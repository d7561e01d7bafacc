' Resolves one play result code when the only base runner moved is the one on second, turning
' ResultNumber into changes to the count, outs, runners, score, fielding record and play text.
' ResultNumber is first adjusted by Defender and by the count, then a large Select sets the
' per-play codes: VErrors(2) for the runner on second, HitterError for the batter, plus Outs,
' ShadowOuts, Fielding rows and NextResult. VErrors(1) and VErrors(3) are filled in from
' VErrors(2) and the codes are passed to MoveShadowRunners. Runners are moved and runs counted
' only while fewer than three outs stand. Afterwards a stretch-hit out is applied, the text is
' shown, runs go to the batting side's Score, and any injury or ejection goes to Injury last.
Partial Public Class frmGame
    Inherits System.Windows.Forms.Form

    Public Sub FindResult010()
        ' VErrors(2) is the outcome code for the runner on second, read after the main Select: -1
        ' out, 0 holds, 1 or 4 to third (4 also sends him on with CBS = 5), 2, 3 or 5 scores, 6
        ' stays and is sent (tag-up). VErrors(1) and VErrors(3) are derived from it further down.
        Dim VErrors(3) As Short, SafeLead, SafeLast As Short

        ' IsAnError(2) starts True and is set False only on the error paths of the popout and
        ' flyout cases; together with ErrorModifier it decides whether Fielding(Outs, 50) gets the
        ' run count at the end.
        Dim IsAnError(3) As Boolean, NextHitter As Boolean,
            ErrorStr As String, ErrorRoll, ErrorPosit As Short, ErrorThrower As Short,
            ErrorFielder As Short, HitterErrorResult As String, PutoutRunner As Short

        Dim VErrorModifier As Short, WhichRunner As Short
        Dim ErrorModifier As Short

        Dim HitterError As Short, ThisInningsCount As String, RollD20 As Short,
            TempD20 As Short, DidAFoulBallGo As Boolean, NextPitchRec As String

        Dim NextPitchPtr As Short, PitchResult As String, NextPitch As Boolean,
            InPlay As Boolean, NextResult As String

        Dim Runs As Short, ThisEmotion As String, ThisOtherGuy As Short
        Dim SendHitter As Boolean, InstructImg, InstructString As String

        Dim HitterScored As Boolean
        Dim HitNumber As Integer
        Dim DefenseRunner As Boolean
        Dim ManualErrorMessage As String
        Dim ManualErrorString As String
        Dim ManualErrorType As Integer
        Dim PB As Boolean
        Dim IImp2, JImp2 As Short

        IsAnError(2) = True
        NextHitter = True
        ErrorStr = "No Error"
        ErrorPosit = 0
        VErrorModifier = 0

        ThisInningsCount = Balls.ToString & "-" & Strikes.ToString & " " & Outs.ToString & " " & Outs.ToString
        ' This roll is read only by case 65, where a sacrifice with a roll of 5 or less is
        ' recorded as an unassisted out at third instead of 5-3.
        RollD20 = stuff.GenRandomInt(1, 20)
        NextPitch = True
        NextResult = ""
        SendHitter = False
        ThisEmotion = "yes"
        ThisOtherGuy = 0
        DefenseRunner = False
        HitterScored = False

        NextPitchRec = ""

        ' Round-ten codes are given the fielder's digit, so 30 with Defender 4 becomes 34 and is
        ' handled by the 34/36 double-play branch. Code 1 and codes that are not round tens pass
        ' through unchanged.
        If ResultNumber = 1 Then
        ElseIf ResultNumber = 10 Then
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

        ' Reached only when the code is still a round ten after the adjustment above, for example
        ' when Defender is 0 or the code is 100.
        If ResultNumber Mod 10 = 0 Then
            HitNumber = Defender
        End If


        ' Clears the per-play scorer arrays and VErrors, and snapshots Runners into BeginRunners
        ' before any runner is moved. Columns 1 to 15 of Fielding rows 0 to 3 are zeroed here.
        ' Column 0 and the higher columns written below are not zeroed by this loop.
        For IImp2 = 0 To 3
            VErrors(IImp2) = 0
            BeginRunners(IImp2) = Runners(IImp2)
            PitcherScorers(IImp2) = 0
            Scorers(IImp2) = 0
            ErrorScorers(IImp2) = 0
            For JImp2 = 1 To 15
                Fielding(IImp2, JImp2) = 0
            Next
        Next

        ' Count-based remaps are skipped for the three bunt plays. Otherwise a fourth ball (21
        ' with Balls = 3) becomes a walk (44), a third strike (22 with Strikes = 2) becomes a
        ' strikeout (43), and the lineout double plays 34 and 36 with two outs become plain
        ' lineouts 84 and 86, because the first out already ends the inning.
        Select Case OPlay
            Case Is = "Sacrifice"
            Case Is = "Squeeze Play"
            Case Is = "Safety Squeeze"
            Case Else
                If Balls = 3 And ResultNumber = 21 Then ResultNumber = 44
                If Strikes = 2 And ResultNumber = 22 Then ResultNumber = 43
                If Outs = 2 And Strikes = 2 And ResultNumber = 24 Then ResultNumber = 43
                If Outs = 2 And ResultNumber = 34 Then ResultNumber = 84
                If Outs = 2 And ResultNumber = 36 Then ResultNumber = 86
        End Select

        ' Runs after the remaps and before the main Select, so the pitch is counted whatever the
        ' result turns out to be.
        AddPitches()

        IsAnError(2) = True

        Select Case ResultNumber

            Case Is = 1
                'Foul Ball and Homerun
                WeirdPlay010(HitterError, VErrors, ErrorModifier, NextPitch, NextResult)


            ' Codes below 10 are outs that may become errors. A d20 is rolled, and the manual dice
            ' window is given the title "Error?" first. A roll of 1 is always an error with the
            ' batter on second and the runner scoring.
            Case Is = 2, 3, 4, 5, 6, 7, 8, 9
                'Popout and Flyout, use output as normal out, w/ errors
                frmManualDice.titleBar = "Error?"
                RollDiceZ(0, 0, 1, 0, 0, 1)
                If d20Z = 1 Then
                    ErrorModifier = 2
                    HitterError = 2
                    HitterErrorResult = "SINGLE"
                    VErrors(2) = 2
                    NextResult = "e-" & Defender.ToString
                    Fielding(Outs, 10) = Defender
                    IsAnError(2) = False
                    ShadowOuts = ShadowOuts + 1
                Else
                    ' This sets ErrorModifier for any roll up to ResultNumber + 10. That bound is
                    ' at least 12, so every roll that reaches the 5-or-less or 10-or-less hit
                    ' branches below also carries ErrorModifier = 1. For code 2, rolls 13 to 20
                    ' are outs. For code 9, only a 20 is an out.
                    If d20Z <= ResultNumber + 10 Then
                        ErrorModifier = 1
                        HitterErrorResult = "SINGLE"
                    End If

                    ' Defenders 1 to 6 are the infield. A roll of 5 or less is a single plus
                    ' error: the batter reaches second and the runner scores. Otherwise an error
                    ' puts the batter on first and the runner on third. With no error, the out
                    ' still moves the runner to third.
                    If Defender <= 6 Then
                        If d20Z <= 5 Then
                            VErrors(2) = 2
                            HitterError = 2
                            HitterErrorResult = "SINGLE"
                            NextResult = "SINGLE and e-" & Defender.ToString
                            Fielding(Outs, 10) = Defender
                            Fielding(Outs, 10 + Defender) = 1
                            IsAnError(2) = False
                        ElseIf ErrorModifier = 1 Then
                            VErrors(2) = 1
                            HitterError = 1
                            HitterErrorResult = "FIELDING ERROR"
                            NextResult = "e-" & Defender.ToString
                            Fielding(Outs, 10) = Defender
                            ShadowOuts = ShadowOuts + 1
                            IsAnError(2) = False
                        Else
                            VErrors(2) = 1
                            ' Only a throw to first from someone other than the first baseman gets
                            ' an assist in column 1. When Defender is 3, only column 0 is written
                            ' and the out is recorded as unassisted.
                            If Defender <> 3 Then
                                HitterError = 0
                                Outs = Outs + 1
                                ShadowOuts = ShadowOuts + 1
                                If Outs > 3 Then Outs = 3
                                NextResult = Defender.ToString & "-3 putout"
                                Fielding(Outs, 0) = 3
                                Fielding(Outs, 1) = Defender
                            Else
                                HitterError = 0
                                Outs = Outs + 1
                                ShadowOuts = ShadowOuts + 1
                                If Outs > 3 Then Outs = 3
                                NextResult = Defender.ToString & "-unassisted putout"
                                Fielding(Outs, 0) = 3
                                '1 out
                            End If

                        End If
                    Else
                        ' Outfield branch. The hit-plus-error threshold widens to 10, and a clean
                        ' catch uses VErrors(2) = 6, so the runner on second is offered as a
                        ' tag-up runner through SendRunner with CBS = 5.
                        If d20Z <= 10 Then
                            HitterError = 2
                            VErrors(2) = 2
                            HitterErrorResult = "SINGLE"
                            NextResult = "SINGLE and e-" & Defender.ToString
                            Fielding(Outs, 10) = Defender
                            Fielding(Outs, 10 + Defender) = 1
                            IsAnError(2) = False
                        ElseIf ErrorModifier = 1 Then
                            HitterError = 1
                            VErrors(2) = 1
                            HitterErrorResult = "FIELDING ERROR"
                            NextResult = "e-" & Defender.ToString
                            Fielding(Outs, 10) = Defender
                            ShadowOuts = ShadowOuts + 1
                            IsAnError(2) = False
                        Else
                            HitterError = 0
                            VErrors(2) = 6
                            Outs = Outs + 1
                            ShadowOuts = ShadowOuts + 1
                            If Outs > 3 Then Outs = 3
                            NextResult = "F" & Defender.ToString & " flyout"
                            Fielding(Outs, 0) = Defender

                            '1 out
                        End If
                    End If
                End If

                ' The fielding team is charged the error. When the visitors bat (Possession equals
                ' the visitor label), the home team's count Errors(2) goes up, and the visitors'
                ' Errors(1) goes up otherwise.
                If ErrorModifier > 0 Then
                    If Possession = lblScoreBoardV.Text.Trim Then Errors(2) = Errors(2) + 1
                    If Possession = lblScoreBoardH.Text.Trim Then Errors(1) = Errors(1) + 1
                End If

            ' Infield singles. By default the runner on second reaches third. A hitter-won matchup
            ' with Send Runners or two outs raises RunnerBonus to 5 and switches to code 4, so the
            ' runner is then sent home. This does not apply on a sacrifice or when the catcher
            ' fields it.
            Case Is = 11, 12, 13, 14, 15, 16
                Fielding(Outs, ResultNumber) = 1
                VErrors(2) = 1
                If Hitter = MatchupWinner And Not OPlay = "Sacrifice" And Not Defender = 2 Then
                    If OPlay = "Send Runners" Or ThisInningsCount = "3-2 2" Or Outs = 2 Then
                        RunnerBonus = 5
                        VErrors(2) = 4
                    End If
                    ' The outer test already excludes Sacrifice, so only Squeeze Play and Safety
                    ' Squeeze reach this reset. It cancels the bonus and sets the first-base code
                    ' to 1.
                    If OPlay = "Sacrifice" Or OPlay = "Squeeze Play" Or OPlay = "Safety Squeeze" Then
                        RunnerBonus = 0
                        VErrors(1) = 1
                    End If
                End If
                HitterError = 1
                ' A "Prk" matchup overrides everything above, so the runner on second scores
                ' outright.
                If Matchup = "Prk" Then VErrors(2) = 2
                Select Case ResultNumber
                    Case Is = 11
                        NextResult = "P"
                        ' Thrower is set only when the hitter won the matchup. Codes 11 and 13 to
                        ' 16 assign an outfield position number, and code 12 leaves Thrower
                        ' unchanged.
                        If Hitter = MatchupWinner Then Thrower = 8
                    Case Is = 12
                        NextResult = "C"
                    Case Is = 13
                        NextResult = "1B"
                        If Hitter = MatchupWinner Then Thrower = 9
                    Case Is = 14
                        NextResult = "2B"
                        If Hitter = MatchupWinner Then Thrower = 9
                    Case Is = 15
                        NextResult = "3B"
                        If Hitter = MatchupWinner Then Thrower = 7
                    Case Is = 16
                        NextResult = "SS"
                        If Hitter = MatchupWinner Then Thrower = 7
                End Select
                NextResult = "SINGLE to " & NextResult
            ' Outfield singles use the same sending rule as infield singles, with Thrower set to
            ' the fielding outfielder. A "Prk" matchup instead scores the runner and uses batter
            ' code 5 with StretchHitCan, which places the batter on first with CBS = 5 so a
            ' stretch attempt can follow.
            Case Is = 17, 18, 19
                Fielding(Outs, ResultNumber) = 1
                VErrors(2) = 1
                If MatchupWinner = Hitter Then
                    If OPlay = "Send Runners" Or ThisInningsCount = "3-2 2" Or Outs = 2 Then
                        RunnerBonus = 5
                        VErrors(2) = 4
                    End If
                    Thrower = Defender
                End If
                HitterError = 1
                If Matchup = "Prk" Then
                    HitterError = 5
                    StretchHitCan = True
                    VErrors(2) = 2
                End If
                'This is a single with no error.
                Select Case ResultNumber
                    Case Is = 17   'Left Field
                        NextResult = "LF"
                    Case Is = 18   'Center field
                        NextResult = "CF"
                    Case Is = 19
                        NextResult = "RF"
                End Select
                NextResult = "SINGLE to " & NextResult

            ' A ball is added only on non-bunt plays. Ball four was already remapped to 44, so a
            ' ball here leaves Balls at 3 or less. NextPitch = False keeps the same batter up.
            Case Is = 21


                If Not OPlay = "Sacrifice" And Not OPlay = "Squeeze Play" And Not OPlay = "Safety Squeeze" Then
                    Balls = Balls + 1
                    BallStrikeCall = "ball"
                End If
                CBS = 4
                NextPitch = False
                NextResult = "Ball " & Balls.ToString & " "

            ' The strike is added only on non-bunt plays. On Hit & Run, the strike triggers
            ' Steal() and OPlay is changed to "Lead Runner Steal", so later code sees the steal
            ' rather than the original play.
            Case Is = 22
                If Not OPlay = "Sacrifice" And Not OPlay = "Squeeze Play" And Not OPlay = "Safety Squeeze" Then
                    Strikes = Strikes + 1
                    BallStrikeCall = "strike"
                End If
                CBS = 4
                NextPitch = False
                If OPlay = "Hit & Run" Then
                    Steal()
                    OPlay = "Lead Runner Steal"

                Else
                    CBS = 4


                End If
                NextResult = "Strike " & Strikes.ToString & " "

            ' Doubles. Code 5 scores the runner from second, and batter code 2 puts the hitter on
            ' second. Outfield doubles in a "Prk" matchup use code 6 with StretchHitCan, so the
            ' batter may try for third.
            Case Is = 23, 25, 27, 28, 29
                Fielding(Outs, ResultNumber) = 1
                VErrors(2) = 5
                HitterError = 2
                If (ResultNumber = 27 Or ResultNumber = 28 Or ResultNumber = 29) AndAlso Matchup = "Prk" Then
                    HitterError = 6
                    StretchHitCan = True
                End If
                'This is a double with no error.
                Select Case ResultNumber
                    Case Is = 23
                        NextResult = "RF"
                        Thrower = 9
                    Case Is = 25
                        NextResult = "LF"
                        Thrower = 7
                    Case Is = 27
                        NextResult = "LF"
                        Thrower = 7
                    Case Is = 28    'Center field
                        NextResult = "CF"
                        Thrower = 8
                    Case Is = 29
                        NextResult = "RF"
                        Thrower = 9
                End Select
                NextResult = "DOUBLE to " & NextResult

            ' Pickoff codes. With the pitcher fielding, it is a 1-4 pickoff: the runner is
            ' removed, no pitch result is charged to the batter, and if this is the third out
            ' RunnerThirdOutOfInning is set and CBS becomes 1. Scoreboard() is called immediately
            ' on this path.
            Case Is = 24
                If Defender = 1 Then
                    VErrors(2) = -1
                    Runners(2) = 0
                    Outs = Outs + 1
                    ShadowOuts = ShadowOuts + 1
                    If Outs > 3 Then Outs = 3
                    CBS = 4
                    If Outs = 3 Then
                        RunnerThirdOutOfInning = True
                        CBS = 1
                    End If
                    Scoreboard()
                    NextPitch = False
                    AdvanceTheBatter = False
                    If Outs = 3 Then RunnerThirdOutOfInning = True
                    Fielding(Outs, 0) = 4
                    Fielding(Outs, 1) = 1
                    Fielding(Outs, 24) = 1
                    NextResult = "Runner picked off, 1-4"
                    '1 out
                Else
                    ' For other fielders, the pitch is a strike and a 2-6 pickoff. A third strike
                    ' first records a strikeout out. Then, if the inning is still open, a second
                    ' out is added for the runner and the pickoff text is appended to NextResult.
                    Strikes = Strikes + 1
                    BallStrikeCall = "strike"
                    If Strikes = 3 Then

                        Outs = Outs + 1
                        ShadowOuts = ShadowOuts + 1
                        If Outs > 3 Then Outs = 3

                        HitterError = 0
                        NextPitch = True
                        Fielding(Outs, 0) = 2
                        Fielding(Outs, 43) = 1
                        NextResult = "STRIKEOUT" & Chr(13) & Chr(10)
                        '1 out
                    End If
                    If Outs < 3 Then
                        Outs = Outs + 1
                        ShadowOuts = ShadowOuts + 1
                        If Outs > 3 Then Outs = 3
                        If Outs = 3 Then
                            If Strikes < 3 Then RunnerThirdOutOfInning = True
                            CBS = 1
                        ElseIf Strikes < 3 Then
                            CBS = 4
                        End If
                        VErrors(2) = -1
                        Runners(2) = 0
                        NextPitch = False
                        AdvanceTheBatter = False
                        Fielding(Outs, 0) = 6
                        Fielding(Outs, 1) = 2
                        Fielding(Outs, 24) = 1
                        NextResult &= "Runner picked off, 2-6"
                    Else
                        ' When the strikeout already made three outs, the runner is not picked
                        ' off. ResultNumber is changed to 43, and that value is what the later
                        ' stretch-out Select sees.
                        ResultNumber = 43
                    End If
                End If

            ' Catcher popout with an injury. ThisOtherGuy and SendHitter are saved now, but Injury
            ' is only called at the very end, after runs and text are recorded.
            Case Is = 32
                VErrors(2) = 0
                HitterError = 0
                Outs = Outs + 1
                ShadowOuts = ShadowOuts + 1
                If Outs > 3 Then Outs = 3
                NextResult = "Popout to C.  Pitcher is injured."
                ThisEmotion = "yes"
                ThisOtherGuy = Pitcher
                SendHitter = True
                Fielding(Outs, 0) = 2
                '1 out
            Case Is = 34, 36
                ' Lineout double plays. The runner on second is doubled off while a second out is
                ' still possible. ShadowOuts gets the second out only when ShadowRunners(2) is
                ' set. The Fielding rows for both outs are written at the current Outs index as it
                ' is incremented.
                Outs = Outs + 1
                ShadowOuts = ShadowOuts + 1
                If Outs > 3 Then Outs = 3
                VErrors(1) = 0
                VErrors(2) = 0
                VErrors(3) = 0
                HitterError = 0
                IsAnError(3) = False
                Select Case ResultNumber
                    Case Is = 34
                        Fielding(Outs, 0) = 4
                        If Outs < 3 Then
                            Outs = Outs + 1
                            If ShadowRunners(2) Then ShadowOuts = ShadowOuts + 1
                            If Outs > 3 Then Outs = 3
                            NextResult = "Lineout to 2B, double play"
                            VErrors(2) = -1
                            Fielding(Outs, 0) = 6
                            Fielding(Outs, 1) = 4
                        Else
                            NextResult = "Lineout to 2B"
                        End If
                    Case Is = 36
                        Fielding(Outs, 0) = 6
                        If Outs < 3 Then
                            Outs = Outs + 1
                            If ShadowRunners(2) Then ShadowOuts = ShadowOuts + 1
                            If Outs > 3 Then Outs = 3
                            NextResult = "Lineout to SS, double play"
                            VErrors(2) = -1
                            Fielding(Outs, 0) = 4
                            Fielding(Outs, 1) = 6
                        Else
                            NextResult = "Lineout to SS"
                        End If
                End Select
                '1 out

            Case Is = 33, 35, 37, 38, 39

                ' Triples. Code 3 scores the runner, and batter code 3 puts the hitter on third.
                ' Outfield triples in a "Prk" matchup use code 7 with StretchHitCan, so the batter
                ' may try to score.
                Fielding(Outs, ResultNumber) = 1
                VErrors(2) = 3
                HitterError = 3
                If (ResultNumber = 37 Or ResultNumber = 38 Or ResultNumber = 39) AndAlso Matchup = "Prk" Then
                    HitterError = 7
                    StretchHitCan = True
                End If
                'This is a triple with no error.
                Select Case ResultNumber
                    Case Is = 33   'RF
                        NextResult = "RF"

                    Case Is = 35   'LF
                        NextResult = "LF"
                    Case Is = 37   'LF
                        NextResult = "LF"
                    Case Is = 38  'Center field
                        NextResult = "CF"
                    Case Is = 39
                        NextResult = "RF"
                End Select
                NextResult = "TRIPLE to " & NextResult

            ' Wild pitch. The runner on second moves to third. If the extra ball makes four, the
            ' batter also walks to first. Otherwise the same batter stays up with CBS = 4.
            Case Is = 41
                'Wild Pitch
                Fielding(Outs, ResultNumber) = 1
                VErrors(2) = 1
                Balls = Balls + 1
                If Balls >= 4 Then

                    HitterError = 1
                    NextResult = "Walk & Wild Pitch"

                Else
                    CBS = 4
                    NextPitch = False
                    NextResult = "Wild Pitch"

                End If
            Case Is = 42
                'PB
                Fielding(Outs, ResultNumber) = 1
                VErrors(2) = 1
                Balls = Balls + 1
                ' PB is set only here and is passed to MoveShadowRunners, so the shadow runner
                ' logic can treat this advance differently from a wild pitch.
                PB = True
                If Balls >= 4 Then

                    HitterError = 1
                    NextResult = "Walk & Passed Ball"

                Else
                    CBS = 4
                    NextPitch = False
                    NextResult = "Passed Ball"

                End If
            ' Both branches record a strikeout out. Hit & Run also calls Steal() and renames
            ' OPlay, after the out is counted.
            Case Is = 43
                If OPlay = "Hit & Run" Then
                    VErrors(2) = 0
                    HitterError = 0
                    Outs = Outs + 1
                    ShadowOuts = ShadowOuts + 1
                    If Outs > 3 Then Outs = 3
                    Fielding(Outs, ResultNumber) = 1
                    NextResult = "STRIKEOUT"
                    Fielding(Outs, 0) = 2
                    Steal()
                    OPlay = "Lead Runner Steal"
                Else
                    VErrors(2) = 0
                    HitterError = 0
                    Outs = Outs + 1
                    ShadowOuts = ShadowOuts + 1
                    If Outs > 3 Then Outs = 3
                    Fielding(Outs, ResultNumber) = 1
                    NextResult = "STRIKEOUT"
                    Fielding(Outs, 0) = 2
                End If
                '1 out

            Case Is = 44
                ' On a walk only the first-base code is set, and the runner on second holds, since
                ' first was open and he is not forced. An intentional walk is additionally flagged
                ' in Fielding column 30.
                Fielding(Outs, ResultNumber) = 1
                VErrors(1) = 1
                VErrors(2) = 0
                VErrors(3) = 0
                HitterError = 1
                NextResult = "WALK"
                If DPlay = "Intentional Walk" Then Fielding(Outs, 30) = 1
            Case Is = 45
                Fielding(Outs, ResultNumber) = 1
                VErrors(1) = 1
                VErrors(2) = 0
                VErrors(3) = 0
                HitterError = 1
                NextResult = "Hit by Pitch"
                ' When pitchers have been warned, a hit batter ejects the pitcher. The name is
                ' appended to the text now, and Injury is called with "ejected" at the end.
                If PitchersWarned = True Then
                    NextResult = NextResult & Chr(13) & Chr(10) & stuff.ExtractLastName(Pitcher) & " has been " _
                        & "ejected"
                    ThisEmotion = "ejected"
                    ThisOtherGuy = Pitcher
                    SendHitter = True
                End If
            ' Balk. The runner on second takes third, the batter code stays 0, and the same batter
            ' stays up.
            Case Is = 46
                Fielding(Outs, ResultNumber) = 1
                VErrors(2) = 1
                HitterError = 0
                NextPitch = False
                CBS = 4
                NextResult = "Balk"

            ' Home run. The runner on second scores (code 2) and the batter scores (code 4), so
            ' two runs are added when the inning is still open.
            Case Is = 47, 48, 49
                'This is HR, no error.
                Fielding(Outs, ResultNumber) = 1
                VErrors(1) = 3
                VErrors(2) = 2
                VErrors(3) = 1
                HitterError = 4
                Select Case ResultNumber
                    Case Is = 47
                        NextResult = "LF"
                    Case Is = 48
                        NextResult = "CF"
                    Case Is = 49
                        NextResult = "RF"
                End Select
                NextResult = "Homerun to " & NextResult
            ' Groundouts 51 to 56 all move the runner on second to third with code 1. Column 0
            ' gets the fielder who took the throw, and column 1 gets the fielder who threw.
            Case Is = 51, 52, 53, 54, 55, 56

                VErrors(1) = 1
                VErrors(2) = 1
                VErrors(3) = 1
                HitterError = 0
                Outs = Outs + 1
                ShadowOuts = ShadowOuts + 1
                If Outs > 3 Then Outs = 3
                Select Case ResultNumber
                    Case Is = 51
                        NextResult = "1-3 putout"
                        Fielding(Outs, 0) = 3
                        Fielding(Outs, 1) = 1
                    Case Is = 52
                        NextResult = "2-3 putout"
                        Fielding(Outs, 0) = 3
                        Fielding(Outs, 1) = 2
                    Case Is = 53
                        ' On a sacrifice the first baseman's throw goes to second base (3-4).
                        ' Otherwise the pitcher covers first (3-1).
                        If OPlay = "Sacrifice" Then
                            NextResult = "3-4 putout"
                            Fielding(Outs, 0) = 4
                            Fielding(Outs, 1) = 3
                        Else
                            NextResult = "3-1 putout"
                            Fielding(Outs, 0) = 1
                            Fielding(Outs, 1) = 3
                        End If
                    Case Is = 54
                        NextResult = "4-3 putout"
                        Fielding(Outs, 0) = 3
                        Fielding(Outs, 1) = 4
                    Case Is = 55
                        NextResult = "5-3 putout"
                        Fielding(Outs, 0) = 3
                        Fielding(Outs, 1) = 5
                    Case Is = 56
                        NextResult = "6-3 putout"
                        Fielding(Outs, 0) = 3
                        Fielding(Outs, 1) = 6
                End Select
                '1 out
            Case Is = 57, 58, 59

                ' Deep flyouts use code 6, so the runner is offered as a tag-up runner.
                ' RunnerBonus is lowered by 2 for LF and by 1 for CF. Code 59 leaves RunnerBonus
                ' as it was.
                VErrors(1) = 0
                VErrors(2) = 6
                VErrors(3) = 1
                HitterError = 0
                Outs = Outs + 1
                ShadowOuts = ShadowOuts + 1
                If Outs > 3 Then Outs = 3
                Select Case ResultNumber
                    Case 57
                        NextResult = "F7 putout"
                        Fielding(Outs, 0) = 7
                        Thrower = 7
                        RunnerBonus = -2

                    Case 58
                        NextResult = "F8 putout"
                        Fielding(Outs, 0) = 8
                        Thrower = 8
                        RunnerBonus = -1
                    Case 59
                        NextResult = "F9 putout"
                        Fielding(Outs, 0) = 9
                        Thrower = 9
                End Select
                '1 out

            Case Is = 61, 63, 64, 65, 66
                'Putout, no error.
                HitterError = 0
                Outs = Outs + 1
                ShadowOuts = ShadowOuts + 1
                If Outs > 3 Then Outs = 3
                Select Case ResultNumber
                    Case Is = 61
                        NextResult = "1-3 putout"
                        Fielding(Outs, 0) = 3
                        Fielding(Outs, 1) = 1
                        VErrors(2) = 0
                    Case Is = 63
                        NextResult = "3-unassisted putout"
                        Fielding(Outs, 0) = 3
                        VErrors(2) = 1
                    Case Is = 64
                        NextResult = "4-3 putout"
                        Fielding(Outs, 0) = 3
                        Fielding(Outs, 1) = 4
                        VErrors(2) = 1
                    Case Is = 65
                        ' RollD20 is the roll made at the top of the method, so no new dice are
                        ' thrown here.
                        If OPlay = "Sacrifice" And RollD20 <= 5 Then
                            NextResult = "L-5 putout"
                            Fielding(Outs, 0) = 5
                            VErrors(2) = 0
                        Else
                            NextResult = "5-3 putout"
                            Fielding(Outs, 0) = 3
                            Fielding(Outs, 1) = 5
                            VErrors(2) = 0
                        End If
                    Case Is = 66
                        NextResult = "6-3 putout"
                        Fielding(Outs, 0) = 3
                        Fielding(Outs, 1) = 6
                        VErrors(2) = 0
                End Select
            ' Catcher-to-first groundout. The runner on second holds with code 0.
            Case Is = 62
                HitterError = 0
                Outs = Outs + 1
                ShadowOuts = ShadowOuts + 1
                If Outs > 3 Then Outs = 3
                VErrors(2) = 0
                NextResult = "2-3 putout"
                Fielding(Outs, 0) = 3
                Fielding(Outs, 1) = 2
            Case Is = 67, 68, 69

                HitterError = 0
                Outs = Outs + 1
                ShadowOuts = ShadowOuts + 1
                If Outs > 3 Then Outs = 3
                VErrors(2) = 0
                ' The runner on second is doubled off only while a second out is possible. The
                ' flyout goes into row Outs and the throw behind it into row Outs + 1, before Outs
                ' is incremented a second time.
                If Outs < 3 Then
                    Runners(2) = 0
                    Select Case ResultNumber
                        Case 67 'F7, 7-4 double play
                            VErrors(2) = -1
                            NextResult = "F7, 7-4 double play"
                            Fielding(Outs, 0) = 7
                            Fielding(Outs + 1, 0) = 4
                            Fielding(Outs + 1, 1) = 7
                        Case 68 'F8, 8-6 double play
                            VErrors(2) = -1
                            NextResult = "F8, 8-6 double play"
                            Fielding(Outs, 0) = 8
                            Fielding(Outs + 1, 0) = 6
                            Fielding(Outs + 1, 1) = 8
                        Case 69 'F9, 9-6 double play
                            VErrors(2) = -1
                            NextResult = "F9, 9-6 double play"
                            Fielding(Outs, 0) = 9
                            Fielding(Outs + 1, 0) = 6
                            Fielding(Outs + 1, 1) = 9
                    End Select
                    Outs = Outs + 1
                    If ShadowRunners(2) Then ShadowOuts = ShadowOuts + 1
                    If Outs > 3 Then Outs = 3
                Else
                    Select Case ResultNumber
                        Case 67
                            NextResult = "F7 putout"
                            Fielding(Outs, 0) = 7
                        Case 68
                            NextResult = "F8 putout"
                            Fielding(Outs, 0) = 8
                        Case 69
                            NextResult = "F9 putout"
                            Fielding(Outs, 0) = 9
                    End Select
                End If
                '1 out
            Case Is = 71, 73, 74, 75, 76
                'Putout, no error.
                HitterError = 0
                ' In this group the runner advances to third on 71, 73, 74 and 72, and holds on 75
                ' and 76, where the play is on the left side.
                Outs = Outs + 1
                ShadowOuts = ShadowOuts + 1
                If Outs > 3 Then Outs = 3
                Select Case ResultNumber
                    Case Is = 71
                        VErrors(2) = 1
                        NextResult = "1-3 putout"
                        Fielding(Outs, 0) = 3
                        Fielding(Outs, 1) = 1
                    Case Is = 73
                        VErrors(2) = 1
                        NextResult = "3-1 putout"
                        Fielding(Outs, 0) = 1
                        Fielding(Outs, 1) = 3
                    Case Is = 74
                        VErrors(2) = 1
                        NextResult = "4-3 putout"
                        Fielding(Outs, 0) = 3
                        Fielding(Outs, 1) = 4
                    Case Is = 75
                        VErrors(2) = 0
                        NextResult = "5-3 putout"
                        Fielding(Outs, 0) = 3
                        Fielding(Outs, 1) = 5
                    Case Is = 76
                        VErrors(2) = 0
                        NextResult = "6-3 putout"
                        Fielding(Outs, 0) = 3
                        Fielding(Outs, 1) = 6
                End Select
                '1 out
            Case Is = 72
                VErrors(2) = 1
                HitterError = 0
                Outs = Outs + 1
                ShadowOuts = ShadowOuts + 1
                If Outs > 3 Then Outs = 3
                NextResult = "2-3 putout"
                Fielding(Outs, 0) = 3
                Fielding(Outs, 1) = 2
            ' These flyouts use code 1, so the runner on second simply takes third with no tag-up
            ' decision.
            Case Is = 77, 78, 79

                'No error
                VErrors(2) = 1
                HitterError = 0
                Outs = Outs + 1
                ShadowOuts = ShadowOuts + 1
                If Outs > 3 Then Outs = 3
                Select Case ResultNumber
                    Case 77
                        NextResult = "F7 putout"
                        Fielding(Outs, 0) = 7
                    Case 78
                        NextResult = "F8 putout"
                        Fielding(Outs, 0) = 8
                    Case 79
                        NextResult = "F9 putout"
                        Fielding(Outs, 0) = 9
                End Select
                '1 out
            Case Is = 82
                ' Same flow as code 32, but the injured player passed to Injury is the hitter.
                VErrors(2) = 0
                HitterError = 0
                Outs = Outs + 1
                ShadowOuts = ShadowOuts + 1
                If Outs > 3 Then Outs = 3
                NextResult = "Popout to C.  Batter is injured."
                ThisEmotion = "yes"
                ThisOtherGuy = Hitter
                SendHitter = True
                Fielding(Outs, 0) = 2
                '1 out

            Case Is = 81, 83, 84, 85, 86
                ' Lineouts 81 and 83 to 86 record one out and the runner holds. The two-out 34 and
                ' 36 double plays were remapped to 84 and 86 at the top of the method.
                VErrors(2) = 0
                HitterError = 0
                Outs = Outs + 1
                ShadowOuts = ShadowOuts + 1
                If Outs > 3 Then Outs = 3
                Select Case ResultNumber
                    Case Is = 81
                        NextResult = "Lineout to P"
                        Fielding(Outs, 0) = 1
                    Case Is = 83
                        NextResult = "Lineout to 1B"
                        Fielding(Outs, 0) = 3
                    Case Is = 84
                        NextResult = "Lineout to 2B"
                        Fielding(Outs, 0) = 4
                    Case Is = 85
                        NextResult = "Lineout to 3B"
                        Fielding(Outs, 0) = 5
                    Case Is = 86
                        NextResult = "Lineout to SS"
                        Fielding(Outs, 0) = 6
                End Select
                '1 out
            Case Is = 87, 88, 89
                'Flyout

                VErrors(2) = 0
                ' These flyouts and the popouts and flyouts that follow all record one out with
                ' the runner holding (code 0). This differs from 57 to 59, where the runner is
                ' sent, and 77 to 79, where he advances.
                HitterError = 0
                Outs = Outs + 1
                ShadowOuts = ShadowOuts + 1
                If Outs > 3 Then Outs = 3

                Select Case ResultNumber
                    Case 87
                        NextResult = "F7 flyout"
                        Fielding(Outs, 0) = 7
                    Case 88
                        NextResult = "F8 flyout"
                        Fielding(Outs, 0) = 8
                    Case 89
                        NextResult = "F9 flyout"
                        Fielding(Outs, 0) = 9
                End Select
                '1 out
            Case Is = 91, 92, 93, 94, 95, 96
                VErrors(2) = 0
                HitterError = 0
                Outs = Outs + 1
                ShadowOuts = ShadowOuts + 1
                If Outs > 3 Then Outs = 3
                Select Case ResultNumber
                    Case 91
                        NextResult = "F1 popout"
                        Fielding(Outs, 0) = 1
                    Case 92
                        NextResult = "F2 popout"
                        Fielding(Outs, 0) = 2
                    Case 93
                        NextResult = "F3 popout"
                        Fielding(Outs, 0) = 3
                    Case 94
                        NextResult = "F4 popout"
                        Fielding(Outs, 0) = 4
                    Case 95
                        NextResult = "F5 popout"
                        Fielding(Outs, 0) = 5
                    Case 96
                        NextResult = "F6 popout"
                        Fielding(Outs, 0) = 6
                End Select
                '1 out
            Case Is = 97, 98, 99
                VErrors(2) = 0
                HitterError = 0
                Outs = Outs + 1
                ShadowOuts = ShadowOuts + 1
                If Outs > 3 Then Outs = 3
                Select Case ResultNumber
                    Case 97
                        NextResult = "F7 flyout"
                        Fielding(Outs, 0) = 7
                    Case 98
                        NextResult = "F8 flyout"
                        Fielding(Outs, 0) = 8
                    Case 99
                        NextResult = "F9 flyout"
                        Fielding(Outs, 0) = 9
                End Select

            ' Lead runner cut down at third on a charging play. Runners(2) and its pitcher and
            ' error entries are cleared here directly. VErrors(2) = -1 repeats the removal below,
            ' and the batter reaches first.
            Case Is = 103, 105
                VErrors(2) = -1
                Runners(2) = 0
                ErrorRunners(2) = 0
                PitcherRunners(2) = 0
                HitterError = 1
                Outs = Outs + 1
                ShadowOuts = ShadowOuts + 1
                If Outs > 3 Then Outs = 3
                Select Case ResultNumber
                    Case 103
                        NextResult = "3-5 put-out" & Chr(13) & Chr(10) & " Charging 1B cuts down lead runner at third"
                        Fielding(Outs, 0) = 5
                        Fielding(Outs, 1) = 3
                    Case 105
                        NextResult = "5-6 put-out" & Chr(13) & Chr(10) & " Charging 3B cuts down lead runner at third"
                        Fielding(Outs, 0) = 6
                        Fielding(Outs, 1) = 5
                End Select
        End Select

        ' ErrorInInning persists beyond this play. Later runners placed with two outs are flagged
        ' in ErrorRunners because of it.
        If ErrorModifier > 0 Then ErrorInInning = True


        ' Codes for first and third are derived from VErrors(2) only if the case left them at 0:
        ' 1→1, 2→2, 3→3, 4→1, 5→2, 6→0, and -1 leaves 0. For a double (code 5), both become 2.
        For IImp2 = 1 To 3 Step 2
            If VErrors(IImp2) = 0 Then
                If VErrors(2) = 1 Then VErrors(IImp2) = 1
                If VErrors(2) = 2 Then VErrors(IImp2) = 2
                If VErrors(2) = 3 Then VErrors(IImp2) = 3
                If VErrors(2) = 4 Then VErrors(IImp2) = 1
                If VErrors(2) = 5 Then VErrors(IImp2) = 2
                If VErrors(2) = 6 Then VErrors(IImp2) = 0
            End If
        Next

        ' "02" and the same ErrorModifier, PB, HitterError, VErrors and NextResult values drive
        ' the shadow runner bookkeeping before the real runners are moved.
        MoveShadowRunners("02", ErrorModifier, PB, False, HitterError, VErrors, NextResult)

        ' Once the play has two outs with an error in the inning, or ShadowOuts reaches 3, every
        ' runner now on base is flagged in ErrorRunners.
        If (Outs = 2 And ErrorInInning = True) Or ShadowOuts >= 3 Then
            If Runners(1) Then ErrorRunners(1) = 1
            If Runners(2) Then ErrorRunners(2) = 1
            If Runners(3) Then ErrorRunners(3) = 1
        End If

        ' With three outs, nobody is moved and Runs stays 0, so a third-out play scores no runs
        ' and does not place the batter.
        If Outs < 3 Then
            ' Runner on second goes first, so the batter placement below can safely overwrite
            ' Runners(1), Runners(2) or Runners(3). The scoring codes 2, 3 and 5 copy the runner,
            ' pitcher and error entries into the index-2 scorer slots before clearing base 2.
            Select Case VErrors(2)
                Case Is = -1
                    PBPRunner2Sit = "Out"
                    Runners(2) = 0
                Case Is = 0
                    PBPRunner2Sit = "Holds"
                Case Is = 1
                    PBPRunner2Sit = "Safe"
                    Runners(3) = Runners(2)
                    Runners(2) = 0
                    PitcherRunners(3) = PitcherRunners(2)
                    PitcherRunners(2) = 0
                    ErrorRunners(3) = ErrorRunners(2)
                    ErrorRunners(2) = 0
                Case Is = 2
                    PBPRunner2Sit = "Safe"
                    PBPScoring = PBPScoring & Chr(13) & Chr(10) & stuff.ExtractLastName(Runners(2)) _
                        & " scores!"
                    Runs = Runs + 1
                    Scorers(2) = Runners(2)
                    Runners(2) = 0
                    PitcherScorers(2) = PitcherRunners(2)
                    PitcherRunners(2) = 0
                    ErrorScorers(2) = ErrorRunners(2)
                    ErrorRunners(2) = 0
                Case Is = 3
                    PBPRunner2Sit = "Safe"
                    PBPScoring = PBPScoring & Chr(13) & Chr(10) & stuff.ExtractLastName(Runners(2)) _
                        & " scores!"
                    Runs = Runs + 1
                    Scorers(2) = Runners(2)
                    Runners(2) = 0
                    PitcherScorers(2) = PitcherRunners(2)
                    PitcherRunners(2) = 0
                    ErrorScorers(2) = ErrorRunners(2)
                    ErrorRunners(2) = 0
                ' Code 4 moves the runner to third and then names him as SendRunner with CBS = 5.
                ' No PBPRunner2Sit text is set for this case.
                Case Is = 4
                    Runners(3) = Runners(2)
                    Runners(2) = 0
                    PitcherRunners(3) = PitcherRunners(2)
                    PitcherRunners(2) = 0
                    ErrorRunners(3) = ErrorRunners(2)
                    ErrorRunners(2) = 0
                    SendRunner = Runners(3)
                    CBS = 5
                Case Is = 5
                    PBPRunner2Sit = "Safe"
                    PBPScoring = PBPScoring & Chr(13) & Chr(10) & stuff.ExtractLastName(Runners(2)) _
                        & " scores!"
                    Runs = Runs + 1
                    Scorers(2) = Runners(2)
                    Runners(2) = 0
                    PitcherScorers(2) = PitcherRunners(2)
                    PitcherRunners(2) = 0
                    ErrorScorers(2) = ErrorRunners(2)
                    ErrorRunners(2) = 0
                ' Code 6 keeps the runner on second and only marks him as the runner to send.
                Case Is = 6
                    SendRunner = Runners(2)
                    CBS = 5
            End Select

            ' HitterError places the batter: 1 to 3 on that base, 4 scores, and 5 to 7 on bases 1
            ' to 3 with CBS = 5. Runners on that base are replaced by the hitter, and the current
            ' Pitcher is recorded against him.
            Select Case HitterError
                Case Is = 0
                    'nothing happens.
                Case Is = 1
                    Runners(1) = Hitter
                    ' The batter is marked as an error runner when this play had an error, or when
                    ' he reaches with two outs after an earlier error in the inning.
                    If ErrorModifier > 0 Or (Outs = 2 And ErrorInInning = True) Then ErrorRunners(1) = 1
                    PitcherRunners(1) = Pitcher
                Case Is = 2
                    Runners(2) = Hitter
                    If ErrorModifier > 0 Or (Outs = 2 And ErrorInInning = True) Then ErrorRunners(2) = 1
                    PitcherRunners(2) = Pitcher
                Case Is = 3
                    Runners(3) = Hitter
                    If ErrorModifier > 0 Or (Outs = 2 And ErrorInInning = True) Then ErrorRunners(3) = 1
                    PitcherRunners(3) = Pitcher
                ' A batter who scores goes into slot 0 of the scorer arrays and is also passed to
                ' MarkShadowScorer.
                Case Is = 4
                    Runs = Runs + 1
                    Scorers(0) = Hitter
                    MarkShadowScorer(Hitter)
                    If ErrorModifier > 0 Or (Outs = 2 And ErrorInInning = True) Then ErrorScorers(0) = 1
                    PitcherScorers(0) = Pitcher
                Case Is = 5
                    Runners(1) = Hitter
                    If ErrorModifier > 0 Or (Outs = 2 And ErrorInInning = True) Then ErrorRunners(1) = 1
                    PitcherRunners(1) = Pitcher
                    CBS = 5
                Case Is = 6
                    Runners(2) = Hitter
                    If ErrorModifier > 0 Or (Outs = 2 And ErrorInInning = True) Then ErrorRunners(2) = 1
                    PitcherRunners(2) = Pitcher
                    CBS = 5
                Case Is = 7
                    Runners(3) = Hitter
                    If ErrorModifier > 0 Or (Outs = 2 And ErrorInInning = True) Then ErrorRunners(3) = 1
                    PitcherRunners(3) = Pitcher
                    CBS = 5
            End Select

        End If
        ' ThrownOutOnStretch is not assigned in this method. When set, an extra out is added and
        ' the base is chosen from the result code: singles clear first, doubles clear second, and
        ' everything else clears third.
        If ThrownOutOnStretch Then
            Outs = Outs + 1
            ShadowOuts = ShadowOuts + 1
            If Outs > 3 Then Outs = 3

            ' A single to right (Defender 9) has the shortstop take the throw; other singles use
            ' the second baseman. Stretched doubles end at third (5), and the rest at home (2).
            Select Case ResultNumber
                Case Is < 20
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

            ' The value of ThrownOutOnStretch is stored as the assisting fielder and printed as
            ' the first number of the out notation.
            Fielding(Outs, 1) = ThrownOutOnStretch
            NextResult = NextResult & _
                "Batter thrown out attempting to stretch hit, " &
                ThrownOutOnStretch.ToString & "-" & Fielding(Outs, 0).ToString

        End If

        ' The scoring label is updated in normal play. In AutoPlay or RunSched runs it is updated
        ' only when UseAutoPlayGraphics is 1.
        If (UseAutoPlayGraphics = 1 And (ProgramType = "AutoPlay" Or ProgramType = "RunSched")) Or
            Not ProgramType = "AutoPlay" And Not ProgramType = "RunSched" Then
            lblScoring.Text = NextResult
        End If

        ' Row 1 of Score is the visitors and row 2 the home side, so runs go to the side whose
        ' label matches Possession, in the current Inning column.
        If Possession.Trim = lblScoreBoardV.Text.Trim Then
            Score(1, Inning) = Score(1, Inning) + Runs
        Else
            Score(2, Inning) = Score(2, Inning) + Runs
        End If

        ' The run count of a clean play is stored in column 50 of the row for the final out count.
        If ErrorModifier = 0 And IsAnError(2) = True Then
            Fielding(Outs, 50) = Runs
        End If

        ' Injury is called last, so an injured or ejected player is removed only after runs,
        ' scoring text and fielding records for this play are complete.
        If SendHitter = True Then Injury(ThisOtherGuy, ThisEmotion)
    End Sub
End Class
