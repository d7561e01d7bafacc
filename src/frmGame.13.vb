' Handles lineup changes on the game form for both clubs. Bench, bullpen and pitcher buttons
' rewrite the visitor or home lineup array. DropDownPositions then refreshes a slot's position box
' and rating label, and for slot 10 it sizes the pitcher's fatigue bar. Each lineup array keeps
' players at indices 1 to 10, with 10 as the pitcher, and the matching position number at slot
' plus 10, so the handlers update both halves together. Visitor and home handlers mirror each
' other, using roster row 1 and PopulateBench(1) for the visitor and row 2 and PopulateBench(2)
' for the home side.
Imports BBScoreBoard

Partial Public Class frmGame
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows player x at a lineup slot with position Pos for side VH ("V" or "H") and records Pos
    ''' in that side's lineup array. Slots 1 to 9 get the position text and the FindPos rating. Slot
    ''' 10 gets the pitcher's fatigue capacity instead. A PH or PR code on the fielding side is
    ''' rejected with a message before anything changes.
    ''' </summary>
    Private Sub DropDownPositions(x As Int16, VH As String, slot As Int16, Pos As Int16)

        Dim v As String = ""
        Dim w As String = ""
        Dim Fatigue As Int16 = 0
        Dim FatigueStartArry(4) As Int16
        Dim Count As Int16 = 0
        Dim TN As Int16 = 0

        ' Pos 11 and 12 are the PH and PR codes. They are refused when Possession names the other
        ' club, which means this side is in the field.
        If (Pos = 11 Or Pos = 12) AndAlso (VH = "H" And Possession = lblScoreBoardV.Text.Trim Or VH = "V" And Possession = lblScoreBoardH.Text.Trim) Then
            tbLblInfo.Text = "Can't use PH, PR on defense"
            Exit Sub
        End If

        ' TN picks the team used to index TEAMDATA and the FindPlayer100 lookups below.
        If VH = "V" Then
            TN = Visitor
        Else
            TN = Home
        End If

        ' An empty slot (x = 0) leaves the rating blank. For slot 10 it also leaves Fatigue at 0,
        ' so the pitcher bar gets a maximum of 0.
        If x = 0 Then
            v = ""
        Else
            If x <> 0 And Pos <> 0 Then
                v = FindPos(x, Pos).ToString
            Else
                v = ""
            End If

            ' Slot 10 is the pitcher. No fielding rating is shown, and Fatigue becomes the
            ' capacity written to the bar maximum and to Pitches(0).
            If slot = 10 Then
                v = ""
                ' Count is the pitcher saved as the tenth starting-lineup entry in the stats file,
                ' with team 1 for the visitor and team 2 for the home side. It stays 0 when CBS is
                ' off.
                If CBS Then
                    If VH = "V" Then
                        Count = Val(xmlStats.SelectSingleNode("/STATSDATA/TEAMDATA[1]/STARTINGLINEUPNUMBER[10]").InnerText.Trim)
                    Else
                        Count = Val(xmlStats.SelectSingleNode("/STATSDATA/TEAMDATA[2]/STARTINGLINEUPNUMBER[10]").InnerText.Trim)
                    End If
                End If

                Select Case FatigueSystem
                    Case "pitches"
                        ' Full starter capacity applies when CBS is off, for the side's
                        ' RainPitchers entry, or for the saved starter. Example: pitchCountStart
                        ' 100 becomes 90 in HOT weather, and an UpdateFatigue result of 30 leaves
                        ' 60. A result of 95 would give -5, which is reset to 50. A
                        ' pitchCountStart of 0 falls back to pitchCountRelief.
                        If CBS = 0 Or (VH = "V" And x = RainPitchers(1) Or VH = "H" And x = RainPitchers(2)) Or x = Count Then
                            Fatigue = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]/PITCH").Attributes("pitchCountStart").InnerText.Trim)
                            If Fatigue = 0 Then Fatigue = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]/PITCH").Attributes("pitchCountRelief").InnerText.Trim)
                            If WeatherTemp = "HOT" Then Fatigue -= 10
                            Fatigue -= Val(UpdateFatigue(TN, x, SchedCurrentRecord, "pitches"))
                            If Fatigue <= 0 Then Fatigue = 50
                        Else
                            ' When resuming, the saved starter is rebuilt from league data. Any
                            ' other pitcher keeps the capacity already held in VPitches(0) or
                            ' HPitches(0).
                            If BC = "RESUME" Then
                                If BC = "RESUME" And (VH = "V" And x = Val(xmlStats.SelectSingleNode("/STATSDATA/TEAMDATA[1]/STARTINGLINEUPNUMBER[10]").InnerText.Trim) Or VH = "H" And x = Val(xmlStats.SelectSingleNode("/STATSDATA/TEAMDATA[2]/STARTINGLINEUPNUMBER[10]").InnerText.Trim)) Then
                                    Fatigue = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]/PITCH").Attributes("pitchCountStart").InnerText.Trim)
                                    If Fatigue = 0 Then Fatigue = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]/PITCH").Attributes("pitchCountRelief").InnerText.Trim)
                                    If WeatherTemp = "HOT" Then Fatigue -= 10
                                    Fatigue -= Val(UpdateFatigue(TN, x, SchedCurrentRecord, "pitches"))
                                    If Fatigue <= 0 Then Fatigue = 50
                                ElseIf BC = "RESUME" And VH = "V" Then
                                    Fatigue = VPitches(0)
                                ElseIf BC = "RESUME" And VH = "H" Then
                                    Fatigue = HPitches(0)
                                End If
                            Else
                                ' Any other reliever starts from pitchCountRelief less the fatigue
                                ' attribute of his team roster entry, with a floor of 20. Example:
                                ' relief 40 minus fatigue 45 gives -5, which is raised to 20.
                                Fatigue = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]/PITCH").Attributes("pitchCountRelief").InnerText.Trim)
                                Fatigue -= Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TN & "]/PLAYERS/PLAYER[" & FindPlayer100(TN, x) & "]").Attributes("fatigue").InnerText.Trim)
                                If Fatigue <= 0 Then Fatigue = 20
                            End If
                        End If

                    ' The endurance scale mirrors the pitch-count one with smaller numbers: 3 off
                    ' for heat, and floors of 15 for starters and 5 for relievers. The roster
                    ' fatigue attribute takes the place of UpdateFatigue. The saved starter is not
                    ' tested here, so on resume every pitcher outside the first branch keeps the
                    ' stored Pitches(0).
                    Case "endurance"
                        If CBS = 0 Or (VH = "V" And x = RainPitchers(1) Or VH = "H" And x = RainPitchers(2)) Then
                            Fatigue = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]/PITCH").Attributes("enduranceStart").InnerText.Trim)
                            If Fatigue = 0 Then Fatigue = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]/PITCH").Attributes("enduranceRelief").InnerText.Trim)
                            If WeatherTemp = "HOT" Then Fatigue -= 3
                            Fatigue -= Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TN & "]/PLAYERS/PLAYER[" & FindPlayer100(TN, x) & "]").Attributes("fatigue").InnerText.Trim)
                            If Fatigue <= 0 Then Fatigue = 15
                        Else
                            If BC = "RESUME" And VH = "V" Then
                                Fatigue = VPitches(0)
                            ElseIf BC = "RESUME" And VH = "H" Then
                                Fatigue = HPitches(0)
                            Else
                                Fatigue = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]/PITCH").Attributes("enduranceRelief").InnerText.Trim)
                                Fatigue -= Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TN & "]/PLAYERS/PLAYER[" & FindPlayer100(TN, x) & "]").Attributes("fatigue").InnerText.Trim)
                                If Fatigue <= 0 Then Fatigue = 5
                            End If
                        End If
                End Select
            End If
        End If

        If VH = "V" Then
            ' Index slot + 10 holds the slot's position, so slot 10 writes index 20. An empty
            ' player leaves it untouched.
            If x <> 0 Then VLineup(slot + 10) = Pos
            If slot = 1 Then cboPosV1.Text = PosByNum(Pos) : lblRatV1.Text = v
            If slot = 2 Then cboPosV2.Text = PosByNum(Pos) : lblRatV2.Text = v
            If slot = 3 Then cboPosV3.Text = PosByNum(Pos) : lblRatV3.Text = v
            If slot = 4 Then cboPosV4.Text = PosByNum(Pos) : lblRatV4.Text = v
            If slot = 5 Then cboPosV5.Text = PosByNum(Pos) : lblRatV5.Text = v
            If slot = 6 Then cboPosV6.Text = PosByNum(Pos) : lblRatV6.Text = v
            If slot = 7 Then cboPosV7.Text = PosByNum(Pos) : lblRatV7.Text = v
            If slot = 8 Then cboPosV8.Text = PosByNum(Pos) : lblRatV8.Text = v
            If slot = 9 Then cboPosV9.Text = PosByNum(Pos) : lblRatV9.Text = v
            If slot = 10 Then
                ' Capacity goes both to the bar and to Pitches(0), which the RESUME branches above
                ' read back on a later call.
                prgPitcherV.Maximum = Fatigue
                VPitches(0) = Fatigue
                UpdateFatiguePanels(x, prgPitcherV, FatigueV, lblVPitLR, lblRatPV, VPitches)
            End If
        Else
            ' The home branch mirrors the visitor one with the H controls and HPitches.
            If x <> 0 Then HLineup(slot + 10) = Pos
            If slot = 1 Then cboPosH1.Text = PosByNum(Pos) : lblRatH1.Text = v
            If slot = 2 Then cboPosH2.Text = PosByNum(Pos) : lblRatH2.Text = v
            If slot = 3 Then cboPosH3.Text = PosByNum(Pos) : lblRatH3.Text = v
            If slot = 4 Then cboPosH4.Text = PosByNum(Pos) : lblRatH4.Text = v
            If slot = 5 Then cboPosH5.Text = PosByNum(Pos) : lblRatH5.Text = v
            If slot = 6 Then cboPosH6.Text = PosByNum(Pos) : lblRatH6.Text = v
            If slot = 7 Then cboPosH7.Text = PosByNum(Pos) : lblRatH7.Text = v
            If slot = 8 Then cboPosH8.Text = PosByNum(Pos) : lblRatH8.Text = v
            If slot = 9 Then cboPosH9.Text = PosByNum(Pos) : lblRatH9.Text = v
            If slot = 10 Then
                prgPitcherH.Maximum = Fatigue
                HPitches(0) = Fatigue
                UpdateFatiguePanels(x, prgPitcherH, FatigueH, lblHPitLR, lblRatPH, HPitches)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Redraws all ten slots of one side from its lineup array, label first and then position and
    ''' rating, so slot 10 also recomputes the pitcher's fatigue capacity. A slot holding PH or PR
    ''' while that side fields leaves DropDownPositions early and keeps its old position text.
    ''' </summary>
    Private Sub ShowTeam(VH As String)
        Dim i As Int16
        For i = 1 To 10
            If VH = "V" Then
                LabelizePlayer(VLineup(i), VH, i)
                DropDownPositions(VLineup(i), VH, i, VLineup(i + 10))
            Else
                LabelizePlayer(HLineup(i), VH, i)
                DropDownPositions(HLineup(i), VH, i, HLineup(i + 10))
            End If
        Next
    End Sub

    ''' <summary>
    ''' Substitutes into the visitor batting slot given by the button Tag, using the selected bench
    ''' player or the selected bullpen pitcher. List indexes are made 1-based, so 0 means nothing is
    ''' selected. With CBS at 15 and PSlotV at 10, the current pitcher is moved into the slot
    ''' instead. The incoming player keeps the fielding position on defense, becomes PH when the
    ''' slot is batting, and becomes PR when the outgoing player is on base.
    ''' </summary>
    Private Sub btnV1_Click(sender As Object, e As EventArgs) Handles btnV1.Click, btnV2.Click, btnV3.Click, btnV4.Click, btnV5.Click, btnV6.Click, btnV7.Click, btnV8.Click, btnV9.Click
        Dim i, j, SwitchOut, SlotSwitch, SwitchIn As Int16
        Dim DeputyBatterUsing, DeputyRunnerUsing As Boolean
        Dim BatSwitch As Int16 = lstBenchV.SelectedIndex + 1
        Dim RunSwitch As Int16 = lstBullpenV.SelectedIndex + 1
        ' Not binds looser than =, so this reads Not (CBS = 15). Without a selection, only the CBS
        ' 15 pitcher-insert path may continue.
        If BatSwitch < 1 And RunSwitch < 1 And Not CBS = 15 Then Exit Sub

        SlotSwitch = Val(sender.tag)
        DeputyBatterUsing = 0
        DeputyRunnerUsing = 0

        'Message Box for Pitching Change
        Dim myPitchInsert As Boolean = 1
        Dim WillAffectDefensePos As Boolean = 0
        Dim intResponse As Integer
        ' Clearing BC keeps DropDownPositions off its RESUME branches, so a new pitcher's capacity
        ' is computed from league data.
        BC = ""
        If RunSwitch > 0 Then
            ' Without a DH, slot 9 is where the pitcher bats, so no confirmation is asked.
            If Not UseDH And SlotSwitch = 9 Then GoTo Skip
            intResponse = MsgBox("Are you sure you want to place the pitcher in the " & SlotSwitch.ToString & " slot?", vbOKCancel, "Pitcher in " & SlotSwitch.ToString & " slot")
            If intResponse = vbCancel Then
                Exit Sub
            End If
        End If
