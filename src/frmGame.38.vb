' Resets per-plate-appearance state on the game form, handles double-clicks in the offensive and
' defensive strategy lists, and decides whether and how a computer-managed team replaces its
' pitcher. Reset clears pitch, play, play-by-play and runner-hold state, records the runners and
' outs, moves the lineup forward when needed, sets Hitter from the team at bat, reloads the
' fielders of the other team and rolls fresh dice. CoachDChangePitcher calls CheckChangePitcher,
' which totals the score, copies that team's pitch counts and bullpen, and calls CountPitchers to
' tally reliever fatigue before applying inning-based rules. CoachDChangePitcher then picks a
' relief role from the inning and the score and makes the change. These routines share form-level
' fields such as CBS, Balls, Strikes, Outs, Runners, Pitcher and Hitter.
Option Strict Off
Option Explicit On

Imports System.Xml

Partial Public Class frmGame
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Called at the start of each plate appearance or player change. If ValidateLineup returns
    ''' True for either lineup, CBS becomes 1 and the batter stays. Otherwise CBS becomes 2 and the
    ''' batter advances, unless RunnerThirdOutOfInning is set (which also zeroes the count) or a
    ''' pitcher slot still holds -1.
    ''' </summary>
    Public Sub Reset()
        'at beginning of each plate appearance, batter at bat, or player change
        Dim Slot As Short
        ' VL is set when a lineup check passed and later keeps AdvanceTheBatter False. HL is set
        ' when a -1 pitcher slot was reset to 0 and stops the CBS = 2 call to AdvanceBatter.
        Dim VL As Boolean = False
        Dim HL As Boolean = False
        If ProgramType = "NORMAL" Or ProgramType = "HELPER" Then
            ' Val turns a missing number or text into 0, so only a nonzero setting switches the
            ' display to the pitcher panel.
            If Val(xmlUser.SelectSingleNode("/USER/SETTINGS/ManualDiceRoll").Attributes("displayRNonWinningPlayer").InnerText.Trim) <> 0 Then tbBtnDisplayPlayerP.PerformClick() : wbPitcher.BringToFront() : GroupBox1.SendToBack()
        End If

        If ValidateLineup(lblScoreBoardV.Text.Trim, VLineup, tbLblInfo, False) Then
            CBS = 1
            AdvanceTheBatter = False
            VL = True
        ElseIf ValidateLineup(lblScoreBoardH.Text.Trim, HLineup, tbLblInfo, False) Then
            CBS = 1
            AdvanceTheBatter = False
            VL = True
        Else
            CBS = 2
            AdvanceTheBatter = True
            If RunnerThirdOutOfInning = True Then
                Balls = 0
                Strikes = 0
                AdvanceTheBatter = False
            End If
            ' Only the first of PSlotH and PSlotV found at -1 is reset to 0 in one call; the other
            ' waits for a later Reset.
            If PSlotH = -1 Then
                AdvanceTheBatter = False
                PSlotH = 0
                HL = True
            ElseIf PSlotV = -1 Then
                AdvanceTheBatter = False
                PSlotV = 0
                HL = True
            End If
        End If
        ' Clears both hold buttons' Tag and hides their images, so no runner-hold choice carries
        ' into the next plate appearance.
        btnPosHold2.Tag = 0
        picHold2.Visible = False
        btnPosHold3.Tag = 0
        picHold3.Visible = False

        lblOMatch.Text = ""
        lblDMatch.Text = ""
        lblScoring.Text = ""
        picMatchWinner.Visible = False
        btnRunnerAdvance1.Visible = False
        btnRunnerAdvance2.Visible = False
        btnRunnerAdvance3.Visible = False
        lblBatterLAdjustments.Text = ""
        lblBatterRAdjustments.Text = ""
        lblPitcherAdjustments.Text = ""
        picPitch.Image = Nothing
        picPitchGuessD.Image = Nothing
        picPitchGuessO.Image = Nothing
        pnlFielder.Visible = False
        picFielderOverlay.Visible = False
        ' Puts the ball at the horizontal centre and 80% of the way down the stadium picture.
        ' Option Strict Off lets the Single product convert to the Top integer.
        picBall.Left = picStadium.Width \ 2
        picBall.Top = picStadium.Height * 0.8

        StretchHitCan = False
        StealCall = False
        GoodJump = False
        Thrower = 0
        RunnerBonus = 0
        SendRunner = 0
        SendRunner123 = 0
        Defender = 0
        DPlay2 = ""
        OPlay = ""
        OPlay2 = ""
        OPlay3 = ""
        OPlay4 = ""
        lstResultNumber.Items.Clear()
        SacFly = False
        ' The count is cleared only for a new batter or when CBS is 1. Otherwise balls and strikes
        ' carry over into the continuing plate appearance.
        If AdvanceTheBatter = True Or CBS = 1 Then
            Balls = 0
            Strikes = 0
        End If
        ' Keeps the previous play-by-play text in PBP2 before rtfPBP is cleared below.
        PBP2 = rtfPBP.Text
        PBP = ""
        PBPScoring = ""
        PBPRunning = ""
        PBPInjury = ""
        PBPStatsBatterSeason = ""
        PBPStatsBatterGame = ""
        ' These play markers go back to "NA", not to an empty string.
        PBPSpecialFC = "NA"
        PBPSpecialSBSac = "NA"
        PBPRunner1Sit = "NA"
        PBPRunner2Sit = "NA"
        PBPRunner3Sit = "NA"
        PBPTypKey = ""
        BallStrikeCall = ""
        rtfPBP.Clear()

        ' Records the first four Runners entries and the outs as they were before this plate
        ' appearance. Three or more outs is stored as 0, because a new half-inning starts with
        ' none.
        Array.Copy(Runners, RunnersOld, 4)
        OutsOld = Outs
        If OutsOld >= 3 Then OutsOld = 0

        ' NORMAL and HELPER take this branch, which also falls back to injured players and
        ' refreshes the command buttons. All other program types take the Else branch.
        If ProgramType = "HELPER" Or ProgramType = "NORMAL" Then
            If AdvanceTheBatter = True Then
                If CBS = 2 Then AdvanceBatter(True)
            Else
                ' Even without the advance flag, CBS 2 still advances the batter unless a pitcher
                ' slot was just reset. A count left over from an unfinished plate appearance
                ' switches CBS to 4; for example, 2 balls and 1 strike gives a sum of 3.
                If CBS = 2 And HL = False Then AdvanceBatter(True)
                If CShort(Balls + Strikes) > 0 Then
                    CBS = 4
                End If
                ' After this, AdvanceTheBatter is True for the next call unless a lineup check set
                ' VL.
                If Not VL Then
                    AdvanceTheBatter = True
                End If
            End If

            ' Hitter is the lineup entry at the current batter index. A 0 entry falls back to the
            ' stored injured player, and a nonzero entry clears that stored value.
            If Possession.Trim = lblScoreBoardV.Text.Trim Then
                Hitter = VLineup(BatterV)
                If Hitter = 0 Then
                    Hitter = InjuredV
                Else
                    InjuredV = 0
                End If
            Else
                Hitter = HLineup(BatterH)
                If Hitter = 0 Then
                    Hitter = InjuredH
                Else
                    InjuredH = 0
                End If
            End If

            ' Slots 1 to 10 are cleared and then refilled from the lineup of the team not in
            ' possession, that is, the fielding side.
            For Slot = 1 To 10
                ResetFielders(Slot, 0)
                If Possession = lblScoreBoardV.Text Then
                    UpdateFielders(Slot, HLineup)
                Else
                    UpdateFielders(Slot, VLineup)
                End If
            Next Slot
            RunnerThirdOutOfInning = False
            ' ResultNumber and runFlag are kept when the same plate appearance continues and
            ' cleared only for a new batter.
            If AdvanceTheBatter = True Then
                ResultNumber = 0
            End If
            If AdvanceTheBatter = True Then
                runFlag = ""
            End If
            ' Both dice routines are called with every option False to prepare fresh rolls for the
            ' new plate appearance.
            RollDice(False, False, False, False, False)
            RollDiceZ(False, False, False, False, False, False)
            CommandButtonsHelper()
        Else
            ' Same batter and count logic as the interactive branch, but without the
            ' injured-player fallback or the button refresh.
            If AdvanceTheBatter = True Then
                If CBS = 2 Then AdvanceBatter(True)
            Else
                If CBS = 2 And HL = False Then AdvanceBatter(True)
                If CShort(Balls + Strikes) > 0 Then
                    CBS = 4
                End If
                If Not VL Then
                    AdvanceTheBatter = True
                End If
            End If

            If Possession.Trim = lblScoreBoardV.Text.Trim Then
                Hitter = VLineup(BatterV)
            Else
                Hitter = HLineup(BatterH)
            End If

            For Slot = 1 To 10
                ResetFielders(Slot, 0)
                If Possession = lblScoreBoardV.Text Then
                    UpdateFielders(Slot, HLineup)
                Else
                    UpdateFielders(Slot, VLineup)
                End If
            Next Slot
            RunnerThirdOutOfInning = False
            If AdvanceTheBatter = True Then
                ResultNumber = 0
            End If
            If AdvanceTheBatter = True Then
                runFlag = ""
            End If

            RollDice(False, False, False, False, False)
            RollDiceZ(False, False, False, False, False, False)
        End If
        ' The scoreboard is redrawn only after all count, batter and fielder state has been set.
        Scoreboard()
    End Sub

    ''' <summary>
    ''' The selected text is stored in OPlay2 and drives CBS. "Advance Runners" gives 7, "Hold
    ''' Runners" advances the batter and gives 1, and any other item gives 5.
    ''' </summary>
    Private Sub lstOStrategy2_DoubleClick(sender As Object, e As EventArgs) Handles lstOStrategy2.DoubleClick
        OPlay2 = lstOStrategy2.SelectedItem
        Select Case OPlay2
            Case "Advance Runners" : CBS = 7
            Case "Hold Runners" : AdvanceBatter(True) : CBS = 1
            Case Else : CBS = 5
        End Select

        ' The empty Then branch means automated game types skip the button refresh.
        If TypeOfGame = "AutoPlay" Or TypeOfGame = "RunSched" Then
        Else
            CommandButtonsHelper()
        End If
    End Sub

    ''' <summary>
    ''' OPlay3 is stored first, so it already holds the choice when SendRunners runs for either
    ''' batter option. Any other item sets CBS to 7.
    ''' </summary>
    Private Sub lstOStrategy3_DoubleClick(sender As Object, e As EventArgs) Handles lstOStrategy3.DoubleClick
        OPlay3 = lstOStrategy3.SelectedItem
        Select Case OPlay3
            Case "Send Batter" : SendRunners()
            Case "Hold Batter" : SendRunners()
            Case Else : CBS = 7
        End Select
    End Sub

    ''' <summary>
    ''' DPlay2 is set before ThrowHandler runs, so the chosen defensive play is in place during the
    ''' call.
    ''' </summary>
    Private Sub lstDStrategy2_DoubleClick(sender As Object, e As EventArgs) Handles lstDStrategy2.DoubleClick
        DPlay2 = lstDStrategy2.SelectedItem
        ThrowHandler()
    End Sub

    ''' <summary>
    ''' Counts usable relievers into fat, which the caller must pass zeroed because entries are
    ''' incremented. Eligible pitchers are bullpen pitchers found on the team, outside rotation
    ''' slots 1 to 5, and not overused; fat(4) counts them. By recent pitches, fat(1) counts those
    ''' at zero, fat(2) those up to 40% of pitchCountRelief, and fat(3) the rest. For example, a
    ''' relief count of 30 gives a cutoff of 12, so 12 pitches counts in fat(2) and 13 in fat(3).
    ''' </summary>
    Public Sub CountPitchers(ByVal tm As Short, ByVal Bullpen() As Short, ByRef fat() As Short)
        Dim pitcher1 As String = ""
        Dim Found As Boolean = False
        Dim pitchercheck As Short
        Dim p1 As Short
        Dim p2 As Short
        Dim Code As XmlElement
        ' Bullpen is read at indexes 1 to 100. Empty or unfound entries are skipped through slot
        ' 20, and the first such entry after slot 20 ends the scan.
        For pitcherslot As Short = 1 To 100
            pitchercheck = Bullpen(pitcherslot)
            If pitchercheck <> 0 Then
                p2 = FindPlayer100(tm, pitchercheck)
            Else
                p2 = 0
            End If
            If p2 <> 0 Then
                Found = False
                ' Checks all five rotation slots without stopping early. Found stays True once any
                ' slot matches.
                For pitcherslot2 As Integer = 1 To 5
                    pitcher1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CStr(tm) & "]/ROTATION/PITCHER[" & pitcherslot2 & "]").InnerText.Trim
                    p1 = FindPlayerRetro(pitcher1, PlayerList)
                    If pitchercheck = p1 Then
                        Found = True
                    End If
                Next pitcherslot2
                If Found = False And CheckPitcherOveruse(tm, pitchercheck) = False Then
                    Code = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & tm & "]/PLAYERS/PLAYER[" & p2 & "]")

                    'fat recorded in pitches
                    fat(0) = Val(UpdateFatigue(tm, pitchercheck, SchedCurrentRecord, "pitches"))
                    ' fat(0) is overwritten for each eligible pitcher, so only the last one's
                    ' pitch value remains in it. fat(4) is incremented whatever the fatigue level.
                    fat(4) += 1

                    'fat(0), gather pitches stats
                    If fat(0) = 0 Then
                        fat(1) += 1
                    ElseIf fat(0) <= CShort(Val(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & pitchercheck & "]/PITCH").Attributes("pitchCountRelief").InnerText.Trim) * 0.4) Then
                        fat(2) += 1
                    Else
                        fat(3) += 1
                    End If
                End If
            ElseIf pitcherslot > 20 Then
                ' Past slot 20, an empty or unknown entry is treated as the end of the bullpen
                ' list.
                Exit For
            End If
        Next pitcherslot
    End Sub

    'called from change pitcher for either Home or Visitor
    Private Sub CoachDChangePitcher(ByVal MustReplace As Boolean, ByVal VH As String)
        ' CheckChangePitcher fills the closer, batter hand, closer-inning setting, scores,
        ' bullpen, pitch counts and team number through ByRef arguments and returns whether to
        ' replace. NewPitcher stays 0 unless a role search below runs and returns a pitcher.
        Dim NewPitcher As Short
        Dim Clsr As Short
        Dim pitcher9thClsr As Short
        Dim SkorV As Short
        Dim SkorH As Short
        Dim PitcherBullpen(100) As Short
        Dim HandOfBatter As String = ""
        Dim Tm As Short
        Dim Tm12 As Short
        Dim Pitches(3) As Short
        Dim Tm9 As String = ""
        Dim CBS7Replacement As Boolean

        CBS7Replacement = CheckChangePitcher(MustReplace, VH, Clsr, HandOfBatter, pitcher9thClsr, SkorV, SkorH, PitcherBullpen, Pitches, Tm, Tm12, False)
        If VH = "V" Then
            Tm9 = lblScoreBoardV.Text.Trim
        Else
            Tm9 = lblScoreBoardH.Text.Trim
        End If

        ' The first two branches run only without a forced change, so a MustReplace call always
        ' reaches one of the later branches. Through inning 6, a team trailing by more than 2 gets
        ' "long" relief and any other team gets "middle".
        If Inning < 5 And MustReplace = False Then
            If CBS7Replacement = True Then
                Select Case stuff.SituationScore(VH, SkorV, SkorH)
                    Case Is < -2 'losing by more than 2
                        'far or long relief
                        NewPitcher = AutoFindPitcher(Tm, PitcherBullpen, "long", HandOfBatter, Pitches)
                    Case Else
                        'middle relief
                        NewPitcher = AutoFindPitcher(Tm, PitcherBullpen, "middle", HandOfBatter, Pitches)
                End Select
            End If
        ElseIf Inning < 7 And MustReplace = False Then
            If CBS7Replacement = True Then
                Select Case stuff.SituationScore(VH, SkorV, SkorH)
                    Case Is < -2 'losing by more than 2
                        'far or long relief
                        NewPitcher = AutoFindPitcher(Tm, PitcherBullpen, "long", HandOfBatter, Pitches)
                    Case Else
                        'middle relief
                        NewPitcher = AutoFindPitcher(Tm, PitcherBullpen, "middle", HandOfBatter, Pitches)
                End Select
            End If
        ElseIf Inning <= 5 And MustReplace = True Then
            ' A forced change through inning 5 always looks for "long" relief, whatever the score.
            If CBS7Replacement = True Then
                'far or long relief
                NewPitcher = AutoFindPitcher(Tm, PitcherBullpen, "long", HandOfBatter, Pitches)
            End If
        Else
            If CBS7Replacement = True Then
                ' From the seventh inning on, or for a forced change after the fifth, the role
                ' follows SituationScore2. Values below -2 or above 4 get "long", -1 and 0 get
                ' "setup", and -2 and 4 fall to "middle". For example, -3 gives "long" and -2
                ' gives "middle".
                Select Case stuff.SituationScore2(VH, SkorV, SkorH)
                    Case 1 To 3
                        'this is in the top of the seventh or later
                        If Pitcher <> Clsr Then
                            'top 9 closer
                            If Inning >= 9 And pitcher9thClsr = 1 Then
                                NewPitcher = AutoFindPitcher(Tm, PitcherBullpen, "close", HandOfBatter, Pitches)
                            ElseIf Inning >= 8 And pitcher9thClsr >= 2 Then
                                NewPitcher = AutoFindPitcher(Tm, PitcherBullpen, "close", HandOfBatter, Pitches)
                            ElseIf Inning >= 7 And pitcher9thClsr >= 3 Then
                                NewPitcher = AutoFindPitcher(Tm, PitcherBullpen, "close", HandOfBatter, Pitches)
                            ElseIf CloserQualify(VH) Then
                                NewPitcher = AutoFindPitcher(Tm, PitcherBullpen, "close", HandOfBatter, Pitches)
                            Else
                                Select Case Inning
                                    Case Is <= 5
                                        NewPitcher = AutoFindPitcher(Tm, PitcherBullpen, "long", HandOfBatter, Pitches)
                                    Case 6, 7
                                        NewPitcher = AutoFindPitcher(Tm, PitcherBullpen, "middle", HandOfBatter, Pitches)
                                    Case Else
                                        NewPitcher = AutoFindPitcher(Tm, PitcherBullpen, "setup", HandOfBatter, Pitches)
                                End Select
                            End If
                        Else 'if pitcher is closer, let him pitch
                            ' When the closer is already pitching, the flag is cleared and
                            ' NewPitcher stays 0, so no change is made.
                            CBS7Replacement = False
                        End If
                    Case -1 To 0
                        NewPitcher = AutoFindPitcher(Tm, PitcherBullpen, "setup", HandOfBatter, Pitches)
                    Case Is < -2
                        NewPitcher = AutoFindPitcher(Tm, PitcherBullpen, "long", HandOfBatter, Pitches)
                    Case Is > 4
                        NewPitcher = AutoFindPitcher(Tm, PitcherBullpen, "long", HandOfBatter, Pitches)
                    Case Else
                        NewPitcher = AutoFindPitcher(Tm, PitcherBullpen, "middle", HandOfBatter, Pitches)
                End Select
            End If
        End If
        ' Only a nonzero pitcher id leads to the change, the flag, the extra-inning runner check
        ' and the announcement.
        If NewPitcher > 0 Then
            AutoPitcherChange(VH, NewPitcher)
            PitcherChanged = True
            CheckUpdatePitcherRunnerExtraInningRunner2nd(VH)
            rtfPBP.Clear()
            ' The announcement is written in every program type except AutoPlay and RunSched;
            ' those two show it only when UseAutoPlayGraphics is 1.
            If (UseAutoPlayGraphics = 1 And (ProgramType = "AutoPlay" Or ProgramType = "RunSched")) Or (ProgramType <> "AutoPlay" And ProgramType <> "RunSched") Then
                lblScoring.Text = vbCrLf & ExtractLastName(NewPitcher) & " is now pitching for " & Tm9 & vbCrLf & vbCrLf
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns whether the team in VH should change pitchers and fills the ByRef outputs for the
    ''' caller. SkorV and SkorH are added to, so they must arrive as 0, as the caller's locals do.
    ''' Pitches and BullPen must be at least as long as the source arrays copied into them.
    ''' </summary>
    Private Function CheckChangePitcher(ByVal MustReplace As Boolean, ByVal VH As String, ByRef Clsr As Short, ByRef BatterUpHand As String, ByRef TmPCloser9th As Short, ByRef SkorV As Short, ByRef SkorH As Short, ByRef BullPen() As Short, ByRef Pitches() As Short, ByRef Tm As Short, ByRef Tm12 As Short, ByVal PHCheck As Boolean) As Boolean
        Dim Tm9 As String = ""
        Dim ReplacePitcher As Boolean
        Dim Slot As Short
        Dim InningSlot As Integer
        Dim PitchersFat(4) As Short
        Dim Code As XmlElement
        Dim InningOvertime As Short
        Dim RunsAllowed As Short
        Dim StartingPitcher As Short
        Dim Hits As Short
        Dim Walks As Short
        Dim Errors As Short
        Dim Long1 As Short
        Dim newValue As Single
        Dim pitcher1 As String = ""
        Dim FoundClosr As Boolean

        ReplacePitcher = False

        'compute score
        For Slot = 1 To 2
            ' Each team's score is summed over all 50 stored innings of Score.
            For InningSlot = 1 To 50
                If Slot = 1 Then
                    SkorV += Score(Slot, InningSlot)
                Else
                    SkorH += Score(Slot, InningSlot)
                End If
            Next InningSlot
        Next Slot

        If VH = "H" Then
            ' Under the three-batter minimum, returns False before any output besides the scores
            ' is filled. The caller then makes no change because its flag is False.
            If Option3BatterMinimum = True Then
                If Option3BatterMinimumBattersFacedH < 3 Then
                    Return False
                End If
            End If
            Tm = Home
            Tm12 = 2
            VH = "H"
            Tm9 = lblScoreBoardH.Text.Trim
            ' When the home team is pitching, runs allowed are the visitor's runs and the batting
            ' figures come from row 1. Walks adds columns 1, 2 and 4 of that row, and errors come
            ' from column 3 of the fielding team's row.
            RunsAllowed = SkorV
            Hits = HitsWalksErrorsHBP(1, 1)
            Walks = HitsWalksErrorsHBP(1, 1) + HitsWalksErrorsHBP(1, 2) + HitsWalksErrorsHBP(1, 4)
            Errors = HitsWalksErrorsHBP(2, 3)
            ' Copies the whole length of the team arrays, so the caller's Pitches(3) and
            ' PitcherBullpen(100) must be at least as large.
            Array.Copy(HPitches, Pitches, HPitches.Length)
            Array.Copy(HBullpen, BullPen, HBullpen.Length)
            ' The starter is read from lineup position 10 of team 2 in the stats data; the visitor
            ' branch reads team 1.
            StartingPitcher = Val(xmlStats.SelectSingleNode("/STATSDATA/TEAMDATA[2]/STARTINGLINEUPNUMBER[10]").InnerText.Trim)
        Else
            If Option3BatterMinimum = True Then
                If Option3BatterMinimumBattersFacedV < 3 Then
                    Return False
                End If
            End If
            Tm = Visitor
            Tm12 = 1
            VH = "V"
            Tm9 = lblScoreBoardV.Text.Trim
            RunsAllowed = SkorH
            Hits = HitsWalksErrorsHBP(2, 1)
            Walks = HitsWalksErrorsHBP(2, 1) + HitsWalksErrorsHBP(2, 2) + HitsWalksErrorsHBP(2, 4)
            Errors = HitsWalksErrorsHBP(1, 3)
            Array.Copy(VPitches, Pitches, VPitches.Length)
            Array.Copy(VBullpen, BullPen, VBullpen.Length)
            StartingPitcher = Val(xmlStats.SelectSingleNode("/STATSDATA/TEAMDATA[1]/STARTINGLINEUPNUMBER[10]").InnerText.Trim)
        End If

        ' PitchersFat is a fresh local, so it starts zeroed as CountPitchers needs.
        CountPitchers(Tm, BullPen, PitchersFat)
        ' Sets the innings still to play: at least 1, and at least 3 past the ninth. With nine
        ' innings, inning 7 gives 2, inning 9 gives 1, and inning 10 gives 3.
        InningOvertime = NumberInnings - Inning
        If InningOvertime < 1 Then InningOvertime = 1
        If Inning > 9 And InningOvertime < 3 Then InningOvertime = 3

        ' The closer is the pitcher in rotation slot 11. He counts only if he appears in the first
        ' 20 bullpen slots; otherwise Clsr becomes 0.
        pitcher1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CStr(Tm) & "]/ROTATION/PITCHER[" & "11" & "]").InnerText.Trim
        Clsr = FindPlayerRetro(pitcher1, PlayerList)
        For Slot = 1 To 20
            If BullPen(Slot) = Clsr Then FoundClosr = True : Exit For
        Next Slot
        If FoundClosr = False Then Clsr = 0

        ' In the first inning, with Pitches(3) at 0 and no forced change, returns False.
        If Inning <= 1 And Pitches(3) = 0 And MustReplace = False Then
            Return False
        End If

        ' The STARTER text holds tilde-separated fields. Field 1 is a percentage allowance, field
        ' 2 a runs limit, field 4 a hitless hold and field 5 a ninth-inning scoreless hold. For
        ' example, field 1 of 20 gives 0.2, so a limit of 100 pitches becomes 120.
        Code = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/COACH/PITCHING/STARTER")
        newValue = Val(stuff.TildaParser(Code.InnerText.Trim, 0, 1)) / 100
        Long1 = Val(stuff.TildaParser(Code.InnerText.Trim, 0, 2))
        Dim Long3 As Short = Val(stuff.TildaParser(Code.InnerText.Trim, 0, 3))
        Dim Long4 As Short = Val(stuff.TildaParser(Code.InnerText.Trim, 0, 4))
        Dim Long5 As Short = Val(stuff.TildaParser(Code.InnerText.Trim, 0, 5))
        ' Anyone other than the starter gets no extra allowance unless PHCheck is set, so his
        ' threshold is exactly Pitches(0).
        If Pitcher <> StartingPitcher And PHCheck = False Then newValue = 0

        Code = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/COACH/PITCHING/CLOSER")
        ' Takes the first of subfields 1 to 3 of field 10 whose value is 1 and stores its
        ' position. If none is 1, the value of subfield 3 remains.
        For Slot = 1 To 3
            TmPCloser9th = Val(stuff.TildaParser(Code.InnerText.Trim, 10, Slot))
            If TmPCloser9th = 1 Then TmPCloser9th = Slot : Exit For
        Next Slot
        ' A missing or zero runs limit becomes 5.
        If Long1 = 0 Then Long1 = 5

        BatterUpHand = stuff.ExtractBatterHand(Hitter)

        ReplacePitcher = False
        ' Before the fifth inning, the pitcher is replaced once the pitch figure passes the
        ' allowance. The "pitches" system uses Pitches(1) plus Pitches(2); the other system uses
        ' Pitches(3). The starter is also pulled if he allowed more unearned-adjusted runs than
        ' Long1, more than four fresh relievers exist, and walks reach four times the inning, for
        ' example 12 in the third.
        If Inning < 5 And MustReplace = False Then
            If FatigueSystem = "pitches" Then
                If Pitches(1) + Pitches(2) > Pitches(0) + Pitches(0) * newValue Then
                    ReplacePitcher = True
                End If
                If Pitcher = StartingPitcher Then
                    If RunsAllowed - Errors > Long1 Then
                        If PitchersFat(1) > 4 Then
                            If Walks >= Inning * 4 Then
                                ReplacePitcher = True
                            End If
                        End If
                    End If
                End If
            Else
                If Pitches(3) > Pitches(0) + Pitches(0) * newValue Then
                    ReplacePitcher = True
                End If
                If Pitcher = StartingPitcher Then
                    If RunsAllowed - Errors > Long1 Then
                        If PitchersFat(1) > 4 Then
                            If Walks >= Inning * 4 Then
                                ReplacePitcher = True
                            End If
                        End If
                    End If
                End If
            End If

        ElseIf Inning < 7 And MustReplace = False Then
            ' In innings 5 and 6, the starter also goes at runs equal to the limit with four or
            ' more fresh relievers, with no walk test.
            If FatigueSystem = "pitches" Then
                If Pitches(1) + Pitches(2) > Pitches(0) + Pitches(0) * newValue Then
                    ReplacePitcher = True
                End If
                If Pitcher = StartingPitcher Then
                    If RunsAllowed - Errors >= Long1 Then
                        If PitchersFat(1) >= 4 Then
                            ReplacePitcher = True
                        End If
                    End If
                End If
            Else
                If Pitches(3) > Pitches(0) + Pitches(0) * newValue Then
                    ReplacePitcher = True
                End If
                If Pitcher = StartingPitcher Then
                    If RunsAllowed - Errors >= Long1 Then
                        If PitchersFat(1) >= 4 Then
                            ReplacePitcher = True
                        End If
                    End If
                End If
            End If
        Else
            ' Here each later rule overrides the earlier ones, so the last one to assign
            ' ReplacePitcher decides the result.
            If FatigueSystem = "pitches" Then
                If Pitches(1) + Pitches(2) > Pitches(0) + Pitches(0) * newValue Then
                    ReplacePitcher = True
                End If
                If Pitcher = StartingPitcher Then
                    If RunsAllowed - Errors > Long1 Then
                        If PitchersFat(1) >= 2 Then
                            ReplacePitcher = True
                        End If
                    End If
                End If
                ' Under the "pitches" system, the pitcher is kept if there are no more eligible
                ' relievers than innings left; the other system keeps him only with fewer.
                If PitchersFat(4) <= InningOvertime Then ReplacePitcher = False
                If CloserQualify(VH) = True And FoundClosr = True Then
                    If Pitcher <> StartingPitcher And Pitcher <> Clsr Then
                        ' A closer-qualifying situation pulls a reliever who is not the closer in
                        ' the inning set by the closer setting. Setting 1 means the 9th, 2 the
                        ' 8th, 3 the 7th, and any other value means at once.
                        Select Case TmPCloser9th
                            Case 1
                                If Inning >= 9 Then ReplacePitcher = True
                            Case 2
                                If Inning >= 8 Then ReplacePitcher = True
                            Case 3
                                If Inning >= 7 Then ReplacePitcher = True
                            Case Else
                                ReplacePitcher = True
                        End Select
                    End If
                End If
            Else
                If Pitches(3) > Pitches(0) + Pitches(0) * newValue Then
                    ReplacePitcher = True
                End If
                If Pitcher = StartingPitcher Then
                    ' The integer division halves the limit, so a limit of 5 pulls the starter at
                    ' 3 runs.
                    If RunsAllowed - Errors > Long1 \ 2 Then
                        If PitchersFat(1) >= 2 Then
                            ReplacePitcher = True
                        End If
                    End If
                End If
                If PitchersFat(4) < InningOvertime Then ReplacePitcher = False
                If CloserQualify(VH) = True And FoundClosr = True Then
                    If Inning >= 9 And TmPCloser9th = 1 Then
                        ReplacePitcher = True
                    ElseIf Inning >= 8 And TmPCloser9th = 2 Then
                        ReplacePitcher = True
                    End If
                End If
            End If
            ' In the ninth inning, the starter gets double the percentage allowance, so 20%
            ' becomes 40%. He stays regardless if field 5 is 1 and no runs have scored.
            If Inning = 9 Then
                If Pitcher = StartingPitcher Then
                    If FatigueSystem = "pitches" Then
                        If Pitches(1) + Pitches(2) > Pitches(0) + Pitches(0) * newValue * 2 Then
                            ReplacePitcher = True
                        End If
                    Else
                        If Pitches(3) > Pitches(0) + Pitches(0) * newValue * 2 Then
                            ReplacePitcher = True
                        End If
                    End If
                    If Long5 = 1 And RunsAllowed = 0 Then
                        ReplacePitcher = False
                    End If
                End If
            End If

            ' Field 4 at 1 keeps a pitcher who has allowed no hits.
            If Long4 = 1 And Hits = 0 Then
                ReplacePitcher = False
            End If
            ' From the eighth inning on, without a usable closer, a pitcher still under his limit
            ' is kept.
            If Inning >= 8 And (FoundClosr = False Or CloserQualify(VH) = False) Then
                If FatigueSystem = "pitches" Then
                    If Pitches(1) + Pitches(2) < Pitches(0) + Pitches(0) * newValue Then
                        ReplacePitcher = False
                    End If
                Else
                    If Pitches(3) < Pitches(0) + Pitches(0) * newValue Then
                        ReplacePitcher = False
                    End If
                End If
            End If
            ' A forced change always reaches this branch, and this last assignment overrides every
            ' rule above.
            If MustReplace = True Then
                ReplacePitcher = True
            End If
        End If

        Return ReplacePitcher
    End Function

End Class
