Imports System.Xml

Partial Public Class frmGame
    Inherits System.Windows.Forms.Form

    'Status variables

    ' **** COMMAND BUTTON HANDLING **** '
    Public Sub CommandButtonsAutoPlay()
        'This handles displaying/hiding command buttons based on what 
        '  stage of play you are in.

        'Local variables
        Dim i As Integer
        Dim CanGoAhead As Boolean
        Dim mb As Integer
        Dim lastInning As Boolean

        CanGoAhead = False

        'Selectively hide certain command buttons
        btnBegin.Visible = False
        btnGetCount.Visible = False
        btnRollDice.Visible = False
        btnRoll1.Visible = False
        tblDiceClone.Visible = False
        btnReset.Visible = False
        btnSubstitute.Visible = False
        btnCancel.Visible = False
        btnPause.Visible = False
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
        ' Substitutions stay disabled during auto play. Only CBS 13 and 15 turn them back on.
        EnableSubstitutions("V", False)
        EnableSubstitutions("H", False)
        Dim Hscore As Short
        Dim Vscore As Short
        Dim ender As String = ""
        lastInning = False

        Do
            'Show the cancel and pause buttons
            btnCancel.Visible = True
            btnPause.Visible = True

            ' Cleared before DoEvents so that only a Cancel click handled during this pass
            ' triggers the prompt.
            CancelFlag = False

            PauseFlag = False

            ' Lets queued clicks on Cancel and Pause run their handlers. Without this the loop
            ' would block the UI and those clicks could never set the flags.
            Application.DoEvents()

            If CancelFlag = True Then
                mb = MsgBox("Are you sure you want to stop the game in progress?", MsgBoxStyle.YesNo, "Stop Game?")
                If mb = vbYes Then
                    btnCancel.Visible = False
                    btnPause.Visible = False
                    ' GameEnd is left unchanged here, so no score is written to the play-by-play
                    ' and the manual controls are not restored.
                    Exit Sub
                Else
                    CancelFlag = False
                End If
            End If

            'Game over?
            If GameEnd = "True" Or GameEnd = "Suspended" Or GameEnd = "Cancelled" Then
                ' Stops a game that was already processed from appending its final score to PBP a
                ' second time.
                If GameProcessed = True Then Exit Sub
                ' And binds tighter than Or. PBP is shown in AutoPlay and RunSched only when
                ' UseAutoPlayGraphics = 1, and it is always shown in other program types.
                If UseAutoPlayGraphics = 1 And (ProgramType = "AutoPlay" Or ProgramType = "RunSched") Or ProgramType <> "AutoPlay" And ProgramType <> "RunSched" Then
                    rtfPBP.Text = PBP & vbCrLf & lblScoring.Text & vbCrLf & Outs.ToString & " out"
                End If

                btnCancel.Visible = False
                btnPause.Visible = False

                'Calculate final score just to be sure we got it right
                For i = 1 To 2
                    For y = 1 To 50 'max # of innings
                        If i = 1 Then
                            Vscore = Vscore + Score(i, y)
                        Else
                            Hscore = Hscore + Score(i, y)
                        End If
                    Next
                Next

                lblOffDef.Text = "End of Game"
                Select Case GameEnd
                    Case "True" 'Game Completed
                        ' The winner is named first. A tie falls to Else and lists Home first.
                        ' Suspended and called games always list the Visitor first.
                        If Vscore > Hscore Then
                            PBP = PBP & vbCrLf & "Final score, " & lblScoreBoardV.Text.Trim & " " & Vscore.ToString & ", " _
                                    & lblScoreBoardH.Text.Trim & " " & Hscore.ToString()
                        Else
                            PBP = PBP & vbCrLf & "Final score, " & lblScoreBoardH.Text.Trim & " " & Hscore.ToString & ", " _
                                    & lblScoreBoardV.Text.Trim & " " & Vscore.ToString()
                        End If
                    Case "Suspended" 'Game Suspended
                        PBP = PBP & vbCrLf & "The game has been suspended with the score, " & lblScoreBoardV.Text.Trim & " " & Vscore.ToString & ", " _
                                    & lblScoreBoardH.Text.Trim & " " & Hscore.ToString() _
                                    & ". The stats for this game have NOT been compiled. It may be resumed later."
                    Case "Cancelled" 'Game Canceled
                        PBP = PBP & vbCrLf & "The game has been called off with the score, " & lblScoreBoardV.Text.Trim & " " & Vscore.ToString & ", " _
                                    & lblScoreBoardH.Text.Trim & " " & Hscore.ToString() _
                                    & ". The stats for this game have NOT been compiled. It may be resumed later."
                End Select
                ' A value of 100 shows Rainout whatever GameEnd holds. It is tested before the
                ' Suspended and Cancelled checks.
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
                ' 99 matches no Case in the loop. It is set before SaveSettings and
                ' EndOfGameRoutine so that both see it.
                CBS = 99 'To disable all subs
                SaveSettings()
                EndOfGameRoutine()
                Exit Sub
            End If

            Select Case CBS

                Case 0 'Initial configuration
                    'Show Begin Game button
                    btnBegin.Visible = True

                Case 1 'New inning?
                    Reset() 'reset everything

                    'Validate lineup and pitching rotation
                    CanGoAhead = False
                    If ValidateLineup(lblScoreBoardV.Text.Trim, VLineup, tbLblInfo, False) Then CanGoAhead = True
                    If ValidateLineup(lblScoreBoardH.Text.Trim, HLineup, tbLblInfo, False) Then CanGoAhead = True
                    If CanGoAhead Then CBS = 11 'verify positions

                Case 2 'Offense puts in pinch hitter or pinch runner
                    'Check to see if defense changes pitchers before substituting pinch hitter
                    If Possession = lblScoreBoardH.Text.Trim Then
                        ender = "V"
                    Else
                        ender = "H"
                    End If
                    CoachDChangePitcher(False, ender)
                    ' A pinch hitter is considered here only after a pitching change.
                    ' BatterChanged then makes Case 4 skip its own pinch-hit check once.
                    If PitcherChanged Then
                        CoachOPinchHit()
                        BatterChanged = True
                    End If
                    GetCount()

                Case 3 '3 = Manual Dice Entry

                Case 4 'Last CBS = roll dice, current CBS = resolve hit
                    'First see if offense calls for pinch hitter
                    If BatterChanged = False Then
                        CoachOPinchHit() 'Check for pinch hit if defense doesn't change pitcher
                    Else
                        ' Clears the flag so that the next batter gets the normal pinch-hit check.
                        BatterChanged = False
                    End If

                    'Run AutoOStrategy to handle stolen base or bunt
                    'Added CBS <> 2 condition to not prompt for steal/bunt if pitcher changed
                    If CBS <> 2 Then AutoOStrategy()

                Case 5 'Offense calls steal or defense calls pitchout
                    'Check to see if throw is being made
                    If Thrower = 0 Then
                        Thrower = Defender 'Change Thrower to defensive player
                    End If
                    'Determine whether SendRunner is still on third or second
                    If SendRunner <> 0 Then
                        ' Checked from third base down. A trailing runner is sent only when the
                        ' base ahead of him is empty.
                        If Runners(3) = SendRunner Then
                            CoachORun(3)
                        ElseIf Runners(2) = SendRunner And Runners(3) = 0 Then
                            CoachORun(2)
                        ElseIf Runners(1) = SendRunner And Runners(2) = 0 Then
                            CoachORun(1)
                        Else 'Runner no longer on base, hold other runners
                            OPlay2 = "Hold Runners"
                            CBS = 1
                        End If
                        'Also check for value of OPlay2
                        If OPlay2 = "Hold Runners" Then
                            CBS = 1
                        End If
                    Else
                        ' SendRunner = 0 means no runner was sent, so play returns to the start of
                        ' the sequence.
                        CBS = 1
                    End If

                Case 6 'Defensive positioning
                    'Insert auto positioning, get defender and thrower
                    AutoDStrategy()

                Case 7 'Dice roll, current CBS = offensive positioning
                    CoachDThrow()
                    ThrowHandler()

                Case 9 'Makes the throw and sets up runner
                    RunPlayHelper()
                    lblScoring.ForeColor = System.Drawing.Color.Gold

                Case 10 'Resolve play result
                    RunPlayHelper2()

                Case 11 'Fix defense
                    AutoFixDefense()
                    AutoSubstitute()

                Case 13 'Reconciling fielding positions
                    'If (auto)substitutions fail to yield complete defense
                    btnSubstitute.Visible = True
                    EnableSubstitutions("V", True)
                    EnableSubstitutions("H", True)

                Case 12 'Abort = End of half inning
                    'Force it to end half inning
                    lstResultNumber.Text = "Abort"
                    OPlay4 = "Abort"
                    RunPlayHelper()

                Case 14 'Steal
                    ' RunPlayHelper runs twice, once before CoachDThrow and once after it, so the
                    ' throw is resolved against the steal.
                    lstResultNumber.Text = "Steal"
                    OPlay4 = "Steal"
                    RunPlayHelper()
                    CoachDThrow()
                    RunPlayHelper()

                Case 15 'Select pitching slot
                    'Show Select Pitching Slot button
                    btnPHitSlot.Visible = True
                    'Make sure to reenable the old pitching slot
                    If PSlotV = 10 Then EnableSubstitutions("V", True)
                    If PSlotH = 10 Then EnableSubstitutions("H", True)

            End Select

            Scoreboard()

            ' AutoPlayThroughInning = 0 means play to the end. Otherwise auto play stops once
            ' Inning passes it. For example, a value of 6 stops when Inning reaches 7. The check
            ' runs after every step, so it can stop partway through a half inning.
            If Inning > AutoPlayThroughInning And AutoPlayThroughInning <> 0 Then
                lastInning = True
                Exit Do
            End If

            If CBS > 0 Then
                DisplayRunners()
            End If

        Loop


        If lastInning = True Then
            ProgramType = AutoPlayRevertTo
            ' The TYPEOFGAME element must exist, because SetAttribute on Nothing throws. The
            ' reverted ProgramType and the inning limit are stored so the change is saved with the
            ' stats.
            Dim xNode As XmlElement = xmlStats.SelectSingleNode("/STATSDATA/TYPEOFGAME")
            xNode.SetAttribute("ProgramType", ProgramType)
            xNode.SetAttribute("AutoPlayThru", AutoPlayThroughInning.ToString())
            ' Restores the normal button layout so the user can continue manually from this
            ' inning.
            ControlTransparency(False)
            CommandButtonsHelper()
        End If

        ' Reached only after the inning limit, since every other exit leaves the Sub directly.
        btnCancel.Visible = False
        btnPause.Visible = False

    End Sub

End Class
