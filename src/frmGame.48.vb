' Handles lineup changes made during a game, end-of-game stats processing and refreshing of the
' on-screen labels. Position combo boxes check each choice against the runners and the DH state,
' then either reset the choice or pass it to DropDownPositions. Substitution and pitcher-slot
' actions set the shared CBS value, and CommandButtonsHelper then redraws the button set to match
' it. Timer3 counts ticks before it calls EndOfGameRoutine, which either compiles the stats or
' renames the stats file. MarkUnearnedRuns walks the stats XML backwards and relies on
' CompareShadowToScorer, which uses up entries in ShadowScorers as it matches them.
Imports System.Xml

Partial Public Class frmGame
    Inherits System.Windows.Forms.Form

#Region "PinchRunPH"

    ''' <summary>
    ''' Shared handler for the nine visitor position boxes, where sender.tag is the batting slot.
    ''' Each branch of the chain decides B1. A rejected choice resets the box, and an accepted one
    ''' updates the lineup arrays through DropDownPositions.
    ''' </summary>
    Private Sub cboPosV1_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPosV9.SelectionChangeCommitted, cboPosV8.SelectionChangeCommitted, cboPosV7.SelectionChangeCommitted, cboPosV6.SelectionChangeCommitted, cboPosV5.SelectionChangeCommitted, cboPosV4.SelectionChangeCommitted, cboPosV3.SelectionChangeCommitted, cboPosV2.SelectionChangeCommitted, cboPosV1.SelectionChangeCommitted

        'this code will allow visitor position selection
        Dim B1 As Boolean = False
        Dim x As Int16

        ' B1 starts False, so "PR" is accepted only when the player in this slot equals
        ' Runners(1), Runners(2) or Runners(3).
        If sender.text = "PR" Then
            'check to see if they are trying to pr for a batter on this base already
            For x = 1 To 3
                If VLineup(sender.tag) = Runners(x) Then
                    B1 = True
                End If
            Next x
        ElseIf sender.text = "DH" And (UseDH = False Or Val(sender.tag) <> DHSlotV) Then
            ' "DH" is refused when the DH is not in use or when this slot is not the current
            ' visitor DH slot.
            B1 = False
        ElseIf sender.text = "DH" And UseDH = True And Val(sender.tag) = DHSlotV Then
            ' "DH" stays valid only in the slot that already holds the DH.
            B1 = True
        ElseIf UseDH = True And Val(sender.tag) = DHSlotV And sender.text <> "DH" And sender.text <> "PH" And sender.text <> "PR" Then
            'we want to remove the DH from the lineup if changes are made
            Dim DisplayMessage1 As DialogResult
            Dim sMessage As String
            Dim sBox As String
            sMessage = "This will forfeit the DH.  Confirm?"
            sBox = "Forfeit DH"
            ' MsgBox returns 1 for OK, which is why Case 1 is the confirm branch.
            DisplayMessage1 = MsgBox(sMessage, MsgBoxStyle.OkCancel, sBox)
            Select Case DisplayMessage1
                Case 1  'if clicked OK, then dialogresult.ok
                    B1 = True
                    ' PSlotV = 10 marks the pitcher's batting slot as not yet chosen, and
                    ' btnPHitSlot_Click checks for that value. Setting DHSlotV to 0 stops later
                    ' picks in this slot from reaching the DH branches again.
                    PSlotV = 10
                    DHSlotV = 0
                    btnVP.Visible = False
                    MsgBox("You must now pick a slot in which the pitcher will bat.")
                    ' CBS 15 is the button set in which the user picks the pitcher's slot, and
                    ' CommandButtonsHelper shows it at once.
                    CBS = 15
                    CommandButtonsHelper()
                Case Else
                    B1 = False
            End Select
        ElseIf UseDH = False And sender.text = "P" Then
            'see if the position is available to be played by the pitcher
            If FindPos(VLineup(Val(sender.tag)), "1") > 0 Then
                ' FindPos returning more than 0 for position "1" is the only case in which "P" is
                ' allowed when the DH is not in use.
                B1 = True
                VLineup(20) = 1
            Else
                B1 = False
            End If
        Else
            ' Every other position choice is accepted without a check.
            B1 = True
        End If

        'perform the validation
        If B1 = False Then
            ' Setting the text back to "Pos" signals the rejection, and DropDownPositions is not
            ' called, so the arrays stay as they were.
            sender.text = "Pos"
        Else
            'update the array information
            DropDownPositions(VLineup(sender.tag), "V", Val(sender.TAG), sender.selectedindex)
        End If

    End Sub

    ''' <summary>
    ''' CBS is set to 15 first. If either team's pitcher slot is still 10, only a prompt is shown
    ''' and CBS stays at 15. The visitor is checked first, so when both slots are unset the visitor
    ''' is prompted. Only when both slots are set does CBS return to 1 and the buttons get redrawn.
    ''' </summary>
    Private Sub btnPHitSlot_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPHitSlot.Click
        'allows user to select where the pitcher bats.

        CBS = 15
        If PSlotV = 10 Then
            MsgBox("Please click one of the batting position slot arrows to designate where the pitcher will bat in the " & lblScoreBoardV.Text & " order.")
        ElseIf PSlotH = 10 Then
            MsgBox("Please click one of the batting position slot arrows to designate where the pitcher will bat in the " & lblScoreBoardH.Text & " order.")
        Else
            CBS = 1
            CommandButtonsHelper()
        End If


    End Sub

