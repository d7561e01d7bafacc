' Runs the game screen as a state machine keyed on the shared integer CBS. CommandButtonsHelper
' hides the play controls and rebuilds the offensive and defensive play menus from the runners,
' outs and count. It then either shows what a human needs for the current state or calls the
' computer-coach routines for it. A state that shows controls sets WaitFinish, flushes
' play-by-play through PBPInitialize and returns so a handler can advance CBS; a computer-handled
' state leaves the next CBS value and, outside AutoPlay, jumps back to the top to handle it at
' once. PBPInitialize announces pending text and writes a count header from the count saved at its
' previous call.
Partial Public Class frmGame
    Inherits System.Windows.Forms.Form

    Sub CommandButtonsHelper()
        Dim HScore As Short = 0
        Dim VScore As Short = 0
        Dim xHTTP As String = ""
        Dim validFlag As Boolean = False
        Dim xTyp As String = ""
        Dim oTyp As String = ""
        Dim xCoach As String = ""
        Dim WaitFinish As Boolean = False
' Target of the GoTo at the end, so each pass re-hides the controls and rebuilds both menus before
' the next state is handled. The btnRunnerAdvance buttons are not in the hide list, so any shown
' in state 5 survive the jump.
WaitReturn:
        sttLblCBS.Text = CBS.ToString
        ' xTyp becomes the batting team's coach type: when the visitor's scoreboard name holds
        ' possession, VCoachFile is used. oTyp is the fielding team's; the values compared later
        ' are "Human" and "AI".
        If Possession = lblScoreBoardV.Text.Trim Then
            xTyp = VCoachFile
            oTyp = HCoachFile
        Else
            xTyp = HCoachFile
            oTyp = VCoachFile
        End If
        ' Status-strip readout of ShadowRunners and ShadowRunners2 for bases 1 to 3, then
        ' ShadowScorers 1 to 10, each followed by a colon so the string ends in ':', then
        ' ShadowOuts.
        sttLblShadowRunners.Text = ShadowRunners(1).ToString + ":" + ShadowRunners(2).ToString + ":" + ShadowRunners(3).ToString + "---" _
                + ShadowRunners2(1).ToString + ":" + ShadowRunners2(2).ToString + ":" + ShadowRunners2(3).ToString
        xHTTP = ""
        For x As Integer = 1 To 10
            xHTTP = xHTTP + ShadowScorers(x).ToString + ":"
        Next
        sttLblShadowScored.Text = xHTTP
        sttLblShadowOuts.Text = ShadowOuts.ToString
        ' Every state starts with these controls hidden, and each Case below turns back on only
        ' what it needs.
        btnBegin.Visible = False
        btnGetCount.Visible = False
        btnRollDice.Visible = False
        btnRoll1.Visible = False
        tblDiceClone.Visible = False
        btnReset.Visible = False
        btnSubstitute.Visible = False
        btnCancel.Visible = False
        btnDefender.Visible = False
        btnRunPlay.Visible = False
        btnPHitSlot.Visible = False
        lstOStrategy.Visible = False
        lstOStrategy2.Visible = False
        lstOStrategy3.Visible = False
        lstOStrategySteal.Visible = False
        lstDStrategy.Visible = False
        lstDStrategy2.Visible = False
        lstDStrategySteal.Visible = False
        lblOffDef.Visible = False
        lstResultNumber.Visible = False
        cboDefender.Visible = False
        btnContinue.Visible = False
        EnableSubstitutions("V", False)
        EnableSubstitutions("H", False)
        ' The offense menu is rebuilt from scratch on every pass, so it matches the current
        ' runners, outs and count; Runners(n) is nonzero when base n is occupied.
        lstOStrategy.Items.Clear()
        lstOStrategy.Items.Add("Random Pitch")
        lstOStrategy.Items.Add("Fast Ball")
        lstOStrategy.Items.Add("Breaking Ball")
        ' Steal options appear only while StealCall is False. Lead Runner Steal needs third empty
        ' with first, second or both occupied; Double Steal needs first and second, or first and
        ' third; Runner on 1st Steal needs exactly first and third; Steal Home needs a runner on
        ' third. And binds tighter than Or, so each Or joins whole base patterns.
        If StealCall = False Then
            If (Runners(1) <> 0) And Runners(2) = 0 And Runners(3) = 0 Or (Runners(1) = 0) And (Runners(2) <> 0) And Runners(3) = 0 _
                    Or (Runners(1) <> 0) And (Runners(2) <> 0) And Runners(3) = 0 Then lstOStrategy.Items.Add("Lead Runner Steal")
            If (Runners(1) <> 0) And (Runners(2) <> 0) And Runners(3) = 0 _
                    Or (Runners(1) <> 0) And Runners(2) = 0 And Runners(3) <> 0 Then lstOStrategy.Items.Add("Double Steal")
            If (Runners(1) <> 0) And Runners(2) = 0 And Runners(3) <> 0 Then lstOStrategy.Items.Add("Runner on 1st Steal")
            If Runners(3) <> 0 Then lstOStrategy.Items.Add("Steal Home")
        End If
        ' With fewer than two outs, Hit & Run is added when first is occupied, or when second is
        ' occupied with third empty; runners on second and third only, for example, get no Hit &
        ' Run.
        If Outs < 2 Then
            If Runners(1) <> 0 Or (Runners(2) <> 0 And Runners(3) = 0) Then
                lstOStrategy.Items.Add("Hit & Run")
            ElseIf (Runners(1) <> 0) And Runners(2) = 0 And Runners(3) <> 0 Then
                lstOStrategy.Items.Add("Hit & Run")
            End If
        End If
        ' Send Runners needs a runner on first and a 3-2 count, and is withheld only when the
        ' bases are loaded with fewer than two outs.
        If Runners(1) <> 0 And Balls = 3 And Strikes = 2 Then
            If Runners(2) <> 0 And Runners(3) <> 0 And Outs < 2 Then
            Else
                lstOStrategy.Items.Add("Send Runners")
            End If
        End If
        ' Sacrifice needs a runner on first or second, third empty and fewer than two outs.
        If ((Runners(1) <> 0) Or (Runners(2) <> 0)) And Runners(3) = 0 And Outs < 2 Then lstOStrategy.Items.Add("Sacrifice")
        ' The squeeze and contact plays need a runner on third and fewer than two outs, and are
        ' left out with the bases loaded.
        If Runners(3) <> 0 And Outs < 2 Then
            If Runners(3) <> 0 And Runners(2) <> 0 And Runners(1) <> 0 Then
            Else
                lstOStrategy.Items.Add("Squeeze Play")
                lstOStrategy.Items.Add("Safety Squeeze")
                lstOStrategy.Items.Add("Contact Play ON Fast Ball")
                lstOStrategy.Items.Add("Contact Play OFF Fast Ball")
                lstOStrategy.Items.Add("Contact Play ON Breaking Ball")
                lstOStrategy.Items.Add("Contact Play OFF Breaking Ball")
            End If
        End If
        lstOStrategy.Items.Add("Cancel")
        lstOStrategy.Update()
        ' The defense menu always offers the pitch choices and Intentional Walk; Pitchout and the
        ' charge options appear only when at least one base is occupied.
        lstDStrategy.Items.Clear()
        lstDStrategy.Items.Add("Random Pitch")
        lstDStrategy.Items.Add("Fast Ball")
        lstDStrategy.Items.Add("Breaking Ball")
        lstDStrategy.Items.Add("Intentional Walk")
        If Runners(1) <> 0 Or Runners(2) <> 0 Or Runners(3) <> 0 Then
            lstDStrategy.Items.Add("Pitchout")
            lstDStrategy.Items.Add("Charge 1B...Fastball")
            lstDStrategy.Items.Add("Charge 1B...Brk Ball")
            lstDStrategy.Items.Add("Charge 3B...Fastbal")
            lstDStrategy.Items.Add("Charge 3B...Brk Ball")
            lstDStrategy.Items.Add("Charge Corners...Fastball")
            lstDStrategy.Items.Add("Charge Corners...Brk Ball")
        End If
        lstDStrategy.Items.Add("Cancel")
        lstDStrategy.Update()
        ' This check runs before the state switch, so no state's controls appear once GameEnd is
        ' "True", "Suspended" or "Cancelled".
        If GameEnd = "True" Or GameEnd = "Suspended" Or GameEnd = "Cancelled" Then
            ' Score(1, x) is summed into the visitor's total and Score(2, x) into the home total,
            ' over columns 1 to 50.
            For y As Integer = 1 To 2
                For x As Integer = 1 To 50
                    If y = 1 Then
                        VScore += Score(y, x)
                    Else
                        HScore += Score(y, x)
                    End If
                Next
            Next
            ' The announcer is used outside AutoPlay and RunSched, or in those modes only when
            ' UseAutoPlayGraphics is 1. Pending lblScoring text goes out before the closing line
            ' is appended to PBP.
            If (UseAutoPlayGraphics = 1 And (ProgramType = "AutoPlay" Or ProgramType = "RunSched")) _
                    Or (ProgramType <> "AutoPlay" And ProgramType <> "RunSched") Then PBPAnnouncer(lblScoring.Text)
            Select Case GameEnd
                Case "True"
                    ' The leader is named first; a tie falls to the Else branch and lists the home
                    ' team first. For example, visitor 3 and home 5 gives "Final score, <home> 5,
                    ' <visitor> 3".
                    If VScore > HScore Then
                        PBP = PBP + ControlChars.CrLf + "Final score, " + lblScoreBoardV.Text.Trim + " " + VScore.ToString + ", " + lblScoreBoardH.Text.Trim + " " + HScore.ToString
                    Else
                        PBP = PBP + ControlChars.CrLf + "Final score, " + lblScoreBoardH.Text.Trim + " " + HScore.ToString + ", " + lblScoreBoardV.Text.Trim + " " + VScore.ToString
                    End If
                Case "Suspended"
                    PBP = PBP + ControlChars.CrLf + "The game has been suspended with the score, " + lblScoreBoardV.Text.Trim + " " + VScore.ToString + ", " + lblScoreBoardH.Text.Trim + " " + HScore.ToString + ". The stats for this game have NOT been compiled. It may be resumed later."
                Case "Cancelled"
                    PBP = PBP + ControlChars.CrLf + "The game has been called off with the score, " + lblScoreBoardV.Text.Trim + " " + VScore.ToString + ", " + lblScoreBoardH.Text.Trim + " " + HScore.ToString + ". The stats for this game have NOT been compiled. It may be resumed later."
            End Select
            If (UseAutoPlayGraphics = 1 And (ProgramType = "AutoPlay" Or ProgramType = "RunSched")) _
                    Or (ProgramType <> "AutoPlay" And ProgramType <> "RunSched") Then PBPAnnouncer(PBP)
            ' RainPenalty(0) of 100 labels a rainout whatever GameEnd holds. Above 8, the label
            ' follows GameEnd. Any other value shows End of Game, including suspended or cancelled
            ' games with RainPenalty(0) of 8 or less.
            If RainPenalty(0) = 100 Then
                lblOffDef.Text = "Rainout"
                lblScoring.Text = "Rainout"
                lblOffDef.Visible = True
            ElseIf RainPenalty(0) > 8 And GameEnd = "Suspended" Then
                lblOffDef.Text = "Game Suspended"
                lblScoring.Text = "Game Suspended"
                lblOffDef.Visible = True
            ElseIf RainPenalty(0) > 8 And GameEnd = "Cancelled" Then
                lblOffDef.Text = "Game Cancelled"
                lblScoring.Text = "Game Cancelled"
                lblOffDef.Visible = True
            Else
                lblOffDef.Text = "End of Game"
                lblScoring.Text = "End of Game"
                lblOffDef.Visible = True
            End If
            ' CBS 99 matches no Case below; settings are saved before Timer3 is enabled and the
            ' method leaves.
            CBS = 99
            SaveSettings()
            Timer3.Enabled = True
            Exit Sub
        End If
        ' Cases that set WaitFinish stop for input; the others leave CBS at the next state for the
        ' loop at the end.
        Select Case CBS
            Case 0
                btnBegin.Visible = True
                WaitFinish = True
            Case 1
                btnReset.Visible = True
                EnableSubstitutions("V", True)
                EnableSubstitutions("H", True)
                ' If ValidateLineup returns True for either team, the state moves to 11, where
                ' substitutions for that team are handled, and Reset is swapped for Substitute.
                validFlag = False
                If ValidateLineup(lblScoreBoardV.Text.Trim, VLineup, tbLblInfo, False) = True Then validFlag = True
                If ValidateLineup(lblScoreBoardH.Text.Trim, HLineup, tbLblInfo, False) = True Then validFlag = True
                If validFlag = True Then
                    CBS = 11
                    btnReset.Visible = False
                    btnSubstitute.Visible = True
                End If
                ' Missing entries become empty strings so ShowPlayer gets three non-Nothing
                ' values.
                For y As Integer = 0 To 2
                    If MatchupInfo(y) Is Nothing Then MatchupInfo(y) = ""
                Next
                ' Player cards show only in NORMAL or HELPER mode, and only when the user's
                ' ManualDiceRoll displayRNonWinningPlayer attribute is nonzero; Val turns
                ' non-numeric text into 0.
                If (ProgramType = "NORMAL" Or ProgramType = "HELPER") Then
                    If Val(xmlUser.SelectSingleNode("/USER/SETTINGS/ManualDiceRoll").Attributes("displayRNonWinningPlayer").InnerText.Trim) <> 0 Then
                        Call ShowPlayer("P", Pitcher, Me.Width, Me.Height, MatchupInfo)
                        Call ShowPlayer("H", Hitter, Me.Width, Me.Height, MatchupInfo)
                        Call ShowPlayer("F", DefenseNumber(Defender), Me.Width, Me.Height, MatchupInfo)
                    End If
                End If
                WaitFinish = True
            Case 2
                ' xCoach names the fielding team: when the home team bats it is "V".
                If Possession = lblScoreBoardH.Text.Trim Then xCoach = "V" Else xCoach = "H"
                If oTyp = "AI" Then CoachDChangePitcher(False, xCoach)
                btnGetCount.Visible = True
                EnableSubstitutions("V", True)
                EnableSubstitutions("H", True)
                WaitFinish = True
            Case 3
                btnDefender.Visible = True
                cboDefender.Visible = True
                lblOffDef.Text = "Select Defender from Drop-Down"
                WaitFinish = True
            Case 4
                ' The sub-play fields are cleared before a new offensive choice.
                OPlay4 = ""
                DPlay2 = ""
                OPlay = OPlay
                If xTyp = "Human" Then
                    lstOStrategy.Visible = True
                    lblOffDef.Text = "Hitting Team Select Play"
                    lblOffDef.Visible = True
                    WaitFinish = True
                Else
                    ' A computer offense may set CBS to 2 in the pinch-hit routine; in that case
                    ' no strategy is picked, and the loop handles the pitcher-change state next.
                    CoachOPinchHit()
                    If CBS <> 2 Then AutoOStrategy()
                End If
            Case 5
                ' Thrower falls back to the current defender when it is still 0.
                If Thrower = 0 Then Thrower = Defender
                If SendRunner <> 0 Then
                    ' A human offense gets the advance button for SendRunner's base. It also gets
                    ' second's button when he is on third, second is occupied and outs are under
                    ' three. The hitter's base gets one too, then the state returns to 1 with
                    ' Reset shown.
                    If xTyp = "Human" Then
                        If Runners(3) = SendRunner Then
                            btnRunnerAdvance3.Visible = True
                            If Outs < 3 And Runners(2) <> 0 Then btnRunnerAdvance2.Visible = True
                        ElseIf Runners(2) = SendRunner Then
                            btnRunnerAdvance2.Visible = True
                        ElseIf Runners(1) = SendRunner Then
                            btnRunnerAdvance1.Visible = True
                        End If
                        If Runners(3) = Hitter Then
                            btnRunnerAdvance3.Visible = True
                        ElseIf Runners(2) = Hitter Then
                            btnRunnerAdvance2.Visible = True
                        ElseIf Runners(1) = Hitter Then
                            btnRunnerAdvance1.Visible = True
                        End If
                        CBS = 1
                        btnReset.Visible = True
                    Else
                        ' CoachORun gets the base the sent runner stands on; the state drops back
                        ' to 1 here only when it sets OPlay2 to "Hold Runners".
                        If Runners(3) = SendRunner Then
                            CoachORun(3)
                        ElseIf Runners(2) = SendRunner Then
                            CoachORun(2)
                        ElseIf Runners(1) = SendRunner Then
                            CoachORun(1)
                        End If
                        If OPlay2 = "Hold Runners" Then
                            CBS = 1
                            btnReset.Visible = True
                        End If
                    End If
                Else
                    CBS = 1
                    btnReset.Visible = True
                End If
            Case 6
                ' A human fielding team picks from the defense menu built above; any other coach
                ' type gets AutoDStrategy.
                If oTyp = "Human" Then
                    lstDStrategy.Visible = True
                    lblOffDef.Text = "Defensive Team Select Play"
                    lblOffDef.Visible = True
                    WaitFinish = True
                Else
                    AutoDStrategy()
                End If
            Case 7
                If oTyp = "Human" Then
                    lstDStrategy2.Visible = True
                    lblOffDef.Text = "Defensive Team Cut/Throws Through"
                    lblOffDef.Visible = True
                    WaitFinish = True
                Else
                    ' The computer defense decides its cut or throw, the throw is resolved at
                    ' once, and Continue lets the user see the result before moving on.
                    CoachDThrow()
                    Call ThrowHandler()
                    btnContinue.Visible = True
                    WaitFinish = True
                End If
            Case 9
                ' In HELPER mode the result is entered by hand through the result list and dice
                ' grid; otherwise the play runs immediately and the scoring label turns gold.
                If ProgramType = "HELPER" Then
                    lstResultNumber.Visible = True
                    tblDiceClone.Visible = True
                    WaitFinish = True
                Else
                    RunPlayHelper()
                    lblScoring.ForeColor = Color.Gold
                End If
            Case 10
                If ProgramType = "HELPER" Then tblDiceClone.Visible = True
                ' The dice are rolled with all five flags False, and the method waits for the roll
                ' button.
                RollDice(False, False, False, False, False)
                btnRoll1.Visible = True
                WaitFinish = True
            Case 11
                ' The visitor is checked first; the home lineup is checked only when the visitor's
                ' call returns False. A human coach gets Substitute and a wait. A computer coach
                ' has its defense fixed and substitutions made with no wait, so the loop re-runs
                ' the switch. When neither call returns True, Substitute is still shown and the
                ' method waits.
                If ValidateLineup(lblScoreBoardV.Text.Trim, VLineup, tbLblInfo, False) = True Then
                    If VCoachFile = "Human" Then
                        btnSubstitute.Visible = True
                        EnableSubstitutions("V", True)
                        EnableSubstitutions("H", True)
                        WaitFinish = True
                    Else
                        AutoFixDefense()
                        AutoSubstitute()
                    End If
                ElseIf ValidateLineup(lblScoreBoardH.Text.Trim, HLineup, tbLblInfo, False) = True Then
                    If HCoachFile = "Human" Then
                        btnSubstitute.Visible = True
                        EnableSubstitutions("V", True)
                        EnableSubstitutions("H", True)
                        WaitFinish = True
                    Else
                        AutoFixDefense()
                        AutoSubstitute()
                    End If
                Else
                    btnSubstitute.Visible = True
                    EnableSubstitutions("V", True)
                    EnableSubstitutions("H", True)
                    WaitFinish = True
                End If
                CBS = CBS
            Case 13
                btnSubstitute.Visible = True
                EnableSubstitutions("V", True)
                EnableSubstitutions("H", True)
                WaitFinish = True
            Case 12
                ' This state is the batting team's steal-or-abort choice.
                If xTyp = "Human" Then
                    lstResultNumber.Items.Clear()
                    lstResultNumber.Items.Add("Steal")
                    lstResultNumber.Items.Add("Abort")
                    lstResultNumber.Update()
                    lstResultNumber.Visible = True
                    WaitForDiceMatch = False
                    WaitFinish = True
                    ' SituationRunners gives a three-character base pattern. "100" shows
                    ' StealOdds(1); "010" and "110" show StealOdds(2); "001" and "011" show
                    ' StealOdds(3). For "101", StealOdds(1) is shown when OPlay is Runner on 1st
                    ' Steal or Double Steal, otherwise StealOdds(3). "000" leaves the label text
                    ' unchanged.
                    Dim SitRunners As String = SituationRunners(Runners)
                    If SitRunners = "000" Then
                    ElseIf SitRunners = "100" Then
                        lblOffDef.Text = "Steal Attempt (1-" + StealOdds(1).ToString + ")"
                    ElseIf SitRunners = "010" Or SitRunners = "110" Then
                        lblOffDef.Text = "Steal Attempt (1-" + StealOdds(2).ToString + ")"
                    ElseIf SitRunners = "001" Or SitRunners = "011" Then
                        lblOffDef.Text = "Steal Attempt (1-" + StealOdds(3).ToString + ")"
                    ElseIf SitRunners = "101" Then
                        If OPlay = "Runner on 1st Steal" Or OPlay = "Double Steal" Then
                            lblOffDef.Text = "Steal Attempt (1-" + StealOdds(1).ToString + ")"
                        Else
                            lblOffDef.Text = "Steal Attempt (1-" + StealOdds(3).ToString + ")"
                        End If
                    End If
                Else
                    ' A non-human offense always aborts: the result list text, OPlay4 and
                    ' PBPTypKey are set to the abort values before the play runs, and Continue is
                    ' offered.
                    lstResultNumber.Text = "Abort"
                    OPlay4 = "Abort"
                    PBPTypKey = "abort"
                    RunPlayHelper()
                    WaitFinish = True
                    btnContinue.Visible = True
                End If
                ' The jump text is appended in both branches, so an automatic abort also adds it
                ' to whatever lblOffDef already shows.
                If GoodJump = True Then
                    lblOffDef.Text += " Good Jump"
                Else
                    lblOffDef.Text += " Bad Jump"
                End If
                lblOffDef.Visible = True
            Case 14
                ' This state is the fielding team's reply to a steal; OPlay4 becomes "Steal" for
                ' human and computer defenses alike.
                OPlay4 = "Steal"
                lstResultNumber.Items.Clear()
                ' With first and second occupied and third empty, Throw is offered, plus Throw to
                ' 2nd Base unless the runner on first is the hitter. With first and third, the
                ' 2nd-base and cut-home throws appear only when that runner isn't the hitter and
                ' the play isn't Steal Home. A lone runner on first or second gives Throw. Hold
                ' Throw is always added last.
                If Runners(3) = 0 And Runners(2) <> 0 And Runners(1) <> 0 Then
                    lstResultNumber.Items.Add("Throw")
                    If Runners(1) <> Hitter Then lstResultNumber.Items.Add("Throw to 2nd Base")
                ElseIf Runners(3) <> 0 And Runners(2) = 0 And Runners(1) <> 0 Then
                    If Runners(1) <> Hitter And OPlay <> "Steal Home" Then lstResultNumber.Items.Add("Throw to 2nd Base")
                    If Runners(1) <> Hitter And OPlay <> "Steal Home" Then lstResultNumber.Items.Add("Cut Throw and Throw Home")
                ElseIf Runners(1) <> 0 And Runners(2) = 0 And Runners(3) = 0 Or Runners(1) = 0 And Runners(2) <> 0 And Runners(3) = 0 Then
                    lstResultNumber.Items.Add("Throw")
                End If
                lstResultNumber.Items.Add("Hold Throw")
                lstResultNumber.Update()
                ' The odds label follows the same pattern rules as state 12, shown here to the
                ' human fielding side.
                If oTyp = "Human" Then
                    lstResultNumber.Visible = True
                    WaitForDiceMatch = False
                    Dim SitRunners As String = SituationRunners(Runners)
                    If SitRunners = "000" Then
                    ElseIf SitRunners = "100" Then
                        lblOffDef.Text = "Steal Attempt (1-" + StealOdds(1).ToString + ")"
                    ElseIf SitRunners = "010" Or SitRunners = "110" Then
                        lblOffDef.Text = "Steal Attempt (1-" + StealOdds(2).ToString + ")"
                    ElseIf SitRunners = "001" Or SitRunners = "011" Then
                        lblOffDef.Text = "Steal Attempt (1-" + StealOdds(3).ToString + ")"
                    ElseIf SitRunners = "101" Then
                        If OPlay = "Runner on 1st Steal" Or OPlay = "Double Steal" Then
                            lblOffDef.Text = "Steal Attempt (1-" + StealOdds(1).ToString + ")"
                        Else
                            lblOffDef.Text = "Steal Attempt (1-" + StealOdds(3).ToString + ")"
                        End If
                    End If
                    If GoodJump = True Then
                        lblOffDef.Text += " Good Jump"
                    Else
                        lblOffDef.Text += " Bad Jump"
                    End If
                    lblOffDef.Visible = True
                    WaitFinish = True
                Else
                    ' A computer defense picks its throw and the play is run at once.
                    CoachDThrow()
                    RunPlayHelper()
                    btnContinue.Visible = True
                    WaitFinish = True
                End If
            Case 15
                btnPHitSlot.Visible = True
                ' A pinch-hit slot value of 10 also opens substitutions for that team.
                If PSlotV = 10 Then EnableSubstitutions("V", True)
                If PSlotH = 10 Then EnableSubstitutions("H", True)
                WaitFinish = True
        End Select
        ' Play-by-play is flushed only when stopping for input, but runners are redrawn on every
        ' pass while CBS is above 0.
        If WaitFinish = True Then Call PBPInitialize()
        If CBS > 0 Then Call DisplayRunners()
        If WaitFinish = True Then Exit Sub
        ' Outside AutoPlay the method loops until a state needs input or the game ends; in
        ' AutoPlay it returns after one state, leaving the next one in CBS.
        If ProgramType <> "AutoPlay" Then GoTo WaitReturn
    End Sub
    Private Sub PBPInitialize()
        Dim Header As String = ""
        Dim validFlag As Boolean = False
        ' The header uses the count saved at the previous call, before origBalls and origStrikes
        ' are overwritten below; Outs 1 with a saved 2-1 count gives "1 Out" and "2-1 Count" on
        ' separate lines.
        Dim Header2 As String = Outs.ToString + " Out" + ControlChars.CrLf + origBalls.ToString + "-" + origStrikes.ToString + " Count" + ControlChars.CrLf
        lblScoring.Text = lblScoring.Text
        PBP = PBP
        CBS = CBS
        OPlay = OPlay
        OPlay4 = OPlay4
        DPlay = DPlay
        If (origBalls <> Balls) Or (origStrikes <> Strikes) Then Balls = Balls
        ' The current count is saved for the next call's header.
        origBalls = Balls
        origStrikes = Strikes
        ' States 4 and 6 begin a new offensive or defensive choice, so the play-by-play box is
        ' cleared. With ResultNumber 21 or 22 and scoring text pending, that text is announced
        ' instead of the count header.
        If CBS = 4 Or CBS = 6 Then
            rtfPBP.Clear()
            If (ResultNumber = 21 Or ResultNumber = 22) And lblScoring.Text <> "" Then
                PBPAnnouncer(lblScoring.Text)
            Else
                PBPAnnounceQuick(Header2)
            End If
        End If
        ' Pending scoring text is announced unless the state is 12 or 14, and is cleared either
        ' way. Only when there is none is the accumulated PBP text announced and emptied.
        If lblScoring.Text <> "" Then
            If CBS = 12 Or CBS = 14 Then
            Else
                PBPAnnouncer(lblScoring.Text)
            End If
            lblScoring.Text = ""
        ElseIf PBP <> "" Then
            PBPAnnouncer(PBP)
            PBP = ""
        End If
    End Sub
End Class
