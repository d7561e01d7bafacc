' Resolves one pitch's result code into changes to the shared game state: the count, outs, base
' runners, fielding credits, the description text, errors, the inning score and any injury or
' ejection. The code first turns a bare tens code into a specific one by adding Defender, and
' adjusts the code for the ball-strike count and outs. It then resets the per-play arrays and
' calls AddPitches. A large Select fills HolderRunners (what each runner does) and NewBase (where
' the batter ends up), and the steps after it apply those to Runners, PitcherRunners and
' ErrorRunners. Finally it handles a batter thrown out stretching a hit, updates lblScoring and
' Score, and calls Injury last.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Public Class frmGame
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Reads ResultNumber, Defender, Balls, Strikes, Outs, OPlay, DPlay, Matchup, MatchupWinner and
	''' Hitter, and writes to many form-level fields, so it expects those to be set for the current
	''' pitch before it is called. It may rewrite ResultNumber and OPlay itself.
	''' </summary>
	Public Sub FindResult110()


        ' Only index 2 is read later: it starts True and is cleared by an error result, which
        ' stops the runs on the play from being written to Fielding column 50 at the end. Index 3
        ' is set but not read here.
        Dim PlayFlags(3) As Boolean

		' InjuryPlayer, InjuryPosition and gotInjury are collected by the injury, batter-injury
		' and ejection cases, and are handed to Injury only after the score has been posted.
		Dim InjuryPlayer As Short
		Dim InjuryPosition As String
		Dim gotInjury As Boolean

		' NewBase codes the batter's outcome: 0 batter not placed, 1 to 3 batter reaches that
		' base, 4 batter scores, 5 to 7 batter reaches first to third with CBS set to 5 for a
		' further decision.
		Dim NewBase As Short
		Dim tString As String
        Dim PitchTotals As String
        Dim RandomNumber As Short
        Dim ErrorOnThrow As Short
        ' Per-runner instruction, indexed by the base the runner starts on. Indexes 1 and 2 are
        ' applied to Runners below: -1 out, 0 holds, 1 advances one base, and 2 to 6 have
        ' base-specific meanings, worked out in the two Selects after the main one.
        Dim HolderRunners(3) As Short

		' Nonzero marks a fielding error on the play. In the error cases, 2 means a two-base error
		' and 1 means a one-base error.
		ErrorOnThrow = 0
		Dim AddToPB As Boolean
        Dim PassedBall As Boolean = False
        Dim RunnersScoring As Short = 0
		' Captures the count before this pitch changes it, in the form balls-strikes outs. For
		' example, 3 balls, 2 strikes and 2 outs gives "3-2 2", the full-count, two-out test used
		' by several hit cases.
		PitchTotals = CStr(Balls) & "-" & CStr(Strikes) & " " & CStr(Outs)
		' Rolled once per call and read only by the double-play cases 63 and 65 to choose between
		' two versions of the play.
		RandomNumber = CShort(stuff.GenRandomInt(1, 20))
		AddToPB = True
		tString = ""
		gotInjury = False
        InjuryPosition = "yes"

        ' Code 1 is passed through unchanged to WeirdPlay110. Each exact multiple of ten from 10
        ' to 90 is made specific by adding the fielder number. For example, 50 with Defender 6
        ' becomes 56, which the cases below handle as a 6-3 putout.
        If ResultNumber = 1 Then

        Else 'small control measure
            If ResultNumber = 10 Then
                ResultNumber = CShort(10 + Defender)

            ElseIf ResultNumber = 20 Then
                ResultNumber = CShort(20 + Defender)

            ElseIf ResultNumber = 30 Then
                ResultNumber = CShort(30 + Defender)


            ElseIf ResultNumber = 40 Then
                ResultNumber = CShort(40 + Defender)


            ElseIf ResultNumber = 50 Then
                ResultNumber = CShort(50 + Defender)


            ElseIf ResultNumber = 60 Then
                ResultNumber = CShort(60 + Defender)


            ElseIf ResultNumber = 70 Then
                ResultNumber = CShort(70 + Defender)


            ElseIf ResultNumber = 80 Then
                ResultNumber = CShort(80 + Defender)


            ElseIf ResultNumber = 90 Then
                ResultNumber = CShort(90 + Defender)


            End If
        End If

        If ResultNumber Mod 10 = 0 Then
            Defender = Defender
        End If

        ' i walks bases 0 to 3 and x walks Fielding columns. Only columns 1 to 15 of rows 0 to 3
        ' are zeroed here; column 0 and the higher columns used below, such as 24, 43, 50 and 61,
        ' are not touched by this loop.
        Dim i As Short
        Dim x As Short

        For i = 0 To 3
            HolderRunners(i) = 0

            ' BeginRunners keeps a copy of the bases as they stood before this play, because the
            ' steps below overwrite Runners in place.
            BeginRunners(i) = Runners(i)

            PitcherScorers(i) = 0
            Scorers(i) = 0
            ErrorScorers(i) = 0
            For x = 1 To 15
                Fielding(i, x) = 0
            Next
        Next
        ' Count-based conversions apply to all plays except the three bunt plays. On a bunt play a
        ' ball or strike does not change the count (cases 21 and 22), so no walk or strikeout
        ' conversion is wanted.
        Select Case OPlay

            Case "Sacrifice"

            Case "Squeeze Play"

            Case "Safety Squeeze"

            Case Else

                ' A ball at three balls becomes a walk (44), and a strike at two strikes becomes a
                ' strikeout (43). This is done before the main Select, so only the converted case
                ' runs.
                If Balls = 3 And ResultNumber = 21 Then
                    ResultNumber = 44
                End If

                If Strikes = 2 And ResultNumber = 22 Then
                    ResultNumber = 43
                End If

                ' A pickoff code with two outs and two strikes is treated as a plain strikeout
                ' instead of going through case 24's strike-then-pickoff path.
                If Outs = 2 And Strikes = 2 And ResultNumber = 24 Then
                    ResultNumber = 43
                End If

                ' A wild pitch or passed ball that would be ball four is scored as a plain walk.
                If Balls = 3 And (ResultNumber = 41 Or ResultNumber = 42) Then
                    ResultNumber = 44
                End If
                ' With two outs, the lineout double plays 34 and 36 become the single-out lineouts
                ' 84 and 86, which have no double-play branch.
                If Outs = 2 And ResultNumber = 34 Then
                    ResultNumber = 84
                End If

                If Outs = 2 And ResultNumber = 36 Then
                    ResultNumber = 86
                End If

        End Select

        ' Runs after the ResultNumber adjustments, so it sees the final result code for this
        ' pitch.
        AddPitches()

        ' Index 2 stays True unless an error path clears it. It then gates the write of runs to
        ' Fielding column 50 at the end of the method.
        PlayFlags(1) = True
        PlayFlags(2) = True

        ' Each case sets tString, NewBase, HolderRunners and the Fielding credits. Fielding rows
        ' are indexed by Outs: column 0 gets the fielder who records the out and column 1 the
        ' assisting fielder. Most out cases increment Outs before writing, so each out lands in
        ' the row for the new out count.
        Select Case ResultNumber 'Types AND Subtypes OF AL RESULTS

            Case 1
                ' Code 1 is handed to WeirdPlay110 together with the same locals the other cases
                ' fill in, so the common base-advance and scoring code below runs on its results.
                WeirdPlay110(NewBase, HolderRunners, ErrorOnThrow, AddToPB, tString)
            Case 2, 3, 4, 5, 6, 7, 8, 9
                ' Codes 2 to 9 roll a d20 through RollDiceZ, which leaves the roll in d20Z. The
                ' title set first labels the manual dice dialog for this roll.
                My.Forms.frmManualDice.titleBar = "Error?"
                RollDiceZ(False, False, True, False, False, True)
                ' A roll of 1 is a two-base error: the batter goes to second, and the
                ' HolderRunners value 2 scores a runner from second and sends a runner from first
                ' to third. Outs is unchanged, but ShadowOuts still counts an out.
                If d20Z = 1 Then
                    ErrorOnThrow = 2
                    NewBase = 2
                    HolderRunners(1) = 2
                    HolderRunners(2) = 2
                    tString = "e-" & CStr(Defender)
                    Fielding(Outs, 10) = Defender
                    PlayFlags(2) = False
                    ShadowOuts = CShort(ShadowOuts + 1)
                Else
                    ' The error chance grows with the code. For example, code 4 flags an error on
                    ' rolls 2 to 14, and code 9 on rolls 2 to 19. Because the threshold is at
                    ' least 12, every roll that gives the single-and-error branch below also sets
                    ' ErrorOnThrow.
                    If d20Z <= ResultNumber + 10 Then
                        ErrorOnThrow = 1
                    End If
                    ' For fielders 1 to 6, a roll of 5 or less is a single plus an error, with the
                    ' batter on second. Any other flagged roll puts the batter on first on the
                    ' error, and the rest are outs at first. The first baseman makes his out
                    ' unassisted.
                    If Defender <= 6 Then
                        If d20Z <= 5 Then
                            NewBase = 2
                            HolderRunners(1) = 2
                            HolderRunners(2) = 2
                            tString = "SINGLE and e-" & CStr(Defender)
                            Fielding(Outs, 10) = Defender
                            ' Uses column 10 + Defender, the same column a hit to that fielder
                            ' uses (for example 14 for Defender 4, as in case 14).
                            Fielding(Outs, 10 + Defender) = 1
                            PlayFlags(2) = False
                        ElseIf ErrorOnThrow = 1 Then
                            NewBase = 1
                            HolderRunners(1) = 1
                            HolderRunners(2) = 1
                            tString = "e-" & CStr(Defender)
                            Fielding(Outs, 10) = Defender
                            ShadowOuts = CShort(ShadowOuts + 1)
                        Else
                            NewBase = 0
                            HolderRunners(1) = 1
                            HolderRunners(2) = 1
                            If Defender <> 3 Then
                                NewBase = 0
                                Outs = CShort(Outs + 1)
                                ShadowOuts = CShort(ShadowOuts + 1)
                                If Outs > 3 Then Outs = 3
                                tString = CStr(Defender) & "-3 putout"

                                Fielding(Outs, 0) = 3
                                Fielding(Outs, 1) = Defender
                            Else 'defender = 3
                                NewBase = 0
                                Outs = CShort(Outs + 1)
                                ShadowOuts = CShort(ShadowOuts + 1)
                                If Outs > 3 Then Outs = 3
                                tString = CStr(Defender) & "-unassisted putout"
                                Fielding(Outs, 0) = 3
                            End If
                        End If
                    Else


                        ' Fielders 7 to 9 allow a single-and-error on rolls up to 10. Otherwise a
                        ' flagged roll is an error and the rest are flyouts. On a flyout,
                        ' HolderRunners 6 keeps the runners at their bases but names the runner on
                        ' second in SendRunner for a tag-up decision.
                        If d20Z <= 10 Then

                            NewBase = 2
                            HolderRunners(1) = 2
                            HolderRunners(2) = 2
                            tString = "SINGLE and e-" & CStr(Defender)
                            Fielding(Outs, 10) = Defender
                            Fielding(Outs, 10 + Defender) = 1
                            PlayFlags(2) = False

                        ElseIf ErrorOnThrow = 1 Then
                            NewBase = 1
                            HolderRunners(1) = 1
                            HolderRunners(2) = 1
                            tString = "e-" & CStr(Defender)
                            Fielding(Outs, 10) = Defender
                            ShadowOuts = CShort(ShadowOuts + 1)
                        Else
                            NewBase = 0
                            HolderRunners(1) = 6
                            HolderRunners(2) = 6
                            Outs = CShort(Outs + 1)
                            ShadowOuts = CShort(ShadowOuts + 1)
                            If Outs > 3 Then Outs = 3
                            'Defender position fly out
                            tString = "F" & CStr(Defender) & " flyout"

                            Fielding(Outs, 0) = Defender 'flyout
                        End If
                    End If
                End If
                ' The error goes to the team in the field: when the visitor holds Possession, the
                ' count goes to index 2, the index Score uses for the home side, and the other way
                ' round.
                If ErrorOnThrow > 0 Then
                    If Possession = lblScoreBoardV.Text.Trim Then
                        Errors(2) += 1
                    End If
                    If Possession = lblScoreBoardH.Text.Trim Then
                        Errors(1) += 1
                    End If
                End If
            ' Infield single. When the hitter won the matchup, the runners are given code 4 (see
            ' the runner steps below). A bunt play, a hit to the catcher or a lost matchup moves
            ' each runner just one base.
            Case 11, 12, 13, 14, 15, 16

                Fielding(Outs, ResultNumber) = 1

                If Hitter = MatchupWinner And OPlay <> "Sacrifice" And Defender <> 2 Then

                    ' RunnerBonus 5 applies when runners are sent, on a full count with two outs,
                    ' or with any two outs.
                    If OPlay = "Send Runners" Or PitchTotals = "3-2 2" Or Outs = 2 Then RunnerBonus = 5

                    HolderRunners(1) = 4
                    HolderRunners(2) = 4

                    ' This check only takes effect for the squeeze plays, because Sacrifice is
                    ' already excluded above. Those plays fall back to one base per runner with no
                    ' bonus.
                    If OPlay = "Sacrifice" Or OPlay = "Squeeze Play" Or OPlay = "Safety Squeeze" Then

                        RunnerBonus = 0
                        HolderRunners(1) = 1
                        HolderRunners(2) = 1

                    End If

                Else
                    HolderRunners(1) = 1
                    HolderRunners(2) = 1
                End If

                NewBase = 1

                ' A Matchup of "Prk" overrides the choice above: a runner from second scores, and
                ' a runner from first goes to third.
                If Matchup = "Prk" Then
                    HolderRunners(1) = 2
                    HolderRunners(2) = 2

                End If

                ' Thrower is set to the outfielder for the later runner throw only when the hitter
                ' won the matchup. Otherwise Thrower keeps whatever value it already had.
                Select Case ResultNumber
                    Case 11

                        tString = "P"

                        If Hitter = MatchupWinner Then
                            Thrower = 8
                        End If
                    Case 12
                        tString = "C"
                    Case 13

                        tString = "1B"

                        If Hitter = MatchupWinner Then
                            Thrower = 9
                        End If
                    Case 14

                        tString = "2B"

                        If Hitter = MatchupWinner Then
                            Thrower = 9
                        End If
                    Case 15

                        tString = "3B"

                        If Hitter = MatchupWinner Then
                            Thrower = 7
                        End If

                    Case 16

                        tString = "SS"

                        If Hitter = MatchupWinner Then
                            Thrower = 7
                        End If
                End Select
                tString = "SINGLE to " & tString


            ' Outfield single. Unlike the infield single, the two-outs or send-runners check comes
            ' after the "Prk" override, so it wins when both apply and resets the runners to code
            ' 4. "Prk" also turns the batter's base into 5, first base with a stretch decision.
            Case 17, 18, 19 'single to outfield

                Fielding(Outs, ResultNumber) = 1

                If MatchupWinner = Hitter Then

                    HolderRunners(1) = 4
                    HolderRunners(2) = 4
                    Thrower = Defender

                Else
                    HolderRunners(1) = 1
                    HolderRunners(2) = 1
                End If

                NewBase = 1

                If Matchup = "Prk" Then
                    NewBase = 5
                    StretchHitCan = True
                    HolderRunners(1) = 2
                    HolderRunners(2) = 2
                End If


                If OPlay = "Send Runners" Or PitchTotals = "3-2 2" Or Outs = 2 Then
                    RunnerBonus = 5
                    HolderRunners(1) = 4
                    HolderRunners(2) = 4
                End If

                Select Case ResultNumber
                    Case 17
                        tString = "LF"

                    Case 18
                        tString = "CF"

                    Case 19
                        tString = "RF"

                End Select
                tString = "SINGLE to " & tString

            ' A ball. Under the bunt plays the count is left alone. CBS 4 and AddToPB False mark
            ' the at-bat as still going, and NewBase stays 0.
            Case 21 'ball
                If OPlay <> "Sacrifice" And OPlay <> "Squeeze Play" And OPlay <> "Safety Squeeze" Then
                    Balls = CShort(Balls + 1)
                    BallStrikeCall = "ball"
                End If
                CBS = 4
                AddToPB = False
                tString = "Ball " & CStr(Balls) & " "
            ' On a strike with Hit & Run on, the steal still happens through Steal(). OPlay then
            ' becomes "Lead Runner Steal" so later code treats the rest of the at-bat as a
            ' lead-runner steal.
            Case 22 'strike
                If OPlay <> "Sacrifice" And OPlay <> "Squeeze Play" And OPlay <> "Safety Squeeze" Then
                    Strikes = CShort(Strikes + 1)
                    BallStrikeCall = "strike"
                End If
                CBS = 4
                AddToPB = False
                If OPlay = "Hit & Run" Then
                    Steal()
                    OPlay = "Lead Runner Steal"
                Else
                    CBS = 4
                End If
                tString = "Strike " & CStr(Strikes) & " "
            ' Double. A runner from second scores (2), and a runner from first goes to third with
            ' a send decision (5). "Prk" changes the runner from first to 3 (scores). For the
            ' codes 27 to 29 only, it also puts the batter on second with a stretch decision
            ' (NewBase 6).
            Case 23, 25, 27, 28, 29 'double
                Fielding(Outs, ResultNumber) = 1

                HolderRunners(1) = 5
                HolderRunners(2) = 2
                NewBase = 2
                If ResultNumber = 27 Or ResultNumber = 28 Or ResultNumber = 29 Then
                    If Matchup = "Prk" Then
                        NewBase = 6
                        StretchHitCan = True
                    End If
                    If OPlay = "Send Runners" Or PitchTotals = "3-2 2" Or Outs = 2 Then RunnerBonus = 5
                End If

                If Matchup = "Prk" Then
                    HolderRunners(1) = 3
                End If

                Select Case ResultNumber
                    Case 23
                        tString = "RF"
                        Thrower = 9
                    Case 25
                        tString = "LF"
                        Thrower = 7
                    Case 27
                        tString = "LF"
                        Thrower = 7
                    Case 28
                        tString = "CF"
                        Thrower = 8
                    Case 29
                        tString = "RF"
                        Thrower = 9
                End Select
                tString = "DOUBLE to " & tString
            ' Pickoff at second. When the pitcher is the defender, the runner is out 1-6 and
            ' removed from Runners directly. Scoreboard() is called at once, and AdvanceTheBatter
            ' is cleared so the same batter stays up.
            Case 24 'runner picked off

                If Defender = 1 Then

                    HolderRunners(2) = -1
                    Runners(2) = 0
                    Outs = CShort(Outs + 1)
                    ShadowOuts = CShort(ShadowOuts + 1)
                    If Outs > 3 Then Outs = 3
                    CBS = 4
                    ' When the pickoff makes the third out, RunnerThirdOutOfInning is raised and
                    ' CBS becomes 1 instead of 4.
                    If Outs = 3 Then
                        RunnerThirdOutOfInning = True
                        CBS = 1
                    End If

                    Scoreboard()

                    AddToPB = False

                    AdvanceTheBatter = False

                    Fielding(Outs, 0) = 6
                    Fielding(Outs, 1) = 1

                    Fielding(Outs, 24) = 1
                    tString = "Runner picked off, 1-6"
                Else

                    ' For any other defender, the pitch also counts as a strike. On strike three
                    ' the batter is out first, and then, if the inning is still open, the runner
                    ' is picked off 2-4. In that case tString is appended to, so it shows both
                    ' events.
                    Strikes = CShort(Strikes + 1)
                    BallStrikeCall = "strike"

                    If Strikes = 3 Then
                        Outs = CShort(Outs + 1)
                        ShadowOuts = CShort(ShadowOuts + 1)
                        If Outs > 3 Then Outs = 3

                        NewBase = 0
                        AddToPB = True
                        Fielding(Outs, 0) = 2
                        Fielding(Outs, 43) = 1
                        tString = "STRIKEOUT" & vbCrLf
                    End If
                    If Outs < 3 Then

                        Outs = CShort(Outs + 1)
                        ShadowOuts = CShort(ShadowOuts + 1)
                        If Outs > 3 Then Outs = 3
                        If Outs = 3 Then

                            ' RunnerThirdOutOfInning is raised only when the runner, not a
                            ' strikeout, made the third out.
                            If Strikes < 3 Then RunnerThirdOutOfInning = True
                            CBS = 1
                        ElseIf Strikes < 3 Then
                            CBS = 4

                        End If

                        HolderRunners(1) = 0
                        HolderRunners(2) = -1
                        Runners(2) = 0

                        AddToPB = False
                        AdvanceTheBatter = False
                        Fielding(Outs, 0) = 4
                        Fielding(Outs, 1) = 2

                        Fielding(Outs, 24) = 1
                        tString += "Runner picked off, 2-4"
                    Else
                        ' The strikeout ended the inning, so no pickoff is recorded. ResultNumber
                        ' is relabelled as a strikeout for the later steps that branch on it.
                        ResultNumber = 43
                    End If

                End If

            ' Pitcher injury: the batter pops out to the catcher, and Injury is called for the
            ' pitcher after the score is posted.
            Case 32 'injury

                HolderRunners(1) = 0
                HolderRunners(2) = 0
                NewBase = 0
                Outs = CShort(Outs + 1)
                ShadowOuts = CShort(ShadowOuts + 1)
                If Outs > 3 Then Outs = 3
                tString = "Popout to C.  Pitcher is injured."
                InjuryPosition = "yes"
                InjuryPlayer = Pitcher
                gotInjury = True

                Fielding(Outs, 0) = 2

            ' Lineout to the middle infield. If the catch leaves fewer than three outs, the runner
            ' on second is doubled off. ShadowOuts counts that second out only when ShadowRunners
            ' has someone on second.
            Case 34, 36
                Outs = CShort(Outs + 1)
                ShadowOuts = CShort(ShadowOuts + 1)
                If Outs > 3 Then Outs = 3
                HolderRunners(1) = 0
                HolderRunners(2) = 0
                HolderRunners(3) = 0
                NewBase = 0
                PlayFlags(3) = False
                Select Case ResultNumber
                    Case 34
                        Fielding(Outs, 0) = 4
                        If Outs < 3 Then

                            Outs = CShort(Outs + 1)
                            If ShadowRunners(2) <> 0 Then
                                ShadowOuts = CShort(ShadowOuts + 1)
                            End If
                            If Outs > 3 Then Outs = 3
                            tString = "Lineout to 2B, double play"

                            HolderRunners(2) = -1

                            Fielding(Outs, 0) = 6

                            Fielding(Outs, 1) = 4
                        Else
                            tString = "Lineout to 2B"
                        End If

                    Case 36
                        Fielding(Outs, 0) = 6
                        If Outs < 3 Then

                            Outs = CShort(Outs + 1)
                            If ShadowRunners(2) <> 0 Then
                                ShadowOuts = CShort(ShadowOuts + 1)
                            End If
                            If Outs > 3 Then Outs = 3
                            tString = "Lineout to SS, double play"

                            HolderRunners(2) = -1

                            Fielding(Outs, 0) = 4
                            Fielding(Outs, 1) = 6
                        Else
                            tString = "Lineout to SS"

                        End If
                End Select


            ' Triple. Both runners get code 3 and score. "Prk" on 37 to 39 puts the batter on
            ' third with a stretch decision (NewBase 7).
            Case 33, 35, 37, 38, 39
                Fielding(Outs, ResultNumber) = 1
                HolderRunners(1) = 3
                HolderRunners(2) = 3
                NewBase = 3

                If (ResultNumber = 37 Or ResultNumber = 38 Or ResultNumber = 39) Then
                    If Matchup = "Prk" Then
                        NewBase = 7
                        StretchHitCan = True
                    End If
                End If

                Select Case ResultNumber
                    Case 33

                        tString = "RF"
                    Case 35
                        tString = "LF"
                    Case 37
                        tString = "LF"
                    Case 38
                        tString = "CF"
                    Case 39
                        tString = "RF"
                End Select
                tString = "TRIPLE to " & tString

            ' Wild pitch: runners advance one base and a ball is added. If that makes four balls,
            ' the batter also walks. This can still happen here on the bunt plays, which skip the
            ' conversion to 44 above.
            Case 41
                Fielding(Outs, ResultNumber) = 1
                HolderRunners(1) = 1
                HolderRunners(2) = 1
                Balls = CShort(Balls + 1)
                If Balls >= 4 Then
                    Fielding(Outs, 44) = 1
                    NewBase = 1

                    tString = "Walk & Wild Pitch"

                Else
                    CBS = 4
                    AddToPB = False


                    tString = "Wild Pitch"

                End If
            ' Passed ball: runners advance one base and a ball is added, but there is no ball-four
            ' check. The PassedBall flag is passed on to MoveShadowRunners.
            Case 42
                'ball and passed ball
                Fielding(Outs, ResultNumber) = 1

                HolderRunners(1) = 1
                HolderRunners(2) = 1
                Balls = CShort(Balls + 1)
                PassedBall = True
                CBS = 4

                AddToPB = False

                tString = "Passed Ball"

            ' Strikeout. With Hit & Run or Send Runners on, the steal is still attempted after the
            ' out, and OPlay is rewritten the same way as on a hit-and-run strike.
            Case 43  'Strikeout
                If OPlay = "Hit & Run" Or OPlay = "Send Runners" Then
                    HolderRunners(1) = 0
                    HolderRunners(2) = 0
                    NewBase = 0
                    Outs = CShort(Outs + 1)
                    ShadowOuts = CShort(ShadowOuts + 1)
                    If Outs > 3 Then Outs = 3
                    Fielding(Outs, ResultNumber) = 1
                    tString = "STRIKEOUT"
                    Fielding(Outs, 0) = 2
                    'stolen base attempt still occurs
                    Steal()
                    OPlay = "Lead Runner Steal"
                Else
                    HolderRunners(1) = 0
                    HolderRunners(2) = 0
                    NewBase = 0
                    Outs = CShort(Outs + 1)
                    ShadowOuts = CShort(ShadowOuts + 1)
                    If Outs > 3 Then Outs = 3
                    Fielding(Outs, ResultNumber) = 1
                    tString = "STRIKEOUT"
                    Fielding(Outs, 0) = 2
                End If

            Case 44 'walk
                Fielding(Outs, ResultNumber) = 1
                HolderRunners(1) = 1
                HolderRunners(2) = 1
                NewBase = 1
                tString = "WALK"
                ' Column 30 marks that the walk was ordered by the defence.
                If DPlay = "Intentional Walk" Then
                    Fielding(Outs, 30) = 1
                End If

            ' Hit by pitch: the batter and the runners move up one base. If pitchers were already
            ' warned, the pitcher is ejected, and that goes through Injury with "ejected" as the
            ' position text.
            Case 45 'hit by pitch
                Fielding(Outs, ResultNumber) = 1
                HolderRunners(1) = 1
                HolderRunners(2) = 1
                NewBase = 1
                tString = "Hit by Pitch"
                If PitchersWarned Then
                    tString = tString & vbCrLf & stuff.ExtractLastName(Pitcher) & " has been ejected"
                    InjuryPosition = "ejected"
                    InjuryPlayer = Pitcher
                    gotInjury = True
                End If

            ' Balk: each runner moves up one base while the batter stays at the plate (NewBase 0,
            ' CBS 4).
            Case 46 'balk
                Fielding(Outs, ResultNumber) = 1
                HolderRunners(1) = 1
                HolderRunners(2) = 1
                NewBase = 0
                AddToPB = False
                CBS = 4
                tString = "Balk"

            ' Home run: runner codes 3 and 2 both mean "scores" for their base, and NewBase 4
            ' scores the batter.
            Case 47, 48, 49
                Fielding(Outs, ResultNumber) = 1
                HolderRunners(1) = 3
                HolderRunners(2) = 2
                NewBase = 4

                Select Case ResultNumber
                    Case 47
                        tString = "LF"
                    Case 48
                        tString = "CF"
                    Case 49
                        tString = "RF"
                End Select
                tString = "Homerun to " & tString
            ' Groundout to an infielder. The batter is out at first, and each runner moves up one
            ' base.
            Case 51, 52, 53, 54, 55, 56
                HolderRunners(1) = 1
                HolderRunners(2) = 1
                NewBase = 0
                Outs = CShort(Outs + 1)
                ShadowOuts = CShort(ShadowOuts + 1)
                If Outs > 3 Then Outs = 3

                Select Case ResultNumber
                    Case 51

                        tString = "1-3 putout"
                        Fielding(Outs, 0) = 3
                        Fielding(Outs, 1) = 1

                    Case 52

                        tString = "2-3 putout"

                        Fielding(Outs, 0) = 3
                        Fielding(Outs, 1) = 2

                    Case 53

                        ' On a sacrifice, the first baseman's throw is recorded as going to the
                        ' second baseman covering first (3-4), not to the pitcher (3-1).
                        If OPlay = "Sacrifice" Then

                            tString = "3-4 putout"

                            Fielding(Outs, 0) = 4
                            Fielding(Outs, 1) = 3
                        Else
                            tString = "3-1 putout"

                            Fielding(Outs, 0) = 1
                            Fielding(Outs, 1) = 3
                        End If

                    Case 54

                        tString = "4-3 putout"
                        Fielding(Outs, 0) = 3
                        Fielding(Outs, 1) = 4

                    Case 55

                        tString = "5-3 putout"

                        Fielding(Outs, 0) = 3
                        Fielding(Outs, 1) = 5

                    Case 56

                        tString = "6-3 putout"

                        Fielding(Outs, 0) = 3
                        Fielding(Outs, 1) = 6
                End Select

            ' Outfield catch: runners hold with a tag-up decision (code 6). RunnerBonus falls with
            ' the field: -2 for left, -1 for center, and unchanged for right.
            Case 57, 58, 59
                'outfielder catch
                HolderRunners(1) = 6
                HolderRunners(2) = 6
                NewBase = 0

                Thrower = Defender
                Outs = CShort(Outs + 1)
                ShadowOuts = CShort(ShadowOuts + 1)
                If Outs > 3 Then Outs = 3

                Select Case ResultNumber
                    Case 57
                        tString = "F7 putout"
                        Fielding(Outs, 0) = 7
                        RunnerBonus = -2
                    Case 58
                        tString = "F8 putout"
                        Fielding(Outs, 0) = 8
                        RunnerBonus = -1
                    Case 59
                        tString = "F9 putout"
                        Fielding(Outs, 0) = 9
                End Select

            ' Ground-ball double play. The runner on second advances and the runner on first is
            ' forced out. The second out is written to row Outs + 1 before Outs is raised again,
            ' which keeps it at most 3 because this branch needs Outs below 3.
            Case 61, 63, 64, 65, 66
                NewBase = 0
                HolderRunners(2) = 1
                Outs = CShort(Outs + 1)
                ShadowOuts = CShort(ShadowOuts + 1)
                If Outs > 3 Then Outs = 3

                If Outs < 3 Then 'perform a double play
                    Runners(1) = 0
                    HolderRunners(1) = -1


                    Select Case ResultNumber
                        Case 61
                            ' On the pitcher's play, the force goes to the shortstop against a
                            ' left-handed batter and to the second baseman otherwise.
                            If Batting = "L" Then

                                tString = "1-6-3 double play"

                                Fielding(Outs, 0) = 6
                                Fielding(Outs, 1) = 1

                                Fielding(Outs + 1, 0) = 3
                                Fielding(Outs + 1, 1) = 6
                                Fielding(Outs + 1, 61) = 1

                            Else

                                tString = "1-4-3 double play"

                                Fielding(Outs, 0) = 4

                                Fielding(Outs, 1) = 1


                                Fielding(Outs + 1, 0) = 3
                                Fielding(Outs + 1, 1) = 4
                                Fielding(Outs + 1, 61) = 1


                            End If

                        Case 63

                            ' A RandomNumber of 18 or lower gives the 3-6-3 version; a higher roll
                            ' has the pitcher cover first.
                            If RandomNumber <= 18 Then

                                tString = "3-6-3 double play"

                                Fielding(Outs, 0) = 6
                                Fielding(Outs, 1) = 3

                                Fielding(Outs + 1, 0) = 3
                                Fielding(Outs + 1, 1) = 6
                                Fielding(Outs + 1, 61) = 1
                            Else

                                tString = "3-6-1 double play"

                                Fielding(Outs, 0) = 6
                                Fielding(Outs, 1) = 3

                                Fielding(Outs + 1, 0) = 1
                                Fielding(Outs + 1, 1) = 6
                                Fielding(Outs + 1, 61) = 1

                            End If
                        Case 64

                            tString = "4-6-3 double play"

                            Fielding(Outs, 0) = 6
                            Fielding(Outs, 1) = 4

                            Fielding(Outs + 1, 0) = 3
                            Fielding(Outs + 1, 1) = 6
                            Fielding(Outs + 1, 61) = 1
                        Case 65

                            ' On a sacrifice with a RandomNumber of 5 or lower, the third baseman
                            ' catches the ball and doubles the runner at first. The runner on
                            ' second then holds instead of advancing.
                            If OPlay = "Sacrifice" And RandomNumber <= 5 Then

                                HolderRunners(2) = 0

                                tString = "L-5 5-3 double play"

                                Fielding(Outs, 0) = 5
                                Fielding(Outs + 1, 0) = 3
                                Fielding(Outs + 1, 1) = 5
                                Fielding(Outs + 1, 61) = 1

                            Else


                                tString = "5-4-3 double play"

                                Fielding(Outs, 0) = 4
                                Fielding(Outs, 1) = 5


                                Fielding(Outs + 1, 0) = 3
                                Fielding(Outs + 1, 1) = 4
                                Fielding(Outs + 1, 61) = 1

                            End If

                        Case 66


                            tString = "6-4-3 double play"

                            Fielding(Outs, 0) = 4
                            Fielding(Outs, 1) = 6

                            Fielding(Outs + 1, 0) = 3
                            Fielding(Outs + 1, 1) = 4
                            Fielding(Outs + 1, 61) = 1


                    End Select

                    ' Second out of the double play. ShadowOuts counts it only when ShadowRunners
                    ' has someone on first.
                    Outs = CShort(Outs + 1)
                    If ShadowRunners(1) <> 0 Then
                        ShadowOuts = CShort(ShadowOuts + 1)
                    End If
                    If Outs > 3 Then Outs = 3
                Else

                    ' The first out ended the inning, so only one out is recorded. For 64 and 66,
                    ' the force is made at second instead of first.
                    Select Case ResultNumber 'one out
                        Case 61

                            tString = "1-3 putout"

                            Fielding(Outs, 0) = 3
                            Fielding(Outs, 1) = 1

                        Case 63

                            tString = "3-1 putout"

                            Fielding(Outs, 0) = 1
                            Fielding(Outs, 1) = 3

                        Case 64

                            HolderRunners(1) = -1

                            tString = "4-6 putout"

                            Fielding(Outs, 0) = 6
                            Fielding(Outs, 1) = 4

                        Case 65

                            tString = "5-3 putout"

                            Fielding(Outs, 0) = 3
                            Fielding(Outs, 1) = 5

                        Case 66

                            HolderRunners(1) = -1

                            tString = "6-4 putout"

                            Fielding(Outs, 0) = 4
                            Fielding(Outs, 1) = 6

                    End Select
                End If
            ' Catcher's throw to third: the runner from second is out, the runner from first takes
            ' second, and the batter reaches first.
            Case 62
                NewBase = 1
                Outs = CShort(Outs + 1)
                ShadowOuts = CShort(ShadowOuts + 1)
                If Outs > 3 Then Outs = 3
                HolderRunners(1) = 1
                HolderRunners(2) = -1
                Runners(2) = 0

                tString = "2-5 putout"

                Fielding(Outs, 0) = 5
                Fielding(Outs, 1) = 2

            ' Fly ball with the runner on second doubled off. With two outs already, only the
            ' catch is recorded.
            Case 67, 68, 69
                'fielder's choice
                NewBase = 0
                Outs = CShort(Outs + 1)
                ShadowOuts = CShort(ShadowOuts + 1)
                If Outs > 3 Then Outs = 3
                HolderRunners(1) = 0
                HolderRunners(2) = 0
                If Outs < 3 Then
                    HolderRunners(2) = -1
                    Runners(2) = 0

                    Select Case ResultNumber
                        Case 67

                            tString = "F7, 7-4 double play"
                            Fielding(Outs, 0) = 7

                            Fielding(Outs + 1, 0) = 4
                            Fielding(Outs + 1, 1) = 7


                        Case 68

                            tString = "F8, 8-6 double play"

                            Fielding(Outs, 0) = 8

                            Fielding(Outs + 1, 0) = 6
                            Fielding(Outs + 1, 1) = 8


                        Case 69

                            tString = "F9, 9-6 double play"

                            Fielding(Outs, 0) = 9

                            Fielding(Outs + 1, 0) = 6
                            Fielding(Outs + 1, 1) = 9
                    End Select

                    Outs = CShort(Outs + 1)

                    If ShadowRunners(2) <> 0 Then
                        ShadowOuts = CShort(ShadowOuts + 1)
                    End If
                    If Outs > 3 Then Outs = 3
                Else
                    Select Case ResultNumber
                        Case 67

                            tString = "F7 putout"
                            Fielding(Outs, 0) = 7

                        Case 68

                            tString = "F8 putout"

                            Fielding(Outs, 0) = 8


                        Case 69

                            tString = "F9 putout"

                            Fielding(Outs, 0) = 9
                    End Select
                End If

            ' Force out at second. The batter reaches first and the runner on second advances. If
            ' the force makes the third out, the description and credits change to an out at
            ' first.
            Case 71, 73, 74, 75, 76
                HolderRunners(1) = -1
                HolderRunners(2) = 1

                NewBase = 1


                Outs = CShort(Outs + 1)
                ShadowOuts = CShort(ShadowOuts + 1)
                If Outs > 3 Then Outs = 3
                If Outs < 3 Then
                    Runners(1) = 0

                    Select Case ResultNumber
                        Case 71

                            tString = "1-6 force out"

                            Fielding(Outs, 0) = 6
                            Fielding(Outs, 1) = 1

                        Case 73

                            tString = "3-6 force out"

                            Fielding(Outs, 0) = 6
                            Fielding(Outs, 1) = 3

                        Case 74

                            tString = "4-6 force out"

                            Fielding(Outs, 0) = 6
                            Fielding(Outs, 1) = 4

                        Case 75

                            tString = "5-4 force out"

                            Fielding(Outs, 0) = 4
                            Fielding(Outs, 1) = 5

                        Case 76

                            tString = "6-4 force out"

                            Fielding(Outs, 0) = 4
                            Fielding(Outs, 1) = 6
                    End Select

                Else
                    Select Case ResultNumber
                        Case 71

                            tString = "1-3 force out"

                            Fielding(Outs, 0) = 3
                            Fielding(Outs, 1) = 1

                        Case 73

                            tString = "3-1 force out"

                            Fielding(Outs, 0) = 1
                            Fielding(Outs, 1) = 3

                        Case 74

                            HolderRunners(1) = -1

                            tString = "4-6 force out"

                            Fielding(Outs, 0) = 6
                            Fielding(Outs, 1) = 4

                        Case 75

                            tString = "5-3 force out"

                            Fielding(Outs, 0) = 3
                            Fielding(Outs, 1) = 5

                        Case 76

                            HolderRunners(1) = -1

                            tString = "6-4 force out"

                            Fielding(Outs, 0) = 4
                            Fielding(Outs, 1) = 6

                    End Select
                End If

            ' Catcher fields the ball. With fewer than three outs, the runner from first is forced
            ' at second and the batter is safe. On the third out, the batter is thrown out at
            ' first and is not placed.
            Case 72
                HolderRunners(1) = 0
                HolderRunners(2) = 1
                Outs = CShort(Outs + 1)
                ShadowOuts = CShort(ShadowOuts + 1)
                If Outs > 3 Then Outs = 3
                If Outs < 3 Then
                    NewBase = 1
                    Runners(1) = 0
                    HolderRunners(1) = -1
                    tString = "2-6 putout"

                    Fielding(Outs, 0) = 6
                    Fielding(Outs, 1) = 2

                Else
                    NewBase = 0
                    tString = "2-3 putout"

                    Fielding(Outs, 0) = 3
                    Fielding(Outs, 1) = 2

                End If

            ' Outfield putout: the runner on second moves up one base, and the runner on first
            ' holds with a tag-up decision.
            Case 77, 78, 79
                HolderRunners(2) = 1
                HolderRunners(1) = 6
                NewBase = 0

                Thrower = Defender
                Outs = CShort(Outs + 1)
                ShadowOuts = CShort(ShadowOuts + 1)
                If Outs > 3 Then Outs = 3

                Select Case ResultNumber

                    Case 77

                        tString = "F7 putout"
                        Fielding(Outs, 0) = 7

                    Case 78

                        tString = "F8 putout"
                        Fielding(Outs, 0) = 8

                    Case 79

                        tString = "F9 putout"
                        Fielding(Outs, 0) = 9
                End Select

            ' Batter injury: the batter pops out to the catcher, and InjuryPlayer is the hitter
            ' rather than the pitcher.
            Case 82

                HolderRunners(1) = 0
                HolderRunners(2) = 0
                NewBase = 0

                Outs = CShort(Outs + 1)
                ShadowOuts = CShort(ShadowOuts + 1)
                If Outs > 3 Then Outs = 3
                tString = "Popout to C.  Batter is injured."
                InjuryPosition = "yes"
                'this is the only type of injury where the batter substitutes in the lineup
                InjuryPlayer = Hitter
                gotInjury = True


                Fielding(Outs, 0) = 2


            ' Line drive out. Codes 84 and 86 also come from the two-out conversion of 34 and 36.
            Case 81, 83, 84, 85, 86
                HolderRunners(1) = 0
                HolderRunners(2) = 0
                NewBase = 0
                Outs = CShort(Outs + 1)
                ShadowOuts = CShort(ShadowOuts + 1)
                If Outs > 3 Then Outs = 3


                Select Case ResultNumber

                    Case 81

                        tString = "Lineout to P"

                        Fielding(Outs, 0) = 1

                    Case 83

                        tString = "Lineout to 1B"

                        Fielding(Outs, 0) = 3

                    Case 84

                        tString = "Lineout to 2B" '84


                        Fielding(Outs, 0) = 4

                    Case 85

                        tString = "Lineout to 3B"

                        Fielding(Outs, 0) = 5


                    Case 86

                        tString = "Lineout to SS" '86



                        Fielding(Outs, 0) = 6

                End Select

                ' With Send Runners on, the runner from second is doubled off if outs remain.
                ' Then, if outs still remain, the runner from first is caught for a triple play.
                ' Each extra out has its own Fielding row and adds to tString.
                If OPlay = "Send Runners" Then


                    If Outs < 3 Then
                        Outs = CShort(Outs + 1)
                        ShadowOuts = CShort(ShadowOuts + 1)
                        If Outs > 3 Then Outs = 3
                        Runners(2) = 0
                        HolderRunners(2) = -1
                        tString += vbCrLf & " Runner is doubled off second "

                        Select Case ResultNumber
                            Case 81

                                tString += "1-4 Force"
                                Fielding(Outs, 0) = 4
                                Fielding(Outs, 1) = 1

                            Case 83

                                tString += "3-6 Force"

                                Fielding(Outs, 0) = 6
                                Fielding(Outs, 1) = 3

                            Case 84

                                tString += "4-6 Force"

                                Fielding(Outs, 0) = 6
                                Fielding(Outs, 1) = 4

                            Case 85

                                tString += "5-4 Force"

                                Fielding(Outs, 0) = 4
                                Fielding(Outs, 1) = 5

                            Case 86

                                tString += "6-4 Force"

                                Fielding(Outs, 0) = 4
                                Fielding(Outs, 1) = 6

                        End Select

                        If Outs < 3 Then
                            Outs = CShort(Outs + 1)
                            ShadowOuts = CShort(ShadowOuts + 1)
                            If Outs > 3 Then Outs = 3
                            Runners(1) = 0
                            HolderRunners(1) = -1
                            tString += vbCrLf & " Runner is caught off first.  Triple play! "

                            Select Case ResultNumber
                                Case 81

                                    tString += "1-4 Force"
                                    Fielding(Outs, 0) = 3
                                    Fielding(Outs, 1) = 4

                                Case 83

                                    tString += "3-6 Force"

                                    Fielding(Outs, 0) = 3
                                    Fielding(Outs, 1) = 6

                                Case 84

                                    tString += "4-6 Force"

                                    Fielding(Outs, 0) = 3
                                    Fielding(Outs, 1) = 6

                                Case 85

                                    tString += "5-4 Force"

                                    Fielding(Outs, 0) = 3
                                    Fielding(Outs, 1) = 4

                                Case 86

                                    tString += "6-4 Force"

                                    Fielding(Outs, 0) = 3
                                    Fielding(Outs, 1) = 4

                            End Select

                        End If
                    End If

                End If

            ' Fly ball out. Runners hold.
            Case 87, 88, 89
                HolderRunners(1) = 0
                HolderRunners(2) = 0
                NewBase = 0
                Outs = CShort(Outs + 1)
                ShadowOuts = CShort(ShadowOuts + 1)
                If Outs > 3 Then Outs = 3
                Select Case ResultNumber
                    Case 87
                        tString = "F7 flyout"
                        Fielding(Outs, 0) = 7
                    Case 88
                        tString = "F8 flyout"
                        Fielding(Outs, 0) = 8
                    Case 89
                        tString = "F9 flyout"
                        Fielding(Outs, 0) = 9
                End Select

            ' Popout to an infielder or the catcher. Runners hold.
            Case 91, 92, 93, 94, 95, 96

                HolderRunners(1) = 0
                HolderRunners(2) = 0
                NewBase = 0
                Outs = CShort(Outs + 1)
                ShadowOuts = CShort(ShadowOuts + 1)
                If Outs > 3 Then Outs = 3
                Select Case ResultNumber
                    Case 91

                        tString = "F1 popout"

                        Fielding(Outs, 0) = 1


                    Case 92

                        tString = "F2 popout"

                        Fielding(Outs, 0) = 2


                    Case 93

                        tString = "F3 popout"

                        Fielding(Outs, 0) = 3


                    Case 94

                        tString = "F4 popout"

                        Fielding(Outs, 0) = 4


                    Case 95

                        tString = "F5 popout"

                        Fielding(Outs, 0) = 5


                    Case 96

                        tString = "F6 popout"

                        Fielding(Outs, 0) = 6

                End Select

            ' Fly ball out, the same as 87 to 89.
            Case 97, 98, 99

                HolderRunners(1) = 0
                HolderRunners(2) = 0
                NewBase = 0
                Outs = CShort(Outs + 1)
                ShadowOuts = CShort(ShadowOuts + 1)
                If Outs > 3 Then Outs = 3
                Select Case ResultNumber
                    Case 97
                        tString = "F7 flyout"
                        Fielding(Outs, 0) = 7
                    Case 98
                        tString = "F8 flyout"
                        Fielding(Outs, 0) = 8
                    Case 99
                        tString = "F9 flyout"
                        Fielding(Outs, 0) = 9
                End Select


            ' The charging fielder forces the runner from second at third. The runner's error and
            ' pitcher marks are cleared with him. The runner from first takes second and the
            ' batter reaches first.
            Case 103, 105
                HolderRunners(2) = -1
                HolderRunners(1) = 1
                Runners(2) = 0
                ErrorRunners(2) = 0
                PitcherRunners(2) = 0
                NewBase = 1
                Outs = CShort(Outs + 1)
                ShadowOuts = CShort(ShadowOuts + 1)
                If Outs > 3 Then Outs = 3
                Select Case ResultNumber
                    Case 103
                        tString = "3-5 force out" & vbCrLf &
                            " Charging 1B cuts down lead runner at third"

                        Fielding(Outs, 0) = 5
                        Fielding(Outs, 1) = 3
                    Case 105
                        tString = "5-6 force out" & vbCrLf &
                            " Charging 3B cuts down lead runner at third"

                        Fielding(Outs, 0) = 6
                        Fielding(Outs, 1) = 5
                End Select
        End Select

        ' ErrorInInning stays set for the rest of the inning. From here on it decides whether
        ' runners are marked in ErrorRunners.
        If ErrorOnThrow > 0 Then ErrorInInning = True

        If (HolderRunners(2) Or (HolderRunners(1) = 1)) <> 0 Then HolderRunners(3) = 1
        If (HolderRunners(2) Or (HolderRunners(1) = 2)) <> 0 Then HolderRunners(3) = 2
        If (HolderRunners(2) Or (HolderRunners(1) = 3)) <> 0 Then HolderRunners(3) = 3
        If (HolderRunners(2) Or (HolderRunners(1) = 4)) <> 0 Then HolderRunners(3) = 1 'throw from outfield
        If (HolderRunners(2) Or (HolderRunners(1) = 5)) <> 0 Then HolderRunners(3) = 2

        ' Shadow runners are moved from the same HolderRunners, NewBase and error flags before the
        ' real bases are changed below.
        MoveShadowRunners("12", ErrorOnThrow, PassedBall, False, NewBase, HolderRunners, tString)
        ' And binds tighter than Or, so this fires with two outs after an error this inning, or
        ' whenever ShadowOuts has reached 3. Every runner on base is then given the same mark as a
        ' runner who reached on an error.
        If (Outs = 2 And ErrorInInning = True Or ShadowOuts >= 3) Then
            If Runners(1) <> 0 Then ErrorRunners(1) = 1
            If Runners(2) <> 0 Then ErrorRunners(2) = 1
            If Runners(3) <> 0 Then ErrorRunners(3) = 1
        End If

        ' Runners and the batter are placed only while the inning is open. The runner on second is
        ' handled before the runner on first, so second base is cleared before the runner from
        ' first moves into it.
        If Outs < 3 Then
            ' Each runner's name, pitcher mark and error mark move together. A runner who scores
            ' is copied into the Scorers arrays at his base index and added to RunnersScoring.
            Select Case HolderRunners(2)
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

                    PBPScoring += vbCrLf & stuff.ExtractLastName(Runners(2)) & " scores!"

                    RunnersScoring += 1

                    Scorers(2) = Runners(2)
                    Runners(2) = 0
                    ErrorScorers(2) = ErrorRunners(2)
                    ErrorRunners(2) = 0
                    PitcherScorers(2) = PitcherRunners(2)
                    PitcherRunners(2) = 0


                Case 3
                    PBPRunner2Sit = "Safe"

                    PBPScoring += vbCrLf & stuff.ExtractLastName(Runners(2)) & " scores!"

                    RunnersScoring += 1
                    Scorers(2) = Runners(2)
                    Runners(2) = 0
                    ErrorScorers(2) = ErrorRunners(2)
                    ErrorRunners(2) = 0
                    PitcherScorers(2) = PitcherRunners(2)
                    PitcherRunners(2) = 0


                ' Code 4 puts the runner from second on third and names him in SendRunner, with
                ' CBS 5, for a try to go further.
                Case 4

                    Runners(3) = Runners(2)
                    Runners(2) = 0
                    PitcherRunners(3) = PitcherRunners(2)
                    PitcherRunners(2) = 0
                    ErrorRunners(3) = ErrorRunners(2)
                    ErrorRunners(2) = 0
                    SendRunner = Runners(3)
                    CBS = 5
                Case 5
                    PBPRunner2Sit = "Safe"

                    PBPScoring += vbCrLf & stuff.ExtractLastName(Runners(2)) & " scores!"

                    RunnersScoring += 1

                    Scorers(2) = Runners(2)
                    Runners(2) = 0
                    ErrorScorers(2) = ErrorRunners(2)
                    ErrorRunners(2) = 0
                    PitcherScorers(2) = PitcherRunners(2)
                    PitcherRunners(2) = 0


                ' Code 6 leaves the runner on second but names him for a tag-up decision.
                Case 6

                    SendRunner = Runners(2)
                    CBS = 5

            End Select

            ' For the runner on first, codes 1 and 4 both mean second base and 2 and 5 mean third,
            ' and 3 scores. Code 5 also names him for a send decision, and code 6 leaves him in
            ' place.
            Select Case HolderRunners(1)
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

                    PBPScoring += vbCrLf & stuff.ExtractLastName(Runners(1)) & " scores!"

                    RunnersScoring += 1

                    Scorers(1) = Runners(1)
                    Runners(1) = 0
                    PitcherScorers(1) = PitcherRunners(1)
                    PitcherRunners(1) = 0
                    ErrorScorers(1) = ErrorRunners(1)
                    ErrorRunners(1) = 0
                Case 4
                    Runners(2) = Runners(1)
                    Runners(1) = 0
                    PitcherRunners(2) = PitcherRunners(1)
                    PitcherRunners(1) = 0
                    ErrorRunners(2) = ErrorRunners(1)
                    ErrorRunners(1) = 0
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


            End Select

            ' The batter is placed last, so first base is already clear. He carries an error mark
            ' if the play had an error, or if there are two outs after an error this inning.
            Select Case NewBase
                Case 1
                    Runners(1) = Hitter
                    If ErrorOnThrow > 0 Or (Outs = 2 And ErrorInInning = True) Then
                        ErrorRunners(1) = 1
                    End If
                    PitcherRunners(1) = Pitcher
                Case 2
                    Runners(2) = Hitter
                    If ErrorOnThrow > 0 Or (Outs = 2 And ErrorInInning = True) Then
                        ErrorRunners(2) = 1
                    End If
                    PitcherRunners(2) = Pitcher
                Case 3
                    Runners(3) = Hitter
                    If ErrorOnThrow > 0 Or (Outs = 2 And ErrorInInning = True) Then
                        ErrorRunners(3) = 1
                    End If
                    PitcherRunners(3) = Pitcher
                Case 4
                    RunnersScoring += 1
                    Scorers(0) = Hitter
                    MarkShadowScorer(Hitter)
                    If ErrorOnThrow > 0 Or (Outs = 2 And ErrorInInning = True) Then
                        ErrorScorers(0) = 1
                    End If
                    PitcherScorers(0) = Pitcher
                ' Codes 5 to 7 place the batter like 1 to 3 but set CBS to 5, so the batter can
                ' still try to take another base.
                Case 5
                    Runners(1) = Hitter
                    If ErrorOnThrow > 0 Or (Outs = 2 And ErrorInInning = True) Then ErrorRunners(1) = 1
                    PitcherRunners(1) = Pitcher
                    CBS = 5
                Case 6
                    Runners(2) = Hitter
                    If ErrorOnThrow > 0 Or (Outs = 2 And ErrorInInning = True) Then ErrorRunners(2) = 1
                    PitcherRunners(2) = Pitcher
                    CBS = 5
                Case 7
                    Runners(3) = Hitter
                    If ErrorOnThrow > 0 Or (Outs = 2 And ErrorInInning = True) Then ErrorRunners(3) = 1
                    PitcherRunners(3) = Pitcher
                    CBS = 5
            End Select
        End If


        ' A nonzero ThrownOutOnStretch is the fielder number credited with the assist when a
        ' stretching runner is caught. The band ResultNumber falls in decides which base he is out
        ' at. For example, code 18 gives an out at second, tagged by the shortstop (6) after a
        ' throw from right field or by the second baseman (4) otherwise.
        If ThrownOutOnStretch <> 0 Then

            Outs = CShort(Outs + 1)
            ShadowOuts = CShort(ShadowOuts + 1)
            If Outs > 3 Then Outs = 3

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

            ' The catching fielder chosen above is read back from the Fielding table to build the
            ' text, such as "9-6".
            Fielding(Outs, 1) = ThrownOutOnStretch
            tString = tString & "Batter thrown out attempting to stretch hit, " &
                CStr(ThrownOutOnStretch) & "-" & CStr(Fielding(Outs, 0))


        End If

        ' Another form of the precedence: the label is updated in auto-play or scheduled runs only
        ' when UseAutoPlayGraphics is 1, and always in other program types.
        If (UseAutoPlayGraphics = 1) And (ProgramType = "AutoPlay" Or ProgramType = "RunSched") Or (ProgramType <> "AutoPlay" And ProgramType <> "RunSched") Then
            lblScoring.Text = tString
        End If

        ' Runs go to row 1 of Score when the visitor, going by the scoreboard label, holds
        ' Possession, and to row 2 otherwise, in the current Inning column.
        If Possession.Trim = lblScoreBoardV.Text.Trim Then
            Score(1, Inning) = CShort(Score(1, Inning) + RunnersScoring)
        Else
            Score(2, Inning) = CShort(Score(2, Inning) + RunnersScoring)
        End If


        ' Column 50 stores the runs scored on the play only if no throwing error occurred and no
        ' error path cleared PlayFlags(2).
        If (ErrorOnThrow = 0 And PlayFlags(2) = True) Then Fielding(Outs, 50) = RunnersScoring
        ' Injury runs last, after the bases and score for this play are final.
        If gotInjury = True Then Call Injury(InjuryPlayer, InjuryPosition)

    End Sub
End Class