#End Region

#Region "SubstituteClick"

    ''' <summary>
    ''' Both lineups are checked, and a True result from ValidateLineup counts as a problem. CBS
    ''' then maps as follows: with a problem, 13 stays 13 and any other value becomes 11; with no
    ''' problem, 13 becomes 2 and any other value becomes 1. For example, CBS 13 with two valid
    ''' lineups gives 2.
    ''' </summary>
    Private Sub btnSubstitute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubstitute.Click

        Dim bError As Boolean = False

        'validate the new starting lineup for both teams.
        If ValidateLineup(lblScoreBoardV.Text.Trim, VLineup, tbLblInfo, False) = True Then
            bError = True
        End If
        If ValidateLineup(lblScoreBoardH.Text.Trim, HLineup, tbLblInfo, False) = True Then
            bError = True
        End If

        'if there are not problems then reset the CBS to 11 (commandbuttonset)
        If bError = True Then
            ' This keeps CBS 13 in place when a lineup fails, so that mode lasts until both
            ' lineups pass.
            If CBS = 13 Then
                CBS = 13
            Else
                CBS = 11
            End If
        Else
            If CBS = 13 Then
                CBS = 2
            Else
                CBS = 1
            End If
        End If

        pnlBatterL.Visible = False
        pnlBatterR.Visible = False

        CommandButtonsHelper()

    End Sub

    ''' <summary>
    ''' Uses the same validation and CBS mapping as btnSubstitute_Click but never calls
    ''' CommandButtonsHelper, so the caller has to redraw the buttons.
    ''' </summary>
    Private Sub AutoSubstitute()

        'this sub is used to turn off the substitute button IF all the conditions have been met.
        Dim bError As Boolean = False

        ' When CBS is 99, the routine returns at once and leaves CBS and the batter panels as they
        ' are.
        If CBS = 99 Then Exit Sub

        'validate the new starting lineup for both teams.
        If ValidateLineup(lblScoreBoardV.Text.Trim, VLineup, tbLblInfo, False) = True Then
            bError = True
        End If
        If ValidateLineup(lblScoreBoardH.Text.Trim, HLineup, tbLblInfo, False) = True Then
            bError = True
        End If

        'if there are not problems then reset the CBS to 11 (commandbuttionset)
        If bError = True Then
            If CBS = 13 Then
                CBS = 13
            Else
                CBS = 11
            End If
        Else
            If CBS = 13 Then
                CBS = 2
            Else
                CBS = 1
            End If
        End If

        pnlBatterL.Visible = False
        pnlBatterR.Visible = False

    End Sub