Skip:
        'Do Load
        If Possession = lblScoreBoardV.Text.Trim Then
            ' On offense, replacing the current batter is a pinch hit and replacing a player on
            ' base is a pinch run. Both may hold, and the batter case wins in the loop below.
            If SlotSwitch = BatterV Then DeputyBatterUsing = 1
            For i = 1 To 3
                If VLineup(SlotSwitch) = Runners(i) Then DeputyRunnerUsing = 1
            Next
        End If
        ' When the visitor is in the field, the incoming player keeps the slot's fielding
        ' position.
        If Possession = lblScoreBoardH.Text.Trim Then WillAffectDefensePos = 1
        SwitchOut = VLineup(SlotSwitch)
        If BatSwitch > 0 Then
            SwitchIn = VBench(BatSwitch)
        ElseIf RunSwitch > 0 Then
            VCloserQualify = CloserQualify("V")
            SwitchIn = VBullpen(RunSwitch)
            ' Putting the outgoing player into slot 10 lets the loop below replace him there too.
            ' The new pitcher then fills both the batting slot and slot 10, each first marked with
            ' position 1.
            VLineup(10) = SwitchOut
            VLineup(20) = 1
            VLineup(SlotSwitch + 10) = 1
            ' Counts for the incoming pitcher start at zero, and DropDownPositions then sets
            ' VPitches(0) to his capacity.
            VPitches(0) = 0
            VPitches(1) = 0
            VPitches(2) = 0
            VPitches(3) = 0
            Array.Clear(PitchesThisPA, 0, 4)
            FatigueV = 0
            DropDownPositions(SwitchIn, "V", 10, 1)
            ShowPitchCount("V")
        ElseIf CBS = 15 And PSlotV = 10 Then
            PSlotV = -1
            SwitchIn = VLineup(10)
            VLineup(SlotSwitch + 10) = 1
            myPitchInsert = 1
        Else
            Exit Sub
        End If
        ' Every slot holding the outgoing player is replaced, which includes slot 10 when he is
        ' also the pitcher.
        For i = 1 To 10
            If VLineup(i) = SwitchOut Then

                VLineup(i) = SwitchIn
                LabelizePlayer(SwitchIn, "V", i)

                If WillAffectDefensePos Then
                    If RunSwitch > 0 Then LabelizePlayer(SwitchIn, "V", 10)
                    DropDownPositions(SwitchIn, "V", SlotSwitch, VLineup(SlotSwitch + 10))
                ElseIf DeputyBatterUsing Then
                    ' If the replaced player was fielding as pitcher, slot 10's position (index
                    ' 20) also becomes the PH code 11.
                    If VLineup(i + 10) = 1 Then VLineup(20) = 11
                    VLineup(i + 10) = 11
                    DropDownPositions(SwitchIn, "V", SlotSwitch, 11)
                    ' Hitter switches to the pinch hitter unless Hitter is InjuredV or
                    ' btnSubstitute is visible.
                    If Hitter <> InjuredV And Not btnSubstitute.Visible Then Hitter = SwitchIn
                ElseIf DeputyRunnerUsing Then
                    ' The pinch-runner case works the same way with code 12, and each base holding
                    ' the outgoing player gets the runner.
                    If VLineup(i + 10) = 1 Then VLineup(20) = 12
                    VLineup(i + 10) = 12
                    For j = 1 To 3
                        If SwitchOut = Runners(j) Then Runners(j) = SwitchIn
                    Next
                    DropDownPositions(SwitchIn, "V", SlotSwitch, 12)
                ElseIf myPitchInsert Then
                    ' Otherwise the slot keeps its stored position.
                    DropDownPositions(SwitchIn, "V", SlotSwitch, VLineup(i + 10))
                Else
                    VLineup(i + 10) = 0
                    DropDownPositions(SwitchIn, "V", SlotSwitch, 0)
                End If
                DisplayRunners()
            End If
        Next
        'Replace Deputy runner
        For j = 1 To 3
            ' Any non-empty base holding the outgoing player or InjuredV gets SwitchIn, and
            ' InjuredV is reset to 0.
            If (Runners(j) = SwitchOut Or Runners(j) = InjuredV) And Runners(j) <> 0 Then
                Runners(j) = SwitchIn
                DisplayRunners()
                InjuredV = 0
            End If
        Next
        'CBS update Rosters
        If CBS Then
            ' In CBS mode, roster row 1 entries for either player are zeroed across the first
            ' Dressed entries.
            For i = 1 To Dressed
                If Rosters(1, i) = SwitchOut Or Rosters(1, i) = SwitchIn Then Rosters(1, i) = 0
            Next
        End If
        'ShadowRunner swap out
        Array.Copy(Runners, RunnersOld, 4)
        ' RunnersOld gets a copy of elements 0 to 3 after the swap, and shadow runners follow the
        ' same swap.
        For i = 0 To 3
            If ShadowRunners(i) = SwitchOut Then ShadowRunners(i) = SwitchIn
        Next

        ' Rebuilds the visitor lists so the used bench or bullpen player no longer shows.
        PopulateBench(1)

    End Sub
    ''' <summary>
    ''' Home mirror of btnV1_Click, using HLineup, HBench, HBullpen, PSlotH, InjuredH, BatterH and
    ''' roster row 2.
    ''' </summary>
    Private Sub btnH1_Click(sender As Object, e As EventArgs) Handles btnH1.Click, btnH2.Click, btnH3.Click, btnH4.Click, btnH5.Click, btnH6.Click, btnH7.Click, btnH8.Click, btnH9.Click
        Dim i, j, SwitchOut, SlotSwitch, SwitchIn As Int16
        Dim DeputyBatterUsing, DeputyRunnerUsing As Boolean
        Dim BatSwitch As Int16 = lstBenchH.SelectedIndex + 1
        Dim RunSwitch As Int16 = lstBullpenH.SelectedIndex + 1
        If BatSwitch < 1 And RunSwitch < 1 And Not CBS = 15 Then Exit Sub

        SlotSwitch = Val(sender.tag)
        DeputyBatterUsing = 0
        DeputyRunnerUsing = 0
        'Message Box for Pitching Change
        Dim myPitchInsert As Boolean = 1
        Dim WillAffectDefensePos As Boolean = 0
        Dim intResponse As Integer
        BC = ""
        If RunSwitch > 0 Then
            If Not UseDH And SlotSwitch = 9 Then GoTo Skip
            intResponse = MsgBox("Are you sure you want to place the pitcher in the " & SlotSwitch.ToString & " slot?", vbOKCancel, "Pitcher in " & SlotSwitch.ToString & " slot")
            If intResponse = vbCancel Then
                Exit Sub
            End If
        End If
Skip:
        'Do Load
        If Possession = lblScoreBoardH.Text.Trim Then
            If SlotSwitch = BatterH Then DeputyBatterUsing = 1
            For i = 1 To 3
                If HLineup(SlotSwitch) = Runners(i) Then DeputyRunnerUsing = 1
            Next
        End If
        If Possession = lblScoreBoardV.Text.Trim Then WillAffectDefensePos = 1
        SwitchOut = HLineup(SlotSwitch)
        If BatSwitch > 0 Then
            SwitchIn = HBench(BatSwitch)
        ElseIf RunSwitch > 0 Then
            HCloserQualify = CloserQualify("H")
            SwitchIn = HBullpen(RunSwitch)
            ' As on the visitor side, slot 10 temporarily holds the outgoing player so the loop
            ' puts the reliever there as well.
            HLineup(10) = SwitchOut
            HLineup(20) = 1
            HLineup(SlotSwitch + 10) = 1
            HPitches(0) = 0
            HPitches(1) = 0
            HPitches(2) = 0
            HPitches(3) = 0
            Array.Clear(PitchesThisPA, 0, 4)
            FatigueH = 0
            ShowPitchCount("H")
            DropDownPositions(SwitchIn, "H", 10, 1)
        ElseIf CBS = 15 And PSlotH = 10 Then
            PSlotH = -1
            SwitchIn = HLineup(10)
            HLineup(SlotSwitch + 10) = 1
            myPitchInsert = 1
        Else
            Exit Sub
        End If
        For i = 1 To 10
            If HLineup(i) = SwitchOut Then

                HLineup(i) = SwitchIn
                LabelizePlayer(SwitchIn, "H", i)

                If WillAffectDefensePos Then
                    If RunSwitch > 0 Then LabelizePlayer(SwitchIn, "H", 10)
                    DropDownPositions(SwitchIn, "H", SlotSwitch, HLineup(SlotSwitch + 10))
                ElseIf DeputyBatterUsing Then
                    If HLineup(i + 10) = 1 Then HLineup(20) = 11
                    HLineup(i + 10) = 11
                    DropDownPositions(SwitchIn, "H", SlotSwitch, 11)
                    If Hitter <> InjuredH And Not btnSubstitute.Visible Then Hitter = SwitchIn
                ElseIf DeputyRunnerUsing Then
                    If HLineup(i + 10) = 1 Then HLineup(20) = 12
                    HLineup(i + 10) = 12
                    For j = 1 To 3
                        If SwitchOut = Runners(j) Then Runners(j) = SwitchIn
                    Next
                    DropDownPositions(SwitchIn, "H", SlotSwitch, 12)
                ElseIf myPitchInsert Then
                    DropDownPositions(SwitchIn, "H", SlotSwitch, HLineup(i + 10))
                Else
                    HLineup(i + 10) = 0
                    DropDownPositions(SwitchIn, "H", SlotSwitch, 0)
                End If
                DisplayRunners()
            End If
        Next
        'Replace Deputy runner
        For j = 1 To 3
            ' InjuredH is cleared as soon as a base is reassigned.
            If (Runners(j) = SwitchOut Or Runners(j) = InjuredH) And Runners(j) <> 0 Then
                Runners(j) = SwitchIn
                InjuredH = 0
                DisplayRunners()
            End If
        Next
        'CBS update Rosters
        If CBS Then
            For i = 1 To Dressed
                If Rosters(2, i) = SwitchOut Or Rosters(2, i) = SwitchIn Then Rosters(2, i) = 0
            Next
        End If
        'ShadowRunner swap out
        Array.Copy(Runners, RunnersOld, 4)
        For i = 0 To 3
            If ShadowRunners(i) = SwitchOut Then ShadowRunners(i) = SwitchIn
        Next

        PopulateBench(2)

    End Sub

    ''' <summary>
    ''' Replaces the visitor pitcher with the selected bullpen arm. Counts and batters faced are
    ''' reset, and every slot holding the outgoing pitcher gets the new one with position 1. When
    ''' that includes slot 10, DropDownPositions resizes the fatigue bar.
    ''' </summary>
    Private Sub btnVP_Click(sender As Object, e As EventArgs) Handles btnVP.Click
        Dim SwitchIn, SwitchOut, SlotSwitch, i As Int16
        Dim RunSwitch As Int16 = lstBullpenV.SelectedIndex + 1
        If RunSwitch <= 0 Then Exit Sub
        SlotSwitch = Val(sender.tag)
        ' Under the three-batter-minimum option, a pitcher who has faced fewer than 3 batters
        ' cannot be removed. For example, 2 faced blocks the change and 3 allows it. An empty
        ' pitcher slot (0) is exempt.
        If Option3BatterMinimum And Option3BatterMinimumBattersFacedV < 3 And VLineup(10) <> 0 Then
            MsgBox("The pitcher has not faced a minimum of 3 batters and may not be removed")
            Exit Sub
        End If
        ' Pitch counters, the per-plate-appearance counts and the batters-faced tally restart
        ' before the new pitcher enters.
        VPitches(0) = 0
        VPitches(1) = 0
        VPitches(2) = 0
        Array.Clear(PitchesThisPA, 0, 4)
        Option3BatterMinimumBattersFacedV = 0
        ShowPitchCount("V")
        SwitchOut = VLineup(SlotSwitch)
        SwitchIn = VBullpen(RunSwitch)
        Pitcher = SwitchIn
        FatigueV = 0
        For i = 1 To 10
            If VLineup(i) = SwitchOut Then
                ' CloserQualify is evaluated on each match, before that slot is overwritten.
                VCloserQualify = CloserQualify("V")
                VLineup(i) = SwitchIn
                VLineup(i + 10) = 1
                LabelizePlayer(SwitchIn, "V", i)
                DropDownPositions(SwitchIn, "V", i, 1)
            End If
        Next
        ' Runs after the lineup already holds the new pitcher.
        CheckUpdatePitcherRunnerExtraInningRunner2nd("V")
        'CBS update Rosters
        If CBS Then
            For i = 1 To Dressed
                ' Only the first row-1 roster entry matching the outgoing pitcher is zeroed.
                If Rosters(1, i) = SwitchOut Then
                    Rosters(1, i) = 0
                    Exit For
                End If
            Next
        End If
        ' The visitor's warmup penalty (index 1) starts at zero for the new pitcher.
        WarmupPenalty(1) = 0
        PopulateBench(1)
        DisplayRunners()

    End Sub
    ''' <summary>
    ''' Home mirror of btnVP_Click. It also reloads Throwing for the new pitcher.
    ''' </summary>
    Private Sub btnHP_Click(sender As Object, e As EventArgs) Handles btnHP.Click
        Dim SwitchIn, SwitchOut, SlotSwitch, i As Int16
        Dim RunSwitch As Int16 = lstBullpenH.SelectedIndex + 1
        If RunSwitch <= 0 Then Exit Sub
        SlotSwitch = Val(sender.tag)
        If Option3BatterMinimum And Option3BatterMinimumBattersFacedH < 3 And HLineup(10) <> 0 Then
            MsgBox("The pitcher has not faced a minimum of 3 batters and may not be removed")
            Exit Sub
        End If
        HPitches(0) = 0
        HPitches(1) = 0
        HPitches(2) = 0
        Array.Clear(PitchesThisPA, 0, 4)
        Option3BatterMinimumBattersFacedH = 0
        ShowPitchCount("H")
        SwitchOut = HLineup(SlotSwitch)
        SwitchIn = HBullpen(RunSwitch)
        Pitcher = SwitchIn
        FatigueH = 0

        ' Throwing comes from the league record of the new Pitcher, so Pitcher must be set before
        ' this line.
        Throwing = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Pitcher & "]").Attributes("throws").InnerText.Trim

        For i = 1 To 10
            If HLineup(i) = SwitchOut Then
                HCloserQualify = CloserQualify("H")
                HLineup(i) = SwitchIn
                HLineup(i + 10) = 1
                LabelizePlayer(SwitchIn, "H", i)
                DropDownPositions(SwitchIn, "H", i, 1)
            End If
        Next
        CheckUpdatePitcherRunnerExtraInningRunner2nd("H")
        'CBS update Rosters
        If CBS Then
            For i = 1 To Dressed
                If Rosters(2, i) = SwitchOut Then
                    Rosters(2, i) = 0
                    Exit For
                End If
            Next
        End If
        WarmupPenalty(2) = 0
        PopulateBench(2)
        DisplayRunners()
    End Sub

End Class
