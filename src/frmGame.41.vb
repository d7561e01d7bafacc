' Resolves a stolen-base attempt, with one subroutine for each arrangement of runners, choosing
' the outcome from the upper-cased OPlay and, except for the home steal, from the defensive choice
' in DPlay2. Each subroutine writes its verdict into the caller's mvrnr array, one slot per runner
' index 1 to 3: 1 means the runner advances, 0 means he stays and -1 means he is out. Each also
' sets PBPRunner1Sit to PBPRunner3Sit, PBPTypKey, the Fielding row for the current out count and
' the out counters. The home steal rolls its own die; the other paths read a roll already in d20Z
' and compare it to StealChance or StealChance2. The caller reads mvrnr, sB and eR back
' afterwards, because all three are ByRef, and an OPlay value that a subroutine does not handle
' returns without touching them.
Partial Public Class frmGame
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resolves steals where only the runner at index 1 moves. Only the lead runner steal does any
    ''' work; the other three OPlay values return at once and leave every argument unchanged.
    ''' </summary>
    Private Sub SB100(ByRef mvrnr() As Short, ByRef sB As Boolean,
                      ByRef eR As Short, ByRef DelayedDblStealSfOut As String)

        ' UCase makes the OPlay match ignore case, but DPlay2 below is compared exactly, so a
        ' DPlay2 of "hold throw" in lower case matches no Case and changes nothing.
        Select Case UCase(OPlay)
            Case Is = "LEAD RUNNER STEAL"
                Select Case DPlay2
                    ' With no throw the runner is safe without reading d20Z, and sB is set here
                    ' whether or not the scoring label is shown.
                    Case Is = "Hold Throw"
                        mvrnr(1) = 1
                        mvrnr(2) = 0
                        mvrnr(3) = 0
                        PBPRunner1Sit = "Safe"
                        PBPRunner2Sit = "NA"
                        PBPRunner3Sit = "NA"
                        ' Column 32 of the Fielding row for the current Outs receives the runner
                        ' credited with the steal. Outs does not change on a safe path, so the row
                        ' is the one for outs already made.
                        Fielding(Outs, 32) = Runners(1)
                        ' The label is updated in every ProgramType except AutoPlay and RunSched;
                        ' in those two it is updated only when UseAutoPlayGraphics is 1. The game
                        ' state above changes either way.
                        If (UseAutoPlayGraphics = 1 And (ProgramType = "AutoPlay" Or ProgramType = "RunSched")) _
                                Or (ProgramType <> "AutoPlay" And ProgramType <> "RunSched") Then
                            lblScoring.Text &= vbNewLine & "Stolen Base..." & vbNewLine & "Safe!"
                        End If
                        PBPTypKey = "stolen base"
                        sB = True
                    Case Is = "Throw"
                        ' The steal succeeds when the pre-rolled d20Z is at or under StealChance.
                        ' For example, with StealChance 12 a roll of 12 is safe and a roll of 13
                        ' is out.
                        If d20Z <= StealChance Then
                            mvrnr(1) = 1
                            mvrnr(2) = 0
                            mvrnr(3) = 0
                            PBPRunner1Sit = "Safe"
                            PBPRunner2Sit = "NA"
                            PBPRunner3Sit = "NA"
                            Fielding(Outs, 32) = Runners(1)
                            If (UseAutoPlayGraphics = 1 And (ProgramType = "AutoPlay" Or ProgramType = "RunSched")) _
                                    Or (ProgramType <> "AutoPlay" And ProgramType <> "RunSched") Then
                                lblScoring.Text &= vbNewLine & "Stolen Base..." & vbNewLine & "Safe!"
                                ' Here sB is set only inside the display test. In AutoPlay or
                                ' RunSched with UseAutoPlayGraphics not 1, a safe steal returns
                                ' with sB as it was passed in.
                                sB = True
                            End If
                            ' A roll of exactly 1 is both a successful steal and a chance for a
                            ' throwing error by Thrower. eR is assigned only on that roll, so any
                            ' other roll leaves the value the caller passed in to pick the tag
                            ' below.
                            If d20Z = 1 Then eR = ThrowingError(Thrower)
                            ' eR values 1 and 2 get their own play-by-play tags and runner labels;
                            ' any other value, including 0, keeps the plain stolen base key.
                            If eR = 1 Then
                                PBPTypKey = "stolen base + error-1"
                                PBPRunner1Sit = "Throw err"
                            ElseIf eR = 2 Then
                                PBPTypKey = "stolen base + error-2"
                                PBPRunner1Sit = "Throw err2"
                            Else
                                PBPTypKey = "stolen base"
                            End If
                        Else
                            ' Caught stealing: Outs and ShadowOuts both rise by one before any
                            ' Fielding row is written, so the out is recorded on the row of the
                            ' new count. For example, one out becomes row 2.
                            Outs = Outs + 1
                            ShadowOuts = ShadowOuts + 1
                            mvrnr(1) = -1
                            mvrnr(2) = 0
                            mvrnr(3) = 0
                            PBPRunner1Sit = "Out"
                            PBPRunner2Sit = "NA"
                            PBPRunner3Sit = "NA"
                            ' Column 0 gets 6 when Batting is "L" and 4 otherwise, column 1 always
                            ' gets 2, and column 34 records the runner who was retired.
                            If Batting = "L" Then
                                Fielding(Outs, 0) = 6
                            Else
                                Fielding(Outs, 0) = 4
                            End If
                            Fielding(Outs, 1) = 2
                            Fielding(Outs, 34) = Runners(1)
                            ' ResultNumber 43 forces Strikes to 3 and 44 forces Balls to 4 before
                            ' the third-out test. When the pitch itself ended the plate
                            ' appearance, the runner is therefore not flagged as making the third
                            ' out.
                            If ResultNumber = 43 Then Strikes = 3
                            If ResultNumber = 44 Then Balls = 4
                            ' Example: Outs goes from 2 to 3 with Strikes 1, Balls 2 and
                            ' ResultNumber 12, so RunnerThirdOutOfInning is set. The same out with
                            ' ResultNumber 43 leaves the flag untouched, because Strikes is now 3.
                            If Outs = 3 And Strikes < 3 And Balls < 4 Then RunnerThirdOutOfInning = True
                            PBPTypKey = "stolen base"
                            If (UseAutoPlayGraphics = 1 And (ProgramType = "AutoPlay" Or ProgramType = "RunSched")) _
                                    Or (ProgramType <> "AutoPlay" And ProgramType <> "RunSched") Then
                                lblScoring.Text &= vbNewLine & "Stolen Base..." & vbNewLine & "Out!"
                            End If
                        End If
                End Select
            Case Is = "DOUBLE STEAL"
                Return
            Case Is = "RUNNER ON 1ST STEAL"
                Return
            Case Is = "STEAL HOME"
                Return
        End Select
    End Sub
    ''' <summary>
    ''' Uses the same lead-runner logic as SB100, but for the runner at index 2 alone, so
    ''' PBPRunner2Sit and Runners(2) are used. The other OPlay values return immediately.
    ''' </summary>
    Private Sub SB010(ByRef mvrnr() As Short, ByRef sB As Boolean, ByRef eR As Short, ByRef DelayedDblStealSfOut As String)

        Select Case UCase(OPlay)
            Case Is = "LEAD RUNNER STEAL"
                Select Case DPlay2
                    ' Unlike SB100, this no-throw path leaves sB as it was passed in; only the
                    ' successful thrown steal below can set it.
                    Case Is = "Hold Throw"
                        mvrnr(1) = 0
                        mvrnr(2) = 1
                        mvrnr(3) = 0
                        PBPRunner1Sit = "NA"
                        PBPRunner2Sit = "Safe"
                        PBPRunner3Sit = "NA"
                        Fielding(Outs, 32) = Runners(2)
                        PBPTypKey = "stolen base"
                        If (UseAutoPlayGraphics = 1 And (ProgramType = "AutoPlay" Or ProgramType = "RunSched")) _
                                Or (ProgramType <> "AutoPlay" And ProgramType <> "RunSched") Then
                            lblScoring.Text &= vbNewLine & "Stolen Base..." & vbNewLine & "Safe!"
                        End If
                    ' A thrown steal again depends on d20Z against StealChance, so the caller must
                    ' have rolled before calling.
                    Case Is = "Throw"
                        If d20Z <= StealChance Then
                            mvrnr(1) = 0
                            mvrnr(2) = 1
                            mvrnr(3) = 0
                            PBPRunner1Sit = "NA"
                            PBPRunner2Sit = "Safe"
                            PBPRunner3Sit = "NA"
                            Fielding(Outs, 32) = Runners(2)
                            PBPTypKey = "stolen base"
                            If (UseAutoPlayGraphics = 1 And (ProgramType = "AutoPlay" Or ProgramType = "RunSched")) _
                                    Or (ProgramType <> "AutoPlay" And ProgramType <> "RunSched") Then
                                lblScoring.Text &= vbNewLine & "Stolen Base..." & vbNewLine & "Safe!"
                                sB = True
                            End If
                            ' Any positive result from ThrowingError is reduced to 1 here, so a
                            ' runner stealing from index 2 never gets the error-2 tag that SB100
                            ' can produce.
                            If d20Z = 1 Then eR = ThrowingError(Thrower)
                            If eR > 0 Then
                                eR = 1
                                PBPTypKey = "stolen base + error-1"
                                PBPRunner2Sit = "Throw err"
                            End If
                        Else
                            mvrnr(1) = 0
                            mvrnr(2) = -1
                            mvrnr(3) = 0
                            PBPRunner1Sit = "NA"
                            PBPRunner2Sit = "Out"
                            PBPRunner3Sit = "NA"
                            ' As in SB100, the counters rise before Fielding is indexed, so the
                            ' out lands on the row for the new value of Outs.
                            Outs = Outs + 1
                            ShadowOuts = ShadowOuts + 1
                            If Batting = "L" Then
                                Fielding(Outs, 0) = 6
                            Else
                                Fielding(Outs, 0) = 4
                            End If
                            Fielding(Outs, 1) = 2
                            Fielding(Outs, 34) = Runners(2)
                            If ResultNumber = 43 Then Strikes = 3
                            If ResultNumber = 44 Then Balls = 4
                            If Outs = 3 And Strikes < 3 And Balls < 4 Then RunnerThirdOutOfInning = True
                            PBPTypKey = "stolen base"
                            If (UseAutoPlayGraphics = 1 And (ProgramType = "AutoPlay" Or ProgramType = "RunSched")) _
                                    Or (ProgramType <> "AutoPlay" And ProgramType <> "RunSched") Then
                                lblScoring.Text &= vbNewLine & "Stolen Base..." & vbNewLine & "Out!"
                            End If
                        End If
                End Select
            Case Is = "DOUBLE STEAL"
                Return
            Case Is = "RUNNER ON 1ST STEAL"
                Return
            Case Is = "STEAL HOME"
                Return
        End Select
    End Sub
    ''' <summary>
    ''' Resolves only the home steal for the runner at index 3. The lead runner steal, the double
    ''' steal and the runner on 1st steal return with nothing changed.
    ''' </summary>
    Private Sub SB001(ByRef mvrnr() As Short, ByRef sB As Boolean, ByRef eR As Short, ByRef DelayedDblStealSfOut As String)

        Select Case UCase(OPlay)
            Case Is = "LEAD RUNNER STEAL"
                Return
            Case Is = "DOUBLE STEAL"
                Return
            Case Is = "RUNNER ON 1ST STEAL"
                Return
            Case Is = "STEAL HOME"

                ' StealHome runs before the roll, and the frmManualDice title is set before
                ' RollDiceZ so that it is in place for this roll. d20Z therefore comes from this
                ' call, not from the caller.
                Call StealHome()
                frmManualDice.titleBar = "Steal Home"
                Call RollDiceZ(False, False, True, False, False, True)
                ' There is no DPlay2 choice and no throwing-error roll here: success is d20Z at or
                ' under StealChance3, and eR is never written.
                If d20Z <= StealChance3 Then
                    mvrnr(1) = 0
                    mvrnr(2) = 0
                    mvrnr(3) = 1
                    PBPRunner1Sit = "NA"
                    PBPRunner2Sit = "NA"
                    PBPRunner3Sit = "Safe"
                    Fielding(Outs, 32) = Runners(3)
                    PBPTypKey = "steal home"
                    If (UseAutoPlayGraphics = 1 And (ProgramType = "AutoPlay" Or ProgramType = "RunSched")) _
                            Or (ProgramType <> "AutoPlay" And ProgramType <> "RunSched") Then
                        lblScoring.Text &= vbNewLine & "Steal Home" & vbNewLine & "Safe!"
                        ' sB, as elsewhere, is set only when the label is shown.
                        sB = True
                    End If
                Else
                    ' The out at home writes only column 0, set to 2, and column 34. Column 1 is
                    ' not written, unlike the caught-stealing paths in the other subroutines.
                    Outs = Outs + 1
                    ShadowOuts = ShadowOuts + 1
                    mvrnr(1) = 0
                    mvrnr(2) = 0
                    mvrnr(3) = -1
                    PBPRunner1Sit = "NA"
                    PBPRunner2Sit = "NA"
                    PBPRunner3Sit = "Out"
                    Fielding(Outs, 34) = Runners(3)
                    Fielding(Outs, 0) = 2
                    If ResultNumber = 43 Then Strikes = 3
                    If ResultNumber = 44 Then Balls = 4
                    ' The count overrides for ResultNumber 43 and 44 apply here too, so a
                    ' home-steal out that coincides with strike three or ball four does not set
                    ' the third-out flag.
                    If Outs = 3 And Strikes < 3 And Balls < 4 Then RunnerThirdOutOfInning = True
                    PBPTypKey = "steal home"
                    If (UseAutoPlayGraphics = 1 And (ProgramType = "AutoPlay" Or ProgramType = "RunSched")) _
                        Or (ProgramType <> "AutoPlay" And ProgramType <> "RunSched") Then
                        lblScoring.Text &= vbNewLine & "Steal Home" & vbNewLine & "Out!"
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Resolves steals with runners at indexes 1 and 2. A lead runner steal moves only runner 2
    ''' while runner 1 holds; a double steal moves both, and the defence may throw at either runner.
    ''' </summary>
    Private Sub SB110(ByRef mvrnr() As Short, ByRef sB As Boolean, ByRef eR As Short, ByRef DelayedDblStealSfOut As String)

        Select Case UCase(OPlay)
            Case Is = "LEAD RUNNER STEAL"

                Select Case DPlay2
                    Case Is = "Hold Throw"
                        mvrnr(1) = 0
                        mvrnr(2) = 1
                        mvrnr(3) = 0
                        ' PBPRunner1Sit is "Holds" rather than "NA" because a runner occupies
                        ' index 1 but stays put, so mvrnr(1) remains 0.
                        PBPRunner1Sit = "Holds"
                        PBPRunner2Sit = "Safe"
                        PBPRunner3Sit = "NA"
                        Fielding(Outs, 32) = Runners(2)
                        PBPTypKey = "lead runner steal"
                        If (UseAutoPlayGraphics = 1 And (ProgramType = "AutoPlay" Or ProgramType = "RunSched")) _
                            Or (ProgramType <> "AutoPlay" And ProgramType <> "RunSched") Then
                            lblScoring.Text &= vbNewLine & "Stolen Base..." & vbNewLine & "Safe!"
                        End If
                    Case Is = "Throw"
                        If d20Z <= StealChance Then
                            mvrnr(1) = 0
                            mvrnr(2) = 1
                            mvrnr(3) = 0
                            PBPRunner1Sit = "Holds"
                            PBPRunner2Sit = "Safe"
                            PBPRunner3Sit = "NA"
                            Fielding(Outs, 32) = Runners(2)
                            PBPTypKey = "lead runner steal"
                            If (UseAutoPlayGraphics = 1 And (ProgramType = "AutoPlay" Or ProgramType = "RunSched")) _
                                Or (ProgramType <> "AutoPlay" And ProgramType <> "RunSched") Then
                                lblScoring.Text &= vbNewLine & "Stolen Base..." & vbNewLine & "Safe!"
                                sB = True
                            End If
                            ' As in SB010, a d20Z of 1 asks ThrowingError for a result, and any
                            ' positive eR is then reduced to 1 with the error-1 tag on runner 2.
                            If d20Z = 1 Then eR = ThrowingError(Thrower)
                            If eR > 0 Then
                                eR = 1
                                PBPTypKey = "stolen base + error-1"
                                PBPRunner2Sit = "Throw err"
                            End If
                        Else
                            mvrnr(1) = 0
                            mvrnr(2) = -1
                            mvrnr(3) = 0
                            PBPRunner1Sit = "Holds"
                            PBPRunner2Sit = "Out"
                            PBPRunner3Sit = "NA"
                            ' Only runner 2 is retired, and Fielding column 34 records Runners(2),
                            ' while PBPRunner1Sit keeps "Holds".
                            Outs = Outs + 1
                            ShadowOuts = ShadowOuts + 1
                            If Batting = "L" Then
                                Fielding(Outs, 0) = 6
                            Else
                                Fielding(Outs, 0) = 4
                            End If
                            Fielding(Outs, 1) = 2
                            Fielding(Outs, 34) = Runners(2)
                            If ResultNumber = 43 Then Strikes = 3
                            If ResultNumber = 44 Then Balls = 4
                            If Outs = 3 And Strikes < 3 And Balls < 4 Then RunnerThirdOutOfInning = True
                            PBPTypKey = "lead runner steal"
                            If (UseAutoPlayGraphics = 1 And (ProgramType = "AutoPlay" Or ProgramType = "RunSched")) _
                                Or (ProgramType <> "AutoPlay" And ProgramType <> "RunSched") Then
                                lblScoring.Text &= vbNewLine & "Stolen Base..." & vbNewLine & "Out!"
                            End If
                        End If
                End Select
            ' Double steal: on a safe outcome both runners advance, with runner 2 recorded in
            ' Fielding column 32 and runner 1 in column 26.
            Case Is = "DOUBLE STEAL"
                Select Case DPlay2
                    ' Without a throw both runners are safe with no roll, and sB is set only when
                    ' the label is shown.
                    Case Is = "Hold Throw"
                        mvrnr(1) = 1
                        mvrnr(2) = 1
                        mvrnr(3) = 0
                        PBPRunner1Sit = "Safe"
                        PBPRunner2Sit = "Safe"
                        PBPRunner3Sit = "NA"
                        Fielding(Outs, 32) = Runners(2)
                        Fielding(Outs, 26) = Runners(1)
                        PBPTypKey = "double steal"
                        If (UseAutoPlayGraphics = 1 And (ProgramType = "AutoPlay" Or ProgramType = "RunSched")) _
                            Or (ProgramType <> "AutoPlay" And ProgramType <> "RunSched") Then
                            lblScoring.Text &= vbNewLine & "Double Steal..." & vbNewLine & "Safe!" & vbNewLine & "No Throw"
                            sB = True
                        End If

                    Case Is = "Throw"
                        ' This throw is at the lead runner. Success needs d20Z at or under
                        ' StealChance; on failure runner 2 is out but runner 1 still advances.
                        If d20Z <= StealChance Then
                            mvrnr(1) = 1
                            mvrnr(2) = 1
                            mvrnr(3) = 0
                            PBPRunner1Sit = "Safe"
                            PBPRunner2Sit = "Safe"
                            PBPRunner3Sit = "NA"
                            Fielding(Outs, 32) = Runners(2)
                            Fielding(Outs, 26) = Runners(1)
                            PBPTypKey = "double steal"
                            If (UseAutoPlayGraphics = 1 And (ProgramType = "AutoPlay" Or ProgramType = "RunSched")) _
                                Or (ProgramType <> "AutoPlay" And ProgramType <> "RunSched") Then
                                lblScoring.Text &= vbNewLine & "Double Steal..." & vbNewLine & "Safe!"
                                sB = True
                            End If
                            ' Here eR keeps its value of 1 or 2. On 2 only runner 1's label
                            ' becomes "Throw err2", while runner 2 stays "Throw err".
                            If d20Z = 1 Then eR = ThrowingError(Thrower)
                            If eR = 1 Then
                                PBPTypKey = "double steal + error-1"
                                PBPRunner1Sit = "Throw err"
                                PBPRunner2Sit = "Throw err"
                            ElseIf eR = 2 Then
                                PBPTypKey = "double steal + error-2"
                                PBPRunner1Sit = "Throw err2"
                                PBPRunner2Sit = "Throw err"
                            End If
                        Else
                            Outs = Outs + 1
                            ShadowOuts = ShadowOuts + 1
                            ' Runner 1 still gets 1 although the lead runner is out, so the caller
                            ' sees one advance and one out in the same mvrnr.
                            mvrnr(1) = 1
                            mvrnr(2) = -1
                            mvrnr(3) = 0
                            PBPRunner1Sit = "Safe"
                            PBPRunner2Sit = "Out"
                            PBPRunner3Sit = "NA"
                            If Batting = "L" Then
                                Fielding(Outs, 0) = 6
                            Else
                                Fielding(Outs, 0) = 4
                            End If
                            Fielding(Outs, 1) = 2
                            Fielding(Outs, 34) = Runners(2)
                            If ResultNumber = 43 Then Strikes = 3
                            If ResultNumber = 44 Then Balls = 4
                            If Outs = 3 And Strikes < 3 And Balls < 4 Then RunnerThirdOutOfInning = True
                            PBPTypKey = "double steal"
                            If (UseAutoPlayGraphics = 1 And (ProgramType = "AutoPlay" Or ProgramType = "RunSched")) _
                                Or (ProgramType <> "AutoPlay" And ProgramType <> "RunSched") Then
                                lblScoring.Text &= vbNewLine & "Double Steal..." & vbNewLine & "Out at 3rd!"
                            End If
                        End If

                    ' A throw to second is tested against StealChance2 instead. For example, d20Z
                    ' 9 with StealChance2 8 fails, so runner 1 is out and runner 2 still advances.
                    Case Is = "Throw to 2nd Base"
                        If d20Z <= StealChance2 Then
                            mvrnr(1) = 1
                            mvrnr(2) = 1
                            mvrnr(3) = 0
                            PBPRunner1Sit = "Safe"
                            PBPRunner2Sit = "Safe"
                            PBPRunner3Sit = "NA"
                            Fielding(Outs, 32) = Runners(2)
                            Fielding(Outs, 26) = Runners(1)
                            PBPTypKey = "double steal"
                            If (UseAutoPlayGraphics = 1 And (ProgramType = "AutoPlay" Or ProgramType = "RunSched")) _
                                Or (ProgramType <> "AutoPlay" And ProgramType <> "RunSched") Then
                                lblScoring.Text &= vbNewLine & "Double Steal..." & vbNewLine & "Safe at 2nd!"
                                sB = True
                            End If
                            ' The error handling matches the throw at the lead runner, with the
                            ' same tags for eR 1 and 2.
                            If d20Z = 1 Then eR = ThrowingError(Thrower)
                            If eR = 1 Then
                                PBPTypKey = "double steal + error-1"
                                PBPRunner1Sit = "Throw err"
                                PBPRunner2Sit = "Throw err"
                            ElseIf eR = 2 Then
                                PBPTypKey = "double steal + error-2"
                                PBPRunner1Sit = "Throw err2"
                                PBPRunner2Sit = "Throw err"
                            End If
                        Else
                            Outs = Outs + 1
                            ShadowOuts = ShadowOuts + 1
                            ' This mirrors the throw at the lead runner: mvrnr(1) is -1, mvrnr(2)
                            ' is 1, and column 34 records Runners(1).
                            mvrnr(1) = -1
                            mvrnr(2) = 1
                            mvrnr(3) = 0
                            PBPRunner1Sit = "Out"
                            PBPRunner2Sit = "Safe"
                            PBPRunner3Sit = "NA"
                            If Batting = "L" Then
                                Fielding(Outs, 0) = 6
                            Else
                                Fielding(Outs, 0) = 4
                            End If
                            Fielding(Outs, 1) = 2
                            Fielding(Outs, 34) = Runners(1)
                            If ResultNumber = 43 Then Strikes = 3
                            If ResultNumber = 44 Then Balls = 4
                            ' The same third-out test applies, so with two outs before the play a
                            ' retired trailing runner ends the inning unless ResultNumber 43 or 44
                            ' completed the count.
                            If Outs = 3 And Strikes < 3 And Balls < 4 Then RunnerThirdOutOfInning = True
                            PBPTypKey = "double steal"
                            If (UseAutoPlayGraphics = 1 And (ProgramType = "AutoPlay" Or ProgramType = "RunSched")) _
                                Or (ProgramType <> "AutoPlay" And ProgramType <> "RunSched") Then
                                lblScoring.Text &= vbNewLine & "Double Steal..." & vbNewLine & "Out at 2nd!"
                            End If
                        End If
                End Select
            ' A steal by the runner at index 1 alone and a home steal are not resolved for this
            ' arrangement; both return with every argument unchanged.
            Case Is = "RUNNER ON 1ST STEAL"
                Return
            Case Is = "STEAL HOME"
                Return
        End Select
    End Sub
End Class
