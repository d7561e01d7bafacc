' Resolves one plate-appearance result code into changes to the form's game state: the ball-strike
' count, outs, base runners, runs, errors, per-out fielding credit and the play text shown in
' lblScoring. FindResult000 first normalizes ResultNumber using Defender and the count, then
' resets the per-play arrays. Its main Select then fills three locals: BatterAdvance, RunnerBase
' (bases each runner moves) and MovementList. Those locals go to MoveShadowRunners before the
' batter is written into Runners, a stretch-hit out is settled, and the runs are added to Score.
' Everything else it reads or writes, such as Outs, ShadowOuts, Runners, ShadowRunners, Fielding,
' Errors and Score, is form-level state.
Partial Public Class frmGame
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs in a fixed order. It normalizes the code, calls AddPitches, resets the arrays, picks
    ''' the outcome and hands runner movement to MoveShadowRunners. Only after that does it place
    ''' the batter, apply any stretch out, post runs and call Injury, so Injury sees the updated
    ''' outs and score.
    ''' </summary>
    Public Sub FindResult000()
        Dim I As Short
        Dim InjuredPlayer As Short
        ' Codes used below: 0 means the batter is out or stays at the plate, and 1 to 4 are bases
        ' reached, with 4 scoring. Codes 5, 6 and 7 are a single, double or triple that the batter
        ' may try to stretch; they place him on first, second or third and set CBS to 5.
        Dim BatterAdvance As Short
        Dim AddPitcherPitches As Boolean = False
        Dim ActualOrOptional As String
        Dim SInningX As Short
        ' Index 1 to 3 holds how many bases the runner on that base moves, and 0 leaves him in
        ' place. A homerun uses 3, 2 and 1, which takes each runner exactly home.
        Dim RunnerBase(3) As Short 'Movement of Runners
        ' 0 means no error, 1 an ordinary error from the 2 to 9 roll, and 2 the two-base error
        ' rolled on a d20Z of 1.
        Dim ErrorInPlay As Short
        Dim NetScoring As Short = 0
        Dim MovementList As String
        Dim ShowRunnerMovement As Boolean
        Dim DiceValue As Short
        Dim Optional1 As Boolean
        ErrorInPlay = 0
        ' Drawn once per call. It is read only by result codes 51, 52, 53 and 63 to choose between
        ' two ways of recording the putout.
        DiceValue = CShort(stuff.GenRandomInt(1, 20))
        ShowRunnerMovement = True
        MovementList = ""
        Optional1 = False
        ' Stays "yes" for injuries and becomes "ejected" for a hit-by-pitch ejection. It is passed
        ' to Injury only when Optional1 is set.
        ActualOrOptional = "yes"
        ' Codes that are multiples of 10 carry no fielder, so Defender fills the units digit. For
        ' example, 50 with Defender 6 becomes 56, a "6-3 putout", and 80 with Defender 4 becomes
        ' 84, "L4 lineout". Code 1 is left untouched.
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

        If ResultNumber Mod 10 = 0 Then
            Defender = Defender
        End If

        ' Sacrifices and squeeze plays keep their code as given. Every other play has its code
        ' adjusted here for the current count.
        Select Case OPlay

            Case "Sacrifice"
            'The "Reason" for the Sacc is irrelevant to Result
            Case "Squeeze Play", "Safety Squeeze"
            'The "Reason" for the Squeeze Play is irrelevant to Result
            Case Else
                ' This rewrite must come before the three-ball check. For example, code 42 with
                ' Balls = 3 becomes 21 and then 44, a walk, so under Case Else the main Select
                ' never reaches 41, 42 or 46.
                If ResultNumber = 41 Or ResultNumber = 42 Or ResultNumber = 46 Then
                    ResultNumber = 21
                End If
                If Balls = 3 And ResultNumber = 21 Then
                    ResultNumber = 44
                End If
                ' With two strikes, a called strike (22) or strike (24) becomes 43, the strikeout.
                If Strikes = 2 And ResultNumber = 22 Then
                    ResultNumber = 43
                End If
                If Strikes = 2 And ResultNumber = 24 Then
                    ResultNumber = 43
                End If
                If ResultNumber = 34 Or ResultNumber = 36 Then
                    ResultNumber = ResultNumber
                End If
                ' Codes 34 and 36 are turned into the second-baseman and shortstop lineouts, 84
                ' and 86.
                If ResultNumber = 34 Then
                    ResultNumber = 84
                End If
                If ResultNumber = 36 Then
                    ResultNumber = 86
                End If
        End Select

        AddPitches()

        ' Clears the per-play movement and scorer arrays and snapshots Runners into BeginRunners
        ' before anything moves. Only Fielding rows 0 to 3 and columns 1 to 15 are cleared here.
        For I = 0 To 3
            RunnerBase(I) = 0
            BeginRunners(I) = Runners(I)
            PitcherScorers(I) = 0
            Scorers(I) = 0
            ErrorScorers(I) = 0
            For SInningX = 1 To 15
                Fielding(I, SInningX) = 0
            Next
        Next
        ' Row Outs of Fielding records this play. Column 0 holds the putout fielder and column 1
        ' the assisting fielder. Column 10 holds the second defender on errors, and a column equal
        ' to the result code is flagged with 1.
        Select Case ResultNumber
            Case 1

                ' The variables for the batter's advance, error, display flag and text go to
                ' WeirdPlay000. What comes back in them depends on how that routine declares its
                ' parameters.
                Call WeirdPlay000(BatterAdvance, ErrorInPlay, ShowRunnerMovement, MovementList)

            Case 2, 3, 4, 5, 6, 7, 8, 9

                ' Codes 2 to 9 are balls hit to fielder 2 to 9 that need a defensive roll, read
                ' back from d20Z.
                frmManualDice.titleBar = "Error?"
                RollDiceZ(False, False, True, False, False, True) 'Defensive

                ' A roll of 1 is a two-base error. The batter reaches second, runners on first and
                ' second move two bases, and the runner on third scores.
                If d20Z = 1 Then
                    ErrorInPlay = 2
                    BatterAdvance = 2
                    RunnerBase(1) = 2
                    RunnerBase(2) = 2
                    RunnerBase(3) = 1
                    MovementList = "e-" & Defender.ToString
                    Fielding(Outs, 10) = Defender 'Second Defender
                Else
                    ' The error chance grows with the fielder number. For Defender 4 an error is
                    ' any roll up to 14, and for Defender 9 any roll up to 19. Because every
                    ' threshold is at least 12, each roll that lands in a single branch below also
                    ' has ErrorInPlay = 1.
                    If d20Z <= ResultNumber + 10 Then
                        ErrorInPlay = 1
                    End If
                    If Defender <= 6 Then
                        ' Infielders give a single on a roll of 2 to 5. Outfielders, further down,
                        ' give one on a roll of 2 to 10.
                        If d20Z <= 5 Then  'Single
                            BatterAdvance = 2
                            RunnerBase(1) = 2
                            RunnerBase(2) = 2
                            RunnerBase(3) = 1
                            MovementList = "SINGLE and e-" & Defender.ToString
                            Fielding(Outs, 10) = Defender 'Second Defender
                            Fielding(Outs, 10 + Defender) = 1
                            ' Adding 0 leaves ShadowOuts unchanged on a hit. On the plain error
                            ' branch, ShadowOuts goes up by 1 while Outs does not, so it counts
                            ' the out the error took away.
                            ShadowOuts = ShadowOuts + 0
                        ElseIf ErrorInPlay = 1 Then
                            BatterAdvance = 1
                            RunnerBase(1) = 1
                            RunnerBase(2) = 1
                            RunnerBase(3) = 1
                            MovementList = "e-" & Defender.ToString
                            Fielding(Outs, 10) = Defender 'Second Defender
                            ShadowOuts = ShadowOuts + 1
                        Else
                            ' A grounder to any infielder but the first baseman is a throw to
                            ' first, recorded with the defender as the assist. At first base the
                            ' fielder makes the play alone, so only the putout column is written.
                            If Not Defender = 3 Then
                                BatterAdvance = 0
                                RunnerBase(1) = 1
                                RunnerBase(2) = 1
                                RunnerBase(3) = 1
                                Outs = Outs + 1
                                ShadowOuts = ShadowOuts + 1
                                ' Outs is capped at 3 so it stays a valid row for Fielding.
                                If Outs > 3 Then Outs = 3
                                MovementList = Defender.ToString & "-3 putout"
                                Fielding(Outs, 0) = 3
                                Fielding(Outs, 1) = Defender
                            Else
                                BatterAdvance = 0
                                RunnerBase(1) = 1
                                RunnerBase(2) = 1
                                RunnerBase(3) = 1
                                Outs = Outs + 1
                                ShadowOuts = ShadowOuts + 1
                                If Outs > 3 Then Outs = 3
                                MovementList = Defender.ToString & "-unassisted putout"
                                Fielding(Outs, 0) = 3
                            End If
                        End If
                    Else
                        ' Outfielders (7 to 9) give a single on a low roll, an error next, and a
                        ' flyout caught by the defender otherwise.
                        If d20Z <= 10 Then  'Single
                            BatterAdvance = 2
                            RunnerBase(1) = 2
                            RunnerBase(2) = 2
                            RunnerBase(3) = 1
                            MovementList = "SINGLE and e-" & Defender.ToString
                            Fielding(Outs, 10) = Defender 'Second Defender
                            Fielding(Outs, 10 + Defender) = 1
                            ShadowOuts = ShadowOuts + 0
                        ElseIf ErrorInPlay = 1 Then
                            ShadowOuts = ShadowOuts + 1
                            BatterAdvance = 1
                            RunnerBase(1) = 1
                            RunnerBase(2) = 1
                            RunnerBase(3) = 1
                            MovementList = "e-" & Defender.ToString
                            Fielding(Outs, 10) = Defender 'Second Defender
                        Else
                            BatterAdvance = 0
                            RunnerBase(1) = 1
                            RunnerBase(2) = 1
                            RunnerBase(3) = 1
                            Outs = Outs + 1
                            ShadowOuts = ShadowOuts + 1
                            If Outs > 3 Then Outs = 3
                            MovementList = "F" & Defender.ToString & " flyout"
                            Fielding(Outs, 0) = Defender
                        End If
                    End If
                End If

                ' The error goes to the fielding team. When the visitors bat, Possession matches
                ' the visitor label and Errors(2) is charged; when the home team bats, Errors(1)
                ' is charged.
                If ErrorInPlay > 0 Then
                    If Possession = lblScoreBoardV.Text.Trim Then
                        Errors(2) += 1
                    End If
                    If Possession = lblScoreBoardH.Text.Trim Then
                        Errors(1) += 1
                    End If
                End If

            ' Infield singles. When the hitter won the matchup, Thrower becomes the outfielder
            ' behind that position. For example, a single past the second baseman (14) sets
            ' Thrower to 9; the catcher case (12) leaves Thrower alone.
            Case 11, 12, 13, 14, 15, 16 'P, C, 1B, 2B, 3B, SS
                BatterAdvance = 1
                RunnerBase(1) = 1
                RunnerBase(2) = 1
                RunnerBase(3) = 1
                Fielding(Outs, ResultNumber) = 1
                Select Case ResultNumber
                    Case 11
                        MovementList = "P"
                        If Hitter = MatchupWinner Then
                            Thrower = 8 'Center Field
                        End If
                    Case 12
                        MovementList = "C"
                    Case 13
                        MovementList = "1B"
                        If Hitter = MatchupWinner Then
                            Thrower = 9 'Right Field
                        End If
                    Case 14
                        MovementList = "2B"
                        If Hitter = MatchupWinner Then
                            Thrower = 9 'Right Field
                        End If
                    Case 15
                        MovementList = "3B"
                        If Hitter = MatchupWinner Then
                            Thrower = 7 'Left Field
                        End If
                    Case 16
                        MovementList = "SS"
                        If Hitter = MatchupWinner Then
                            Thrower = 7 'Left Field
                        End If
                End Select
                MovementList = "SINGLE to " & MovementList

            Case 17, 18, 19 'LF, CF, RF
                BatterAdvance = 1
                RunnerBase(1) = 1
                RunnerBase(2) = 1
                RunnerBase(3) = 1
                Fielding(Outs, ResultNumber) = 1
                Select Case ResultNumber
                    Case 17
                        MovementList = "LF"
                    Case 18
                        MovementList = "CF"
                    Case 19
                        MovementList = "RF"
                End Select
                MovementList = "SINGLE to " & MovementList

                ' On a "Prk" matchup an outfield hit becomes stretchable. BatterAdvance 5, 6 or 7
                ' still puts the batter on first, second or third, and StretchHitCan is raised.
                If Matchup = "Prk" Then
                    BatterAdvance = 5
                    StretchHitCan = True
                End If

            Case 21
                ' During a sacrifice or squeeze the count is not changed. The text still shows the
                ' current count.
                If Not OPlay = "Sacrifice" And Not OPlay = "Squeeze Play" And Not OPlay = "Safety Squeeze" Then
                    Balls = Balls + 1
                    BallStrikeCall = "ball"
                End If
                ' CBS = 4 marks a ball or strike with no ball in play. Suppressing runner movement
                ' keeps the scoring text to just the count.
                CBS = 4
                Call Scoreboard()
                ShowRunnerMovement = False
                MovementList = "Ball " & Balls.ToString & " "

            Case 22
                If Not OPlay = "Sacrifice" And Not OPlay = "Squeeze Play" And Not OPlay = "Safety Squeeze" Then
                    Strikes = Strikes + 1
                    BallStrikeCall = "strike"
                End If
                CBS = 4
                Call Scoreboard()
                ShowRunnerMovement = False
                MovementList = "Strike " & Strikes.ToString & " "

            ' Doubles. Runners on first and second move two bases and the runner on third moves
            ' one, so only the runner from first stays on base, at third.
            Case 23, 25, 27, 28, 29
                Fielding(Outs, ResultNumber) = 1
                Select Case ResultNumber
                    Case 23
                        MovementList = "RF"
                    Case 25
                        MovementList = "LF"
                    Case 27
                        MovementList = "LF"
                    Case 28
                        MovementList = "CF"
                    Case 29
                        MovementList = "RF"
                End Select
                MovementList = "DOUBLE to " & MovementList
                BatterAdvance = 2
                RunnerBase(1) = 2
                RunnerBase(2) = 2
                RunnerBase(3) = 1
                If ResultNumber = 27 Or ResultNumber = 28 Or ResultNumber = 29 Then
                    If Matchup = "Prk" Then
                        BatterAdvance = 6
                        StretchHitCan = True
                    End If
                End If
            ' Unlike 22, this strike is counted even during a sacrifice or squeeze.
            Case 24
                Strikes = Strikes + 1
                BallStrikeCall = "strike"
                CBS = 4
                Call Scoreboard()
                ShowRunnerMovement = False

                MovementList = "Strike " & Strikes.ToString & " "

            ' The catcher makes the putout (column 0 = 2), no runner moves, and Injury is later
            ' called for the pitcher.
            Case 32
                Outs = Outs + 1
                ShadowOuts = ShadowOuts + 1
                MovementList = "popout to C.  Pitcher is injured."
                ActualOrOptional = "yes"
                InjuredPlayer = Pitcher
                Optional1 = True
                Fielding(Outs, 0) = 2
            Case 33, 35, 37, 38, 39
                Fielding(Outs, ResultNumber) = 1
                Select Case ResultNumber
                    Case 33
                        MovementList = "RF"
                    Case 35
                        MovementList = "LF"
                    Case 37
                        MovementList = "LF"
                    Case 38
                        MovementList = "CF"
                    Case 39
                        MovementList = "RF"
                End Select
                MovementList = "TRIPLE to " & MovementList
                BatterAdvance = 3
                If ResultNumber = 37 Or ResultNumber = 38 Or ResultNumber = 39 Then
                    If Matchup = "Prk" Then
                        BatterAdvance = 7
                        StretchHitCan = True
                    End If
                End If

            ' Because of the earlier rewrite, this and 42 and 46 are reached only on sacrifice and
            ' squeeze plays. Ball four then sends the batter to first.
            Case 41
                Fielding(Outs, ResultNumber) = 1
                Balls = Balls + 1
                If Balls >= 4 Then
                    BatterAdvance = 1
                Else
                    CBS = 4
                    Call Scoreboard()
                    ShowRunnerMovement = False
                End If
                MovementList = "Ball " & Balls.ToString & " "

            Case 42
                Fielding(Outs, ResultNumber) = 1
                Balls = Balls + 1
                If Balls >= 4 Then
                    BatterAdvance = 1
                Else
                    CBS = 4
                    Call Scoreboard()
                    ShowRunnerMovement = False
                End If
                MovementList = "Ball " & Balls.ToString & " "

            ' The strikeout is credited to the catcher as putout fielder 2.
            Case 43
                BatterAdvance = 0
                Outs = Outs + 1
                ShadowOuts = ShadowOuts + 1
                If Outs > 3 Then Outs = 3
                MovementList = "STRIKEOUT"
                Fielding(Outs, ResultNumber) = 1
                Fielding(Outs, 0) = 2
            ' Forced runners are marked by chaining from first base. A base is set only when every
            ' base behind it is occupied, so with runners on first and third only RunnerBase(1) is
            ' set here.
            Case 44
                BatterAdvance = 1
                If ShadowRunners(1) <> 0 Then
                    RunnerBase(1) = 1
                    If ShadowRunners(2) <> 0 Then
                        RunnerBase(2) = 1
                        If ShadowRunners(3) <> 0 Then
                            RunnerBase(3) = 1
                        End If
                    End If
                End If
                MovementList = "WALK"
                Fielding(Outs, ResultNumber) = 1
                If DPlay = "Intentional Walk" Then
                    Fielding(Outs, 30) = 1
                End If

            ' A hit batter is forced along like a walk.
            Case 45
                BatterAdvance = 1
                If ShadowRunners(1) <> 0 Then
                    RunnerBase(1) = 1
                    If ShadowRunners(2) <> 0 Then
                        RunnerBase(2) = 1
                        If ShadowRunners(3) <> 0 Then
                            RunnerBase(3) = 1
                        End If
                    End If
                End If
                MovementList = "Hit by Pitch"
                Fielding(Outs, ResultNumber) = 1
                ' When pitchers have already been warned, a hit batter ejects the pitcher. CR+LF
                ' puts the ejection notice on its own line, and Injury is later called with
                ' "ejected".
                If PitchersWarned Then 'Ejection
                    MovementList = MovementList & Chr(13) & Chr(10) & stuff.ExtractLastName(Pitcher) & " has been ejected"
                    ActualOrOptional = "ejected"
                    InjuredPlayer = Pitcher
                    Optional1 = True
                End If

            Case 46
                Balls = Balls + 1
                If Balls >= 4 Then
                    BatterAdvance = 1
                Else
                    CBS = 4
                    Call Scoreboard()
                    ShowRunnerMovement = False
                End If
                MovementList = "Ball " & Balls.ToString & " "
                Fielding(Outs, ResultNumber) = 1

            ' Homerun. Each runner moves exactly to home (3, 2, 1), and BatterAdvance 4 scores the
            ' batter below.
            Case 47, 48, 49  'LF, CF, RF
                Fielding(Outs, ResultNumber) = 1
                BatterAdvance = 4
                RunnerBase(1) = 3
                RunnerBase(2) = 2
                RunnerBase(3) = 1
                Select Case ResultNumber
                    Case 47
                        MovementList = "LF"
                    Case 48
                        MovementList = "CF"
                    Case 49
                        MovementList = "RF"
                End Select
                MovementList = "Homerun to " & MovementList & "!"

            ' Infield outs. The tens digit gives the kind of play (5, 6 and 7 ground to a throw, 8
            ' a lineout, 9 a popup) and the units digit gives the fielder. Groundouts set each
            ' RunnerBase to 1 so runners move up one; lineouts and popups leave them at 0 so
            ' runners hold.
            Case 51, 52, 53, 54, 55, 56, 61, 62, 63, 64, 65, 66, 71, 72, 73, 74, 75, 76, 81, 82, 83, 84, 85, 86, 91, 92, 93, 94, 95, 96 'X-1, unassisted, x-3, x-4 etc.
                'Multiple combinations of 1-6
                BatterAdvance = 0
                Outs = Outs + 1
                ShadowOuts = ShadowOuts + 1
                If Outs > 3 Then Outs = 3
                Select Case ResultNumber
                    Case 51 '1 unassisted or 1-3
                        ' With DiceValue from 1 to 20, a pitcher grounder is usually thrown to
                        ' first, and only a roll of 20 makes it unassisted.
                        If DiceValue <= 19 Then
                            MovementList = "1-3 putout"
                            Fielding(Outs, 0) = 3
                            Fielding(Outs, 1) = 1
                            RunnerBase(1) = 1
                            RunnerBase(2) = 1
                            RunnerBase(3) = 1
                        Else
                            MovementList = "1-unassisted"
                            Fielding(Outs, 0) = 1
                            RunnerBase(1) = 1
                            RunnerBase(2) = 1
                            RunnerBase(3) = 1
                        End If
                    Case 61
                        MovementList = "1-3 putout"
                        Fielding(Outs, 0) = 3
                        Fielding(Outs, 1) = 1
                        RunnerBase(1) = 1
                        RunnerBase(2) = 1
                        RunnerBase(3) = 1
                    Case 71
                        MovementList = "1-3 putout"
                        Fielding(Outs, 0) = 3
                        Fielding(Outs, 1) = 1
                        RunnerBase(1) = 1
                        RunnerBase(2) = 1
                        RunnerBase(3) = 1
                    Case 81
                        MovementList = "L1 lineout"
                        Fielding(Outs, 0) = 1
                    Case 91
                        MovementList = "F1 popout"
                        Fielding(Outs, 0) = 1
                    ' For the catcher the odds run the other way: a roll up to 19 is unassisted,
                    ' and only a roll of 20 becomes 2-3.
                    Case 52 '2 unassisted or 2-3
                        If DiceValue <= 19 Then
                            MovementList = "2-unassisted"
                            Fielding(Outs, 0) = 2
                            RunnerBase(1) = 1
                            RunnerBase(2) = 1
                            RunnerBase(3) = 1
                        Else
                            MovementList = "2-3 putout"
                            Fielding(Outs, 0) = 3
                            Fielding(Outs, 1) = 2
                            RunnerBase(1) = 1
                            RunnerBase(2) = 1
                            RunnerBase(3) = 1
                        End If
                    Case 62
                        MovementList = "2-3 putout"
                        Fielding(Outs, 0) = 3
                        Fielding(Outs, 1) = 2
                        RunnerBase(1) = 1
                        RunnerBase(2) = 1
                        RunnerBase(3) = 1
                    Case 72
                        MovementList = "2-3 putout"
                        Fielding(Outs, 0) = 3
                        Fielding(Outs, 1) = 2
                        RunnerBase(1) = 1
                        RunnerBase(2) = 1
                        RunnerBase(3) = 1
                    Case 82
                        ' The catcher makes the putout, and Injury is later called for the hitter.
                        MovementList = "popout to C.  Batter is injured."
                        ActualOrOptional = "yes"
                        InjuredPlayer = Hitter
                        Optional1 = True
                        Fielding(Outs, 0) = 2
                    Case 92
                        MovementList = "2 popout"
                        Fielding(Outs, 0) = 2
                    Case 53 '3-1 or 3 unassisted
                        ' A roll up to 15 has the first baseman throw to the pitcher covering
                        ' (putout 1, assist 3); a higher roll is unassisted.
                        If DiceValue <= 15 Then
                            MovementList = "3-1 putout"
                            Fielding(Outs, 0) = 1
                            Fielding(Outs, 1) = 3
                            RunnerBase(1) = 1
                            RunnerBase(2) = 1
                            RunnerBase(3) = 1
                        Else
                            MovementList = "3-unassisted"
                            Fielding(Outs, 0) = 3
                            RunnerBase(1) = 1
                            RunnerBase(2) = 1
                            RunnerBase(3) = 1
                        End If
                    Case 63
                        If DiceValue <= 15 Then
                            MovementList = "3-1 putout"
                            Fielding(Outs, 0) = 1
                            Fielding(Outs, 1) = 3
                            RunnerBase(1) = 1
                            RunnerBase(2) = 1
                            RunnerBase(3) = 1
                        Else
                            MovementList = "3-unassisted putout"
                            Fielding(Outs, 0) = 3
                            RunnerBase(1) = 1
                            RunnerBase(2) = 1
                            RunnerBase(3) = 1
                        End If
                    Case 73
                        MovementList = "3-1 putout"
                        Fielding(Outs, 0) = 1
                        Fielding(Outs, 1) = 3
                        RunnerBase(1) = 1
                        RunnerBase(2) = 1
                        RunnerBase(3) = 1
                    Case 83
                        MovementList = "L3 lineout"
                        Fielding(Outs, 0) = 3
                    Case 93
                        MovementList = "F3 popout"
                        Fielding(Outs, 0) = 3
                    Case 54, 64, 74
                        MovementList = "4-3 putout"
                        Fielding(Outs, 0) = 3
                        Fielding(Outs, 1) = 4
                        RunnerBase(1) = 1
                        RunnerBase(2) = 1
                        RunnerBase(3) = 1
                    Case 84
                        MovementList = "L4 lineout"
                        Fielding(Outs, 0) = 4
                    Case 94
                        MovementList = "F4 popout"
                        Fielding(Outs, 0) = 4
                    Case 55, 65, 75
                        MovementList = "5-3 putout"
                        Fielding(Outs, 0) = 3
                        Fielding(Outs, 1) = 5
                        RunnerBase(1) = 1
                        RunnerBase(2) = 1
                        RunnerBase(3) = 1
                    Case 85
                        MovementList = "L5 lineout"
                        Fielding(Outs, 0) = 5
                    Case 95
                        MovementList = "F5 popout"
                        Fielding(Outs, 0) = 5
                    Case 56, 66, 76
                        MovementList = "6-3 putout"
                        Fielding(Outs, 0) = 3
                        Fielding(Outs, 1) = 6
                        RunnerBase(1) = 1
                        RunnerBase(2) = 1
                        RunnerBase(3) = 1
                    Case 86
                        MovementList = "L6 lineout"
                        Fielding(Outs, 0) = 6
                    Case 96
                        MovementList = "F6 popout"
                        Fielding(Outs, 0) = 6
                End Select

            ' Outfield flyouts, recorded by units digit alone, whatever the tens digit. Runners
            ' hold because RunnerBase stays 0.
            Case 57, 58, 59, 67, 68, 69, 77, 78, 79, 87, 88, 89, 97, 98, 99

                BatterAdvance = 0
                Outs = Outs + 1
                ShadowOuts = ShadowOuts + 1
                If Outs > 3 Then Outs = 3
                Select Case ResultNumber
                    Case 57, 67, 77, 87, 97
                        MovementList = "F7 putout"
                        Fielding(Outs, 0) = 7
                    Case 58, 68, 78, 88, 98
                        MovementList = "F8 putout"
                        Fielding(Outs, 0) = 8
                    Case 59, 69, 79, 89, 99
                        MovementList = "F9 putout"
                        Fielding(Outs, 0) = 9
                End Select

        End Select
        ' ErrorInInning stays set for the rest of the inning. It is used below to flag runners who
        ' reach with two outs after an error.
        If ErrorInPlay > 0 Then
            ErrorInInning = True
        End If

        ' Fills only the runner slots a case left at 0, using the batter's advance. For example, a
        ' triple (3) or stretch triple (7) sets every empty slot to 3, and a homerun (4) also maps
        ' to 3. Outs leave BatterAdvance at 0 and change nothing.
        For I = 1 To 3
            If RunnerBase(I) = 0 Then
                If BatterAdvance = 1 Then RunnerBase(I) = 1
                If BatterAdvance = 2 Then RunnerBase(I) = 2
                If BatterAdvance = 3 Then RunnerBase(I) = 3
                If BatterAdvance = 4 Then RunnerBase(I) = 3
                If BatterAdvance = 5 Then RunnerBase(I) = 2
                If BatterAdvance = 6 Then RunnerBase(I) = 3
                If BatterAdvance = 7 Then RunnerBase(I) = 3
            End If
        Next

        ' This receives the finished RunnerBase, BatterAdvance and MovementList. It runs before
        ' the batter is written into Runners, so the placement below works on the base state it
        ' leaves.
        MoveShadowRunners("00", ErrorInPlay, AddPitcherPitches, False, BatterAdvance, RunnerBase, MovementList)

        ' On the third out the batter is never placed and no new ErrorRunners flags are set.
        If Outs < 3 Then

            Select Case BatterAdvance

                Case 0

                Case 1
                    Runners(1) = Hitter
                    ' A runner is flagged in ErrorRunners when he reached on this error, or with
                    ' two outs after an error earlier in the inning. PitcherRunners records the
                    ' pitcher charged with him.
                    If ErrorInPlay = 1 Or (Outs = 2 And ErrorInInning = True) Then ErrorRunners(1) = 1
                    PitcherRunners(1) = Pitcher

                Case 2
                    Runners(2) = Hitter
                    ' Both two-base and ordinary errors flag a batter who reaches second. Either
                    ' line alone would miss one of the two cases.
                    If ErrorInPlay = 2 Or (Outs = 2 And ErrorInInning = True) Then ErrorRunners(2) = 1
                    If ErrorInPlay = 1 Or (Outs = 2 And ErrorInInning = True) Then ErrorRunners(2) = 1
                    PitcherRunners(2) = Pitcher

                Case 3
                    Runners(3) = Hitter
                    If ErrorInPlay > 0 Or (Outs = 2 And ErrorInInning = True) Then ErrorRunners(3) = 1
                    PitcherRunners(3) = Pitcher

                ' Only the batter's run is added to NetScoring here, credited to the current
                ' pitcher through PitcherScorers(0).
                Case 4
                    NetScoring = NetScoring + 1
                    Scorers(0) = Hitter
                    If ErrorInPlay > 0 Or (Outs = 2 And ErrorInInning = True) Then ErrorScorers(0) = 1
                    PitcherScorers(0) = Pitcher

                ' A stretchable hit places the batter as a normal hit would. CBS = 5 marks that a
                ' stretch attempt is possible.
                Case 5
                    Runners(1) = Hitter
                    If ErrorInPlay > 0 Or (Outs = 2 And ErrorInInning = True) Then ErrorRunners(1) = 1
                    PitcherRunners(1) = Pitcher
                    CBS = 5
                Case 6
                    Runners(2) = Hitter
                    If ErrorInPlay > 0 Or (Outs = 2 And ErrorInInning = True) Then ErrorRunners(2) = 1
                    PitcherRunners(2) = Pitcher
                    CBS = 5
                Case 7
                    Runners(3) = Hitter
                    If ErrorInPlay > 0 Or (Outs = 2 And ErrorInInning = True) Then ErrorRunners(3) = 1
                    PitcherRunners(3) = Pitcher
                    CBS = 5
            End Select
        End If

        ' A nonzero ThrownOutOnStretch adds an out and removes the batter from the base he
        ' reached. The base is chosen from the result code range.
        If ThrownOutOnStretch <> 0 Then
            Outs = Outs + 1
            ShadowOuts = ShadowOuts + 1
            If Outs > 3 Then Outs = 3
            Select Case ResultNumber
                ' Below 20 is a single, so the out is at second: the shortstop takes the throw on
                ' balls to right (9), otherwise the second baseman. Below 30 is a double, out at
                ' third; anything higher is taken at home by the catcher.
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
            ' The thrower goes in as the assist. For example, a single to right thrown out by
            ' fielder 9 appends "9-6".
            Fielding(Outs, 1) = ThrownOutOnStretch
            MovementList = MovementList & "Batter thrown out attempting to stretch hit, " & ThrownOutOnStretch.ToString & "-" & Fielding(Outs, 0).ToString
        End If

        ' Interactive runs always show the play text. AutoPlay and RunSched show it only when
        ' UseAutoPlayGraphics is 1.
        If (UseAutoPlayGraphics = 1 And (ProgramType = "AutoPlay" Or ProgramType = "RunSched")) Or (Not ProgramType = "AutoPlay" And Not ProgramType = "RunSched") Then
            lblScoring.Text = MovementList
        End If

        ' The batting side is found by comparing Possession with the visitor label. Row 1 of Score
        ' is the visitors and row 2 the home team.
        If Possession.Trim = lblScoreBoardV.Text.Trim Then
            Score(1, Inning) = Score(1, Inning) + NetScoring
        Else
            Score(2, Inning) = Score(2, Inning) + NetScoring
        End If
        ' Runs on the play are recorded in column 50 only when no error occurred. Column 50 lies
        ' past the result-code columns used above.
        If ErrorInPlay = 0 Then Fielding(Outs, 50) = NetScoring
        ' Runs last so the injury or ejection is handled after outs, runners and score are final.
        If Optional1 Then
            Call Injury(InjuredPlayer, ActualOrOptional)
        End If
    End Sub
End Class
