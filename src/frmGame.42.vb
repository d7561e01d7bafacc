' Resolves stolen-base attempts: a double-click on the steal strategy list stores the defensive
' choice in DPlay2, calls StealBase, and then sets CBS from the outcome. The SB routines branch on
' the offensive play in OPlay and on DPlay2. They compare the d20Z roll with StealChance or
' StealChance3 and write results into shared state: runner moves in mvrnr, Outs and ShadowOuts,
' play-by-play keys, rows of Fielding indexed by Outs, and lines appended to lblScoring.
' ThrowingError is called only after a d20Z of 1 on a safe steal and returns how many bases the
' error gives. Because Fielding rows are indexed by Outs, every out is counted before its putout
' is written.
Partial Public Class frmGame
    Inherits System.Windows.Forms.Form

    '.........................................................counts


    '.........................................................count / foul

    '.........................................................results

    '............................................................runners

    '............................................................fielding


#Region "Steal"
    ''' <summary>
    ''' Resolves steals by DPlay2 and the d20Z already rolled. Each mvrnr(1..3) gets 1 for a runner
    ''' who advances, -1 for one put out and 0 for no move. Routes that leave OPlay as "Steal Home"
    ''' fall through to a second roll at the bottom, with DelayedDblStealSfOut carrying the 2nd-base
    ''' result ("Safe", "Out" or "") into it. An OPlay that is already exactly "Steal Home" matches
    ''' no case here and goes straight to that block.
    ''' </summary>
    Private Sub SB101(ByRef mvrnr() As Short, ByRef sB As Boolean, ByRef eR As Short, ByRef DelayedDblStealSfOut As String)

        Dim startPlay As String = OPlay

        ' The cases match the upper-cased OPlay, but the steal-home test at the end compares
        ' case-sensitively with "Steal Home", so only that exact spelling triggers it.
        Select Case UCase(OPlay)
            Case "LEAD RUNNER STEAL"
                ' Leaves mvrnr, outs, text and flags exactly as the caller passed them.
                Exit Sub
            Case "DOUBLE STEAL"
                ' A DPlay2 value not listed below leaves this double steal unresolved and OPlay
                ' unchanged.
                Select Case DPlay2
                    Case "Hold Throw"
                        ' With the throw held, the runner from first is safe without a roll. OPlay
                        ' is rewritten below so the steal-home block is skipped and the runner on
                        ' third stays put.
                        mvrnr(1) = 1
                        mvrnr(2) = 0
                        mvrnr(3) = 0
                        PBPRunner1Sit = "Safe"
                        PBPRunner2Sit = "NA"
                        PBPRunner3Sit = "Holds"
                        Fielding(Outs, 32) = Runners(1)

                        OPlay = "Runner on 1st Steal"
                        PBPTypKey = "runner 1 steal"
                        ' In AutoPlay or RunSched, text is appended only when UseAutoPlayGraphics
                        ' is 1; in any other program type it is always appended. sB is set only
                        ' inside this branch, so with graphics off in those modes it keeps the
                        ' value passed in.
                        If UseAutoPlayGraphics = 1 And (ProgramType = "AutoPlay" Or ProgramType = "RunSched") Or
                                (ProgramType <> "AutoPlay" And ProgramType <> "RunSched") Then
                            lblScoring.Text = lblScoring.Text & vbCrLf & "Runner on 1st Steal..." & vbCrLf & "Safe at 2nd!" & vbCrLf & "The runner on third holds" & vbCrLf & "No Throw"
                            sB = True 'boolean version of result 101

                        End If


                    Case "Throw to 2nd Base"
                        ' Success when d20Z is at or below StealChance. For example, a StealChance
                        ' of 12 succeeds on rolls 1–12 and fails on 13–20.
                        If d20Z <= StealChance Then
                            mvrnr(1) = 1
                            mvrnr(2) = 0
                            mvrnr(3) = 0
                            PBPRunner1Sit = "Safe"
                            PBPRunner2Sit = "NA"
                            PBPRunner3Sit = "Holds"
                            Fielding(Outs, 32) = Runners(1)  'record that runner advanced
                            PBPTypKey = "double steal"
                            If UseAutoPlayGraphics = 1 And (ProgramType = "AutoPlay" Or ProgramType = "RunSched") Or
                                    (ProgramType <> "AutoPlay" And ProgramType <> "RunSched") Then
                                lblScoring.Text = lblScoring.Text & vbCrLf & "Delayed Double Steal..." & vbCrLf & "Safe at 2nd!"
                                sB = True 'boolean version of result 101
                            End If
                            ' Queues the runner on third for the steal-home roll at the end. A
                            ' "Safe" here makes that block credit him in Fielding column 26 rather
                            ' than 32.
                            OPlay = "Steal Home"
                            DelayedDblStealSfOut = "Safe"
                            '.............................................throwing error?
                            If d20Z = 1 Then eR = ThrowingError(Thrower)
                            '....................error?

                            If eR > 0 Then
                                ' A throwing error, possible only on a d20Z of 1, cancels the
                                ' steal-home attempt: OPlay drops back to a single steal and
                                ' DelayedDblStealSfOut is cleared. The number of bases picks the
                                ' play-by-play keys.
                                OPlay = "Runner on 1st Steal"
                                DelayedDblStealSfOut = ""

                                If eR = 1 Then
                                    PBPTypKey = "double steal + error-1"
                                    PBPRunner1Sit = "Throw err"
                                    PBPRunner2Sit = "NA"
                                    PBPRunner3Sit = "Throw err"
                                ElseIf eR = 2 Then
                                    PBPTypKey = "double steal + error-2"
                                    PBPRunner1Sit = "Throw err2"
                                    PBPRunner2Sit = "NA"
                                    PBPRunner3Sit = "Throw err"
                                End If

                            End If


                        Else 'lead runner steal fails

                            ' Caught at second. Outs rises first so the Fielding writes below land
                            ' in the new out's row.
                            Outs = Outs + 1
                            ShadowOuts = ShadowOuts + 1
                            mvrnr(1) = -1
                            mvrnr(2) = 0
                            mvrnr(3) = 0
                            ' When the inning is still open, the steal-home block below runs under
                            ' the same Outs < 3 test and assigns mvrnr(3) again from its own roll.
                            ' When this out is the third, the runner on third keeps 0.
                            If Outs < 3 Then
                                mvrnr(3) = 1
                            End If
                            PBPRunner1Sit = "Out"
                            PBPRunner2Sit = "NA"
                            PBPRunner3Sit = "Holds"

                            'putout stuff
                            If Batting = "L" Then
                                ' The putout goes to fielder 6 when Batting is "L" and to 4
                                ' otherwise, with the assist to 2.
                                Fielding(Outs, 0) = 6
                            Else
                                Fielding(Outs, 0) = 4
                            End If
                            Fielding(Outs, 1) = 2
                            Fielding(Outs, 34) = Runners(1)
                            ' ResultNumber 43 and 44 force the count to 3 strikes or 4 balls so
                            ' the strikeout or walk is kept along with the caught stealing.
                            If ResultNumber = 43 Then
                                Strikes = 3

                            End If 'strikeout as well as a caught stealing will end the inning
                            If ResultNumber = 44 Then

                                Balls = 4

                            End If 'walk at third as well as a caught stealing will end the inning
                            ' The flag is raised only when this out ends the inning on an
                            ' unfinished count. For example, with 2 outs and ResultNumber 43, Outs
                            ' becomes 3 and Strikes 3, so the flag stays unset.
                            If Outs = 3 And Strikes < 3 And Balls < 4 Then
                                RunnerThirdOutOfInning = True

                            End If
                            PBPTypKey = "double steal"
                            If UseAutoPlayGraphics = 1 And (ProgramType = "AutoPlay" Or ProgramType = "RunSched") Or
                            (ProgramType <> "AutoPlay" And ProgramType <> "RunSched") Then
                                lblScoring.Text = lblScoring.Text & vbCrLf & "Delayed Double Steal..." & vbCrLf & "Out at 2nd!"
                            End If
                            OPlay = "Steal Home" 'feed steal home to the management module
                            ' "Out" still keys the later steal as "double steal". On a safe steal
                            ' home it writes neither column 26 nor 32, and on an out it leaves
                            ' column 32 alone.
                            DelayedDblStealSfOut = "Out"

                        End If
                    Case "Cut Throw and Throw Home"
                        ' Cutting the throw concedes second without comparing d20Z to StealChance.
                        ' The roll is read here only to test for a throwing error on a 1.
                        mvrnr(1) = 1
                        mvrnr(2) = 0
                        mvrnr(3) = 0
                        PBPRunner1Sit = "Safe"
                        PBPRunner2Sit = "NA"
                        PBPRunner3Sit = "Holds"
                        Fielding(Outs, 32) = Runners(1)
                        PBPTypKey = "double steal"
                        If UseAutoPlayGraphics = 1 And (ProgramType = "AutoPlay" Or ProgramType = "RunSched") Or
                                (ProgramType <> "AutoPlay" And ProgramType <> "RunSched") Then
                            lblScoring.Text = lblScoring.Text & vbCrLf & "Delayed Double Steal..." & vbCrLf & "Safe at 2nd!" & vbCrLf & "the throw is cut off..."
                            sB = True 'boolean version of result 101
                        End If
                        OPlay = "Steal Home"
                        DelayedDblStealSfOut = "Safe"


                        ' Lowers StealChance3 by 5 before the steal-home block, with a floor of 1:
                        ' 8 becomes 3, and 4 becomes -1 and is clamped to 1, so a roll of 1 can
                        ' still pass.
                        StealChance3 = StealChance3 - 5
                        If StealChance3 < 1 Then
                            StealChance3 = 1
                        End If

                        '.............................................throwing error?
                        If d20Z = 1 Then
                            eR = ThrowingError(Thrower)

                        End If

                        If eR > 0 Then 'if there is error

                            OPlay = "Runner on 1st Steal"
                            DelayedDblStealSfOut = ""

                            If eR = 1 Then
                                PBPTypKey = "double steal + error-1"
                                PBPRunner1Sit = "Throw err"
                                PBPRunner2Sit = "NA"
                                PBPRunner3Sit = "Throw err"
                            ElseIf eR = 2 Then
                                PBPTypKey = "double steal + error-2"
                                PBPRunner1Sit = "Throw err2"
                                PBPRunner2Sit = "NA"
                                PBPRunner3Sit = "Throw err"
                            End If

                        End If

                End Select
            ' OPlay is never set to "Steal Home" on this single steal, so the runner on third only
            ' holds and the bottom block is skipped.
            Case "RUNNER ON 1ST STEAL"
                Select Case DPlay2
                    Case "Hold Throw"
                        mvrnr(1) = 1
                        mvrnr(2) = 0
                        mvrnr(3) = 0
                        PBPRunner1Sit = "Safe"
                        PBPRunner2Sit = "NA"
                        PBPRunner3Sit = "Holds"
                        PBPTypKey = "runner 1 steal"
                        If UseAutoPlayGraphics = 1 And (ProgramType = "AutoPlay" Or ProgramType = "RunSched") Or
                        (ProgramType <> "AutoPlay" And ProgramType <> "RunSched") Then
                            lblScoring.Text = lblScoring.Text & vbCrLf & "Runner on 1st Steal..." & vbCrLf & "Safe!" & vbCrLf & "The runner on third holds"
                            sB = True 'boolean version of result 101
                        End If
                    ' Both throw labels resolve the same way.
                    Case "Throw", "Throw to 2nd Base"
                        If d20Z <= StealChance Then
                            mvrnr(1) = 1
                            mvrnr(2) = 0
                            mvrnr(3) = 0
                            PBPRunner1Sit = "Safe"
                            PBPRunner2Sit = "NA"
                            PBPRunner3Sit = "Holds"
                            Fielding(Outs, 32) = Runners(1)
                            PBPTypKey = "runner 1 steal"
                            If UseAutoPlayGraphics = 1 And (ProgramType = "AutoPlay" Or ProgramType = "RunSched") Or
                        (ProgramType <> "AutoPlay" And ProgramType <> "RunSched") Then
                                lblScoring.Text = lblScoring.Text & vbCrLf & "Runner on 1st Steal..." & vbCrLf & "Safe!" & vbCrLf & "The runner on third holds"
                                sB = True 'boolean version of result 101
                            End If

                            If d20Z = 1 Then
                                eR = ThrowingError(Thrower)
                            End If

                            ' Unlike the double steal, an error here keeps the steal as is and
                            ' only rewrites the play-by-play keys, marking third "Holds + Throw
                            ' err"; mvrnr is not changed.
                            If eR = 1 Then
                                PBPTypKey = "runner 1 steal + error-1"
                                PBPRunner1Sit = "Throw err"
                                PBPRunner2Sit = "NA"
                                PBPRunner3Sit = "Holds + Throw err"
                            ElseIf eR = 2 Then
                                PBPTypKey = "runner 1 steal + error-2"
                                PBPRunner1Sit = "Throw err2"
                                PBPRunner2Sit = "NA"
                                PBPRunner3Sit = "Holds + Throw err"
                            End If


                        Else
                            ' Caught stealing with no preset for third, so that runner keeps 0
                            ' whatever the out count.
                            Outs = Outs + 1
                            ShadowOuts = ShadowOuts + 1
                            mvrnr(1) = -1
                            mvrnr(2) = 0
                            mvrnr(3) = 0
                            PBPRunner1Sit = "Out"
                            PBPRunner2Sit = "NA"
                            PBPRunner3Sit = "Holds"

                            'putout stuff
                            If Batting = "L" Then
                                Fielding(Outs, 0) = 6
                            Else
                                Fielding(Outs, 0) = 4
                            End If
                            Fielding(Outs, 1) = 2
                            Fielding(Outs, 34) = Runners(1)
                            If ResultNumber = 43 Then
                                Strikes = 3

                            End If 'strikeout as well as a caught stealing will end the inning
                            If ResultNumber = 44 Then

                                Balls = 4

                            End If 'walk at third as well as a caught stealing will end the inning
                            If Outs = 3 And Strikes < 3 And Balls < 4 Then
                                RunnerThirdOutOfInning = True

                            End If
                            PBPTypKey = "runner 1 steal"
                            If UseAutoPlayGraphics = 1 And (ProgramType = "AutoPlay" Or ProgramType = "RunSched") Or
                        (ProgramType <> "AutoPlay" And ProgramType <> "RunSched") Then
                                lblScoring.Text = lblScoring.Text & vbCrLf & "Runner on 1st Steal..." & vbCrLf & "Out!" & vbCrLf & "The runner on third holds"
                            End If

                        End If
                    ' Same result as holding the throw, plus the error check on a d20Z of 1.
                    ' StealChance3 is untouched because no steal home follows.
                    Case "Cut Throw and Throw Home"
                        mvrnr(1) = 1
                        mvrnr(2) = 0
                        mvrnr(3) = 0
                        PBPRunner1Sit = "Safe"
                        PBPRunner2Sit = "NA"
                        PBPRunner3Sit = "Holds"
                        PBPTypKey = "runner 1 steal"
                        If UseAutoPlayGraphics = 1 And (ProgramType = "AutoPlay" Or ProgramType = "RunSched") Or
                (ProgramType <> "AutoPlay" And ProgramType <> "RunSched") Then
                            lblScoring.Text = lblScoring.Text & vbCrLf & "Runner on 1st Steal..." & vbCrLf & "Safe!" & vbCrLf & "The runner on third holds"
                            sB = True 'boolean version of result 101
                        End If

                        If d20Z = 1 Then
                            eR = ThrowingError(Thrower)
                        End If

                        If eR = 1 Then
                            PBPTypKey = "runner 1 steal + error-1"
                            PBPRunner1Sit = "Throw err"
                            PBPRunner2Sit = "NA"
                            PBPRunner3Sit = "Holds + Throw err"
                        ElseIf eR = 2 Then
                            PBPTypKey = "runner 1 steal + error-2"
                            PBPRunner1Sit = "Throw err2"
                            PBPRunner2Sit = "NA"
                            PBPRunner3Sit = "Holds + Throw err"
                        End If


                End Select
        End Select

        ' Second roll for the runner on third. It runs only when OPlay is "Steal Home" and the
        ' inning is still open.
        If OPlay = "Steal Home" And Outs < 3 Then
            StealHome()
            frmManualDice.titleBar = "Steal Home"
            ' The test below compares the d20Z read after RollDiceZ against StealChance3, not
            ' StealChance.
            RollDiceZ(False, False, True, False, False, True)

            If d20Z <= StealChance3 Then
                mvrnr(3) = 1
                PBPRunner3Sit = "Safe"
                ' Runner one is marked "Holds" only on a plain steal of home; on a double steal
                ' his 2nd-base result stays.
                If PBPTypKey <> "double steal" Then
                    PBPRunner1Sit = "Holds"
                End If

                ' "Safe" credits the scoring runner in column 26, "" (plain steal home) credits
                ' him in column 32, and "Out" records neither.
                If DelayedDblStealSfOut = "Safe" Then
                    Fielding(Outs, 26) = Runners(3)
                ElseIf DelayedDblStealSfOut = "" Then
                    Fielding(Outs, 32) = Runners(3)
                End If
                If DelayedDblStealSfOut = "" Then
                    PBPTypKey = "steal home"
                Else
                    PBPTypKey = "double steal"
                End If
                If UseAutoPlayGraphics = 1 And (ProgramType = "AutoPlay" Or ProgramType = "RunSched") Or
                            (ProgramType <> "AutoPlay" And ProgramType <> "RunSched") Then
                    lblScoring.Text = lblScoring.Text & vbCrLf & "Steal Home" & vbCrLf & "Safe!"
                    sB = True 'boolean version of result 101
                End If
            Else
                If DelayedDblStealSfOut = "Safe" Then
                    ' When the runner from first was safe, his column 32 entry in the current row
                    ' is cleared before the home out is added.
                    Fielding(Outs, 32) = 0
                End If 'Don't need to record the out of the leadoff runner at SB because he was thrown out at 2nd
                Outs = Outs + 1
                ShadowOuts = ShadowOuts + 1
                mvrnr(3) = -1
                PBPRunner3Sit = "Out"
                If PBPTypKey <> "double steal" Then
                    PBPRunner1Sit = "Holds"
                End If
                ' Outs was just raised, so the runner's entry and the putout go into the new row.
                Fielding(Outs, 34) = Runners(3)
                Select Case DPlay2
                    Case "Throw", "Throw to 2nd Base"
                        Fielding(Outs, 0) = 2
                        ' On a throw, the assist goes to the putout fielder stored in the previous
                        ' row, or to 6 or 4 by Batting when that row has none. For example, an out
                        ' at second writes Fielding(1,0) = 6, so the home out gets Fielding(2,0) =
                        ' 2 and Fielding(2,1) = 6.
                        If Fielding(Outs - 1, 0) = 0 Then
                            If Batting = "L" Then
                                Fielding(Outs, 1) = 6
                            Else
                                Fielding(Outs, 1) = 4
                            End If
                        Else
                            Fielding(Outs, 1) = Fielding(Outs - 1, 0)
                        End If
                    ' With the throw held, the catcher gets the putout with no assist.
                    Case "Hold Throw"
                        Fielding(Outs, 0) = 2
                    Case "Cut Throw and Throw Home"
                        Fielding(Outs, 0) = 2
                        If Batting = "L" Then
                            Fielding(Outs, 1) = 6
                        Else
                            Fielding(Outs, 1) = 4
                        End If
                End Select
                If ResultNumber = 43 Then
                    Strikes = 3
                End If 'strikeout as well as a caught stealing will end the inning
                If ResultNumber = 44 Then
                    Balls = 4
                End If 'walk at third as well as a caught stealing will end the inning
                If Outs = 3 And Strikes < 3 And Balls < 4 Then
                    RunnerThirdOutOfInning = True
                End If

                If DelayedDblStealSfOut = "" Then
                    PBPTypKey = "steal home"
                Else
                    PBPTypKey = "double steal"
                End If
                If UseAutoPlayGraphics = 1 And (ProgramType = "AutoPlay" Or ProgramType = "RunSched") Or
                            (ProgramType <> "AutoPlay" And ProgramType <> "RunSched") Then
                    lblScoring.Text = lblScoring.Text & vbCrLf & "Steal Home" & vbCrLf & "Out!"
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Acts only when OPlay is a steal home; the other steal names are listed but do nothing, so
    ''' mvrnr, outs and text come back as passed. The routine rolls afresh with RollDiceZ against
    ''' StealChance3, marks second as holding and first as "NA".
    ''' </summary>
    Private Sub SB011(ByRef mvrnr() As Short, ByRef sB As Boolean, ByRef eR As Short, ByRef DelayedDblStealSfOut As String)


        Select Case UCase(OPlay)
            Case "LEAD RUNNER STEAL"

            Case "DOUBLE STEAL"

            Case "RUNNER ON 1ST STEAL"

            Case "STEAL HOME"
                StealHome()
                frmManualDice.titleBar = "Steal Home"
                RollDiceZ(False, False, True, False, False, True)

                If d20Z <= StealChance3 Then

                    ' Only the runner on third moves, advancing home on a success.
                    mvrnr(1) = 0
                    mvrnr(2) = 0
                    mvrnr(3) = 1

                    PBPRunner1Sit = "NA"
                    PBPRunner2Sit = "Holds"
                    PBPRunner3Sit = "Safe"

                    Fielding(Outs, 32) = Runners(3)
                    PBPTypKey = "steal home"
                    If UseAutoPlayGraphics = 1 And (ProgramType = "AutoPlay" Or ProgramType = "RunSched") Or
                            (ProgramType <> "AutoPlay" And ProgramType <> "RunSched") Then
                        lblScoring.Text = lblScoring.Text & vbCrLf & "Steal Home" & vbCrLf & "Safe!"
                        sB = True 'boolean version of result 101
                    End If

                Else
                    ' On the out, the catcher gets the putout with no assist, in the row of the
                    ' new out.
                    Outs = Outs + 1
                    ShadowOuts = ShadowOuts + 1
                    'putout stuff
                    mvrnr(1) = 0
                    mvrnr(2) = 0
                    mvrnr(3) = -1

                    PBPRunner1Sit = "NA"
                    PBPRunner2Sit = "Holds"
                    PBPRunner3Sit = "Out"

                    Fielding(Outs, 34) = Runners(3)
                    Fielding(Outs, 0) = 2

                    If ResultNumber = 43 Then

                        Strikes = 3

                    End If 'strikeout as well as a caught stealing will end the inning

                    If ResultNumber = 44 Then

                        Balls = 4

                    End If 'walk at third as well as a caught stealing will end the inning

                    If Outs = 3 And Strikes < 3 And Balls < 4 Then

                        RunnerThirdOutOfInning = True

                    End If

                    PBPTypKey = "steal home"
                    If UseAutoPlayGraphics = 1 And (ProgramType = "AutoPlay" Or ProgramType = "RunSched") Or
                        (ProgramType <> "AutoPlay" And ProgramType <> "RunSched") Then
                        lblScoring.Text = lblScoring.Text & vbCrLf & "Steal" & vbCrLf & "Home Out!"
                    End If
                End If

        End Select

    End Sub
    ''' <summary>
    ''' Works like SB011 for a steal of home, but both first and second are marked "Holds" and the
    ''' other steal names again do nothing.
    ''' </summary>
    Private Sub SB111(ByRef mvrnr() As Short, ByRef sB As Boolean, ByRef eR As Short, ByRef DelayedDblStealSfOut As String)


        Select Case UCase(OPlay)
            Case "LEAD RUNNER STEAL"

            Case "DOUBLE STEAL"

            Case "RUNNER ON 1ST STEAL"

            Case "STEAL HOME"
                StealHome()
                frmManualDice.titleBar = "Steal Home"
                RollDiceZ(False, False, True, False, False, True)

                If d20Z <= StealChance3 Then

                    mvrnr(1) = 0
                    mvrnr(2) = 0
                    mvrnr(3) = 1

                    PBPRunner1Sit = "Holds"
                    PBPRunner2Sit = "Holds"
                    PBPRunner3Sit = "Safe"

                    Fielding(Outs, 32) = Runners(3)
                    PBPTypKey = "steal home"
                    If UseAutoPlayGraphics = 1 And (ProgramType = "AutoPlay" Or ProgramType = "RunSched") Or
                        (ProgramType <> "AutoPlay" And ProgramType <> "RunSched") Then
                        lblScoring.Text = lblScoring.Text & vbCrLf & "Steal Home" & vbCrLf & "Safe!"
                        sB = True 'boolean version of result 101
                    End If


                Else
                    Outs = Outs + 1
                    ShadowOuts = ShadowOuts + 1
                    'putout stuff
                    mvrnr(1) = 0
                    mvrnr(2) = 0
                    mvrnr(3) = -1
                    PBPRunner1Sit = "Holds"
                    PBPRunner2Sit = "Holds"
                    PBPRunner3Sit = "Out"
                    Fielding(Outs, 34) = Runners(3)
                    Fielding(Outs, 0) = 2
                    If ResultNumber = 43 Then

                        Strikes = 3

                    End If 'strikeout as well as a caught stealing will end the inning
                    If ResultNumber = 44 Then

                        Balls = 4

                    End If 'walk at third as well as a caught stealing will end the inning

                    If Outs = 3 And Strikes < 3 And Balls < 4 Then

                        RunnerThirdOutOfInning = True
                    End If
                    PBPTypKey = "steal home"
                    If UseAutoPlayGraphics = 1 And (ProgramType = "AutoPlay" Or ProgramType = "RunSched") Or
                                            (ProgramType <> "AutoPlay" And ProgramType <> "RunSched") Then
                        lblScoring.Text = lblScoring.Text & vbCrLf & "Steal Home" & vbCrLf & "Out!"
                    End If
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Rolls fresh dice and finds the player at position thror in the fielding team's lineup. It
    ''' reads his rating for that position from xmlBB through TildaParser and returns 0, 1 or 2
    ''' bases. On an error it also updates the team error tally, Fielding column 10, PBPSpecialFC
    ''' and the scoring text.
    ''' </summary>
    Private Function ThrowingError(ByVal thror As Short) As Short

        Dim tE As String = ""
        Dim iMd() As Short
        Dim IsE As Short = 0
        Dim B As Short = 0

        ' The ReDim only sizes a placeholder; the assignment below replaces iMd with a lineup
        ' array.
        ReDim iMd(20)

        frmManualDice.titleBar = "Throwing Error"
        RollDice(False, False, True, True, True)

        ' When Possession matches the visitor label the visitors are batting, so the home lineup
        ' is searched; otherwise the visitor lineup.
        If Possession = lblScoreBoardV.Text.Trim Then
            iMd = HLineup
        Else
            iMd = VLineup
        End If

        ' Entries 11–20 hold positions and entries 1–10 the players in the matching slot; for
        ' example, iMd(13) = thror gives B = iMd(3). If no slot matches, B stays 0.
        For qQ As Integer = 1 To 10
            If iMd(qQ + 10) = thror Then
                B = iMd(qQ)
                Exit For
            End If
        Next

        ' B and thror are used as 1-based XPath positions. TildaParser gets the node text together
        ' with 12 and the 2d6 sum d6a + d6b.
        IsE = CShort(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & B & "]/FIELD/POS[" & thror & "]").InnerText.Trim, 12, d6a + d6b))

        ' Only ratings 2 through 9 can produce an error; any other value falls through to return
        ' 0.
        If IsE >= 2 And IsE <= 9 Then

            ' An error occurs when d20 is at most IsE + 10, so a rating of 4 errs on 1–14 and a
            ' rating of 9 on 1–19. A d20 of 1 always gives the two-base kind.
            If d20 <= IsE + 10 Then
                If Possession = lblScoreBoardH.Text.Trim Then
                    Errors(1) += 1 'visitor team error, made while the home team bats--first index is 1 not 0
                Else
                    Errors(2) += 1 'home team error
                End If
                If d20 = 1 Then
                    If UseAutoPlayGraphics = 1 And (ProgramType = "AutoPlay" Or ProgramType = "RunSched") Or
                        (ProgramType <> "AutoPlay" And ProgramType <> "RunSched") Then
                        lblScoring.Text = lblScoring.Text & vbCrLf & "2-base throwing error by " & ExtractLastName(B) & "!"
                    End If
                    ' Column 10 of the current out row records the position that made the error.
                    Fielding(Outs, 10) = thror
                    PBPSpecialFC = "Throw err2"
                    Return 2
                Else '1 base error
                    If UseAutoPlayGraphics = 1 And (ProgramType = "AutoPlay" Or ProgramType = "RunSched") Or
                        (ProgramType <> "AutoPlay" And ProgramType <> "RunSched") Then
                        lblScoring.Text = lblScoring.Text & vbCrLf & "throwing error by " & ExtractLastName(B) & "!"
                    End If
                    Fielding(Outs, 10) = thror
                    PBPSpecialFC = "Throw err"
                    Return 1
                End If
            End If

        End If


        Return 0
    End Function
#End Region


    Private Sub lstDStrategySteal_DoubleClick(sender As Object, e As EventArgs) Handles lstDStrategySteal.DoubleClick
        DPlay2 = lstDStrategySteal.SelectedItem
        ' A pitchout chosen in DPlay takes away the runner's good jump before StealBase resolves
        ' the play.
        If DPlay = "Pitchout" Then GoodJump = False
        StealBase()
        ' CBS is set after StealBase, so it reflects the outcome: 1 when the play left three
        ' strikes or three outs, otherwise 4.
        CBS = 4

        If Strikes = 3 Or Outs = 3 Then CBS = 1

    End Sub

End Class
