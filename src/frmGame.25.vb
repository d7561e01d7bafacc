' Resolves one pitch or batted-ball outcome on the game form. FindResult100 takes the current
' ResultNumber, a two-digit result code whose multiples of ten are completed by the Defender
' position, and turns it into changes to the count, outs, runners, fielding credits, errors and
' the inning score. Each Select branch fills a small set of locals: TOS for where the batter ends
' up, Coll for runner-advancement codes, Error1, PB and a play description. The shared tail then
' passes these to MoveShadowRunners, moves the real runner on first, places the batter, applies
' any stretch-hit out, writes the play text and adds runs to Score. Form-level state such as Outs,
' Runners, Fielding and CBS is read and written throughout, and an injury or ejection is handled
' last through Injury.
Partial Public Class frmGame
    Inherits System.Windows.Forms.Form

    Public Sub FindResult100()
        ' TOS records where the batter ends up, as read by the placement Select near the end: 0
        ' leaves the batter off the bases, 1 to 3 mean first through third, 4 scores, and 5 to 7
        ' are first through third with CBS also set to 5.
        Dim InjuredPlayer, TOS As Short
        Dim DP(3) As Boolean
        Dim AOK As Boolean
        Dim TheCount As String
        Dim DiceRoll, x As Short
        Dim Nothing1 As String
        Dim t As Short
        ' Coll(1) to Coll(3) hold advancement codes for the runners on first, second and third.
        ' Only Coll(1) is acted on directly below: -1 out, 0 holds, 1 to second, 2 to third, 3
        ' scores, 4 and 5 to second or third as SendRunner, 6 SendRunner left on first. All three
        ' codes go to MoveShadowRunners.
        Dim Coll(3) As Short
        ' Error1 is 0 for no error; the error-roll branch sets 1 for an ordinary error and 2 when
        ' the roll is 1. The batter placement flags ErrorRunners according to these values.
        Dim Error1 As Short = 0
        Dim BatterOK As Boolean
        ' PB is set only by the passed-ball result and is forwarded to MoveShadowRunners.
        Dim PB As Boolean = False
        Dim BatterPlusDescription As String
        ' BallScored counts runs scored on this play by the runner from first and by the batter;
        ' it is added to Score for the batting side at the end.
        Dim BallScored As Short = 0
        ' TheCallRun builds the count text as balls, dash, strikes, then outs twice, so 3 balls, 2
        ' strikes and 2 outs give "3-2 2 2".
        Dim TheCallRun(6) As String
        TheCallRun(0) = Balls.ToString
        TheCallRun(1) = "-"
        TheCallRun(2) = Strikes.ToString
        TheCallRun(3) = " "
        TheCallRun(4) = Outs.ToString
        TheCallRun(5) = " "
        TheCallRun(6) = Outs.ToString

        TheCount = String.Concat(TheCallRun)
        ' DiceRoll is drawn before the outcome is applied and is consulted only to choose between
        ' double-play variants for results 63 and 65.
        DiceRoll = stuff.GenRandomInt(1, 20)
        ' BatterOK starts True and is cleared by outcomes in which the batter stays at the plate,
        ' such as a ball, strike, wild pitch, passed ball, balk or pickoff.
        BatterOK = True
        BatterPlusDescription = ""

        ' AOK and Nothing1 together request the Injury call at the very end: AOK marks that one is
        ' needed, and Nothing1 carries "yes" or, for an ejection, "ejected".
        AOK = False
        Nothing1 = "yes"

        ' A bare multiple of ten from 10 to 90 is completed with the fielder position in Defender,
        ' so ResultNumber 20 with Defender 4 becomes 24; any other value passes through unchanged.
        If (ResultNumber = 10) Then

            ResultNumber = 10 + Defender

        ElseIf (ResultNumber = 20) Then

            ResultNumber = 20 + Defender

        ElseIf (ResultNumber = 30) Then

            ResultNumber = 30 + Defender

        ElseIf (ResultNumber = 40) Then

            ResultNumber = 40 + Defender

        ElseIf (ResultNumber = 50) Then

            ResultNumber = 50 + Defender

        ElseIf (ResultNumber = 60) Then

            ResultNumber = 60 + Defender

        ElseIf (ResultNumber = 70) Then

            ResultNumber = 70 + Defender

        ElseIf (ResultNumber = 80) Then

            ResultNumber = 80 + Defender

        ElseIf (ResultNumber = 90) Then

            ResultNumber = 90 + Defender

        End If

        If (ResultNumber Mod 10 = 0) Then

            Defender = Defender

        End If

        ' Outside the bunt plays (Sacrifice, Squeeze Play, Safety Squeeze), results that do not
        ' fit the count or outs are rewritten. A ball, wild pitch or passed ball on three balls
        ' becomes a walk (44), and a strike on two strikes becomes a strikeout (43). Result 24
        ' with two strikes and two outs becomes a strikeout, and the lineout double plays 34 and
        ' 36 with two outs become plain lineouts 84 and 86.
        Select Case OPlay
            Case "Sacrifice", "Squeeze Play", "Safety Squeeze"

            Case Else

                If (Balls = 3) And (ResultNumber = 21) Then ResultNumber = 44
                If (Balls = 3) And (ResultNumber = 41 Or ResultNumber = 42) Then ResultNumber = 44
                If (Strikes = 2) And (ResultNumber = 22) Then ResultNumber = 43
                If (Outs = 2 And Strikes = 2) And (ResultNumber = 24) Then ResultNumber = 43
                If (Outs = 2 And ResultNumber = 34) Then ResultNumber = 84
                If (Outs = 2 And ResultNumber = 36) Then ResultNumber = 86

        End Select
        ' AddPitches runs before the per-play arrays are cleared and before the outcome is
        ' applied.
        AddPitches()
        ' Resets the per-play records for indices 0 to 3: Coll, the scorer arrays, and Fielding
        ' columns 1 to 15 for each out row. BeginRunners keeps a copy of the bases as they stood
        ' before the play. Fielding column 0 and columns above 15 are not cleared here, so the
        ' branches below simply overwrite them for the current out row.
        For x = 0 To 3
            Coll(x) = 0
            BeginRunners(x) = Runners(x)
            PitcherScorers(x) = 0
            Scorers(x) = 0
            ErrorScorers(x) = 0
            For t = 1 To 15
                Fielding(x, t) = 0
            Next
        Next
        'Determines results of dice roll.
        DP(1) = True

        Select Case ResultNumber

            Case 1   'Weird play with fielder, ie, runner hit by eager fielder

                ' The locals passed here are the same ones the shared code after this Select reads
                ' to advance runners, place the batter and describe the play.
                Call WeirdPlay100(TOS, Coll, Error1, BatterOK, BatterPlusDescription)

            ' Results 2 to 9 are fielder-error checks. The value read from d20Z after RollDiceZ
            ' decides between a two-base error, a hit plus error, a one-base error or a clean out,
            ' and infielders (Defender 6 or less) use different thresholds from outfielders.
            Case 2 To 9

                frmManualDice.titleBar = "Error?"
                Call RollDiceZ(False, False, True, False, False, True)
                ' A roll of 1 is a two-base error: the batter goes to second (TOS 2) with Error1 =
                ' 2, which later marks ErrorRunners(2).
                If (d20Z = 1) Then

                    Error1 = 2
                    TOS = 2
                    Coll(1) = 2
                    Coll(2) = 2
                    Coll(3) = 1
                    BatterPlusDescription = String.Concat("e-", Defender.ToString)
                    Fielding(Outs, 10) = Defender

                    ShadowOuts += 1

                Else

                    ' The error threshold grows with the result code, so for ResultNumber 5 any
                    ' roll up to 15 sets Error1 = 1. Every threshold is at least 12, so the
                    ' hit-plus-error branches below (rolls of 5 or less, or 10 or less) always run
                    ' with Error1 already 1.
                    If (d20Z <= ResultNumber + 10) Then Error1 = 1

                    ' Infield defenders: a roll of 5 or less is a single plus error, an error roll
                    ' puts the batter on first, and anything else is a groundout.
                    If (Defender <= 6) Then

                        If (d20Z <= 5) Then

                            TOS = 2
                            Coll(1) = 2
                            Coll(2) = 2
                            Coll(3) = 1
                            BatterPlusDescription = String.Concat("SINGLE and e-", Defender.ToString)
                            Fielding(Outs, 10) = Defender
                            ' Fielding column 10 + Defender reuses the single result codes, so a
                            ' shortstop (6) marks column 16, the infield-single-to-SS column.
                            Fielding(Outs, 10 + Defender) = 1

                        ElseIf (Error1 = 1) Then

                            Coll(1) = 1
                            Coll(2) = 1
                            Coll(3) = 1
                            TOS = 1
                            BatterPlusDescription = String.Concat("e-", Defender.ToString)
                            Fielding(Outs, 10) = Defender
                            ShadowOuts += 1

                        Else

                            Coll(1) = 1
                            Coll(2) = 1
                            Coll(3) = 1

                            ' When the defender is not the first baseman, the out is credited as
                            ' an assist from Defender with the putout at first (3). A first
                            ' baseman makes the play unassisted, so no assist goes into Fielding
                            ' column 1.
                            If Defender <> 3 Then

                                TOS = 0
                                Outs += 1
                                ShadowOuts += 1

                                ' Outs is capped at 3 after increments like this one, so the
                                ' Fielding row chosen by Outs never passes 3.
                                If Outs > 3 Then Outs = 3

                                BatterPlusDescription = String.Concat(Defender.ToString, "-3 putout")
                                Fielding(Outs, 0) = 3
                                Fielding(Outs, 1) = Defender

                            Else

                                TOS = 0
                                Outs += 1
                                ShadowOuts += 1

                                If Outs > 3 Then Outs = 3

                                BatterPlusDescription = String.Concat(Defender.ToString, "-unassisted putout")

                                Fielding(Outs, 0) = 3

                            End If

                        End If

                    ElseIf (d20Z <= 10) Then

                        TOS = 2
                        Coll(1) = 2
                        Coll(2) = 2
                        Coll(3) = 1
                        BatterPlusDescription = String.Concat("SINGLE and e-", Defender.ToString)
                        Fielding(Outs, 10) = Defender
                        Fielding(Outs, 10 + Defender) = 1

                    ElseIf (Error1 = 1) Then

                        TOS = 1
                        Coll(1) = 1
                        Coll(2) = 1
                        Coll(3) = 1
                        BatterPlusDescription = String.Concat("e-", Defender.ToString)
                        Fielding(Outs, 10) = Defender
                        ShadowOuts += 1

                    Else

                        TOS = 0
                        Coll(1) = 6
                        Coll(2) = 6
                        Coll(3) = 6
                        Outs += 1
                        ShadowOuts += 1

                        If Outs > 3 Then Outs = 3

                        BatterPlusDescription = String.Concat("F", Defender.ToString, " flyout")
                        Fielding(Outs, 0) = Defender

                    End If

                End If

                ' The error is charged against the fielding side. When the visitor bats
                ' (Possession matches the visitor scoreboard label), Errors(2) grows; when the
                ' home side bats, Errors(1) grows.
                If Error1 > 0 Then

                    If Possession = lblScoreBoardV.Text.Trim Then

                        Errors(2) += 1

                    End If

                    If Possession = lblScoreBoardH.Text.Trim Then

                        Errors(1) += 1

                    End If

                End If

            ' Infield singles 11 to 16, where the second digit is the fielder. Codes 4,4,1 let
            ' runners take an extra base only when the hitter won the matchup, the play is not a
            ' sacrifice and the catcher did not field the ball. A "Prk" matchup then replaces the
            ' codes with 2,2,1.
            Case 11, 12, 13, 14, 15, 16

                ' Marks the result code itself in the Fielding row for the current out, so columns
                ' 11 to 16 record which infielder allowed the single.
                Fielding(Outs, ResultNumber) = 1

                If (Hitter = MatchupWinner) And (OPlay <> "Sacrifice") And (Defender <> 2) Then

                    Coll(1) = 4
                    Coll(2) = 4
                    Coll(3) = 1

                    ' OPlay cannot be Sacrifice here because the outer test excluded it, so only
                    ' the two squeeze plays reset the codes and clear RunnerBonus.
                    If (OPlay = "Sacrifice" Or OPlay = "Squeeze Play" Or OPlay = "Safety Squeeze") Then

                        RunnerBonus = 0
                        Coll(1) = 1
                        Coll(2) = 1
                        Coll(3) = 1

                    End If

                Else

                    Coll(1) = 1
                    Coll(2) = 1
                    Coll(3) = 1

                End If

                TOS = 1

                If Matchup = "Prk" Then

                    Coll(1) = 2
                    Coll(2) = 2
                    Coll(3) = 1

                End If

                ' Thrower is set only when the hitter won the matchup: position 8 for the
                ' pitcher's single, 9 for first and second, and 7 for third and short. The
                ' catcher's single leaves Thrower unchanged.
                Select Case ResultNumber
                    Case 11

                        BatterPlusDescription = "P"
                        If (Hitter = MatchupWinner) Then Thrower = 8

                    Case 12

                        BatterPlusDescription = "C"

                    Case 13

                        BatterPlusDescription = "1B"
                        If (Hitter = MatchupWinner) Then Thrower = 9

                    Case 14

                        BatterPlusDescription = "2B"
                        If (Hitter = MatchupWinner) Then Thrower = 9

                    Case 15

                        BatterPlusDescription = "3B"
                        If (Hitter = MatchupWinner) Then Thrower = 7

                    Case 16

                        BatterPlusDescription = "SS"
                        If (Hitter = MatchupWinner) Then Thrower = 7
                End Select

                BatterPlusDescription = String.Concat("SINGLE to ", BatterPlusDescription)

            ' Outfield singles to left, center and right. A hitter who won the matchup gets codes
            ' 4,2,1 and the fielder becomes Thrower. A "Prk" matchup switches the batter's
            ' placement to TOS 5 and sets StretchHitCan.
            Case 17, 18, 19

                Fielding(Outs, ResultNumber) = 1

                TOS = 1

                If (MatchupWinner = Hitter) Then

                    Coll(1) = 4
                    Coll(2) = 2
                    Coll(3) = 1

                    Thrower = Defender

                Else

                    Coll(1) = 1
                    Coll(2) = 1
                    Coll(3) = 1

                End If

                If Matchup = "Prk" Then

                    TOS = 5
                    StretchHitCan = True
                    Coll(1) = 2
                    Coll(2) = 2
                    Coll(3) = 1

                End If

                ' The running conditions (Send Runners, the count text "3-2 2", or two outs) set
                ' RunnerBonus to 5 and restore codes 4,2,1 even after a "Prk" override. They do
                ' not undo the Prk TOS.
                If (OPlay = "Send Runners" Or TheCount = "3-2 2" Or Outs = 2) Then

                    RunnerBonus = 5
                    Coll(1) = 4
                    Coll(2) = 2
                    Coll(3) = 1

                End If

                Select Case ResultNumber
                    Case 17

                        BatterPlusDescription = "LF"

                    Case 18

                        BatterPlusDescription = "CF"

                    Case 19

                        BatterPlusDescription = "RF"
                End Select

                BatterPlusDescription = String.Concat("SINGLE to ", BatterPlusDescription)

            ' A called ball is counted only outside the bunt plays. A hit-and-run or send-runners
            ' play becomes a steal attempt through Steal, after which OPlay reads "Lead Runner
            ' Steal".
            Case 21
                If (OPlay <> "Sacrifice") And (OPlay <> "Squeeze Play") And
               (OPlay <> "Safety Squeeze") Then

                    Balls += 1
                    BallStrikeCall = "ball"

                End If

                ' Unlike the strike case, CBS is set to 4 here even when a steal follows.
                CBS = 4
                If (OPlay = "Hit & Run" Or OPlay = "Send Runners") Then Call Steal() : OPlay = "Lead Runner Steal"
                Call Scoreboard()
                BatterOK = False
                ' The description uses Balls after the increment, so a first ball reads "Ball 1 ".
                BatterPlusDescription = String.Concat("Ball ", Balls.ToString, " ")

            Case 22

                If (OPlay <> "Sacrifice") And (OPlay <> "Squeeze Play") And
                    (OPlay <> "Safety Squeeze") Then

                    Strikes += 1
                    BallStrikeCall = "strike"

                End If

                BatterPlusDescription = String.Concat("Strike ", Strikes.ToString, " ")
                ' With a hit-and-run or send-runners play the strike becomes a steal attempt and
                ' CBS is not set here; otherwise CBS becomes 4.
                If (OPlay = "Hit & Run" Or OPlay = "Send Runners") Then
                    Call Steal() : OPlay = "Lead Runner Steal"
                Else
                    CBS = 4
                End If

                Call Scoreboard()
                BatterOK = False

            ' Doubles; 24 is excluded because that code is the pickoff. Codes 5,2,1 send the
            ' runner from first to third as SendRunner. Under "Prk" the codes become 3,2,1, which
            ' scores the runner from first, and the outfield doubles 27 to 29 place the batter
            ' with TOS 6 and StretchHitCan.
            Case 23, 25, 27, 28, 29

                'Double Results

                Fielding(Outs, ResultNumber) = 1

                Coll(1) = 5
                Coll(2) = 2
                Coll(3) = 1
                TOS = 2

                If (ResultNumber = 27 Or ResultNumber = 28 Or ResultNumber = 29) Then

                    If Matchup = "Prk" Then

                        TOS = 6
                        StretchHitCan = True

                    End If

                    ' Only the outfield doubles 27 to 29 can receive this RunnerBonus; 23 and 25
                    ' never do.
                    If (OPlay = "Send Runners" Or TheCount = "3-2 2" Or Outs = 2) Then RunnerBonus = 5

                End If

                If Matchup = "Prk" Then
                    Coll(1) = 3
                    Coll(2) = 2
                    Coll(3) = 1
                End If

                Select Case ResultNumber
                    Case 23

                        BatterPlusDescription = "RF"
                        Thrower = 9

                    Case 25

                        BatterPlusDescription = "LF"
                        Thrower = 7

                    Case 27

                        BatterPlusDescription = "LF"
                        Thrower = 7

                    Case 28

                        BatterPlusDescription = "CF"
                        Thrower = 8

                    Case 29

                        BatterPlusDescription = "RF"
                        Thrower = 9

                End Select

                BatterPlusDescription = String.Concat("DOUBLE to ", BatterPlusDescription)

            ' Result 24 is a pickoff or a strike plus pickoff. With Defender 1 the pitcher picks
            ' off the runner on first (1-3). If that is the third out, RunnerThirdOutOfInning is
            ' set and CBS becomes 1 instead of 4.
            Case 24

                If Defender = 1 Then

                    Runners(1) = 0
                    Outs += 1
                    ShadowOuts += 1

                    If Outs > 3 Then Outs = 3

                    Coll(1) = -1
                    Coll(2) = 0
                    Coll(3) = 0
                    CBS = 4

                    If (Outs = 3) Then

                        RunnerThirdOutOfInning = True
                        CBS = 1

                    End If

                    Call Scoreboard()
                    BatterOK = False
                    AdvanceTheBatter = False
                    Fielding(Outs, 0) = 3
                    Fielding(Outs, 1) = 1
                    Fielding(Outs, 24) = 1
                    BatterPlusDescription = "Runner picked off, 1-3"

                Else

                    ' For any other defender the pitch counts as a strike first. If it is the
                    ' third strike, the batter is out and recorded as a strikeout in Fielding
                    ' column 43 before the throw to first is considered.
                    Strikes += 1
                    BallStrikeCall = "strike"

                    If (Strikes = 3) Then

                        Outs += 1
                        ShadowOuts += 1

                        If Outs > 3 Then Outs = 3

                        TOS = 0
                        BatterOK = True
                        Fielding(Outs, 0) = 2
                        Fielding(Outs, 43) = 1
                        BatterPlusDescription = "STRIKEOUT" & vbCrLf
                    End If

                    ' If the strikeout did not end the inning, the runner on first is also picked
                    ' off 2-3, so starting from one out a third-strike pickoff leaves three outs.
                    ' When the strikeout was itself the third out, no runner is taken and
                    ' ResultNumber is set to 43, the strikeout code.
                    If (Outs < 3) Then

                        Outs += 1
                        ShadowOuts += 1

                        If Outs > 3 Then Outs = 3

                        ' RunnerThirdOutOfInning is set only when the inning ends on the runner
                        ' without a third strike.
                        If (Outs = 3) Then

                            If (Strikes < 3) Then RunnerThirdOutOfInning = True
                            CBS = 1

                        ElseIf (Strikes < 3) Then

                            CBS = 4

                        End If

                        Coll(1) = -1
                        Coll(2) = 0
                        Coll(3) = 0
                        Runners(1) = 0

                        If (Strikes < 3) Then BatterOK = False
                        AdvanceTheBatter = False
                        Fielding(Outs, 0) = 3
                        Fielding(Outs, 1) = 2
                        Fielding(Outs, 24) = 1
                        BatterPlusDescription &= "Runner picked off, 2-3"
                    Else
                        ResultNumber = 43
                    End If
                End If

                'Set again to change AB, and HR if strikeout and then caught stealing
            Case 32

                ' Catcher popout that injures the pitcher. The out is recorded with all runners
                ' holding, and AOK with InjuredPlayer = Pitcher queues the Injury call made after
                ' the score is updated.
                Coll(1) = 0
                Coll(2) = 0
                Coll(3) = 0
                TOS = 0
                Outs += 1
                ShadowOuts += 1

                If Outs > 3 Then Outs = 3

                BatterPlusDescription = "Popout to C.  Pitcher is injured."
                Nothing1 = "yes"
                InjuredPlayer = Pitcher
                AOK = True
                Fielding(Outs, 0) = 2

            ' Lineouts to second (34) or short (36) that double off the runner on first when the
            ' catch leaves fewer than three outs. Outside bunt plays these codes were already
            ' changed to 84 and 86 at two outs.
            Case 34, 36

                Outs += 1
                ShadowOuts += 1

                Coll(1) = 0
                Coll(2) = 0
                Coll(3) = 0
                TOS = 0
                DP(3) = False
                Select Case ResultNumber
                    Case 34

                        Fielding(Outs, 0) = 4

                        ' Example: with no outs, the catch is out 1 and the doubled-off runner is
                        ' out 2. Fielding row 1 credits the catch, and row 2 the 4-3 or 6-3 putout
                        ' with its assist. The second out counts toward ShadowOuts only when
                        ' ShadowRunners(1) is occupied.
                        If Outs < 3 Then

                            Outs += 1

                            If (ShadowRunners(1) <> 0) Then ShadowOuts += 1

                            If (Outs > 3) Then Outs = 3

                            BatterPlusDescription = "Lineout to 2B, double play"
                            Coll(1) = -1
                            Fielding(Outs, 0) = 3
                            Fielding(Outs, 1) = 4
                        Else
                            BatterPlusDescription = "Lineout to 2B"
                        End If

                    Case 36

                        Fielding(Outs, 0) = 6

                        If Outs < 3 Then

                            Outs += 1
                            If (ShadowRunners(1) <> 0) Then ShadowOuts += 1

                            If (Outs > 3) Then Outs = 3

                            BatterPlusDescription = "Lineout to SS, double play"
                            Coll(1) = -1
                            Fielding(Outs, 0) = 3
                            Fielding(Outs, 1) = 6

                        Else

                            BatterPlusDescription = "Lineout to SS"

                        End If

                    Case 35

                End Select

                'Lineout results

            Case 33, 35, 37, 38, 39

                'Triple results

                Fielding(Outs, ResultNumber) = 1

                ' Triples place the batter on third and score the runner from first (code 3).
                ' Under "Prk", the outfield triples 37 to 39 use TOS 7 instead, which still puts
                ' the batter on third but also sets CBS to 5 and StretchHitCan.
                Coll(1) = 3
                Coll(2) = 3
                Coll(3) = 1
                TOS = 3
                If (ResultNumber = 37 Or ResultNumber = 38 Or ResultNumber = 39) Then

                    If Matchup = "Prk" Then

                        TOS = 7
                        StretchHitCan = True

                    End If

                End If

                Select Case ResultNumber
                    Case 33, 39

                        BatterPlusDescription = "RF"

                    Case 35, 37

                        BatterPlusDescription = "LF"

                    Case 38

                        BatterPlusDescription = "CF"

                End Select

                BatterPlusDescription = String.Concat("TRIPLE to ", BatterPlusDescription)

            ' Wild pitch: adds a ball and sets every advancement code to 1 while the batter stays
            ' up. On three balls the result was already converted to a walk.
            Case 41

                Fielding(Outs, ResultNumber) = 1

                Coll(1) = 1
                Coll(2) = 1
                Coll(3) = 1
                Balls += 1
                CBS = 4
                Call Scoreboard()
                BatterOK = False
                BatterPlusDescription = "Wild Pitch"

            ' Passed ball: the same as the wild pitch except for PB, which is passed to
            ' MoveShadowRunners.
            Case 42

                Fielding(Outs, ResultNumber) = 1

                Coll(1) = 1
                Coll(2) = 1
                Coll(3) = 1
                Balls += 1
                PB = True
                CBS = 4
                Call Scoreboard()
                BatterOK = False
                BatterPlusDescription = "Passed Ball"

            ' Strikeouts. With a hit-and-run or send-runners play, Steal is still called after the
            ' batter's out is recorded, and OPlay becomes "Lead Runner Steal".
            Case 43

                If (OPlay = "Hit & Run" Or OPlay = "Send Runners") Then

                    Coll(1) = 0
                    Coll(2) = 0
                    Coll(3) = 0
                    TOS = 0
                    Outs += 1
                    ShadowOuts += 1

                    If (Outs > 3) Then Outs = 3

                    Fielding(Outs, ResultNumber) = 1
                    BatterPlusDescription = "STRIKEOUT"
                    Fielding(Outs, 0) = 2
                    Call Steal() : OPlay = "Lead Runner Steal"

                Else

                    Coll(1) = 0
                    Coll(2) = 0
                    Coll(3) = 0
                    TOS = 0
                    Outs += 1
                    ShadowOuts += 1

                    If (Outs > 3) Then Outs = 3

                    Fielding(Outs, ResultNumber) = 1
                    BatterPlusDescription = "STRIKEOUT"
                    Fielding(Outs, 0) = 2

                End If

            ' Walk: the runner on first is forced (code 1). Coll(2) and Coll(3) are set here only
            ' when ShadowRunners shows the bases behind them occupied, and an intentional walk is
            ' also marked in Fielding column 30.
            Case 44

                Fielding(Outs, ResultNumber) = 1

                Coll(1) = 1

                If Not ShadowRunners(1) = 0 AndAlso Not ShadowRunners(2) = 0 Then

                    Coll(2) = 1

                    If Not ShadowRunners(3) = 0 Then Coll(3) = 1

                End If

                TOS = 1
                BatterPlusDescription = "WALK"

                If (DPlay = "Intentional Walk") Then Fielding(Outs, 30) = 1

            ' Hit by pitch uses the same force rules as the walk. If PitchersWarned is set, the
            ' pitcher is ejected, and this is routed through Injury with Nothing1 = "ejected".
            Case 45

                Fielding(Outs, ResultNumber) = 1

                Coll(1) = 1

                If Not ShadowRunners(1) = 0 AndAlso Not ShadowRunners(2) = 0 Then

                    Coll(2) = 1

                    If Not ShadowRunners(3) = 0 Then Coll(3) = 1

                End If

                TOS = 1
                BatterPlusDescription = "Hit by Pitch"

                If (PitchersWarned = True) Then

                    BatterPlusDescription = String.Concat(BatterPlusDescription, vbCrLf, stuff.ExtractLastName(Pitcher), " has been ejected")
                    Nothing1 = "ejected"
                    InjuredPlayer = Pitcher
                    AOK = True

                End If

            ' Balk: every code is 1 and the batter stays at the plate (TOS 0, BatterOK False).
            Case 46

                Fielding(Outs, ResultNumber) = 1

                Coll(1) = 1
                Coll(2) = 1
                Coll(3) = 1
                TOS = 0
                BatterOK = False
                CBS = 4
                BatterPlusDescription = "Balk"

            ' Homeruns: TOS 4 scores the batter, and code 3 scores the runner from first.
            Case 47, 48, 49

                Fielding(Outs, ResultNumber) = 1

                Coll(1) = 3
                Coll(2) = 2
                Coll(3) = 1
                TOS = 4
                Select Case ResultNumber
                    Case 47

                        BatterPlusDescription = "LF"

                    Case 48

                        BatterPlusDescription = "CF"

                    Case 49

                        BatterPlusDescription = "RF"
                End Select

                BatterPlusDescription = String.Concat("Homerun to ", BatterPlusDescription)

            ' Infield groundouts: the batter is out and every runner code is 1. Fielding column 0
            ' holds the putout fielder and column 1 the assist, so "4-3" stores 3 and 4. On a
            ' sacrifice, 53 is recorded as 3-4, with the putout going to position 4.
            Case 51, 52, 53, 54, 55, 56

                Coll(1) = 1
                Coll(2) = 1
                Coll(3) = 1
                TOS = 0
                Outs += 1
                ShadowOuts += 1

                If Outs > 3 Then Outs = 3

                Select Case ResultNumber
                    Case 51

                        BatterPlusDescription = "1-3 putout"
                        Fielding(Outs, 0) = 3
                        Fielding(Outs, 1) = 1

                    Case 52

                        BatterPlusDescription = "2-3 putout"
                        Fielding(Outs, 0) = 3
                        Fielding(Outs, 1) = 2

                    Case 53

                        If (OPlay = "Sacrifice") Then

                            BatterPlusDescription = "3-4 putout"
                            Fielding(Outs, 0) = 4
                            Fielding(Outs, 1) = 3

                        Else

                            BatterPlusDescription = "3-1 putout"
                            Fielding(Outs, 0) = 1
                            Fielding(Outs, 1) = 3

                        End If

                    Case 54

                        BatterPlusDescription = "4-3 putout"
                        Fielding(Outs, 0) = 3
                        Fielding(Outs, 1) = 4

                    Case 55

                        BatterPlusDescription = "5-3 putout"
                        Fielding(Outs, 0) = 3
                        Fielding(Outs, 1) = 5

                    Case 56

                        BatterPlusDescription = "6-3 putout"
                        Fielding(Outs, 0) = 3
                        Fielding(Outs, 1) = 6

                End Select

            ' Routine outfield flyouts. Code 6 keeps the runner on first as SendRunner, the fill
            ' loop below leaves the other codes at 0, and RunnerBonus becomes -3. Thrower names
            ' the outfielder.
            Case 57, 58, 59
                'To be tagged and advanced at own risk.
                Coll(1) = 6
                TOS = 0
                Outs += 1
                ShadowOuts += 1

                If Outs > 3 Then Outs = 3

                RunnerBonus = -3

                Select Case ResultNumber
                    Case 57

                        BatterPlusDescription = "F7 flyout"
                        Fielding(Outs, 0) = 7
                        Thrower = 7

                    Case 58

                        BatterPlusDescription = "F8 flyout"
                        Fielding(Outs, 0) = 8
                        Thrower = 8

                    Case 59

                        BatterPlusDescription = "F9 flyout"
                        Fielding(Outs, 0) = 9
                        Thrower = 9
                End Select

            ' Ground-ball double plays. Unless the first out ends the inning, the runner on first
            ' is removed, ErrorInInning is cleared and a second out is recorded. The turn is
            ' written across two Fielding rows, with column 61 marking the relay out. With two
            ' outs already, only the single putout is recorded.
            Case 61, 63, 64, 65, 66
                'Double play
                TOS = 0
                Coll(1) = 0
                Coll(2) = 1
                Coll(3) = 1
                Outs += 1
                ShadowOuts += 1

                If Outs > 3 Then Outs = 3

                If (Outs < 3) Then

                    Runners(1) = 0
                    Coll(1) = -1
                    ErrorInInning = False
                    Select Case ResultNumber
                        Case 61
                            ' Against a batter whose Batting is "L" the pitcher throws to short
                            ' (1-6-3); otherwise he throws to second (1-4-3).
                            If Batting = "L" Then

                                BatterPlusDescription = "1-6-3 double play"
                                Fielding(Outs, 0) = 6
                                Fielding(Outs, 1) = 1
                                Fielding(Outs + 1, 0) = 3
                                Fielding(Outs + 1, 1) = 6
                                Fielding(Outs + 1, 61) = 1

                            Else

                                BatterPlusDescription = "1-4-3 double play"
                                Fielding(Outs, 0) = 4
                                Fielding(Outs, 1) = 1
                                Fielding(Outs + 1, 0) = 3
                                Fielding(Outs + 1, 1) = 4
                                Fielding(Outs + 1, 61) = 1

                            End If

                        Case 63

                            ' DiceRoll, drawn at the start, picks the return throw: 18 or less
                            ' finishes at first base (3-6-3), and higher rolls go to the pitcher
                            ' (3-6-1).
                            If (DiceRoll <= 18) Then

                                BatterPlusDescription = "3-6-3 double play"
                                Fielding(Outs, 0) = 6
                                Fielding(Outs, 1) = 3
                                Fielding(Outs + 1, 0) = 3
                                Fielding(Outs + 1, 1) = 6
                                Fielding(Outs + 1, 61) = 1

                            Else

                                BatterPlusDescription = "3-6-1 double play"
                                Fielding(Outs, 0) = 6
                                Fielding(Outs, 1) = 3
                                Fielding(Outs + 1, 0) = 1
                                Fielding(Outs + 1, 1) = 6
                                Fielding(Outs + 1, 61) = 1

                            End If

                        Case 64

                            BatterPlusDescription = "4-6-3 double play"
                            Fielding(Outs, 0) = 6
                            Fielding(Outs, 1) = 4
                            Fielding(Outs + 1, 0) = 3
                            Fielding(Outs + 1, 1) = 6
                            Fielding(Outs + 1, 61) = 1

                        Case 65

                            ' On a sacrifice with DiceRoll of 5 or less, the play is recorded as
                            ' "L-5" followed by 5-3. No assist is written on the first row.
                            If (OPlay = "Sacrifice") And (DiceRoll <= 5) Then

                                BatterPlusDescription = "L-5 5-3 double play"
                                Fielding(Outs, 0) = 5
                                Fielding(Outs + 1, 0) = 3
                                Fielding(Outs + 1, 1) = 5
                                Fielding(Outs + 1, 61) = 1

                            Else

                                BatterPlusDescription = "5-4-3 double play"
                                Fielding(Outs, 0) = 4
                                Fielding(Outs, 1) = 5
                                Fielding(Outs + 1, 0) = 3
                                Fielding(Outs + 1, 1) = 4
                                Fielding(Outs + 1, 61) = 1

                            End If

                        Case 66

                            BatterPlusDescription = "6-4-3 double play"
                            Fielding(Outs, 0) = 4
                            Fielding(Outs, 1) = 6
                            Fielding(Outs + 1, 0) = 3
                            Fielding(Outs + 1, 1) = 4
                            Fielding(Outs + 1, 61) = 1
                    End Select

                    ' Second out of the double play. As with the lineouts, ShadowOuts grows only
                    ' when ShadowRunners(1) is occupied.
                    Outs += 1
                    If Not ShadowRunners(1) = 0 Then ShadowOuts += 1

                    If Outs > 3 Then Outs = 3

                Else

                    Select Case ResultNumber
                        Case 61

                            BatterPlusDescription = "1-3 putout"
                            Fielding(Outs, 0) = 3
                            Fielding(Outs, 1) = 1

                        Case 63

                            BatterPlusDescription = "3-1 putout"
                            Fielding(Outs, 0) = 1
                            Fielding(Outs, 1) = 3

                        Case 64

                            BatterPlusDescription = "4-6 putout"
                            Fielding(Outs, 0) = 6
                            Fielding(Outs, 1) = 4
                        Case 65

                            BatterPlusDescription = "5-3 putout"
                            Fielding(Outs, 0) = 3
                            Fielding(Outs, 1) = 5
                        Case 66

                            BatterPlusDescription = "6-4 putout"
                            Fielding(Outs, 0) = 4
                            Fielding(Outs, 1) = 6

                    End Select
                End If

            ' Catcher groundout; during bunt plays Fielding column 36 is also marked.
            Case 62
                TOS = 0
                Outs += 1
                ShadowOuts += 1

                If (Outs > 3) Then Outs = 3

                Coll(1) = 1
                Coll(2) = 1
                Coll(3) = 1

                If (ResultNumber = 62) And
                ((OPlay = "Sacrifice") Or (OPlay = "Squeeze Play") Or (OPlay = "Safety Squeeze")) Then

                    Fielding(Outs, 36) = 1

                End If

                BatterPlusDescription = "2-3 putout"
                Fielding(Outs, 0) = 3
                Fielding(Outs, 1) = 2

            Case 67, 68, 69
                'GIDP of flyball F7-F9.  Runner on first is runner to be doubled.
                TOS = 0
                Outs += 1
                ShadowOuts += 1

                If Outs > 3 Then Outs = 3

                Coll(1) = 0
                Coll(2) = 0
                Coll(3) = 0

                ' As with the ground-ball double play, the second out is taken only if the catch
                ' did not end the inning; otherwise the play is an ordinary flyout.
                If Outs < 3 Then

                    Runners(1) = 0
                    ErrorInInning = False
                    Select Case ResultNumber
                        Case 67

                            BatterPlusDescription = "F7, 7-3 double play"
                            Coll(1) = -1
                            Fielding(Outs, 0) = 7
                            Fielding(Outs + 1, 0) = 3
                            Fielding(Outs + 1, 1) = 7

                        Case 68

                            BatterPlusDescription = "F8, 8-3 double play"
                            Coll(1) = -1
                            Fielding(Outs, 0) = 8
                            Fielding(Outs + 1, 0) = 3
                            Fielding(Outs + 1, 1) = 8

                        Case 69

                            BatterPlusDescription = "F9, 9-3 double play"
                            Coll(1) = -1
                            Fielding(Outs, 0) = 9
                            Fielding(Outs + 1, 0) = 3
                            Fielding(Outs + 1, 1) = 9
                    End Select

                    Outs += 1
                    If ShadowRunners(1) <> 0 Then ShadowOuts += 1

                    If Outs > 3 Then Outs = 3

                Else
                    Select Case ResultNumber
                        Case 67

                            BatterPlusDescription = "F7 flyout"
                            Fielding(Outs, 0) = 7
                        Case 68

                            BatterPlusDescription = "F8 flyout"
                            Fielding(Outs, 0) = 8
                        Case 69

                            BatterPlusDescription = "F9 flyout"
                            Fielding(Outs, 0) = 9
                    End Select
                End If

            ' Force outs at second: the runner on first is out (code -1) and the batter reaches
            ' first (TOS 1), with codes of 1 for the runners on second and third.
            Case 71, 73, 74, 75, 76

                Coll(1) = 0
                Coll(2) = 1
                Coll(3) = 1
                TOS = 1
                Outs += 1
                ShadowOuts += 1

                If Outs > 3 Then Outs = 3
                Select Case ResultNumber
                    Case 71

                        Coll(1) = -1
                        BatterPlusDescription = "1-6 force out"
                        Fielding(Outs, 0) = 6
                        Fielding(Outs, 1) = 1
                    Case 73

                        Coll(1) = -1
                        BatterPlusDescription = "3-6 force out"
                        Fielding(Outs, 0) = 6
                        Fielding(Outs, 1) = 3

                    Case 74

                        Coll(1) = -1
                        BatterPlusDescription = "4-6 force out"
                        Fielding(Outs, 0) = 6
                        Fielding(Outs, 1) = 4

                    Case 75

                        Coll(1) = -1
                        BatterPlusDescription = "5-4 force out"
                        Fielding(Outs, 0) = 4
                        Fielding(Outs, 1) = 5

                    Case 76

                        Coll(1) = -1

                        BatterPlusDescription = "6-4 force out"
                        Fielding(Outs, 0) = 4
                        Fielding(Outs, 1) = 6

                    Case 72

                End Select

            ' Catcher groundout, without the bunt marking used for 62.
            Case 72

                Coll(1) = 1
                Coll(2) = 1
                Coll(3) = 1
                TOS = 0
                Outs += 1
                ShadowOuts += 1

                If Outs > 3 Then Outs = 3

                BatterPlusDescription = "2-3 putout"
                Fielding(Outs, 0) = 3
                Fielding(Outs, 1) = 2

            ' Deep flyouts: the same as 57 to 59, except that RunnerBonus keeps its previous
            ' value.
            Case 77, 78, 79

                'Flyouts
                'To be tagged and advanced at own risk.
                Coll(1) = 6
                TOS = 0
                Outs += 1
                ShadowOuts += 1

                If Outs > 3 Then Outs = 3

                Select Case ResultNumber
                    Case 77

                        BatterPlusDescription = "Deep F7 flyout"
                        Fielding(Outs, 0) = 7
                        Thrower = 7

                    Case 78

                        BatterPlusDescription = "Deep F8 flyout"
                        Fielding(Outs, 0) = 8
                        Thrower = 8

                    Case 79

                        BatterPlusDescription = "Deep F9 flyout"
                        Fielding(Outs, 0) = 9
                        Thrower = 9
                End Select

            ' Catcher popout that injures the batter; Injury receives Hitter.
            Case 82

                Coll(1) = 0
                Coll(2) = 0
                Coll(3) = 0
                TOS = 0
                Outs += 1
                ShadowOuts += 1

                If Outs > 3 Then Outs = 3

                BatterPlusDescription = "Popout to C.  Batter is injured."
                Nothing1 = "yes"
                InjuredPlayer = Hitter
                AOK = True
                Fielding(Outs, 0) = 2

            ' Lineouts with every runner holding. On a send-runners play, if the inning is not
            ' over, the runner on first is doubled off for a second out and the description is
            ' extended on new lines.
            Case 81, 83, 84, 85, 86

                Coll(1) = 0
                Coll(2) = 0
                Coll(3) = 0
                TOS = 0
                Outs += 1
                ShadowOuts += 1

                If Outs > 3 Then Outs = 3

                Select Case ResultNumber
                    Case 81

                        BatterPlusDescription = "Lineout to P"
                        Fielding(Outs, 0) = 1

                    Case 83

                        BatterPlusDescription = "Lineout to 1B"
                        Fielding(Outs, 0) = 3

                    Case 84

                        BatterPlusDescription = "Lineout to 2B"
                        Fielding(Outs, 0) = 4
                    Case 85

                        BatterPlusDescription = "Lineout to 3B"
                        Fielding(Outs, 0) = 5
                    Case 86

                        BatterPlusDescription = "Lineout to SS"
                        Fielding(Outs, 0) = 6
                End Select

                If (OPlay = "Send Runners") Then

                    If (Outs < 3) Then

                        Outs += 1
                        ShadowOuts += 1

                        If Outs > 3 Then Outs = 3

                        Runners(1) = 0
                        BatterPlusDescription &= vbCrLf & " Runner is caught off first. "
                        Select Case ResultNumber
                            Case 81

                                Coll(1) = -1
                                BatterPlusDescription &= vbCrLf & "1-3 Force"
                                Fielding(Outs, 0) = 3
                                Fielding(Outs, 1) = 1

                            Case 83

                                Coll(1) = -1
                                BatterPlusDescription &= vbCrLf & "3-unassisted"
                                Fielding(Outs, 0) = 3

                            Case 84

                                Coll(1) = -1
                                BatterPlusDescription &= vbCrLf & "4-3 Force"
                                Fielding(Outs, 0) = 3
                                Fielding(Outs, 1) = 4
                            Case 85
                                Coll(1) = -1
                                BatterPlusDescription &= vbCrLf & "5-3 Force"
                                Fielding(Outs, 0) = 3
                                Fielding(Outs, 1) = 5
                            Case 86
                                Coll(1) = -1
                                BatterPlusDescription &= vbCrLf & "6-3 Force"
                                Fielding(Outs, 0) = 3
                                Fielding(Outs, 1) = 6

                        End Select
                    End If
                End If

            ' Shallow flyouts: one out with every code 0, so all runners hold.
            Case 87, 88, 89
                Coll(1) = 0
                Coll(2) = 0
                Coll(3) = 0
                TOS = 0
                Outs += 1
                ShadowOuts += 1

                If Outs > 3 Then Outs = 3

                Select Case ResultNumber

                    Case 87

                        BatterPlusDescription = "Shallow F7 flyout"
                        Fielding(Outs, 0) = 7

                    Case 88
                        BatterPlusDescription = "Shallow F8 flyout"
                        Fielding(Outs, 0) = 8
                    Case 89

                        BatterPlusDescription = "Shallow F9 flyout"
                        Fielding(Outs, 0) = 9
                End Select
            ' Popouts use the position digit of the result code as the putout fielder, with every
            ' runner holding.
            Case 91, 92, 93, 94, 95, 96

                'Popouts
                Coll(1) = 0
                Coll(2) = 0
                Coll(3) = 0
                TOS = 0
                Outs += 1
                ShadowOuts += 1

                If Outs > 3 Then Outs = 3

                Select Case ResultNumber

                    Case 91
                        BatterPlusDescription = "F1 popout"
                        Fielding(Outs, 0) = 1
                    Case 92
                        BatterPlusDescription = "F2 popout"
                        Fielding(Outs, 0) = 2
                    Case 93
                        BatterPlusDescription = "F3 popout"
                        Fielding(Outs, 0) = 3
                    Case 94
                        BatterPlusDescription = "F4 popout"
                        Fielding(Outs, 0) = 4
                    Case 95
                        BatterPlusDescription = "F5 popout"
                        Fielding(Outs, 0) = 5
                    Case 96
                        BatterPlusDescription = "F6 popout"
                        Fielding(Outs, 0) = 6
                End Select
            ' Medium-deep flyouts differ from the shallow ones only in Coll(3) = 1, the code for
            ' the runner on third, which reaches MoveShadowRunners; the runner on first holds.
            Case 97, 98, 99

                'Medium-deep to Deep flyouts
                Coll(1) = 0
                Coll(2) = 0
                Coll(3) = 1
                TOS = 0
                Outs += 1
                ShadowOuts += 1

                If Outs > 3 Then Outs = 3

                Select Case ResultNumber

                    Case 97
                        BatterPlusDescription = "Medium-deep F7 flyout"
                        Fielding(Outs, 0) = 7
                    Case 98
                        BatterPlusDescription = "Medium-deep F8 flyout"
                        Fielding(Outs, 0) = 8
                    Case 99
                        BatterPlusDescription = "Medium-deep F9 flyout"
                        Fielding(Outs, 0) = 9
                End Select

            ' The batter reaches first (TOS 1), while the out is recorded on the lead runner as a
            ' force by 6 or 4.
            Case 103, 105
                'Lead runner is cut down by a charging 1B (3-6) or 3B (5-4).
                Coll(1) = 0
                Coll(2) = 0
                Coll(3) = 0
                TOS = 1
                Outs += 1
                ShadowOuts += 1

                If Outs > 3 Then Outs = 3
                Select Case ResultNumber

                    Case 103
                        BatterPlusDescription = "3-6 force out" & vbCrLf & " Charging 1B cuts down lead runner"
                        Fielding(Outs, 0) = 6
                        Fielding(Outs, 1) = 3

                    Case 105
                        BatterPlusDescription = "5-4 force out" & vbCrLf & " Charging 3B cuts down lead runner"
                        Fielding(Outs, 0) = 4
                        Fielding(Outs, 1) = 5
                End Select
            ' Any other code changes nothing here and reaches the shared code with TOS 0 and every
            ' Coll code 0.
            Case Else
        End Select

        ' Once set, ErrorInInning affects the error flags below; only the double-play branches
        ' above clear it.
        If Error1 > 0 Then ErrorInInning = True

        ' Fills empty codes for second and third from the code for first: 1, 2 and 3 copy across,
        ' 4 becomes 1, 5 becomes 2 and 6 becomes 0. Codes that are already non-zero are kept, and
        ' a first-base code of -1 or 0 copies nothing. For a walk with only first occupied,
        ' Coll(2) and Coll(3) go from 0 to 1.
        For x = 2 To 3

            If Coll(x) = 0 Then

                If Coll(1) = 1 Then Coll(x) = 1
                If Coll(1) = 2 Then Coll(x) = 2
                If Coll(1) = 3 Then Coll(x) = 3
                If Coll(1) = 4 Then Coll(x) = 1
                If Coll(1) = 5 Then Coll(x) = 2
                If Coll(1) = 6 Then Coll(x) = 0

            End If

        Next

        ' MoveShadowRunners receives the final codes, the batter placement, the error and
        ' passed-ball flags and the description. It runs before the real runner is moved below,
        ' and the ShadowOuts test follows it.
        Call MoveShadowRunners("01", Error1, PB, False, TOS, Coll, BatterPlusDescription)

        ' In VB, And binds tighter than Or, so the runners become error runners either with two
        ' outs after an error this inning or once ShadowOuts reaches 3.
        If Outs = 2 And ErrorInInning = True Or ShadowOuts >= 3 Then

            If Runners(1) <> 0 Then ErrorRunners(1) = 1
            If Runners(2) <> 0 Then ErrorRunners(2) = 1
            If Runners(3) <> 0 Then ErrorRunners(3) = 1

        End If

        ' Real bases change only while the inning is open. In this method only the runner on first
        ' is moved, and its ErrorRunners and PitcherRunners entries move with it so the unearned
        ' and responsible-pitcher records stay attached.
        If Outs < 3 Then

            Select Case Coll(1)

                Case -1

                    PBPRunner1Sit = "Out"
                    Runners(1) = 0

                Case 0

                    'We assume that these runners are holding

                    PBPRunner1Sit = "Holds"

                Case 1

                    PBPRunner1Sit = "Safe"
                    Runners(2) = Runners(1)
                    Runners(1) = 0
                    ErrorRunners(2) = ErrorRunners(1)
                    ErrorRunners(1) = 0
                    PitcherRunners(2) = PitcherRunners(1)
                    PitcherRunners(1) = 0

                Case 2

                    PBPRunner1Sit = "Safe"
                    Runners(3) = Runners(1)
                    Runners(1) = 0
                    ErrorRunners(3) = ErrorRunners(1)
                    ErrorRunners(1) = 0
                    PitcherRunners(3) = PitcherRunners(1)
                    PitcherRunners(1) = 0

                ' A scoring runner is moved into slot 1 of Scorers, PitcherScorers and
                ' ErrorScorers; slot 0 is used for the batter below.
                Case 3
                    PBPRunner1Sit = "Safe"
                    PBPScoring = PBPScoring & vbCrLf & stuff.ExtractLastName(Runners(1)) & " scores!"
                    BallScored += 1
                    Scorers(1) = Runners(1)
                    Runners(1) = 0
                    PitcherScorers(1) = PitcherRunners(1)
                    PitcherRunners(1) = 0
                    ErrorScorers(1) = ErrorRunners(1)
                    ErrorRunners(1) = 0

                ' Codes 4 and 5 advance the runner one or two bases and name it SendRunner with
                ' CBS 5; code 6 names it without moving it.
                Case 4

                    Runners(2) = Runners(1)
                    Runners(1) = 0
                    ErrorRunners(2) = ErrorRunners(1)
                    ErrorRunners(1) = 0
                    PitcherRunners(2) = PitcherRunners(1)
                    PitcherRunners(1) = 0
                    SendRunner = Runners(2)
                    CBS = 5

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
                    SendRunner = Runners(1)
                    CBS = 5

            End Select

            ' Batter placement runs after the runner on first has moved, so TOS 1 does not
            ' overwrite a runner who advanced. The batter is flagged as an error runner for TOS 1
            ' only when Error1 is 1, for TOS 2 only when it is 2, and for TOS 3 and above whenever
            ' any error occurred. Two outs with an error in the inning flags the batter in every
            ' case.
            Select Case TOS

                Case 0

                Case 1

                    Runners(1) = Hitter

                    If (Error1 = 1) Or
                        (Outs = 2 And ErrorInInning = True) Then ErrorRunners(1) = 1
                    PitcherRunners(1) = Pitcher

                Case 2

                    Runners(2) = Hitter

                    If (Error1 = 2) Or
              (Outs = 2 And ErrorInInning = True) Then ErrorRunners(2) = 1
                    PitcherRunners(2) = Pitcher

                Case 3

                    Runners(3) = Hitter

                    If Error1 > 0 Or
               (Outs = 2 And ErrorInInning = True) Then ErrorRunners(3) = 1
                    PitcherRunners(3) = Pitcher

                ' A homerun credits the batter in slot 0 of the scorer arrays and adds one run to
                ' BallScored.
                Case 4

                    BallScored += 1

                    Scorers(0) = Hitter

                    If Error1 > 0 Or
               (Outs = 2 And ErrorInInning = True) Then ErrorScorers(0) = 1
                    PitcherScorers(0) = Pitcher

                Case 5

                    Runners(1) = Hitter

                    If Error1 > 0 Or
               (Outs = 2 And ErrorInInning = True) Then ErrorRunners(1) = 1
                    PitcherRunners(1) = Pitcher
                    ' Like codes 4 to 6 for the runner, TOS 5 to 7 set CBS to 5 for the batter.
                    CBS = 5

                Case 6
                    Runners(2) = Hitter
                    If Error1 > 0 Or
                  (Outs = 2 And ErrorInInning = True) Then ErrorRunners(2) = 1
                    PitcherRunners(2) = Pitcher
                    CBS = 5

                Case 7

                    Runners(3) = Hitter
                    If Error1 > 0 Or
               (Outs = 2 And ErrorInInning = True) Then ErrorRunners(3) = 1
                    PitcherRunners(3) = Pitcher
                    CBS = 5

            End Select

        End If

        ' A non-zero ThrownOutOnStretch adds an out for the batter, and the base comes from the
        ' result code. Below 20 (singles) the batter is removed from first, with the putout by 6
        ' when Defender is 9 and by 4 otherwise. Below 30 (doubles) the batter is removed from
        ' second with the putout by 5. Otherwise the batter is removed from third with the catcher
        ' making the putout.
        If ThrownOutOnStretch <> 0 Then

            Outs = Outs + 1
            ShadowOuts = ShadowOuts + 1

            If (Outs > 3) Then Outs = 3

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

            ' ThrownOutOnStretch is stored as the assist and printed first, so a value of 8 with a
            ' putout by 5 reads "8-5".
            Fielding(Outs, 1) = ThrownOutOnStretch
            BatterPlusDescription = String.Concat(BatterPlusDescription, "Batter thrown out attempting to stretch hit, ", ThrownOutOnStretch.ToString, "-", Fielding(Outs, 0).ToString)

        End If

        ' The scoring label is written for any other program type, and for AutoPlay or RunSched
        ' only when UseAutoPlayGraphics is 1.
        If (UseAutoPlayGraphics = 1 And
               (ProgramType = "AutoPlay" Or ProgramType = "RunSched")) Or
               (ProgramType <> "AutoPlay" And ProgramType <> "RunSched") Then

            lblScoring.Text = BatterPlusDescription

        End If

        ' Runs go to row 1 of Score when the visitor bats and to row 2 otherwise, in the column
        ' for the current Inning.
        If Possession.Trim = lblScoreBoardV.Text.Trim Then

            Score(1, Inning) = (Score(1, Inning) + BallScored)

        Else

            Score(2, Inning) = (Score(2, Inning) + BallScored)

        End If

        ' With no error on the play, Fielding column 50 of the current out row records the runs
        ' scored; DP(1) was set True earlier in this method.
        If Error1 = 0 And DP(1) = True Then

            Fielding(Outs, 50) = BallScored

        End If

        ' Injury is called last, after the score and description are final, with "yes" for an
        ' injury or "ejected" for a hit-by-pitch ejection.
        If AOK = True Then Call Injury(InjuredPlayer, Nothing1)

    End Sub
End Class