#End Region

    Private Sub mnuProgrammerHideFrame_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuProgrammerHideFrame.Click
        grpProgrammer.Visible = False
    End Sub

    ''' <summary>
    ''' The bar colour comes from Fat: 0 gives dark green, -1 gives yellow and any other value gives
    ''' red. In the "pitches" system the bar shows pitches(1) + pitches(2), and otherwise it shows
    ''' pitches(3). The value is capped at Maximum, because ProgressBar.Value throws above Maximum.
    ''' For example, with Maximum 100 and 60 + 55 pitches, the bar shows 100.
    ''' </summary>
    Sub UpdateFatiguePanels(ByVal p As Int16, ByVal prg As ProgressBar, ByVal Fat As Int16, ByVal lblPitchMax As Label, ByVal lblPitchRat As Label, ByVal pitches() As Int16)

        Select Case Fat
            Case 0
                prg.ForeColor = Color.DarkGreen
            Case -1
                prg.ForeColor = Color.Yellow
            Case Else
                prg.ForeColor = Color.Red
        End Select

        If FatigueSystem = "pitches" Then
            If pitches(1) + pitches(2) > prg.Maximum Then
                prg.Value = prg.Maximum
            Else
                prg.Value = pitches(1) + pitches(2)
            End If
        Else
            If pitches(3) > prg.Maximum Then
                prg.Value = prg.Maximum
            Else
                prg.Value = pitches(3)
            End If
        End If

        lblPitchMax.Text = prg.Maximum
        ' The rating text comes from ExtractPitchRat, which takes the pitcher, the fatigue level
        ' and the rain settings.
        lblPitchRat.Text = ExtractPitchRat(p, Fat, RainPenalty, RainPitchers)

    End Sub

    Private Sub pnlVPitcher_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub

    Private Sub pnlHPitcher_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub

    ''' <summary>
    ''' Starts at StatsLastRecord and moves backwards only while each record's POSSESSION matches
    ''' the current Possession. For each of the four SCORERS fields it writes the matching
    ''' ERRORSCORERS field through CompareShadowToScorer, then saves the stats file again.
    ''' </summary>
    Private Sub MarkUnearnedRuns()
        'this sub is performed at game end to mark all the runs scored after an error as 2 (unearned runs)
        'iterate backwards through the pbp file.
        Dim X As Int16 = StatsLastRecord
        Do
            ' XPath positions start at 1, so the loop also stops once X falls to 0.
            If Possession = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & X & "]/POSSESSION").InnerText.Trim Then
                'mark any runners scored after the error as unearned.
                Dim n As XmlElement
                n = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & X & "]/ERRORSCORERS0")
                n.InnerText = CompareShadowToScorer(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & X & "]/SCORERS0").InnerText.Trim))
                n = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & X & "]/ERRORSCORERS1")
                n.InnerText = CompareShadowToScorer(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & X & "]/SCORERS1").InnerText.Trim))
                n = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & X & "]/ERRORSCORERS2")
                n.InnerText = CompareShadowToScorer(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & X & "]/SCORERS2").InnerText.Trim))
                n = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & X & "]/ERRORSCORERS3")
                n.InnerText = CompareShadowToScorer(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & X & "]/SCORERS3").InnerText.Trim))
            Else
                ' X = -1 followed by the decrement gives -2, which ends the loop at the first
                ' record with a different possession.
                X = -1
            End If
            X = X - 1
        Loop While X > 0

        'save stats file for a second time
        SaveStats()

    End Sub

    ''' <summary>
    ''' Returns "0" when p is 0 or when p is found in ShadowScorers, and "1" otherwise. A match is
    ''' cleared so it cannot be matched twice, which means a scorer number that appears twice needs
    ''' two shadow entries.
    ''' </summary>
    Private Function CompareShadowToScorer(ByVal p As Int16) As String
        'this routine compares the shadowscorer array with runners that were scored
        'if a match is made then the array element is set to zero (0) and the function returns that value

        If p = 0 Then Return 0

        'now compare the shadowscorers array with the scorer number p
        For X2 As Int16 = 50 To 1 Step -1
            If ShadowScorers(X2) = p Then
                ShadowScorers(X2) = 0
                Return "0"
            End If
        Next X2

        Return "1"  'if you reach this point in the program then return a 1

    End Function

    ''' <summary>
    ''' The counter goes up on every tick, so the end-of-game routine runs on the 11th tick. The
    ''' timer is turned off before that call so the routine runs only once per start.
    ''' </summary>
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick

        tmrCtr = tmrCtr + 1
        If tmrCtr > 10 Then
            tmrCtr = 0
            Timer3.Enabled = False
            EndOfGameRoutine()
        End If

    End Sub

    Private Sub EndOfGameRoutine()

        Dim sBox As String = ""
        ' 64 is the character code just before "A", so the first rename try adds no letter.
        Dim asc As Int16 = 64
        lblOffDef.Text = "End of Game...Processing Stats"
        Me.Cursor = Cursors.WaitCursor
        Scoreboard()
        InjuryUpdate()

        If GameEnd = "True" Then
            ' A CompileStats setting of 1 sends the game to CompileGameRequest, and any other
            ' value renames the stats file instead.
            If Val(xmlUser.SelectSingleNode("/USER/SETTINGS/CompileStats").InnerText.Trim) = 1 Then
                'this is done if stats should be collected.
                CompileGameRequest()
            Else
                Do
                    Try
                        ' Drops the last four characters of StatsFile (the dot and extension). It
                        ' is rebuilt from StatsFile on every try because StatsFile changes only
                        ' after a rename succeeds.
                        sBox = Mid(StatsFile, 1, Len(StatsFile) - 4)
                        If asc > 64 Then
                            rtfPBP.Text &= vbNewLine & "A game between these two teams was already played previously."
                            ' Each failed try moves on one letter. For example, "game.xgs" is
                            ' tried first as "game.XGS", then as "gameA.XGS", "gameB.XGS" and so
                            ' on.
                            sBox = sBox & Chr(asc)
                            rtfPBP.Text &= "The letter " & Chr(34) & Chr(asc) & Chr(34) & " has been added to this game's filename."
                        End If
                        sBox = sBox & ".XGS"
                        Rename(StatsFile, sBox)
                        StatsFile = sBox
                        xmlStats.Load(StatsFile)
                        ' 100 is the value that Loop Until checks to end the retry loop.
                        asc = 100           'enough to exit the loop
                    Catch ex As Exception
                        ' Any exception in the Try block, including one from xmlStats.Load, counts
                        ' as a failed try.
                        asc = CShort(asc) + 1
                        ' After "Z" (code 90) the routine shows a message and returns at once, so
                        ' the later status text, GameProcessed and the cursor reset do not run.
                        If asc > 90 Then
                            MsgBox("The program attempted to rename the stats file " & sBox & _
                            ", but failed because the file already exists.")
                            asc = 100           'enough to exit the sub
                            Exit Sub
                        End If
                    End Try
                Loop Until asc = 100
            End If

            lblOffDef.Text = "End of Game...Stats Processed"
            tbLblInfo.Text = vbNewLine & "Stats Processed"
        End If

        ' A suspended or cancelled game only updates the status labels, and no stats are compiled
        ' or renamed.
        If GameEnd = "Suspended" Then
            lblOffDef.Text = "End of Game...Stats NOT Processed"
            tbLblInfo.Text = vbNewLine & "Stats NOT Processed"
        ElseIf GameEnd = "Cancelled" Then
            lblOffDef.Text = "End of Game...Stats NOT Processed"
            tbLblInfo.Text = vbNewLine & "Stats NOT Processed"
        End If

        ' Set for every outcome that reaches this line, and the status text is added to the
        ' play-by-play log.
        GameProcessed = True
        rtfPBP.Text &= tbLblInfo.Text

        Me.Cursor = Cursors.Default

    End Sub

    Private Sub lblBatterLAdjustments_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblBatterLAdjustments.Click

        ' statClick cycles 0, 1, 2, 0 and is shared with the right label, so a click on either
        ' label moves the cycle on for both.
        statClick = statClick + 1
        If statClick > 2 Then statClick = 0

        ' FindStats takes 1 for the visitor when Possession matches the visitor scoreboard name,
        ' and 2 for the home team otherwise.
        If Possession = lblScoreBoardV.Text.Trim Then
            lblBatterLAdjustments.Text = FindStats(1, VLineup(BatterV), statClick)
        Else
            lblBatterLAdjustments.Text = FindStats(2, HLineup(BatterH), statClick)
        End If

        Select Case statClick
            Case 0
                ToolTip1.SetToolTip(lblBatterLAdjustments, "season stats; Avg-HR-RBI")
            Case 1
                ToolTip1.SetToolTip(lblBatterLAdjustments, "in-game stats; Avg-HR-RBI")
            Case 2
                ToolTip1.SetToolTip(lblBatterLAdjustments, "actual stats; Avg-HR-RBI")
        End Select

    End Sub

    ''' <summary>
    ''' Mirrors lblBatterLAdjustments_Click for the right-side label and uses the same shared
    ''' statClick.
    ''' </summary>
    Private Sub lblBatterRAdjustments_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblBatterRAdjustments.Click

        statClick = statClick + 1
        If statClick > 2 Then statClick = 0

        If Possession = lblScoreBoardV.Text.Trim Then
            lblBatterRAdjustments.Text = FindStats(1, VLineup(BatterV), statClick)
        Else
            lblBatterRAdjustments.Text = FindStats(2, HLineup(BatterH), statClick)
        End If

        Select Case statClick
            Case 0
                ToolTip1.SetToolTip(lblBatterRAdjustments, "season stats; Avg-HR-RBI")
            Case 1
                ToolTip1.SetToolTip(lblBatterRAdjustments, "in-game stats; Avg-HR-RBI")
            Case 2
                ToolTip1.SetToolTip(lblBatterRAdjustments, "actual stats; Avg-HR-RBI")
        End Select

    End Sub

    ''' <summary>
    ''' Every TextChanged handler below passes its label to ChangeFontSizeToFitLabel2, so the font
    ''' is refitted each time the text changes.
    ''' </summary>
    Private Sub lblBatterL_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblBatterL.TextChanged
        ChangeFontSizeToFitLabel2(sender)
    End Sub

    Private Sub lblBatterR_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblBatterR.TextChanged
        ChangeFontSizeToFitLabel2(sender)
    End Sub

    Private Sub lblHName_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lblHName.TextChanged
        ChangeFontSizeToFitLabel2(sender)
    End Sub

    Private Sub lblPitcher_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lblPitcher.TextChanged
        ChangeFontSizeToFitLabel2(sender)
    End Sub

    Private Sub lblFielder_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lblFielder.TextChanged
        ChangeFontSizeToFitLabel2(sender)
    End Sub

    Private Sub lblVName_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lblVName.TextChanged
        ChangeFontSizeToFitLabel2(sender)
    End Sub

    Private Sub lblRunner1_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lblRunner1.TextChanged
        ChangeFontSizeToFitLabel2(sender)
    End Sub

    Private Sub lblRunner2_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lblRunner2.TextChanged
        ChangeFontSizeToFitLabel2(sender)
    End Sub

    Private Sub lblRunner3_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lblRunner3.TextChanged
        ChangeFontSizeToFitLabel2(sender)
    End Sub

    Private Sub lblRunnerSpeed1_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lblRunnerSpeed1.TextChanged
        ChangeFontSizeToFitLabel2(sender)
    End Sub

    Private Sub lblRunnerSpeed2_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lblRunnerSpeed2.TextChanged
        ChangeFontSizeToFitLabel2(sender)
    End Sub

    Private Sub lblRunnerSpeed3_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lblRunnerSpeed3.TextChanged
        ChangeFontSizeToFitLabel2(sender)
    End Sub

    Private Sub lblRunnerSteal1_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lblRunnerSteal1.TextChanged
        ChangeFontSizeToFitLabel2(sender)
    End Sub

    Private Sub lblRunnerSteal2_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lblRunnerSteal2.TextChanged
        ChangeFontSizeToFitLabel2(sender)
    End Sub

    Private Sub lblRunnerSteal3_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lblRunnerSteal3.TextChanged
        ChangeFontSizeToFitLabel2(sender)
    End Sub

    Private Sub lblBatterLAdjustments_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lblBatterLAdjustments.TextChanged
        ChangeFontSizeToFitLabel2(sender)
    End Sub

    ''' <summary>
    ''' Despite its name, this handler is wired to TextChanged like the others.
    ''' </summary>
    Private Sub lblBatterRAdjustments_RightToLeftChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lblBatterRAdjustments.TextChanged
        ChangeFontSizeToFitLabel2(sender)
    End Sub

End Class
