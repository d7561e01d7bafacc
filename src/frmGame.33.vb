' Advances play after each plate appearance in a dice-driven baseball game form. It records the
' finished plate appearance into the Fielding stat grid, totals the score, decides whether the
' game has ended, moves the batting order and updates pitcher fatigue bars; on the third out it
' switches sides, resets the runners and redraws the defense. The two extra-innings helpers place
' a runner on second and re-assign which pitcher that runner is charged to, and MoveTblDefense
' reparents the defense panel to the fielding team's side. The strategy list handler turns a
' defensive choice into a pitch code, fielder positioning and a CBS state value. Shared form
' fields such as Possession, Outs, Inning, Runners and Fielding carry state between these calls,
' and AdvanceBatter reads the finished play from Fielding before clearing it.
Imports System
Imports System.IO

Imports System.Data.OleDb



Partial Public Class frmGame
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' When b is False, the batting order, fatigue and half-inning logic are skipped; the current
    ''' plate appearance is credited separately only if the game-end test fires.
    ''' </summary>
    Sub AdvanceBatter(b As Boolean)

        Dim i As Short
        Dim ii As Short
        Dim sOyear As String = ""

        Dim HScore As Short = Nothing
        Dim VScore As Short
        Dim TeamNum As Short

        If Possession = lblScoreBoardV.Text.Trim() Then
            TeamNum = 1
        Else
            TeamNum = 2
        End If

        StretchHitCan = StretchHitCan
        ' Stats for the finished plate appearance go into row Outs of Fielding before StatsKeeper
        ' reads them. Column 40 is skipped when RunnerThirdOutOfInning is True, and columns 69 and
        ' 68 take the pitch counts in PitchesThisPA(3) and PitchesThisPA(2).
        If b = True Then

            If RunnerThirdOutOfInning = False Then
                Fielding(Outs, 40) = 1
            End If

            If StretchHit = True Then
                StretchHitChangeStat(ResultNumber)
            End If

            Fielding(Outs, 69) = PitchesThisPA(3)
            Fielding(Outs, 68) = PitchesThisPA(2)
        End If

        Call StatsKeeper()


        ' Sums 50 slots per side: Score row 1 feeds HScore and row 2 feeds VScore. HScore starts
        ' as Nothing, which for a Short is 0.
        For i = 1 To 2

            For ii = 1 To 50

                If i = 1 Then
                    HScore = HScore + Score(i, ii)
                Else
                    VScore = VScore + Score(i, ii)
                End If

            Next ii

        Next i

        ' Per-play tracking is cleared, and Fielding is saved into FieldingOld before being
        ' zeroed, so the next play starts from an empty grid while the last one stays readable.
        Array.Clear(PitcherScorers, 0, PitcherScorers.Length)
        Array.Clear(Scorers, 0, Scorers.Length)
        Array.Clear(ErrorScorers, 0, ErrorScorers.Length)

        Array.Copy(Fielding, FieldingOld, Fielding.Length)
        Array.Clear(Fielding, 0, Fielding.Length)

        ' The game-end test applies from inning NumberInnings on. With the visitors batting, the
        ' game ends only if they lead after three outs. With the home team batting, it ends if the
        ' visitors lead, or if the home team leads with three outs. Example: NumberInnings = 9,
        ' bottom of the 9th, 3 outs, home 5 and visitor 4 sets GameEnd to "True".
        If Inning >= NumberInnings Then

            If Possession.Trim() = lblScoreBoardV.Text.Trim() Then

                If VScore > HScore And Outs >= 3 Then
                    GameEnd = "True"
                End If

            Else

                If VScore > HScore Then
                    GameEnd = "True"
                End If

                If HScore > VScore And Outs >= 3 Then
                    GameEnd = "True"
                End If

            End If

        End If

        ' When the game ends on a play that did not advance the batter, the closing plate
        ' appearance is recorded here on the freshly cleared grid and unearned runs are marked,
        ' because the b = True path below never runs.
        If GameEnd = "True" And b = False Then
            Fielding(Outs, 40) = 1

            If StretchHit = True Then
                StretchHitChangeStat(ResultNumber)
            End If

            Fielding(Outs, 69) = PitchesThisPA(3)
            Fielding(Outs, 68) = PitchesThisPA(2)

            Call StatsKeeper()


            Call MarkUnearnedRuns()

        End If

        ' Possession matching the visitor label means the visitors are batting, so the home
        ' pitcher's counters (HPitches, FatigueH, prgPitcherH) are the ones updated.
        If b = True Then                'TRUE

            If Possession.Trim() = lblScoreBoardV.Text.Trim() Then

                ' HPitches(3) counts batters faced by the home pitcher; the minimum-batters
                ' counter rises with it.
                If AdvanceTheBatter = True Then
                    BatterV = BatterV + 1
                    HPitches(3) += 1
                    Option3BatterMinimumBattersFacedH += 1

                End If

                ' In "pitches" mode the bar shows HPitches(1)+HPitches(2); in "endurance" mode it
                ' grows by one per batter. Once past the limit, the bar is pinned to Maximum,
                ' which keeps Value inside the ProgressBar's range, and a FatigueH of 0 becomes
                ' -1.
                If FatigueSystem = "pitches" And (HPitches(1) + HPitches(2)) <= prgPitcherH.Maximum Or FatigueSystem = "endurance" And prgPitcherH.Value < prgPitcherH.Maximum Then

                    If FatigueSystem = "endurance" Then
                        prgPitcherH.Value += 1
                    End If

                    If FatigueSystem = "pitches" Then
                        prgPitcherH.Value = (HPitches(1) + HPitches(2))
                    End If

                ElseIf FatigueH > 0 Then
                    prgPitcherH.Value = prgPitcherH.Maximum
                Else
                    prgPitcherH.Value = prgPitcherH.Maximum

                    If FatigueH = 0 Then
                        FatigueH = -1
                    End If

                End If

                UpdateFatiguePanels(HLineup(10), prgPitcherH, FatigueH, lblHPitLR, lblRatPH, HPitches)


                ' Batting order slots run from 1 to 9; after slot 9 the next batter is slot 1.
                If BatterV > 9 Then
                    BatterV = 1
                End If

                ' The third out ends the top half. Unearned runs are settled before outs and
                ' runners are wiped, and the home team takes possession.
                If Outs >= 3 Then

                    Call MarkUnearnedRuns()

                    PitcherOther = Pitcher
                    SacFly = False
                    Outs = 0
                    ShadowOuts = 0


                    For i = 1 To 3

                        ShadowRunners(i) = 0

                    Next i

                    ErrorInInning = False
                    Possession = lblScoreBoardH.Text.Trim()

                    If VLineup(20) = 1 Then
                        Pitcher = VLineup(10)

                    Else
                        Pitcher = 0

                    End If

                    ' Graphics are skipped only in AutoPlay or RunSched runs where
                    ' UseAutoPlayGraphics is not 1; And binds tighter than Or here.
                    If UseAutoPlayGraphics = 1 And (ProgramType = "AutoPlay" Or ProgramType = "RunSched") Or (ProgramType <> "AutoPlay" And ProgramType <> "RunSched") Then

                        ' Fielders wear the visitor's HELMET image from the league XML, with a
                        ' bundled blue image as the fallback file. If any load throws, the catch
                        ' colors all nine backgrounds blue.
                        sOyear = FilePath & "Uniforms\" & xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Visitor & "]/HELMET").InnerText.Trim()

                        If System.IO.File.Exists(sOyear) Then
                        Else
                            sOyear = Application.StartupPath & "\Pics\Uniforms\playerBlue.png"
                        End If

                        Try
                            picFielder1.Image = System.Drawing.Image.FromFile(sOyear.Replace("\", IO.Path.DirectorySeparatorChar))
                            picFielder2.Image = System.Drawing.Image.FromFile(sOyear.Replace("\", IO.Path.DirectorySeparatorChar))
                            picFielder3.Image = System.Drawing.Image.FromFile(sOyear.Replace("\", IO.Path.DirectorySeparatorChar))
                            picFielder4.Image = System.Drawing.Image.FromFile(sOyear.Replace("\", IO.Path.DirectorySeparatorChar))
                            picFielder5.Image = System.Drawing.Image.FromFile(sOyear.Replace("\", IO.Path.DirectorySeparatorChar))
                            picFielder6.Image = System.Drawing.Image.FromFile(sOyear.Replace("\", IO.Path.DirectorySeparatorChar))
                            picFielder7.Image = System.Drawing.Image.FromFile(sOyear.Replace("\", IO.Path.DirectorySeparatorChar))
                            picFielder8.Image = System.Drawing.Image.FromFile(sOyear.Replace("\", IO.Path.DirectorySeparatorChar))
                            picFielder9.Image = System.Drawing.Image.FromFile(sOyear.Replace("\", IO.Path.DirectorySeparatorChar))

                        Catch ex As Exception
                            picFielder1.BackColor = Color.Blue
                            picFielder2.BackColor = Color.Blue
                            picFielder3.BackColor = Color.Blue
                            picFielder4.BackColor = Color.Blue
                            picFielder5.BackColor = Color.Blue
                            picFielder6.BackColor = Color.Blue
                            picFielder7.BackColor = Color.Blue
                            picFielder8.BackColor = Color.Blue
                            picFielder9.BackColor = Color.Blue
                        End Try

                        MoveTblDefense()

                    End If

                    ' Base slots 1 to 3 are cleared in every runner-tracking array before the
                    ' extra-innings runner may be placed on second.
                    For i = 1 To 3

                        Runners(i) = Nothing
                        ErrorRunners(i) = Nothing
                        PitcherRunners(i) = Nothing
                        ShadowRunners(i) = Nothing

                    Next i

                    ' The argument is "H" because the home team bats next. Inning is not
                    ' incremented after the top half, so the helper tests the current inning.
                    Call CheckExtraInningRunner2nd("H")

                    ' With the option on, the home counter is set to 3 at the switch.
                    If Option3BatterMinimum = True Then
                        Option3BatterMinimumBattersFacedH = 3
                    End If

                    ' Copies four elements, indices 0 through 3, so RunnersOld mirrors the cleared
                    ' bases plus any runner just placed.
                    Array.Copy(Runners, RunnersOld, 4)

                    For i = 1 To 50

                        ShadowScorers(i) = Nothing

                    Next i

                    ' Fielding rows 0 to 3 and columns 0 to 70 are zeroed again, because the
                    ' game-end block above may have written to the grid.
                    For i = 0 To 3

                        For ii = 0 To 70

                            Fielding(i, ii) = 0

                        Next ii

                    Next i

                    ' Either lineup passing ValidateLineup sets CBS to 11. The visitor's lineup is
                    ' checked first, and the home lineup only if that check fails.
                    If Not ValidateLineup(lblScoreBoardV.Text.Trim(), VLineup, tbLblInfo, False) = False Then
                        CBS = 11
                    ElseIf Not ValidateLineup(lblScoreBoardH.Text.Trim(), HLineup, tbLblInfo, False) = False Then
                        CBS = 11
                    End If

                End If


            Else


                ' With the home team batting, this branch mirrors the visitor branch using the
                ' visitor pitcher's counters and bar.
                If AdvanceTheBatter = True Then
                    BatterH = BatterH + 1
                    VPitches(3) += 1
                    Option3BatterMinimumBattersFacedV += 1
                End If

                If FatigueSystem = "pitches" And (VPitches(1) + VPitches(2)) < prgPitcherV.Maximum Or FatigueSystem = "endurance" And prgPitcherV.Value < prgPitcherV.Maximum Then

                    If FatigueSystem = "endurance" Then
                        prgPitcherV.Value += 1
                    End If

                    If FatigueSystem = "pitches" Then
                        prgPitcherV.Value = (VPitches(1) + VPitches(2))
                    End If

                ElseIf FatigueV > 0 Then
                    prgPitcherV.Value = prgPitcherV.Maximum
                Else
                    prgPitcherV.Value = prgPitcherV.Maximum

                    If FatigueV = 0 Then
                        FatigueV = -1
                    End If

                End If

                UpdateFatiguePanels(VLineup(10), prgPitcherV, FatigueV, lblVPitLR, lblRatPV, VPitches)


                If BatterH > 9 Then
                    BatterH = 1
                End If

                ' A third out after the home half ends the inning. Inning rises only here,
                ' followed by CheckRainDelay, so one inning spans both halves.
                If Outs >= 3 Then

                    Call MarkUnearnedRuns()

                    PitcherOther = Pitcher
                    SacFly = False
                    Outs = 0
                    ShadowOuts = 0
                    sttLblShadowOuts.Text = ShadowOuts.ToString()

                    For i = 1 To 3

                        ShadowRunners(i) = Nothing

                    Next i

                    ErrorInInning = False
                    Possession = lblScoreBoardV.Text.Trim()

                    If HLineup(20) = 1 Then
                        Pitcher = HLineup(10)
                    Else
                        Pitcher = Nothing
                    End If

                    If UseAutoPlayGraphics = 1 And (ProgramType = "AutoPlay" Or ProgramType = "RunSched") Or (ProgramType <> "AutoPlay" And ProgramType <> "RunSched") Then
                        ' Same uniform logic, using the Home team's HELMET image and a red
                        ' fallback.
                        sOyear = FilePath & "Uniforms\" & xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Home & "]/HELMET").InnerText.Trim()

                        If System.IO.File.Exists(sOyear) Then
                        Else
                            sOyear = Application.StartupPath & "\Pics\Uniforms\playerRed.png"
                        End If

                        Try
                            picFielder1.Image = System.Drawing.Image.FromFile(sOyear.Replace("\", IO.Path.DirectorySeparatorChar))
                            picFielder2.Image = System.Drawing.Image.FromFile(sOyear.Replace("\", IO.Path.DirectorySeparatorChar))
                            picFielder3.Image = System.Drawing.Image.FromFile(sOyear.Replace("\", IO.Path.DirectorySeparatorChar))
                            picFielder4.Image = System.Drawing.Image.FromFile(sOyear.Replace("\", IO.Path.DirectorySeparatorChar))
                            picFielder5.Image = System.Drawing.Image.FromFile(sOyear.Replace("\", IO.Path.DirectorySeparatorChar))
                            picFielder6.Image = System.Drawing.Image.FromFile(sOyear.Replace("\", IO.Path.DirectorySeparatorChar))
                            picFielder7.Image = System.Drawing.Image.FromFile(sOyear.Replace("\", IO.Path.DirectorySeparatorChar))
                            picFielder8.Image = System.Drawing.Image.FromFile(sOyear.Replace("\", IO.Path.DirectorySeparatorChar))
                            picFielder9.Image = System.Drawing.Image.FromFile(sOyear.Replace("\", IO.Path.DirectorySeparatorChar))

                        Catch ex As Exception
                            picFielder1.BackColor = Color.Red
                            picFielder2.BackColor = Color.Red
                            picFielder3.BackColor = Color.Red
                            picFielder4.BackColor = Color.Red
                            picFielder5.BackColor = Color.Red
                            picFielder6.BackColor = Color.Red
                            picFielder7.BackColor = Color.Red
                            picFielder8.BackColor = Color.Red
                            picFielder9.BackColor = Color.Red
                        End Try

                        MoveTblDefense()
                    End If

                    Inning = Inning + 1
                    CheckRainDelay("")


                    For i = 1 To 3

                        Runners(i) = Nothing
                        ErrorRunners(i) = Nothing
                        PitcherRunners(i) = Nothing

                    Next i

                    ' This runs after Inning was incremented. With NumberInnings = 9, the switch
                    ' after the bottom of the 9th gives Inning 10, and if the game goes on the
                    ' visitors start with a runner on second.
                    CheckExtraInningRunner2nd("V")

                    If Option3BatterMinimum = True Then
                        Option3BatterMinimumBattersFacedV = 3
                    End If

                    Array.Copy(Runners, RunnersOld, 4)


                    For i = 0 To 3

                        For ii = 0 To 70

                            Fielding(i, ii) = 0

                        Next ii

                    Next i


                    If ValidateLineup(lblScoreBoardV.Text.Trim(), VLineup, tbLblInfo, False) = True Then
                        CBS = 11
                    ElseIf ValidateLineup(lblScoreBoardH.Text.Trim(), HLineup, tbLblInfo, False) = True Then
                        CBS = 11
                    End If

                End If


            End If

        End If


        If Pitcher <> Nothing Then

            lblPitcher.Text = stuff.ExtractFirstName(Pitcher) & " " & stuff.ExtractLastName(Pitcher)
        End If


        ' The batting side's current hitter is shaded PaleGreen and the other lineup's next hitter
        ' MistyRose.
        If UseAutoPlayGraphics = 1 And (ProgramType = "AutoPlay" Or ProgramType = "RunSched") Or (ProgramType <> "AutoPlay" And ProgramType <> "RunSched") Then

            If Possession = lblScoreBoardV.Text.Trim() Then
                Call HighlightBatter("V", BatterV, Color.PaleGreen)
                Call HighlightBatter("H", BatterH, Color.MistyRose)
            Else
                Call HighlightBatter("V", BatterV, Color.MistyRose)
                Call HighlightBatter("H", BatterH, Color.PaleGreen)
            End If
        End If

        ' SaveSettings runs on every call, including when b is False.
        SaveSettings()

    End Sub

    ''' <summary>
    ''' VH names the team about to bat. The runner comes from that team's lineup and is charged to
    ''' the other team's pitcher in lineup slot 10. Nothing happens unless the option is on, Inning
    ''' is past NumberInnings and GameEnd does not convert to True.
    ''' </summary>
    Private Sub CheckExtraInningRunner2nd(VH As String)

        If OptionExtraInningsRunner2nd = False Then Exit Sub

        Dim HBatPos As Integer = 0

        Inning = Inning
        NumberInnings = NumberInnings
        Outs = Outs

        If Inning > NumberInnings Then

            ' GameEnd holds a string, which CBool converts.
            If Not CBool(GameEnd) Then

                If VH = "V" Then

                    ' The placed runner is the lineup slot before the next batter. For example,
                    ' BatterV = 4 puts slot 3 on second, and BatterV = 1 wraps to slot 9.
                    HBatPos = BatterV - 1
                    If HBatPos < 1 Then HBatPos = 9
                    Runners(2) = VLineup(HBatPos)

                    PitcherRunners(2) = HLineup(10)

                Else

                    HBatPos = BatterH - 1
                    If HBatPos < 1 Then HBatPos = 9
                    Runners(2) = HLineup(HBatPos)

                    PitcherRunners(2) = VLineup(10)

                End If

                ' The same player is also tracked as the error runner. ShadowRunners(2) is reset
                ' and the batter-faced flag is cleared, so
                ' CheckUpdatePitcherRunnerExtraInningRunner2nd can still reassign this runner's
                ' pitcher.
                ErrorRunners(2) = Runners(2)
                ShadowRunners(2) = 0
                OptionExtraInningsRunner2ndBatterFaced = False

            End If

        End If

    End Sub

    ''' <summary>
    ''' While the batter-faced flag is False in an extra inning, re-points PitcherRunners(2) to slot
    ''' 10 of the lineup named by VH ("V" for visitor, otherwise home). Here VH picks the lineup
    ''' supplying the pitcher, whereas CheckExtraInningRunner2nd uses it for the batting side.
    ''' </summary>
    Private Sub CheckUpdatePitcherRunnerExtraInningRunner2nd(VH As String)

        If OptionExtraInningsRunner2nd = False Then Exit Sub

        If Inning > NumberInnings Then

            If Not CBool(GameEnd) Then

                If OptionExtraInningsRunner2ndBatterFaced = False Then

                    If VH = "V" Then

                        PitcherRunners(2) = VLineup(10)

                    Else

                        PitcherRunners(2) = HLineup(10)

                    End If

                End If


            End If

        End If

    End Sub

    ''' <summary>
    ''' Moves chkAutoPosition and tblDefense into the fielding team's table and loads that team's
    ''' logo. Visitors batting means the home table and the Home logo.
    ''' </summary>
    Private Sub MoveTblDefense()

        Dim strFileXY As String
        strFileXY = FilePath & "Logos\"


        If Possession = lblScoreBoardV.Text Then

            Me.chkAutoPosition.Parent = Me.tblHomeNew
            Me.tblHomeNew.SetColumn(Me.chkAutoPosition, 1)
            Me.tblHomeNew.SetColumnSpan(Me.chkAutoPosition, 4)

            Me.tblDefense.Parent = Me.tblHomeNew
            Me.tblHomeNew.SetColumn(Me.tblDefense, 6)
            Me.tblHomeNew.SetRow(Me.tblDefense, 0)
            Me.tblHomeNew.SetRowSpan(Me.tblDefense, 15)
            Me.tblDefense.BringToFront()

            strFileXY = strFileXY & xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Home & "]/LOGO").InnerText.Trim()

        Else

            ' Only the visitor side sets chkAutoPosition's row (14); on the home side the row is
            ' left as it was.
            Me.chkAutoPosition.Parent = Me.tblVisitorNew
            Me.tblVisitorNew.SetColumn(Me.chkAutoPosition, 1)
            Me.tblVisitorNew.SetColumnSpan(Me.chkAutoPosition, 4)
            Me.tblVisitorNew.SetRow(Me.chkAutoPosition, 14)

            Me.tblDefense.Parent = Me.tblVisitorNew
            Me.tblVisitorNew.SetColumn(Me.tblDefense, 6)
            Me.tblVisitorNew.SetRow(Me.tblDefense, 0)
            Me.tblVisitorNew.SetRowSpan(Me.tblDefense, 15)
            Me.tblDefense.BringToFront()

            strFileXY = strFileXY & xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Visitor & "]/LOGO").InnerText.Trim()

        End If

        ' The logo always goes into picLogoV, whichever team is fielding; a missing file clears
        ' the image.
        If System.IO.File.Exists(strFileXY) Then
            picLogoV.Image = System.Drawing.Image.FromFile(strFileXY.Replace("\", IO.Path.DirectorySeparatorChar))
        Else
            picLogoV.Image = Nothing
        End If

    End Sub

    ''' <summary>
    ''' CBS 10 marks that a defensive choice was made; Cancel changes it to 4 and sets
    ''' CancelOchoice.
    ''' </summary>
    Private Sub lstDStrategy_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstDStrategy.DoubleClick

        CBS = 10

        DPlay = lstDStrategy.SelectedItem

        ' Pitch codes are "F" for fastball and "B" for breaking ball, and Random Pitch asks
        ' PitchSelector("D"). Pitchout only updates the scoring label, and Intentional Walk sets
        ' no pitch here.
        Select Case DPlay
            Case "Fast Ball"
                DPitch = "F"
            Case "Breaking Ball"
                DPitch = "B"
            Case "Random Pitch"
                DPitch = PitchSelector("D")
            Case "Pitchout"
                If UseAutoPlayGraphics = 1 And (ProgramType = "AutoPlay" Or ProgramType = "RunSched") Or _
                (ProgramType <> "AutoPlay" And ProgramType <> "RunSched") Then

                    lblScoring.Text = "Pitchout"
                End If
            Case "Intentional Walk"
            Case "Charge 1B...Fastball"
                ' Charging moves fielder 3 to lane 15 or fielder 5 to lane 1, both at depth 0; the
                ' corners options do both.
                FielderLane(3) = 15
                FielderDepth(3) = 0
                DPitch = "F"
            Case "Charge 1B...Brk Ball"
                FielderLane(3) = 15
                FielderDepth(3) = 0
                DPitch = "B"
            Case "Charge 3B...Fastbal"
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

        ' OPlay holds the offensive choice; "Send Runners" turns the scoring label red.
        If OPlay = "Send Runners" Then lblScoring.ForeColor = Color.Red

        ' In HELPER or NORMAL modes the command buttons are refreshed after the choice.
        If ProgramType = "HELPER" Or ProgramType = "NORMAL" Then
            Call CommandButtonsHelper()
        End If

    End Sub

    ''' <summary>
    ''' The dice button runs the next play step through RunPlayHelper2.
    ''' </summary>
    Private Sub btnRollDice_Click(sender As Object, e As EventArgs) Handles btnRollDice.Click
        RunPlayHelper2()
    End Sub

End Class
