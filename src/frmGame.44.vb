' Drives runner advancement on a dice-based baseball game form and holds the game state that the
' form's handlers share. A click on one of the three advance buttons passes its base number to
' AdvanceRunner. For a runner who is not the batter, AdvanceRunner only shows a tagging-up
' message. For the batter, it rolls dice and compares the roll with RunOdds to call
' SendRunnersHelper safe or out. SendRunnersHelper records any putout in Fielding, builds a move
' code for each base, hands the codes to MoveShadowRunners, applies them to Runners and its
' parallel pitcher and error arrays, adds the runs to Score and calls AdvanceBatter.
Option Explicit On

Partial Public Class frmGame
    Inherits System.Windows.Forms.Form

    Dim WaitForDiceMatch As Boolean = False
    Public Shadows shutdown As Boolean = False
    ''' <summary>
    ''' Score is indexed by team row and inning. SendRunnersHelper adds to row 1 when Possession
    ''' matches the visitor scoreboard label and to row 2 otherwise, in column Inning.
    ''' </summary>
    Public Possession$ = "", Score(2, 50) As Short

    Public dZRoll(5) As Short           'Holds the 3-5 rolls

    Dim BallStrikeCall As String = ""
    Dim AdvanceTheBatter As Boolean = True

    Dim FielderLane() As Short = New Short(10) {}
    Dim FielderDepth() As Short = New Short(10) {}
    Dim DefenseName() As String = New String(10) {}
    Dim DefenseNumber() As Short = New Short(10) {}

    Dim OffenseName() As String = New String(10) {}
    Dim OffenseNumber() As Short = New Short(10) {}

    ''' <summary>
    ''' Runners is indexed by base, 1 to 3, and holds the player number on that base. A value of 0
    ''' means the base is empty, and every guard in SendRunnersHelper and AdvanceRunner tests for
    ''' that 0.
    ''' </summary>
    Public Runners() As Short = New Short(3) {}
    Public RunnersOld() As Short = New Short(3) {}

    ''' <summary>
    ''' ErrorRunners and PitcherRunners run parallel to Runners: whenever a runner changes base, the
    ''' matching entries move with him. When he scores, they are copied into ErrorScorers and
    ''' PitcherScorers at the base he scored from.
    ''' </summary>
    Public ErrorRunners() As Short = New Short(3) {}
    Public ErrorScorers() As Short = New Short(3) {}
    Public PitcherRunners() As Short = New Short(3) {}
    Public PitcherScorers() As Short = New Short(3) {}
    Public ShadowScorers() As Short = New Short(50) {}
    ''' <summary>
    ''' BeginRunners is a snapshot of Runners that SendRunnersHelper takes before it moves anyone.
    ''' </summary>
    Public BeginRunners() As Short = New Short(3) {}
    Public ShadowRunners() As Short = New Short(3) {}
    Public ShadowRunners2() As Short = New Short(3) {}
    Public Errors() As Short = New Short(2) {}      '1 = Visitor, 2 = Home
    ''' <summary>
    ''' Scorers records, by the base a runner scored from, the player who scored on the current
    ''' send. SendRunnersHelper clears it at the start of each call.
    ''' </summary>
    Public Scorers() As Short = New Short(3) {},
    DPitch$ = "", OPitch$ = ""

    '5 Columns
    '1st column is type of out: K - Grounder - Fly - Popup - F/GDP
    '2nd column is the fielder(Number) who made the play
    '   -for K its the batter's number

    '3rd column the person who throws it to the 1st person; if this is set the batter is just 1 of the
    '   two putouts and the result is a DP instead of u/a.

    'if no value is given for the 3rd column then the 1st column assists, but gets the po

    Public Shadows WeatherRolled As Boolean = False, FbBrkBonus As Short = 2, DeadBall As Short = 0, Fielding(3, 70) As Short,
    FieldingOld(3, 70) As Short, Batting$ = "", Throwing$ = "",
    PitcherChanged As Boolean = False, BatterChanged As Boolean = False, PlayByPlay$ = "", Chat$ = "",
    WeatherTemp$ = "", GameTimeTemp$ = "", WeatherWind$ = "", GameTimeWind$ = "", WeatherPrecip$ = "", WeatherTurf$ = "",
    GameEnd$ = "False", CancelFlag As Boolean = False, PauseFlag As Boolean = False, UseDH As Boolean = False,
    UseInj As Boolean = True, VPitches(3) As Short, HPitches(3) As Short, FoulBalls As Short = 0, PitchesThisPA(3) As Short,
    FatigueSystem As String = "pitches", FatigueV As Short = 0, FatigueH As Short = 0, VCloserQualify As Boolean = False,
    HCloserQualify As Boolean = False, NumberInnings As Short = 9, Kolor As Short = 0, StretchHit As Boolean = False,
    StretchHitCan As Boolean = False, RainPenalty([Global].PlayerLast) As Short, RainPitchers(2) As Short, InjuredV As Short = 0,
    InjuredH As Short = 0, StatsCompiled As Boolean = False, PitchersWarned As Boolean = False, WarmupPenalty(2) As Short,
    HitsWalksErrorsHBP(2, 4) As Short, CancelOchoice As Boolean = False, PBP$ = "", PBPScoring$ = "", PBPRunning$ = "", PBPInjury$ = "",
    PBPStatsBatterSeason$ = "", PBPStatsBatterGame$ = "", PBP2$ = "", PBPSpecialFC$ = "NA", PBPSpecialSBSac$ = "NA",
    PBPRunner1Sit$ = "NA", PBPRunner2Sit$ = "NA", PBPRunner3Sit$ = "NA", PBPTypKey$ = "", PBPQ As New Queue,
    ListRosters(2, 100) As Short

    ''' <summary>
    ''' runFlag is set to "SAFE" or "OUT" by SendRunnersHelper before the shadow runners are moved.
    ''' </summary>
    Dim runFlag$ = ""
    Public PlayerList([Global].PlayerLast) As String
    Public xBallIncrem As New Queue() 'For picBall "move"
    Public yBallIncrem As New Queue() 'For picBall "move"
    Public BallCtr As New Queue()   'For picBall "move"

    Public xBallFinal As New Queue() 'For picBall "move"
    Public yBallFinal As New Queue() 'For picBall "move"

    Public ctrBallIncrement As Integer = 0   'For picBall "move"

    Public UseAutoPlayGraphics As Short = 0
    Public AutoPlayThroughInning As Short = 0
    Public AutoPlayRevertTo$ = ""
    Public ShadowErrorError As Short
    Public RaiseLower As Boolean = False

    Public MatchupInfo() As String = New String(3) {}
    Public DoubleHeader As Short = 0
    Public OptionExtraInningsRunner2nd As Boolean = False
    Public Option3BatterMinimum As Boolean = False
    Public OptionExtraInningsRunner2ndBatterFaced As Boolean = False
    Public Option3BatterMinimumBattersFacedV As Short = 0
    Public Option3BatterMinimumBattersFacedH As Short = 0

    Public KolorAlt2 As System.Drawing.Color = Color.White

    ''' <summary>
    ''' InitializeComponent builds the designer controls, so it must run before any handler touches
    ''' a control.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The scoring label is coloured gold after RunPlayHelper has finished, so the gold colour
    ''' stays on whatever text the helper left in the label.
    ''' </summary>
    Private Sub btnRunPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRunPlay.Click
        RunPlayHelper()
        lblScoring.ForeColor = Color.Gold
    End Sub

    ''' <summary>
    ''' Resolves one runner sent from base x, where Safe carries the result of the roll. The method
    ''' updates outs, fielding credit, base occupancy, scorers and the score, then advances the
    ''' batter state. It returns early and changes nothing when x is 0, when the base is empty, when
    ''' there are already three outs, or when the next base is occupied for x of 1 or 2.
    ''' </summary>
    Public Sub SendRunnersHelper(ByVal Safe As Boolean, ByVal x As Short)
        ' SendRunnersDPOccured holds one move code per base, 1 to 3. In the apply loop, -1 removes
        ' the runner as out and 0 leaves him. Other codes move him one or more bases or score him,
        ' and codes 4 to 6 also set SendRunner or CBS, depending on the base. ShadowScore starts
        ' at 0 and counts the runs that score in this call.
        Dim resultText$ = "", shadowRunnersCode$ = "", Pt As Short, Short1 As Short, ShadowScore As Short,
        ShadowThrower As Short, SendRunner23 As Boolean,
        SendRunnersDPOccured(3) As Short 'These are hangovers from RunPlayHelper and will be 0 if runs occured through it

        ShadowThrower = 0
        SendRunner23 = False
        shadowRunnersCode = ""
        If x = 0 Or Runners(x) = 0 Then Exit Sub
        If Outs >= 3 Then Exit Sub 'Extra check
        If x < 3 Then If Runners(x + 1) <> 0 Then Exit Sub

        ' Only Fielding columns 1 to 15 of rows 0 to 3 are cleared here. Column 0 and column 50
        ' keep their values until they are overwritten below.
        For Pt = 0 To 3
            BeginRunners(Pt) = Runners(Pt)
            PitcherScorers(Pt) = 0
            Scorers(Pt) = 0
            ErrorScorers(Pt) = 0

            'Reset Fielding
            For Short1 = 1 To 15
                Fielding(Pt, Short1) = 0
            Next
        Next
        PBPTypKey = "running"

        If StretchHitCan = True Then ResultNumber = ResultNumber

        ' The wording names the base the runner is heading for. The extra-base wording is used
        ' only when the runner is the batter, a stretch is allowed and the call is safe. For
        ' example, a batter on first after a single who is sent safely reads "is safe at second
        ' with a double!".
        Select Case x
            Case 1
                If Runners(x) = Hitter And StretchHitCan = True And Safe = True Then
                    resultText = " at second with a double!"
                Else
                    resultText = " at second!"
                End If
            Case 2
                If Runners(x) = Hitter And StretchHitCan = True And Safe = True Then
                    resultText = " at third with a triple!"
                Else
                    resultText = " at third!"
                End If
            Case 3
                If Runners(x) = Hitter And StretchHitCan = True And Safe = True Then
                    resultText = " with an inside-the-park homerun!"
                Else
                    resultText = " at home!"
                End If
        End Select

        ' Text goes to the scoring label in interactive program types, and in AutoPlay or RunSched
        ' only when UseAutoPlayGraphics is 1. The same test is repeated before each later label
        ' update.
        If (UseAutoPlayGraphics = 1 And ([Global].ProgramType = "AutoPlay" Or [Global].ProgramType = "RunSched")) Or
        ([Global].ProgramType <> "AutoPlay" And [Global].ProgramType <> "RunSched") Then

            If Safe = True Then
                lblScoring.Text = vbNewLine & "..." & stuff.ExtractLastName(Runners(x)) & " is safe" & resultText
            Else
                lblScoring.Text = "..." & stuff.ExtractLastName(Runners(x)) & " is out" & resultText
            End If
        End If

        PBP = ""

        ' On a safe call, only a d20Z of 1 asks ThrowingError for an error result. Otherwise
        ' ShadowThrower stays 0 and the error loop below makes a single pass.
        If Safe = True Then
            runFlag = "SAFE"
            If d20Z = 1 Then ShadowThrower = ThrowingError(Thrower)   '>>>Send Runners

            If StretchHitCan = True Then
                If Runners(x) = Hitter Then StretchHit = True
            End If

            ' On a safe call, only the sending base gets code 1, so only that runner moves up one
            ' base. The advance button for the base he reaches is hidden, because that base is now
            ' filled.
            Select Case x
                Case 1
                    'Send To Second
                    If Runners(2) <> 0 Then Exit Sub
                    btnRunnerAdvance2.Visible = False
                    SendRunnersDPOccured(1) = 1
                    SendRunnersDPOccured(2) = 0
                    SendRunnersDPOccured(3) = 0

                Case 2
                    'Send To Third
                    If Runners(3) <> 0 Then Exit Sub
                    btnRunnerAdvance3.Visible = False
                    If Runners(1) <> Hitter And DPlay2 = "Throw Through" Then
                        btnRunnerAdvance2.Visible = False
                        SendRunnersDPOccured(1) = 0
                        SendRunnersDPOccured(2) = 1
                        SendRunnersDPOccured(3) = 0
                    Else
                        SendRunnersDPOccured(1) = 0
                        SendRunnersDPOccured(2) = 1
                        SendRunnersDPOccured(3) = 0
                    End If

                Case 3
                    'Send To Home
                    If Runners(2) <> Hitter And DPlay2 = "Throw Through" Then
                        btnRunnerAdvance3.Visible = False
                        SendRunnersDPOccured(1) = 0
                        SendRunnersDPOccured(2) = 0
                        SendRunnersDPOccured(3) = 1
                    Else
                        SendRunnersDPOccured(1) = 0
                        SendRunnersDPOccured(2) = 0
                        SendRunnersDPOccured(3) = 1
                    End If

            End Select
        Else
            'Shadow Errors CAN Be Adjusted In This Part
            runFlag = "OUT"
            ' On an out, a new Fielding row is written at the new Outs count. Column 0 holds the
            ' fielder at the base (6 at second, 5 at third, 2 at home), column 1 holds Thrower,
            ' and column 2 holds Defender when a relay came through a different fielder. For
            ' example, x = 1 with Thrower 8 and Defender 4 writes 6, 8 and 4.
            Select Case x
                Case 1
                    'Send Two Out
                    Outs += 1
                    ShadowOuts += 1
                    Fielding(Outs, 0) = 6
                    Fielding(Outs, 1) = Thrower
                    If Thrower <> Defender And Defender <> 0 And Defender <> 6 Then Fielding(Outs, 2) = Defender
                    SendRunnersDPOccured(1) = -1
                    SendRunnersDPOccured(2) = 0
                    SendRunnersDPOccured(3) = 0
                    ' Defender and Thrower are moved to the covering fielder, so any play that
                    ' follows starts from the base where this out was made.
                    Defender = 6
                    Thrower = 6
                Case 2
                    'Send Three Out--CALL OUT AT THIRD
                    Outs += 1
                    ShadowOuts += 1
                    Fielding(Outs, 0) = 5
                    Fielding(Outs, 1) = Thrower
                    If Thrower <> Defender And Defender <> 0 And Defender <> 5 Then Fielding(Outs, 2) = Defender
                    If Runners(1) <> Hitter Then
                        btnRunnerAdvance2.Visible = False
                        SendRunnersDPOccured(1) = 0
                        SendRunnersDPOccured(2) = -1
                        SendRunnersDPOccured(3) = 0
                    Else
                        SendRunnersDPOccured(1) = 0
                        SendRunnersDPOccured(2) = -1
                        SendRunnersDPOccured(3) = 0
                    End If
                    Defender = 5
                    Thrower = 5
                Case 3
                    'Send Three Out--CALL OUT AT HOME
                    Outs += 1
                    ShadowOuts += 1
                    Fielding(Outs, 0) = 2
                    Fielding(Outs, 1) = Thrower
                    If Thrower <> Defender And Defender <> 0 And Defender <> 2 Then Fielding(Outs, 2) = Defender

                    ' When a runner is thrown out at home and the batter is on neither first nor
                    ' second, the runners on first and second each get code 1 and move up one base
                    ' on the throw. In the other cases only the runner at third is removed.
                    If Runners(2) <> Hitter And Runners(1) <> Hitter Then
                        btnRunnerAdvance3.Visible = False
                        SendRunnersDPOccured(1) = 1
                        SendRunnersDPOccured(2) = 1
                        SendRunnersDPOccured(3) = -1
                    ElseIf Runners(2) <> Hitter And Runners(1) = Hitter Then
                        btnRunnerAdvance3.Visible = False
                        SendRunnersDPOccured(1) = 0
                        SendRunnersDPOccured(2) = 0
                        SendRunnersDPOccured(3) = -1
                    Else
                        SendRunnersDPOccured(1) = 0
                        SendRunnersDPOccured(2) = 0
                        SendRunnersDPOccured(3) = -1
                    End If
                    Defender = 2
                    Thrower = 2
            End Select
            ' At three outs every advance button is hidden, so no further runner can be sent.
            If Outs >= 3 Then
                btnRunnerAdvance1.Visible = False
                btnRunnerAdvance2.Visible = False
                btnRunnerAdvance3.Visible = False
            End If
        End If

        ' The array is passed as a reference, so any codes MoveShadowRunners writes into it are
        ' the ones the loop below applies.
        MoveShadowRunners("sendrunners", 0, False, True, 0, SendRunnersDPOccured, "")
        'Do not use canDPend in running; the appropriate runner_thrown/fielded is checked in gethome/thirdsecond
        Do
            ' Once the third out is made, no runner is moved or scored on this pass.
            If Outs < 3 Then 'The game would have ended
                ' Bases are applied from third down to first, so each base is emptied before the
                ' runner behind can move into it. For example, with runners on first and second
                ' and codes of 1 on both, the runner on second goes to third and only then does
                ' the runner on first go to second, which keeps the runner on second from being
                ' overwritten.
                If Runners(3) <> 0 Then
                    Select Case SendRunnersDPOccured(3)
                        Case -1
                            Runners(3) = 0
                        Case 1
                            PBPScoring = PBPScoring & vbNewLine & stuff.ExtractLastName(Runners(3)) & " scores!"
                            ShadowScore += 1 : Scorers(3) = Runners(3) : Runners(3) = 0 : PitcherScorers(3) = PitcherRunners(3)
                            PitcherRunners(3) = 0 : ErrorScorers(3) = ErrorRunners(3) : ErrorRunners(3) = 0
                        Case 2
                            PBPScoring = PBPScoring & vbNewLine & stuff.ExtractLastName(Runners(3)) & " scores!"
                            ShadowScore += 1 : Scorers(3) = Runners(3) : Runners(3) = 0 : PitcherScorers(3) = PitcherRunners(3)
                            PitcherRunners(3) = 0 : ErrorScorers(3) = ErrorRunners(3) : ErrorRunners(3) = 0
                        Case 3
                            PBPScoring = PBPScoring & vbNewLine & stuff.ExtractLastName(Runners(3)) & " scores!"
                            ShadowScore += 1 : Scorers(3) = Runners(3) : Runners(3) = 0 : PitcherScorers(3) = PitcherRunners(3)
                            PitcherRunners(3) = 0 : ErrorScorers(3) = ErrorRunners(3) : ErrorRunners(3) = 0
                        Case 4
                            PBPScoring = PBPScoring & vbNewLine & stuff.ExtractLastName(Runners(3)) & " scores!"
                            ShadowScore += 1 : Scorers(3) = Runners(3) : Runners(3) = 0 : PitcherScorers(3) = PitcherRunners(3)
                            PitcherRunners(3) = 0 : ErrorScorers(3) = ErrorRunners(3) : ErrorRunners(3) = 0 : CBS = 5
                        Case 5
                            PBPScoring = PBPScoring & vbNewLine & stuff.ExtractLastName(Runners(3)) & " scores!"
                            ShadowScore += 1 : Scorers(3) = Runners(3) : Runners(3) = 0 : PitcherScorers(3) = PitcherRunners(3)
                            PitcherRunners(3) = 0 : ErrorScorers(3) = ErrorRunners(3) : ErrorRunners(3) = 0
                        Case 6
                            SendRunner = Runners(3)
                            CBS = 5
                    End Select
                End If

                If Runners(2) <> 0 Then
                    Select Case SendRunnersDPOccured(2)
                        Case 6
                        Case -1
                            Runners(2) = 0
                        Case 1
                            Runners(3) = Runners(2) : Runners(2) = 0 : PitcherRunners(3) = PitcherRunners(2)
                            PitcherRunners(2) = 0 : ErrorRunners(3) = ErrorRunners(2) : ErrorRunners(2) = 0
                        Case 2
                            PBPScoring = PBPScoring & vbNewLine & stuff.ExtractLastName(Runners(2)) & " scores!"
                            ShadowScore += 1 : Scorers(2) = Runners(2) : Runners(2) = 0 : PitcherScorers(2) = PitcherRunners(2)
                            PitcherRunners(2) = 0 : ErrorScorers(2) = ErrorRunners(2) : ErrorRunners(2) = 0
                        Case 3
                            PBPScoring = PBPScoring & vbNewLine & stuff.ExtractLastName(Runners(2)) & " scores!"
                            ShadowScore += 1 : Scorers(2) = Runners(2) : Runners(2) = 0 : PitcherScorers(2) = PitcherRunners(2)
                            PitcherRunners(2) = 0 : ErrorScorers(2) = ErrorRunners(2) : ErrorRunners(2) = 0
                        Case 4
                            Runners(3) = Runners(2) : Runners(2) = 0 : PitcherRunners(3) = PitcherRunners(2) : PitcherRunners(2) = 0
                            ErrorRunners(3) = ErrorRunners(2) : ErrorRunners(2) = 0 : SendRunner = Runners(3) : CBS = 5
                        Case 5
                            PBPScoring = PBPScoring & vbNewLine & stuff.ExtractLastName(Runners(2)) & " scores!"
                            ShadowScore += 1 : Scorers(2) = Runners(2) : Runners(2) = 0 : PitcherScorers(2) = PitcherRunners(2)
                            PitcherRunners(2) = 0 : ErrorScorers(2) = ErrorRunners(2) : ErrorRunners(2) = 0
                    End Select

                End If

                ' The first-base step is keyed on the code rather than on occupancy, so a code of
                ' 0 leaves first base untouched.
                If SendRunnersDPOccured(1) <> 0 Then
                    Select Case SendRunnersDPOccured(1)
                        Case -1
                            Runners(1) = 0
                        Case 0
                        Case 1
                            Runners(2) = Runners(1) : Runners(1) = 0 : PitcherRunners(2) = PitcherRunners(1)
                            PitcherRunners(1) = 0 : ErrorRunners(2) = ErrorRunners(1) : ErrorRunners(1) = 0
                        Case 2
                            Runners(3) = Runners(1) : Runners(1) = 0 : PitcherRunners(3) = PitcherRunners(1)
                            PitcherRunners(1) = 0 : ErrorRunners(3) = ErrorRunners(1) : ErrorRunners(1) = 0
                        Case 3
                            PBPScoring = PBPScoring & vbNewLine & stuff.ExtractLastName(Runners(1)) & " scores!"
                            ShadowScore += 1 : Scorers(1) = Runners(1) : Runners(1) = 0 : PitcherScorers(1) = PitcherRunners(1)
                            PitcherRunners(1) = 0 : ErrorScorers(1) = ErrorRunners(1) : ErrorRunners(1) = 0
                        Case 4
                            Runners(2) = Runners(1) : Runners(1) = 0 : PitcherRunners(2) = PitcherRunners(1)
                            PitcherRunners(1) = 0 : ErrorRunners(2) = ErrorRunners(1) : ErrorRunners(1) = 0 : CBS = 5
                        Case 5
                            Runners(3) = Runners(1) : Runners(1) = 0 : PitcherRunners(3) = PitcherRunners(1)
                            PitcherRunners(1) = 0 : ErrorRunners(3) = ErrorRunners(1) : ErrorRunners(1) = 0
                            SendRunner = Runners(3) : CBS = 5
                    End Select
                End If
            End If

            ' A ShadowThrower of 1 gives every occupied base code 1, one extra base each; the
            ' string names the occupied bases. For example, after a runner is safe at second from
            ' first, only base 2 is filled, so the code is "02" and he goes on to third on the
            ' second pass.
            Select Case ShadowThrower
                Case 0
                Case 1 'Error In Close Play
                    If SendRunner23 = False Then
                        ' Code "01" sends the runner on first one more base.
                        If Runners(1) <> 0 And Runners(2) = 0 And Runners(3) = 0 Then
                            shadowRunnersCode = "01"
                            SendRunnersDPOccured(1) = 1
                            SendRunnersDPOccured(2) = 0
                            SendRunnersDPOccured(3) = 0
                        ElseIf Runners(1) = 0 And Runners(2) <> 0 And Runners(3) = 0 Then
                            shadowRunnersCode = "02"
                            SendRunnersDPOccured(1) = 0
                            SendRunnersDPOccured(2) = 1
                            SendRunnersDPOccured(3) = 0
                        ElseIf Runners(1) = 0 And Runners(2) = 0 And Runners(3) <> 0 Then
                            shadowRunnersCode = "03"
                            SendRunnersDPOccured(1) = 0
                            SendRunnersDPOccured(2) = 0
                            SendRunnersDPOccured(3) = 1
                        ElseIf Runners(1) <> 0 And Runners(2) <> 0 And Runners(3) = 0 Then
                            shadowRunnersCode = "12"
                            SendRunnersDPOccured(1) = 1
                            SendRunnersDPOccured(2) = 1
                            SendRunnersDPOccured(3) = 0
                        ElseIf Runners(1) = 0 And Runners(2) <> 0 And Runners(3) <> 0 Then
                            shadowRunnersCode = "23"
                            SendRunnersDPOccured(1) = 0
                            SendRunnersDPOccured(2) = 1
                            SendRunnersDPOccured(3) = 1
                        ElseIf Runners(1) <> 0 And Runners(2) = 0 And Runners(3) <> 0 Then
                            shadowRunnersCode = "13"
                            SendRunnersDPOccured(1) = 1
                            SendRunnersDPOccured(2) = 0
                            SendRunnersDPOccured(3) = 1
                        ElseIf Runners(1) <> 0 And Runners(2) <> 0 And Runners(3) <> 0 Then
                            shadowRunnersCode = "123"
                            SendRunnersDPOccured(1) = 1
                            SendRunnersDPOccured(2) = 1
                            SendRunnersDPOccured(3) = 1
                        End If

                        SendRunner23 = True
                        MoveShadowRunners(shadowRunnersCode, ShadowThrower, False, True, 0, SendRunnersDPOccured, "")
                    Else
                        SendRunner23 = False
                    End If

                ' A ShadowThrower of 2 gives lone runners code 2, two extra bases. When first and
                ' second are both filled and third is empty, the runner on first gets only 1. For
                ' example, with all three bases filled, the codes 2, 2 and 2 put the runner on
                ' first on third and score the other two.
                Case 2 'Error In Close Play
                    If SendRunner23 = False Then
                        If Runners(1) <> 0 And Runners(2) = 0 And Runners(3) = 0 Then
                            shadowRunnersCode = "01"
                            SendRunnersDPOccured(1) = 2
                            SendRunnersDPOccured(2) = 0
                            SendRunnersDPOccured(3) = 0
                        ElseIf Runners(1) = 0 And Runners(2) <> 0 And Runners(3) = 0 Then
                            shadowRunnersCode = "02"
                            SendRunnersDPOccured(1) = 0
                            SendRunnersDPOccured(2) = 2
                            SendRunnersDPOccured(3) = 0
                        ElseIf Runners(1) = 0 And Runners(2) = 0 And Runners(3) <> 0 Then
                            shadowRunnersCode = "03"
                            SendRunnersDPOccured(1) = 0
                            SendRunnersDPOccured(2) = 0
                            SendRunnersDPOccured(3) = 2
                        ElseIf Runners(1) <> 0 And Runners(2) <> 0 And Runners(3) = 0 Then
                            shadowRunnersCode = "12"
                            SendRunnersDPOccured(1) = 1
                            SendRunnersDPOccured(2) = 2
                            SendRunnersDPOccured(3) = 0
                        ElseIf Runners(1) = 0 And Runners(2) <> 0 And Runners(3) <> 0 Then
                            shadowRunnersCode = "23"
                            SendRunnersDPOccured(1) = 0
                            SendRunnersDPOccured(2) = 2
                            SendRunnersDPOccured(3) = 2
                        ElseIf Runners(1) <> 0 And Runners(2) = 0 And Runners(3) <> 0 Then
                            shadowRunnersCode = "13"
                            SendRunnersDPOccured(1) = 2
                            SendRunnersDPOccured(2) = 0
                            SendRunnersDPOccured(3) = 2
                        ElseIf Runners(1) <> 0 And Runners(2) <> 0 And Runners(3) <> 0 Then
                            shadowRunnersCode = "123"
                            SendRunnersDPOccured(1) = 2
                            SendRunnersDPOccured(2) = 2
                            SendRunnersDPOccured(3) = 2
                        End If

                        SendRunner23 = True
                        MoveShadowRunners(shadowRunnersCode, ShadowThrower, False, True, 0, SendRunnersDPOccured, "")
                    Else
                        SendRunner23 = False
                    End If
            End Select
        Loop Until SendRunner23 = False


        ' The runs go to the batting team's current inning. The visitor is identified by comparing
        ' Possession with the visitor scoreboard label, and ShadowScore includes runs from both
        ' loop passes.
        If Possession.Trim = lblScoreBoardV.Text.Trim Then
            Score(1, Inning) += ShadowScore
        Else
            Score(2, Inning) += ShadowScore
        End If

        Fielding(Outs, 50) = ShadowScore         'Update Fielding Subscript 50 With The Shadow Score

        ' AdvanceBatter runs only after the bases and the score are settled, so it sees the final
        ' runner positions.
        AdvanceBatter(False)

        If (UseAutoPlayGraphics = 1 And ([Global].ProgramType = "AutoPlay" Or [Global].ProgramType = "RunSched")) Or
        ([Global].ProgramType <> "AutoPlay" And [Global].ProgramType <> "RunSched") Then lblScoring.Text = lblScoring.Text & vbNewLine

        CBS = 1
        ' The command buttons are refreshed only in interactive program types; AutoPlay and
        ' RunSched skip this step.
        If [Global].ProgramType <> "AutoPlay" And [Global].ProgramType <> "RunSched" Then CommandButtonsHelper()
    End Sub

    ''' <summary>
    ''' Shows the programmer panel above the other controls. CheckWeather is called only when CBS is
    ''' 0.
    ''' </summary>
    Private Sub mnuProgrammerFrame_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuProgrammerFrame.Click
        grpProgrammer.Visible = True
        grpProgrammer.BringToFront()
        grpProgrammer.Top = 200
        If CBS = 0 Then
            CheckWeather()
        End If
    End Sub

    ''' <summary>
    ''' MoveBaseball(0, 0) runs before RunPlayHelper2, so the ball picture is repositioned before
    ''' the play continues.
    ''' </summary>
    Private Sub btnRoll1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRoll1.Click
        MoveBaseball(0, 0)
        RunPlayHelper2()
    End Sub

    ''' <summary>
    ''' One handler serves all three advance buttons. Each button's Tag holds its base number, which
    ''' Val turns into SendRunner123; a missing or non-numeric tag gives 0.
    ''' </summary>
    Private Sub btnRunnerAdvance1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRunnerAdvance1.Click, btnRunnerAdvance2.Click, btnRunnerAdvance3.Click
        SendRunner123 = Val(sender.tag)
        AdvanceRunner()
    End Sub

    ''' <summary>
    ''' Handles a send from base SendRunner123. A runner who is not the batter only enters the
    ''' tagging-up state and gets a message. The batter is resolved at once by a dice roll against
    ''' RunOdds through SendRunnersHelper. It exits early when the base ahead of first or second is
    ''' occupied.
    ''' </summary>
    Private Sub AdvanceRunner()
        Dim Index() As Short = New Short(20) {}
        Select Case SendRunner123
            Case 1
                If Runners(2) <> 0 Then Exit Sub

            Case 2
                If Runners(3) <> 0 Then Exit Sub
        End Select
        PBPInitialize()
        If Runners(SendRunner123) <> Hitter Then
            CBS = 7    'tagging up
            If (UseAutoPlayGraphics = 1 And ([Global].ProgramType = "AutoPlay" Or [Global].ProgramType = "RunSched")) Or
            ([Global].ProgramType <> "AutoPlay" And [Global].ProgramType <> "RunSched") Then
                ' For the result numbers listed, a runner from second is shown trying for third
                ' and a runner from third as waved home, while base 1 shows nothing. All other
                ' results show the tagging-up message.
                Select Case ResultNumber
                    Case 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 23, 25, 27, 28, 29
                        Select Case SendRunner123
                            Case 0, 1
                            Case 2
                                lblScoring.Text = vbNewLine & stuff.ExtractLastName(Runners(SendRunner123)) & " is trying for third..."
                            Case 3
                                lblScoring.Text = vbNewLine & stuff.ExtractLastName(Runners(SendRunner123)) & " is being waved home..."
                        End Select
                    Case Else
                        lblScoring.Text = vbNewLine & stuff.ExtractLastName(Runners(SendRunner123)) & " is tagging up..."
                End Select
            End If

            If [Global].ProgramType <> "AutoPlay" And [Global].ProgramType <> "RunSched" Then CommandButtonsHelper()

        Else
            frmManualDice.titleBar = "Send Runner"

            'Only Dice No Switch
            RollDiceZ(False, False, True, False, False, True)

            ' When the visitor bats, Index takes the home lineup, and otherwise the visitor
            ' lineup, so RunOdds is given the fielding team's lineup.
            If Possession = lblScoreBoardV.Text.Trim Then 'Visitor On Offense
                Index = HLineup
            Else 'Visitor On Defense
                Index = VLineup
            End If

            PBPInitialize()


            Thrower = Thrower 'Short Flag for CanThrow(picked up on sub)
            Defender = Defender  'Defender at SS
            ' A roll at or below the odds is safe. For example, with RunOdds returning 12, a d20Z
            ' of 9 calls SendRunnersHelper safe and a 15 calls it out.
            Select Case SendRunner123
                Case 1, 2
                    If d20Z <= RunOdds(SendRunner123, Index) Then 'Runner
                        SendRunnersHelper(True, SendRunner123)
                    Else
                        SendRunnersHelper(False, SendRunner123)
                    End If
                Case 3
                    If d20Z <= RunOdds(SendRunner123, Index) Then 'Runner
                        SendRunnersHelper(True, SendRunner123)
                    Else
                        SendRunnersHelper(False, SendRunner123)
                    End If
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Val turns an empty or non-numeric combo entry into 0, and that aborts the click before
    ''' RunPlayHelper runs with no defender.
    ''' </summary>
    Private Sub btnDefender_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDefender.Click
        Defender = Val(cboDefender.Text)
        If Defender = 0 Then Exit Sub

        RunPlayHelper()
    End Sub

    ''' <summary>
    ''' No stats window opens until at least one stats record exists; when it opens, it is modal.
    ''' </summary>
    Private Sub mnuDisplayStats_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDisplayStats.Click, tbBtnStats.Click
        If StatsLastRecord < 1 Then Exit Sub
        Dim frmStats1 As New frmStats
        frmStats1.ShowDialog()
    End Sub

    ''' <summary>
    ''' Each button's Tag chooses which position label is nudged by 0.01: lblY up or down, lblX left
    ''' or right, or lblH. The values are written with the invariant culture because Val reads only
    ''' a period as the decimal separator, so the labels parse back correctly under any locale.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click, Button6.Click, Button7.Click, Button8.Click
        Select Case sender.tag
            Case "U"
                lblY.Text = (Val(lblY.Text) + 0.01).ToString(System.Globalization.CultureInfo.InvariantCulture)
            Case "D"
                lblY.Text = (Val(lblY.Text) - 0.01).ToString(System.Globalization.CultureInfo.InvariantCulture)
            Case "L"
                lblX.Text = (Val(lblX.Text) - 0.01).ToString(System.Globalization.CultureInfo.InvariantCulture)
            Case "R"
                lblX.Text = (Val(lblX.Text) + 0.01).ToString(System.Globalization.CultureInfo.InvariantCulture)
            Case "HUp"
                lblH.Text = (Val(lblH.Text) + 0.01).ToString(System.Globalization.CultureInfo.InvariantCulture)
            Case "HDn"
                lblH.Text = (Val(lblH.Text) - 0.01).ToString(System.Globalization.CultureInfo.InvariantCulture)
        End Select
        ' lblX and lblY are fractions of the stadium size, and the ball is centred on that point.
        ' For example, a stadium width of 600, a lblX of 0.50 and a ball width of 20 give a Left
        ' of 300 - 10 = 290.
        picBall.Left = picStadium.Width * Val(lblX.Text) - picBall.Width / 2
        picBall.Top = picStadium.Height * Val(lblY.Text) - picBall.Height / 2
        picBall.BringToFront()
    End Sub
End Class
