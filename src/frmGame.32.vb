' Keeps a shadow copy of the bases in step with a play, and adjusts pitch counts and saved stats
' for it. Runner moves are applied from third base down to first, so a base is emptied before the
' trailing runner lands on it, and the batter is placed last. A running tally of runners sent home
' feeds the walk-off check, which caps later advances and can rewrite the hit result and its
' Fielding flag. Pitches are charged by result code to the pitching side's array and to the
' current plate appearance. A stretched hit is written back by moving a result flag in the
' batter's latest XML play record to the code ten higher and saving the file.
Imports System.Xml

Partial Public Class frmGame
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' mvrnrs(1) to mvrnrs(3) hold the move codes for the runners on first, second and third, and
    ''' mvbtr holds the batter's move code. eR 0 lets most codes stand as given, while eR 1 and 2
    ''' gate many advances on sB and pB being False and, in places, on Defender. Each base has two
    ''' slots, ShadowRunners and ShadowRunners2, and both are handled together; an empty (zero) slot
    ''' is never moved. mvbtr, the mvrnrs entries and shortDescript can all be rewritten for the
    ''' caller.
    ''' </summary>
    Private Sub MoveShadowRunners(sitn As String, eR As Short, pB As Boolean, sB As Boolean, ByRef mvbtr As Short, ByRef mvrnrs() As Short, ByRef shortDescript As String)
        Dim A As Short
        Dim B As Short

        Dim runnerAdvance(3) As Short

        Dim thirdIsAdvancing As Boolean
        ' Counts each shadow runner handed to MarkShadowScorer during this call, so it tallies
        ' runners sent home. It is added to the visitor total in the walk-off checks and can
        ' replace mvbtr.
        Dim countOuts As Short

        Dim vRunsOnEvent As Short
        Dim hRunsOnEvent As Short

        ' Row 1 of Score is summed into hRunsOnEvent and row 2 into vRunsOnEvent, across 50
        ' columns. The walk-off checks below pass these two totals, with countOuts added to the
        ' second.
        For A = 1 To 2
            For B = 1 To 50
                If A = 1 Then
                    hRunsOnEvent += Score(A, B)
                Else
                    vRunsOnEvent += Score(A, B)
                End If
            Next B
        Next A

        ' A set flag in Fielding column 36 for the current Outs row lets a runner sent home from
        ' second stop at third under eR 1 or 2.
        If Fielding(Outs, 36) = 1 Then thirdIsAdvancing = True

        ' With three or more shadow outs, every shadow base is emptied and nothing else is placed,
        ' not even the batter.
        If ShadowOuts >= 3 Then
            For A = 1 To 3
                ShadowRunners(A) = 0
                ShadowRunners2(A) = 0
            Next A
            Exit Sub
        End If

        Runners = Runners
        RunnersOld = RunnersOld
        ShadowRunners = ShadowRunners

        ' Third base is resolved first so that the runner from second can take its slot. Code -1
        ' clears third only when sitn lists a runner there or is "sendrunners"; codes 0 and 6
        ' leave the base as it is.
        Select Case mvrnrs(3)
            Case Is = -1 'nothing happens; hold runner
                Select Case sitn
                    Case "001", "101", "011", "111", "sendrunners"
                        ShadowRunners(3) = 0
                        ShadowRunners2(3) = 0
                End Select
            Case Is = 0 'runner remains at third
            Case Is = 1 'runner advances to home
                ' Under eR 0 only pB blocks the run, eR 1 also needs sB to be False, and eR 2
                ' leaves the runner on third.
                Select Case eR
                    Case Is = 0
                        If pB = False And ShadowRunners(3) <> 0 Then
                            MarkShadowScorer(ShadowRunners(3))
                            countOuts += 1
                        End If
                        If pB = False And ShadowRunners2(3) <> 0 Then
                            MarkShadowScorer(ShadowRunners2(3))
                            countOuts += 1
                        End If
                    Case Is = 1
                        If sB = False Then
                            If pB = False Then
                                If ShadowRunners(3) <> 0 Then
                                    MarkShadowScorer(ShadowRunners(3))
                                    countOuts += 1
                                End If
                                If ShadowRunners2(3) <> 0 Then
                                    MarkShadowScorer(ShadowRunners2(3))
                                    countOuts += 1
                                End If
                            End If
                        End If
                    Case Is = 2
                        'you can't reduce an IBB
                End Select
            Case Is = 2
                ' Code 2 scores the runner unconditionally under eR 0, and under eR 1 or 2 only
                ' when sB and pB are both False.
                Select Case eR
                    Case Is = 0
                        If ShadowRunners(3) <> 0 Then
                            MarkShadowScorer(ShadowRunners(3))
                            countOuts += 1
                        End If
                        If ShadowRunners2(3) <> 0 Then
                            MarkShadowScorer(ShadowRunners2(3))
                            countOuts += 1
                        End If
                    Case Is = 1
                        If sB = False Then
                            If pB = False Then
                                If ShadowRunners(3) <> 0 Then
                                    MarkShadowScorer(ShadowRunners(3))
                                    countOuts += 1
                                End If
                                If ShadowRunners2(3) <> 0 Then
                                    MarkShadowScorer(ShadowRunners2(3))
                                    countOuts += 1
                                End If
                            End If
                        End If
                    Case Is = 2
                        If sB = False Then
                            If pB = False Then
                                If ShadowRunners(3) <> 0 Then
                                    MarkShadowScorer(ShadowRunners(3))
                                    countOuts += 1
                                End If
                                If ShadowRunners2(3) <> 0 Then
                                    MarkShadowScorer(ShadowRunners2(3))
                                    countOuts += 1
                                End If
                            End If
                        End If
                End Select
            Case Is = 3 'runner is thrown out in attempted advance
                ' Codes 3 through 5 pass any runner on third to MarkShadowScorer and count it,
                ' whatever eR, sB or pB are.
                If ShadowRunners(3) <> 0 Then
                    MarkShadowScorer(ShadowRunners(3))
                    countOuts += 1
                End If
                If ShadowRunners2(3) <> 0 Then
                    MarkShadowScorer(ShadowRunners2(3))
                    countOuts += 1
                End If
            Case Is = 4, 5 'runner is put out on the basepaths
                If ShadowRunners(3) <> 0 Then
                    MarkShadowScorer(ShadowRunners(3))
                    countOuts += 1
                End If
                If ShadowRunners2(3) <> 0 Then
                    MarkShadowScorer(ShadowRunners2(3))
                    countOuts += 1
                End If
            Case Is = 6 'batter is held at the plate
        End Select

        ' This check holds when Possession matches the home scoreboard label, WalkOffWin returns
        ' True with the runs sent so far added to the visitor total, and the batter is not scoring
        ' (mvbtr 4). In that case the runner on second is capped at code 1, which takes him to
        ' third.
        If Possession = lblScoreBoardH.Text.Trim And WalkOffWin(hRunsOnEvent, vRunsOnEvent + countOuts) = True And mvbtr <> 4 Then
            If mvrnrs(2) > 1 Then mvrnrs(2) = 1
        End If
        Select Case mvrnrs(2)
            Case Is = -1 'nothing happens; hold runner
                Select Case sitn
                    Case "010", "110", "011", "111", "sendrunners"
                        ShadowRunners(2) = 0
                        ShadowRunners2(2) = 0
                End Select
            Case Is = 0 'runner remains at second
            Case Is = 1 'runner advances to third
                ' Under eR 0 only pB blocks the move to third. Under eR 1 the move also needs sB
                ' False and Defender at 6 or below. eR 2 leaves the runner on second.
                Select Case eR
                    Case Is = 0
                        If pB = False And ShadowRunners(2) <> 0 Then
                            ShadowRunners(3) = ShadowRunners(2)
                            ShadowRunners(2) = 0
                        End If
                        If pB = False And ShadowRunners2(2) <> 0 Then
                            ShadowRunners2(3) = ShadowRunners2(2)
                            ShadowRunners2(2) = 0
                        End If
                    Case Is = 1
                        If sB = False Then
                            If pB = False Then
                                If Defender <= 6 Then
                                    If ShadowRunners(2) <> 0 Then
                                        ShadowRunners(3) = ShadowRunners(2)
                                        ShadowRunners(2) = 0
                                    End If
                                    If ShadowRunners2(2) <> 0 Then
                                        ShadowRunners2(3) = ShadowRunners2(2)
                                        ShadowRunners2(2) = 0
                                    End If
                                End If
                            End If
                        End If
                End Select
            Case Is = 2 'runner advances to home
                ' Only eR 0 scores the runner. Under eR 1 or 2, each ElseIf that matches stops him
                ' at third instead, and the first eR 1 branch is tested before the Single one.
                ' When no branch matches, the runner stays on second.
                If eR = 0 Then
                    If ShadowRunners(2) <> 0 Then
                        MarkShadowScorer(ShadowRunners(2))
                        countOuts += 1
                    End If
                    If ShadowRunners2(2) <> 0 Then
                        MarkShadowScorer(ShadowRunners2(2))
                        countOuts += 1
                    End If
                ElseIf eR = 1 And (Defender <= 5 Or thirdIsAdvancing = True) And sB = False And pB = False Then
                    If ShadowRunners(2) <> 0 Then
                        ShadowRunners(3) = ShadowRunners(2)
                        ShadowRunners(2) = 0
                    End If
                    If ShadowRunners2(2) <> 0 Then
                        ShadowRunners2(3) = ShadowRunners2(2)
                        ShadowRunners2(2) = 0
                    End If
                ElseIf eR = 1 And InStr(shortDescript, "Single") > 0 Then 'don't allow a 2B to be scored from a single
                    If ShadowRunners(2) <> 0 Then
                        ShadowRunners(3) = ShadowRunners(2)
                        ShadowRunners(2) = 0
                    End If
                    If ShadowRunners2(2) <> 0 Then
                        ShadowRunners2(3) = ShadowRunners2(2)
                        ShadowRunners2(2) = 0
                    End If
                ElseIf eR = 2 And thirdIsAdvancing = True And sB = False Then
                    If ShadowRunners(2) <> 0 Then
                        ShadowRunners(3) = ShadowRunners(2)
                        ShadowRunners(2) = 0
                    End If
                    If ShadowRunners2(2) <> 0 Then
                        ShadowRunners2(3) = ShadowRunners2(2)
                        ShadowRunners2(2) = 0
                    End If
                End If
            Case Is = 3 'runner is thrown out in attempted advance
                If ShadowRunners(2) <> 0 Then
                    MarkShadowScorer(ShadowRunners(2))
                    countOuts += 1
                End If
                If ShadowRunners2(2) <> 0 Then
                    MarkShadowScorer(ShadowRunners2(2))
                    countOuts += 1
                End If
            ' Code 4 moves the runner from second to third whatever eR is.
            Case Is = 4
                If ShadowRunners(2) <> 0 Then
                    ShadowRunners(3) = ShadowRunners(2)
                    ShadowRunners(2) = 0
                End If
                If ShadowRunners2(2) <> 0 Then
                    ShadowRunners2(3) = ShadowRunners2(2)
                    ShadowRunners2(2) = 0
                End If
            Case Is = 5 'runner is put out on the basepaths
                If ShadowRunners(2) <> 0 Then
                    MarkShadowScorer(ShadowRunners(2))
                    countOuts += 1
                End If
                If ShadowRunners2(2) <> 0 Then
                    MarkShadowScorer(ShadowRunners2(2))
                    countOuts += 1
                End If
            Case Is = 6 'batter is held at the plate
        End Select

        ' The check is repeated because countOuts may have grown while second was resolved. Here
        ' the runner on first is capped at code 2, which takes him to third.
        If Possession = lblScoreBoardH.Text.Trim And WalkOffWin(hRunsOnEvent, vRunsOnEvent + countOuts) = True And mvbtr <> 4 Then
            If mvrnrs(1) > 2 Then mvrnrs(1) = 2
        End If
        Select Case mvrnrs(1)
            Case Is = -1 'nothing happens; hold runner
                Select Case sitn
                    Case "100", "110", "101", "111", "sendrunners"
                        ShadowRunners(1) = 0
                        ShadowRunners2(1) = 0
                End Select
            Case Is = 0 'runner remains at first
            Case Is = 1 'runner advances to second
                Select Case eR
                    Case Is = 0
                        ' With sB set, only the ShadowRunners slot on first moves: into
                        ' ShadowRunners2(2) if second is taken, otherwise into ShadowRunners(2).
                        ' After the first branch runs, first is zero and second is still occupied,
                        ' so the second If cannot move the runner again.
                        If sB = True Then
                            If ShadowRunners(1) <> 0 Then
                                If ShadowRunners(2) <> 0 Then
                                    ShadowRunners2(2) = ShadowRunners(1)
                                    ShadowRunners(1) = 0
                                End If
                                If ShadowRunners(2) = 0 Then
                                    ShadowRunners(2) = ShadowRunners(1)
                                    ShadowRunners(1) = 0
                                End If
                            End If
                        Else
                            ' Without sB, both slots on first move to second unless pB is set.
                            If pB = False And ShadowRunners(1) <> 0 Then
                                ShadowRunners(2) = ShadowRunners(1)
                                ShadowRunners(1) = 0
                            End If
                            If pB = False And ShadowRunners2(1) <> 0 Then
                                ShadowRunners2(2) = ShadowRunners2(1)
                                ShadowRunners2(1) = 0
                            End If
                        End If
                    Case Is = 1
                        ' Under eR 1 the runner reaches second only when sB and pB are False and
                        ' Defender is 6 or below.
                        If sB = False Then
                            If pB = False Then
                                If Defender <= 6 Then
                                    If ShadowRunners(1) <> 0 Then
                                        ShadowRunners(2) = ShadowRunners(1)
                                        ShadowRunners(1) = 0
                                    End If
                                    If ShadowRunners2(1) <> 0 Then
                                        ShadowRunners2(2) = ShadowRunners2(1)
                                        ShadowRunners2(1) = 0
                                    End If
                                End If
                            End If
                        End If
                End Select
            Case Is = 2 'runner advances to third
                ' Under eR 0 the runner reaches third. Under eR 1 or 2 he is held at second, and
                ' only when sB and pB are both False; otherwise he stays on first.
                Select Case eR
                    Case Is = 0
                        If ShadowRunners(1) <> 0 Then
                            ShadowRunners(3) = ShadowRunners(1)
                            ShadowRunners(1) = 0
                        End If
                        If ShadowRunners2(1) <> 0 Then
                            ShadowRunners2(3) = ShadowRunners2(1)
                            ShadowRunners2(1) = 0
                        End If
                    Case Is = 1, 2
                        If sB = False Then
                            If pB = False Then
                                If ShadowRunners(1) <> 0 Then
                                    ShadowRunners(2) = ShadowRunners(1)
                                    ShadowRunners(1) = 0
                                End If
                                If ShadowRunners2(1) <> 0 Then
                                    ShadowRunners2(2) = ShadowRunners2(1)
                                    ShadowRunners2(1) = 0
                                End If
                            End If
                        End If
                End Select
            Case Is = 3 'runner advances to home
                ' Code 3 scores the runner from first whatever eR is.
                If ShadowRunners(1) <> 0 Then
                    MarkShadowScorer(ShadowRunners(1))
                    countOuts += 1
                End If
                If ShadowRunners2(1) <> 0 Then
                    MarkShadowScorer(ShadowRunners2(1))
                    countOuts += 1
                End If
            Case Is = 4
                ' Codes 4 and 5 move the runner from first to second and to third respectively,
                ' with no eR gating.
                If ShadowRunners(1) <> 0 Then
                    ShadowRunners(2) = ShadowRunners(1)
                    ShadowRunners(1) = 0
                End If
                If ShadowRunners2(1) <> 0 Then
                    ShadowRunners2(2) = ShadowRunners2(1)
                    ShadowRunners2(1) = 0
                End If
            Case Is = 5 'runner advances to third
                If ShadowRunners(1) <> 0 Then
                    ShadowRunners(3) = ShadowRunners(1)
                    ShadowRunners(1) = 0
                End If
                If ShadowRunners2(1) <> 0 Then
                    ShadowRunners2(3) = ShadowRunners2(1)
                    ShadowRunners2(1) = 0
                End If
            Case Is = 6 'batter is held at the plate
        End Select

        ' On a home walk-off that is not a batter scoring, a positive mvbtr is replaced by the
        ' number of runners sent home. If none scored, mvbtr becomes 0 and the batter is not
        ' placed below; if three scored, it becomes 3 and under eR 0 he goes to third.
        If Possession = lblScoreBoardH.Text.Trim And WalkOffWin(hRunsOnEvent, vRunsOnEvent + countOuts) = True And mvbtr <> 4 Then

            If mvbtr > 0 Then mvbtr = countOuts

            ' When one runner scored, a 2x or 3x code is rewritten to the 1x code for the same
            ' spot. The old Fielding flag in the Outs row is cleared and the new one set. For
            ' example, 37 becomes 17 with "Single to LF". Other codes are left as they are.
            If mvbtr = 1 Then
                Select Case ResultNumber
                    Case 23, 33
                        Fielding(Outs, ResultNumber) = 0
                        ResultNumber = 13
                        shortDescript = "Single past 1B"
                        Fielding(Outs, ResultNumber) = 1
                    Case 25, 35
                        Fielding(Outs, ResultNumber) = 0
                        ResultNumber = 15
                        shortDescript = "Single past 3B"
                        Fielding(Outs, ResultNumber) = 1
                    Case 27, 37
                        Fielding(Outs, ResultNumber) = 0
                        ResultNumber = 17
                        Fielding(Outs, ResultNumber) = 1
                        shortDescript = "Single to LF"
                    Case 28, 38
                        Fielding(Outs, ResultNumber) = 0
                        ResultNumber = 18
                        shortDescript = "Single to CF"
                        Fielding(Outs, ResultNumber) = 1
                    Case 29, 39
                        Fielding(Outs, ResultNumber) = 0
                        ResultNumber = 19
                        shortDescript = "Single to RF"
                        Fielding(Outs, ResultNumber) = 1
                    Case Else
                End Select
            End If

            If mvbtr = 2 Then
                ' When two runners scored, any code of 30 or above has its flag cleared first, and
                ' then 33 to 39 map to the matching 2x code and description. For example, 38
                ' becomes 28 with "Double to CF".
                If ResultNumber >= 30 Then Fielding(Outs, ResultNumber) = 0
                Select Case ResultNumber
                    Case 33
                        Fielding(Outs, ResultNumber) = 0
                        ResultNumber = 23
                        shortDescript = "Double past 1B"
                        Fielding(Outs, ResultNumber) = 1
                    Case 35
                        Fielding(Outs, ResultNumber) = 0
                        ResultNumber = 25
                        shortDescript = "Double past 3B"
                        Fielding(Outs, ResultNumber) = 1
                    Case 37
                        Fielding(Outs, ResultNumber) = 0
                        ResultNumber = 27
                        shortDescript = "Double to LF"
                        Fielding(Outs, ResultNumber) = 1
                    Case 38
                        Fielding(Outs, ResultNumber) = 0
                        ResultNumber = 28
                        shortDescript = "Double to CF"
                        Fielding(Outs, ResultNumber) = 1
                    Case 39
                        Fielding(Outs, ResultNumber) = 0
                        ResultNumber = 29
                        shortDescript = "Double to RF"
                        Fielding(Outs, ResultNumber) = 1
                    Case Else
                End Select
            End If
        End If

        ' The batter goes only into the ShadowRunners slots. Under eR 0, codes 1 or 5, 2 or 6, and
        ' 3 or 7 put him on first, second or third. Under eR 1, code 2 only reaches first. Code 4
        ' marks him as a scorer whatever eR is. Any other combination leaves him off the shadow
        ' bases.
        If ShadowOuts < 3 Then
            If eR = 0 And (mvbtr = 1 Or mvbtr = 5) Then ShadowRunners(1) = Hitter
            If eR = 0 And (mvbtr = 2 Or mvbtr = 6) Then ShadowRunners(2) = Hitter
            If eR = 0 And (mvbtr = 3 Or mvbtr = 7) Then ShadowRunners(3) = Hitter
            If eR = 1 And mvbtr = 2 Then ShadowRunners(1) = Hitter
            If mvbtr = 4 Then MarkShadowScorer(Hitter)
        End If
    End Sub

    ''' <summary>
    ''' Any VH other than "V" acts on the home buttons. The nine lineup buttons and the P button of
    ''' that side all receive the same Enabled value.
    ''' </summary>
    Private Sub EnableSubstitutions(VH As String, onOff As Boolean)
        If VH = "V" Then
            btnV1.Enabled = onOff
            btnV2.Enabled = onOff
            btnV3.Enabled = onOff
            btnV4.Enabled = onOff
            btnV5.Enabled = onOff
            btnV6.Enabled = onOff
            btnV7.Enabled = onOff
            btnV8.Enabled = onOff
            btnV9.Enabled = onOff
            btnVP.Enabled = onOff
        Else
            btnH1.Enabled = onOff
            btnH2.Enabled = onOff
            btnH3.Enabled = onOff
            btnH4.Enabled = onOff
            btnH5.Enabled = onOff
            btnH6.Enabled = onOff
            btnH7.Enabled = onOff
            btnH8.Enabled = onOff
            btnH9.Enabled = onOff
            btnHP.Enabled = onOff
        End If
    End Sub

    ''' <summary>
    ''' Slot 1 of the pitch arrays takes the increments tied to origBalls and slot 2 those tied to
    ''' origStrikes. PitchesThisPA(3) is recomputed as the sum of the two at the end.
    ''' </summary>
    Private Sub AddPitches()
        ' A Possession matching the visitor label charges HPitches; any other value charges
        ' VPitches.
        If Possession = lblScoreBoardV.Text.Trim Then
            If ResultNumber = 43 Then
                ' Code 43 adds the strikes still needed to reach three; for example, origStrikes 1
                ' adds 2.
                HPitches(2) += (3 - origStrikes)
                PitchesThisPA(2) += (3 - origStrikes)
            ElseIf ResultNumber = 44 Then
                ' Code 44 adds the balls still needed to reach four; for example, origBalls 3 adds
                ' 1.
                HPitches(1) += (4 - origBalls)
                PitchesThisPA(1) += (4 - origBalls)
            ElseIf ResultNumber = 45 Then
                ' Codes 41, 42 and 45 each add one to slot 1, code 46 adds nothing, and every
                ' other code adds one to slot 2.
                HPitches(1) += 1
                PitchesThisPA(1) += 1
            ElseIf ResultNumber = 41 Or ResultNumber = 42 Then
                HPitches(1) += 1
                PitchesThisPA(1) += 1
            ElseIf ResultNumber = 46 Then 'no pitches to show because, say, an error, was committed
                'leave it alone
            Else
                HPitches(2) += 1
                PitchesThisPA(2) += 1
            End If
        Else
            ' Mirrors the branch above for the other side, charging VPitches by the same rules.
            If ResultNumber = 43 Then
                VPitches(2) += (3 - origStrikes)
                PitchesThisPA(2) += (3 - origStrikes)
            ElseIf ResultNumber = 44 Then
                VPitches(1) += (4 - origBalls)
                PitchesThisPA(1) += (4 - origBalls)
            ElseIf ResultNumber = 45 Then
                VPitches(1) += 1
                PitchesThisPA(1) += 1
            ElseIf ResultNumber = 41 Or ResultNumber = 42 Then
                VPitches(1) += 1
                PitchesThisPA(1) += 1
            ElseIf ResultNumber = 46 Then 'no pitches to show because, say, an error, was committed
                'leave it alone
            Else
                VPitches(2) += 1
                PitchesThisPA(2) += 1
            End If
        End If

        ' Recomputed from both slots so the total always matches their sum after any branch.
        PitchesThisPA(3) = PitchesThisPA(1) + PitchesThisPA(2)
    End Sub

    ''' <summary>
    ''' RN is the flag index to clear in the batter's fielding data; the flag at RN + 10 is set in
    ''' its place.
    ''' </summary>
    Public Sub StretchHitChangeStat(RN As Short)
        Dim newFieldData As String = ""
        Dim oldFieldData As String = ""
        ' Play records are walked newest first, and XPath positions are 1-based. The search stops
        ' at the first record for the current Hitter whose FIELDING0 to FIELDING3 has the RN flag
        ' equal to 1. A matching batter with no such flag falls through to older records. If
        ' nothing matches, StretchHit and StretchHitCan are left unchanged.
        For A As Short = StatsLastRecord To 1 Step -1
            Try
                If Hitter = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(A) & "]/BATTER").InnerText.Trim) Then
                    For B As Short = 0 To 3
                        If Val(TildaParser(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(A) & "]/FIELDING" & CStr(B)).InnerText.Trim, 70, RN)) = 1 Then
                            oldFieldData = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(A) & "]/FIELDING" & CStr(B)).InnerText.Trim
                            ' All 71 fields are rebuilt, each followed by "~", with field RN set
                            ' to 0 and field RN + 10 set to 1; the rest are copied. For example,
                            ' RN 17 clears 17 and sets 27, the codes MoveShadowRunners labels
                            ' Single to LF and Double to LF.
                            For C As Short = 0 To 70
                                If C = RN Then
                                    newFieldData &= "0~"
                                ElseIf C = RN + 10 Then
                                    newFieldData &= "1~"
                                Else
                                    newFieldData &= TildaParser(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(A) & "]/FIELDING" & CStr(B)).InnerText.Trim, 70, C) & "~"
                                End If
                            Next C
                            Dim innerNode As XmlElement = CType(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(A) & "]/FIELDING" & CStr(B)), XmlElement)
                            innerNode.InnerText = newFieldData
                            ' The file is saved as soon as the one node changes, and both
                            ' stretch-hit flags are cleared before returning.
                            xmlStats.Save(StatsFile)
                            StretchHit = False
                            StretchHitCan = False
                            Exit Sub
                        End If
                    Next B
                End If

            Catch ex As Exception
                ' Any exception, such as SelectSingleNode returning Nothing for a missing node,
                ' clears both flags and ends the search without saving.
                RN += 10
                StretchHit = False
                StretchHitCan = False
                Exit For
            End Try
        Next A
    End Sub

    ''' <summary>
    ''' All nine platoon labels of the chosen side are reset to WhiteSmoke, and then the b-th is
    ''' colored with kolor, so at most one label stays highlighted. A b outside 1 to 9 leaves them
    ''' all reset, and any VH other than "V" acts on the home labels.
    ''' </summary>
    Private Sub HighlightBatter(VH As String, b As Short, kolor As Color)
        If VH = "V" Then
            lblPlatoon1V.BackColor = Color.WhiteSmoke
            lblPlatoon2V.BackColor = Color.WhiteSmoke
            lblPlatoon3V.BackColor = Color.WhiteSmoke
            lblPlatoon4V.BackColor = Color.WhiteSmoke
            lblPlatoon5V.BackColor = Color.WhiteSmoke
            lblPlatoon6V.BackColor = Color.WhiteSmoke
            lblPlatoon7V.BackColor = Color.WhiteSmoke
            lblPlatoon8V.BackColor = Color.WhiteSmoke
            lblPlatoon9V.BackColor = Color.WhiteSmoke
            If b = 1 Then lblPlatoon1V.BackColor = kolor
            If b = 2 Then lblPlatoon2V.BackColor = kolor
            If b = 3 Then lblPlatoon3V.BackColor = kolor
            If b = 4 Then lblPlatoon4V.BackColor = kolor
            If b = 5 Then lblPlatoon5V.BackColor = kolor
            If b = 6 Then lblPlatoon6V.BackColor = kolor
            If b = 7 Then lblPlatoon7V.BackColor = kolor
            If b = 8 Then lblPlatoon8V.BackColor = kolor
            If b = 9 Then lblPlatoon9V.BackColor = kolor
        Else
            lblPlatoon1H.BackColor = Color.WhiteSmoke
            lblPlatoon2H.BackColor = Color.WhiteSmoke
            lblPlatoon3H.BackColor = Color.WhiteSmoke
            lblPlatoon4H.BackColor = Color.WhiteSmoke
            lblPlatoon5H.BackColor = Color.WhiteSmoke
            lblPlatoon6H.BackColor = Color.WhiteSmoke
            lblPlatoon7H.BackColor = Color.WhiteSmoke
            lblPlatoon8H.BackColor = Color.WhiteSmoke
            lblPlatoon9H.BackColor = Color.WhiteSmoke
            If b = 1 Then lblPlatoon1H.BackColor = kolor
            If b = 2 Then lblPlatoon2H.BackColor = kolor
            If b = 3 Then lblPlatoon3H.BackColor = kolor
            If b = 4 Then lblPlatoon4H.BackColor = kolor
            If b = 5 Then lblPlatoon5H.BackColor = kolor
            If b = 6 Then lblPlatoon6H.BackColor = kolor
            If b = 7 Then lblPlatoon7H.BackColor = kolor
            If b = 8 Then lblPlatoon8H.BackColor = kolor
            If b = 9 Then lblPlatoon9H.BackColor = kolor
        End If
    End Sub

End Class
