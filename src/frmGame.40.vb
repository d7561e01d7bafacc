' Drives the computer-managed defensive decisions for a baseball simulation form and resolves
' stolen-base attempts. CoachDPlay scores the current batter, game score, runners, inning and
' batter handedness into a chance of an intentional walk and of playing the infield in, reading
' coach and baseline tables from the league XML document. AutoDStrategy runs it and turns the
' chosen DPlay into a pitch type and fielder positions. CoachDThrow picks the catcher's throw
' decision into DPlay2, which ThrowHandler and StealBase then act on through shared form state
' such as Runners, Outs, CBS and SendRunner123.
Imports System.Xml
Partial Public Class frmGame
    Inherits System.Windows.Forms.Form

    '=========================================== Game State ==============================================================================

    Private Sub CoachDPlay()
        'Bool/Byte Simplifications
        Dim IBB As Boolean = False
        ' Holds the batter's, then the on-deck hitter's, "bats" value for comparison with
        ' Throwing, not a bunt decision.
        Dim Bunt As String = ""
        ' Four-character infield-in plan: "1111" pulls in four infielders, "1001" only the
        ' corners, "0000" none.
        Dim InPlay As String = "0000"

        'Helper variables
        Dim OperatorBTeam As Short                      'Team assigned Possession (data)
        Dim CoachBTeam As String = ""                   'Team assigned Possession ("H" or "V")
        Dim CoachCheck As Short = 0                     'Used to break ties or 'If' modifications
        Dim Situation As Short                          'Runner situation index for IBB
        Dim Op As Integer = 0                           'Holds values for calculations
        Dim L1 As Single
        Dim L5 As Integer
        Dim L6 As Integer

        Dim Score1 As Short = 0           'Visitor Score
        Dim Score2 As Short = 0           'Home Score
        Dim OnDeck As Short = 0
        Dim II As Short
        Dim EE As Short
        'make Score variable
        For II = 1 To 2
            For EE = 1 To 50
                If II = 1 Then
                    ' Row 1 of Score is the visitor and row 2 the home team; the 50 columns per
                    ' row are summed into each total.
                    Score1 = Score1 + Score(II, EE)
                Else
                    Score2 = Score2 + Score(II, EE)
                End If
            Next EE
        Next II
        'Set Stuff for the next hitter.
        If Possession = lblScoreBoardV.Text.Trim Then
            ' The team matching Possession is batting, so the other team is the one making the
            ' defensive call.
            OperatorBTeam = Home
            CoachBTeam = "H"
            OnDeck = BatterV + 1
            ' The batting order wraps after the ninth slot, so slot 9 is followed by slot 1.
            If OnDeck > 9 Then OnDeck = 1
            OnDeck = VLineup(OnDeck)
        Else
            OperatorBTeam = Visitor
            CoachBTeam = "V"
            OnDeck = BatterH + 1
            If OnDeck > 9 Then OnDeck = 1
            OnDeck = HLineup(OnDeck)
        End If
        ' Default decision; it stays unless the intentional-walk roll below succeeds.
        DPlay = "Random Pitch"
        Dim BatterNode As XmlElement = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CStr(Hitter) & "]/STATS")
        L1 = Val(BatterNode.Attributes("OPS").InnerText.Trim)
        ' Maps the hitter's OPS to a base score, e.g. OPS 0.75 gives 4, while anything above 1.1
        ' scales as ten times OPS, so 1.3 gives 13.
        Select Case L1
            Case Is <= 0.5F
                Op = 0
            Case Is <= 0.6F
                Op = 1
            Case Is <= 0.7F
                Op = 2
            Case Is <= 0.8F
                Op = 4
            Case Is <= 0.9F
                Op = 6
            Case Is <= 1
                Op = 8
            Case Is <= 1.1F
                Op = 10
            Case Else
                Op = CInt(10 * L1)
        End Select

        Select Case SituationScore(CoachBTeam, Score1, Score2)
            Case 0, 1, 4                                    'even and lead
                Op = Op + 5
            Case 2, 5                                       'Down one
                Op = Op + 3
            Case Else
                ' Resets the whole OPS contribution, though the runner and inning terms below are
                ' still added to the zero.
                Op = 0                                      'Not the right place for a IBB
        End Select

        Select Case SituationRunners(Runners)
            Case "011"
                Op = Op + 10
            Case "010"
                Op = Op + 5
            Case "001"
                Op = Op + 3
            Case "101"
                Op = Op + 1
            Case Else
                Op = Op + 0
        End Select
        ' Before the fifth inning this term is negative, e.g. inning 2 subtracts 3.
        Op = Op + (Inning - 5)  'Each Inning after 5 adds 1 to OP
        ' Handedness only matters once the score already exceeds 15; a hitter whose "bats" equals
        ' Throwing costs 5, but the total rises by 10 if the on-deck hitter also matches, since
        ' walking this one brings up another same-side hitter.
        If Op > 15 Then
            Bunt = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CStr(Hitter) & "]").Attributes("bats").InnerText.Trim
            If Bunt = Throwing Then
                Op = Op - 5
                Bunt = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CStr(OnDeck) & "]").Attributes("bats").InnerText.Trim
                If Bunt = Throwing Then
                    Op = Op + 10
                End If
            Else
                Op = Op + 5
                Bunt = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CStr(OnDeck) & "]").Attributes("bats").InnerText.Trim
                If Bunt = Throwing Then
                    Op = Op + 5
                End If
            End If
        End If
        ' Only the amount above 20 feeds the walk chance, so 20 is the threshold.
        If Op > 20 Then

            ' Turns the base state into index 0 to 7 for the tilde-separated IBB tables; an
            ' unmatched string leaves Situation at 0.
            Select Case SituationRunners(Runners)
                Case "000"
                    Situation = 0
                Case "100"
                    Situation = 1
                Case "010"
                    Situation = 2
                Case "001"
                    Situation = 3
                Case "110"
                    Situation = 4
                Case "101"
                    Situation = 5
                Case "011"
                    Situation = 6
                Case "111"
                    Situation = 7
            End Select

            L6 = Val(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CStr(OperatorBTeam) & "]/COACH/PITCHING/IBB").InnerText.Trim, 0, Situation))
            L5 = Val(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/BASELINES/PITCHING/IBB").InnerText.Trim, 0, Situation))

            ' Example: baseline 5 and Op 23 give 15; a coach value of 2 adds 10 percent per unit,
            ' 15 + 15*2*0.1 = 18, which is then compared with the coach dice roll.
            L5 = L5 * (Op - 20)
            L5 = L5 + L5 * L6 * 0.1
            If RollDiceCoach(3) <= L5 Then IBB = True
        End If
        'End of IBB

        If IBB Then DPlay = "Intentional Walk"

        ' Infield-in is only considered with a runner on third; with the bases loaded or first and
        ' third, one out limits it to the corners.
        Select Case SituationRunners(Runners)
            Case "001"
                InPlay = "1111"
            Case "011"
                InPlay = "1111"
            Case "111"
                If Outs = 0 Then
                    InPlay = "1111"
                Else
                    InPlay = "1001"
                End If
            Case "101"
                If Outs = 0 Then
                    InPlay = "1111"
                Else
                    InPlay = "1001"
                End If
            Case Else
                InPlay = "0000"
        End Select
        ' With two outs the defense never plays in.
        If Outs = 2 Then InPlay = "0000"
        If InPlay <> "0000" And Outs < 2 Then
            Select Case SituationRunners(Runners)                   ' Set L6 and L5
                Case "001"
                    ' Each runner state has its own coach and baseline table, indexed by the score
                    ' situation rather than by runners.
                    L6 = Val(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CStr(OperatorBTeam) & "]/COACH/DEFENSE/IN001").InnerText.Trim, 0, SituationScore(CoachBTeam, Score1, Score2)))
                    L5 = Val(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/BASELINES/DEFENSE/IN001").InnerText.Trim, 0, SituationScore(CoachBTeam, Score1, Score2)))
                Case "101"
                    L6 = Val(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CStr(OperatorBTeam) & "]/COACH/DEFENSE/IN101").InnerText.Trim, 0, SituationScore(CoachBTeam, Score1, Score2)))
                    L5 = Val(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/BASELINES/DEFENSE/IN101").InnerText.Trim, 0, SituationScore(CoachBTeam, Score1, Score2)))
                Case "011"
                    L6 = Val(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CStr(OperatorBTeam) & "]/COACH/DEFENSE/IN011").InnerText.Trim, 0, SituationScore(CoachBTeam, Score1, Score2)))
                    L5 = Val(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/BASELINES/DEFENSE/IN011").InnerText.Trim, 0, SituationScore(CoachBTeam, Score1, Score2)))
                Case "111"
                    L6 = Val(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CStr(OperatorBTeam) & "]/COACH/DEFENSE/IN111").InnerText.Trim, 0, SituationScore(CoachBTeam, Score1, Score2)))
                    L5 = Val(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/BASELINES/DEFENSE/IN111").InnerText.Trim, 0, SituationScore(CoachBTeam, Score1, Score2)))
            End Select
            Select Case SituationScore2(CoachBTeam, Score1, Score2)
                Case -2, -1, 0, 1, 2
                    ' A close game gives a large bonus; wider margins give smaller bonuses that
                    ' shrink as the game goes on.
                    CoachCheck = 250
                Case -3, 3
                    If Inning <= 6 Then
                        CoachCheck = 150
                    Else
                        CoachCheck = 50
                    End If
                Case -4, 4
                    If Inning <= 5 Then
                        CoachCheck = 100
                    Else
                        CoachCheck = 25
                    End If
                Case -6, -5, 5, 6
                    If Inning <= 3 Then
                        CoachCheck = 100
                    Else
                        CoachCheck = 25
                    End If
                Case Else
                    If Inning <= 2 Then
                        CoachCheck = 50
                    Else
                        ' From the third inning on this turns negative, e.g. inning 5 gives -200,
                        ' making the infield-in roll much harder to pass.
                        CoachCheck = (3 - Inning) * 100
                    End If
            End Select
            ' Example: baseline 100, coach -2 and a close game give 100 - 20 + 250 = 330 as the
            ' roll threshold.
            Op = L5 + L5 * L6 * 0.1 + CoachCheck
            If RollDiceCoach(3) <= Op Then            'Execute In play
                InPlay = InPlay
            Else
                InPlay = "0000"                        'Cancel all in play results
            End If

            Select Case InPlay
                Case "1111"
                    ' A depth of 1 marks the fielder as drawn in; the defensive lineup is then
                    ' passed to UpdateFielders for indexes 3 to 6 so the changed depths take
                    ' effect.
                    FielderDepth(5) = 1
                    FielderDepth(6) = 1
                    FielderDepth(4) = 1
                    FielderDepth(3) = 1
                Case "1001"
                    FielderDepth(5) = 1
                    FielderDepth(3) = 1
            End Select
            If InPlay <> "0000" Then
                For II = 3 To 6
                    If Possession = lblScoreBoardV.Text Then
                        UpdateFielders(II, HLineup)
                    Else
                        UpdateFielders(II, VLineup)
                    End If
                Next II

            End If
        End If
    End Sub     'CoachDPlay

    Private Sub AutoDStrategy()
        ' CBS is set before the decision; only the "Cancel" branch below overwrites it.
        CBS = 10
        CoachDPlay()
        Select Case DPlay
            Case "Fast Ball"
                DPitch = "F"
            Case "Breaking Ball"
                DPitch = "B"
            Case "Random Pitch"
                ' The pitch type is left to PitchSelector; "Pitchout" and "Intentional Walk" leave
                ' DPitch as it was.
                DPitch = PitchSelector("D")
            Case "Pitchout"
            Case "Intentional Walk"
            Case "Charge 1B...Fastball"
                ' Charging plays set fielder 3 to lane 15 and fielder 5 to lane 1, both at depth
                ' 0.
                FielderLane(3) = 15
                FielderDepth(3) = 0
                DPitch = "F"
            Case "Charge 1B...Brk Ball"
                FielderLane(3) = 15
                FielderDepth(3) = 0
                DPitch = "B"
            Case "Charge 3B...Fastball"
                FielderLane(5) = 1
                FielderDepth(5) = 0
                DPitch = "F"
            Case "Charge 3B...Brk Ball"
                FielderLane(5) = 1
                FielderDepth(5) = 0
                DPitch = "B"
            Case "Charge Corners...Fastball"
                FielderLane(3) = 15
                FielderDepth(3) = 0
                FielderLane(5) = 1
                FielderDepth(5) = 0
                DPitch = "F"
            Case "Charge Corners...Brk Ball"
                FielderLane(3) = 15
                FielderDepth(3) = 0
                FielderLane(5) = 1
                FielderDepth(5) = 0
                DPitch = "B"
            Case "Cancel"
                CancelOchoice = True
                CBS = 4
        End Select
        ' Highlights the scoring label when the offense has chosen to send runners.
        If OPlay = "Send Runners" Then lblScoring.ForeColor = Color.Red
    End Sub         'AutoDStrategy()

    Private Sub CoachDThrow()
        'The AI throw strategy
        Dim Op As Short
        Dim OPo(20) As Short
        Dim II As Short
        Dim EE As Short
        Dim Score2 As Short = 0
        Dim Score1 As Short = 0
        Dim OperatorBTeam As Short
        Dim ThrowTo As String = ""
        For II = 1 To 2
            For EE = 1 To 50
                If II = 1 Then
                    Score1 = Score1 + Score(II, EE)
                Else
                    Score2 = Score2 + Score(II, EE)
                End If
            Next EE
        Next II
        ' Unlike CoachDPlay, this names the Possession team as OperatorBTeam and reads the other
        ' team's lineup, which is the one passed to RunOdds.
        If Possession = lblScoreBoardV.Text.Trim Then
            OperatorBTeam = Visitor
            ThrowTo = "H"
            OPo = HLineup
        Else
            OperatorBTeam = Home
            ThrowTo = "V"
            OPo = VLineup
        End If
        ' CBS 7 means runners are going and the catcher decides whether to throw through; any
        ' other value is treated as the throw-or-hold choice on a steal.
        If CBS = 7 Then                                 'Throw Through
            Op = RunOdds(SendRunner123, OPo)
            Op = Op + SituationScore2(ThrowTo, Score1, Score2)
            ' Example: run odds 12 plus a score value of 1 gives 13, below 15, so the throw goes
            ' through; 15 or more means the throw is cut off.
            If Op < 15 Then
                DPlay2 = "Throw Through"
            Else
                DPlay2 = "Cut Throw"
            End If
            ' In a tied game from the seventh inning on, a runner from third always draws the
            ' throw home.
            If Val(lblScoreHT.Text) = Val(lblScoreVT.Text) And SendRunner123 = 3 And Inning >= 7 Then DPlay2 = "Throw Through"
        Else 'Hold Throw
            Op = StealOdds(SendRunner123)
            Op = Op + SituationScore2(ThrowTo, Score1, Score2)
            ' Strong steal odds make the throw futile, so above 19 the catcher holds the ball.
            If Op > 19 Then
                DPlay2 = "Hold Throw"
            Else
                DPlay2 = "Throw"
                ' A lone steal from first names the target base explicitly.
                If OPlay = "Runner on 1st Steal" Then DPlay2 = "Throw to 2nd Base"
            End If
            ' Only the throw-or-hold branch displays its decision.
            lstResultNumber.Text = DPlay2
        End If
    End Sub         'CoachDThrow()

    Private Sub ThrowHandler()
        Dim OppoCoach As String = ""
        Dim OPp(20) As Short
        ' The coach file belongs to the team matching Possession, while the lineup passed to
        ' RunOdds belongs to the other team, as in CoachDThrow.
        If Possession = lblScoreBoardH.Text.Trim Then
            OppoCoach = HCoachFile
            OPp = VLineup
        Else
            OppoCoach = VCoachFile
            OPp = HLineup
        End If

        Select Case DPlay2
            Case "Throw Through"
                frmManualDice.titleBar = "Throw Through"
                ' Sets d20Z, which decides whether the sent runner beats the throw.
                RollDiceZ(False, False, True, False, False, True)
                Select Case SendRunner123
                    Case 3              'Throw Through Runner on 3rd
                        ' Success when the roll is at or under the run odds; the helper records
                        ' either outcome.
                        If d20Z <= RunOdds(SendRunner123, OPp) Then
                            SendRunnersHelper(True, SendRunner123)
                        Else
                            SendRunnersHelper(False, SendRunner123)
                        End If
                        ' When the runner from third was thrown at and an AI-run team still has a
                        ' runner on second with fewer than three outs, that trailing runner is
                        ' queued as the next send with CBS 5.
                        If OppoCoach = "AI" And Runners(2) <> 0 And Outs < 3 Then
                            SendRunner = Runners(2)
                            CBS = 5
                        End If
                    Case 2             'Throw Through Runner on 2nd
                        If d20Z <= RunOdds(SendRunner123, OPp) Then
                            SendRunnersHelper(True, SendRunner123)
                        Else
                            SendRunnersHelper(False, SendRunner123)
                        End If
                        ' Same follow-up for a runner left on first after the throw went to the
                        ' runner from second; a runner sent from first gets none.
                        If OppoCoach = "AI" And Runners(1) <> 0 And Outs < 3 Then
                            SendRunner = Runners(1)
                            CBS = 5
                        End If
                    Case 1             'Throw Through Runner on 1st
                        If d20Z <= RunOdds(SendRunner123, OPp) Then
                            SendRunnersHelper(True, SendRunner123)
                        Else
                            SendRunnersHelper(False, SendRunner123)
                        End If

                End Select
            Case "Cut Throw"
                ' A cut-off throw lets the sent runner advance automatically, so the manual
                ' advance buttons are hidden.
                SendRunnersHelper(True, SendRunner123)
                btnRunnerAdvance1.Visible = False
                btnRunnerAdvance2.Visible = False
                btnRunnerAdvance3.Visible = False
            ' "Hold Throw" and "Throw" need no handling here.
            Case Else
        End Select
    End Sub ' Throw Handler

    Public Sub StealBase()
        Dim B As String                     'Runners In String Format
        Dim TBB As String                   'Throw By Base (1,2,3)
        Dim TBBR As Short                   'Throw By Basepath if not SB
        Dim Shift As Boolean
        Dim SBAB(3) As Short                'Break out Roll odds by a lable, 1..2..3 to C
        Dim Frc As Boolean                  'Force of the runner above
        Dim ScoreInning As Short = 0

        B = ""
        Frc = False
        TBBR = 0
        TBB = ""
        Shift = False
        Thrower = 2                         'Dflt Throw to 2B !!! 2B is set to the shift !!!

        CBS = CBS

        ' Keeps a copy of the base state before the steal is applied.
        For II = 0 To 3
            BeginRunners(II) = Runners(II)
        Next II
        ' The situation comes from RunnersOld, the state before the play, not the current Runners.
        B = SituationRunners(RunnersOld)

        If OPlay4 <> "Abort" Then
            frmManualDice.titleBar = "Steal Base"
            ' Sets d20Z, which the SB routines use with the base state.
            RollDiceZ(False, False, True, False, False, True)
            d20Z = d20Z
            Select Case B
                Case "000"                          'Zero Case Other Situation

                Case "100"
                    ' Each routine fills SBAB per base (-1 out, 0 stays, 1 or 2 bases gained), the
                    ' force flag, TBBR and TBB.
                    SB100(SBAB, Frc, TBBR, TBB)                'Check For Steal Of Second
                Case "010"
                    SB010(SBAB, Frc, TBBR, TBB)
                Case "001"
                    SB001(SBAB, Frc, TBBR, TBB)
                Case "110"
                    SB110(SBAB, Frc, TBBR, TBB)
                Case "101"
                    SB101(SBAB, Frc, TBBR, TBB)
                Case "011"
                    SB011(SBAB, Frc, TBBR, TBB)
                Case "111"
                    SB111(SBAB, Frc, TBBR, TBB)
            End Select
            StealCall = False   'Reset this for Re-entry to Pre Button Methods.

            'Move Shadow Runners
            MoveShadowRunners(B, 0, False, Frc, 0, SBAB, "")

            ' The first pass applies SBAB; when TBBR is 1 or 2 a second pass rebuilds SBAB from
            ' the new base state for a follow-up advance, and Shift flips back to False on that
            ' pass, so the loop runs at most twice.
            Do
                ' Once the third out is recorded no runner moves or scores.
                If Outs < 3 Then
                    ' Bases are handled from third down so each base is emptied before the runner
                    ' behind moves onto it; from third, 1 and 2 both mean a run.
                    Select Case SBAB(3)
                        Case -1
                            Runners(3) = 0
                        Case 0

                        Case 1
                            PBPScoring = PBPScoring & vbCrLf & ExtractLastName(Runners(3)) & " scores!"
                            ScoreInning = ScoreInning + 1
                            ' Scorers, PitcherScorers and ErrorScorers keep who scored plus the
                            ' pitcher and error records the runner carried, by base of origin.
                            Scorers(3) = Runners(3)
                            Runners(3) = 0
                            PitcherScorers(3) = PitcherRunners(3)
                            PitcherRunners(3) = 0
                            ErrorScorers(3) = ErrorRunners(3)
                            ErrorRunners(3) = 0
                        Case 2
                            PBPScoring = PBPScoring & vbCrLf & ExtractLastName(Runners(3)) & " scores!"
                            ScoreInning = ScoreInning + 1
                            Scorers(3) = Runners(3)
                            Runners(3) = 0
                            PitcherScorers(3) = PitcherRunners(3)
                            PitcherRunners(3) = 0
                            ErrorScorers(3) = ErrorRunners(3)
                            ErrorRunners(3) = 0
                    End Select
                    Select Case SBAB(2)
                        Case -1
                            Runners(2) = 0
                        Case 0

                        Case 1
                            Runners(3) = Runners(2)
                            Runners(2) = 0
                            PitcherRunners(3) = PitcherRunners(2)
                            PitcherRunners(2) = 0
                            ErrorRunners(3) = ErrorRunners(2)
                            ErrorRunners(2) = 0
                        Case 2
                            PBPScoring = PBPScoring & vbCrLf & ExtractLastName(Runners(2)) & " scores!"
                            ScoreInning = ScoreInning + 1
                            Scorers(2) = Runners(2)
                            Runners(2) = 0
                            PitcherScorers(2) = PitcherRunners(2)
                            PitcherRunners(2) = 0
                            ErrorScorers(2) = ErrorRunners(2)
                            ErrorRunners(2) = 0
                    End Select
                    Select Case SBAB(1)
                        Case -1
                            Runners(1) = 0
                        Case 0

                        Case 1
                            Runners(2) = Runners(1)
                            Runners(1) = 0
                            PitcherRunners(2) = PitcherRunners(1)
                            PitcherRunners(1) = 0
                            ErrorRunners(2) = ErrorRunners(1)
                            ErrorRunners(1) = 0
                        Case 2
                            ' A value of 2 from first moves the runner to third.
                            Runners(3) = Runners(1)
                            Runners(1) = 0
                            PitcherRunners(3) = PitcherRunners(1)
                            PitcherRunners(1) = 0
                            ErrorRunners(3) = ErrorRunners(1)
                            ErrorRunners(1) = 0
                    End Select
                End If
                Select Case TBBR
                    Case 0 'Nothing

                    Case 1
                        If Not Shift Then

                            B = SituationRunners(Runners)
                            Select Case B
                                ' Example: runners on second and third after the first pass give
                                ' 0,1,1, so on the second pass the runner on third scores and the
                                ' one on second moves to third.
                                Case "010", "110"
                                    SBAB(1) = 0
                                    SBAB(2) = 1
                                    SBAB(3) = 0
                                Case "011"
                                    SBAB(1) = 0
                                    SBAB(2) = 1
                                    SBAB(3) = 1
                                Case "001", "101"
                                    SBAB(1) = 0
                                    SBAB(2) = 0
                                    SBAB(3) = 1
                            End Select
                            Shift = True
                            MoveShadowRunners(B, TBBR, False, Frc, 0, SBAB, "") 'Shift Frc Runner into Second Column
                        Else
                            Shift = False
                        End If
                    Case 2
                        If Not Shift Then
                            B = SituationRunners(Runners)
                            Select Case B
                                Case "010"   'Runner on 2nd
                                    SBAB(1) = 0
                                    SBAB(2) = 2
                                    SBAB(3) = 0
                                Case "011"  'Runners on 2nd and 3rd
                                    SBAB(1) = 0
                                    SBAB(2) = 2
                                    SBAB(3) = 1
                                Case "001" 'Runner on 3rd
                                    SBAB(1) = 0
                                    SBAB(2) = 0
                                    SBAB(3) = 1
                            End Select
                            Shift = True
                            MoveShadowRunners(B, TBBR, False, Frc, 0, SBAB, "") 'Shift Frc Runner into Second Column
                        Else
                            Shift = False
                        End If
                End Select

            Loop While Shift
            ' Runs scored during the steal go to the batting team's column for the current inning.
            If Possession.Trim = lblScoreBoardV.Text.Trim Then
                Score(1, Inning) = Score(1, Inning) + ScoreInning
            Else
                Score(2, Inning) = Score(2, Inning) + ScoreInning
            End If
            ' Called after the runners have moved and runs are credited.
            AdvanceBatter(False)
        End If
        ' An aborted steal records "NA" for the play-by-play; otherwise the stolen base is logged
        ' with the throw decision.
        If OPlay4 = "Abort" Then
            PBPSpecialFC = "NA"
        Else
            PBPSpecialSBSac = "SB " & DPlay2
        End If
        Balls = Balls
        Strikes = Strikes
        ' Clears the offensive call, the abort flag and the good-jump flag so the next pitch
        ' starts fresh.
        OPlay = ""
        OPlay4 = ""
        GoodJump = False
    End Sub         'StealBase Subroutine

End Class
