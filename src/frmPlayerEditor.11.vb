' Turns the current player's pitching stats into simulation ratings for each batter side. It reads
' league averages and split stats from the form's text boxes and the player's nodes in xmlBB. From
' these it builds a 100-point hit-location table per side, the count boundaries, fastball and
' breaking-ball grades, and wild-pitch, passed-ball, walk, hit-by-pitch and strikeout counts. It
' also sets endurance, pitch count, closer and injury values. Most results are written into
' controls and then read back by later steps, so the order of the steps matters. The four grade
' loops can jump back to RERUNPITCHERCALC with a larger pitcher-section step, which recomputes
' everything after that label.
Partial Public Class frmPlayerEditor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Expects PlayerCurrentRecord to select a PLAYER node that has STATS with an IP attribute,
    ''' PITCH/STATSvsLHB, PITCH/STATSvsRHB, HIT/STATSLg and FIELD/STATS children, and bats and
    ''' throws attributes. It also expects the league-average boxes to be filled first.
    ''' </summary>
    Sub CalculatePitcher()
        ' BallsHitGrade (left side) and HitEvenPitch (right side) start at 0 on each call. They
        ' choose the multiplier step, from 1.0 up to 1.3, applied to each side's pitcher section.
        Dim BallsHitGrade, HitEvenPitch As Short
        Dim tBAC, tBFC, BAC, BFC As Single
        ' Only slots 0 to 3 are filled: 0 is the ahead-in-count total, 1 and 2 are weighted thirds
        ' and sixths of the count spread, and 3 is the offset added to every grade in the four
        ' loops.
        Dim TgLeft(12) As Single
        Dim EvenCount As Short
        Dim LeagueIP As Integer
        Dim tBALC, tBLC, BALC, BLC As Single
        ' Div3, Div7 and Div10 set how many units of a league average make one grade point in the
        ' grade terms below.
        Dim Div3 As Short = 3
        Dim Div7 As Short = 7
        Dim Div10 As Short = 10
        Dim InjuryCalc As Single
        ' Index meaning follows the output labels: 0 pitcher, 1 to 6 infield with 2 fixed at 2, 7
        ' to 9 outfield, 10 a copy of 0, 11 park and 13 power.
        Dim LeftDefence(13), RightDefence(13) As Short
        Dim BBWalk As Boolean
        Dim PitchingYear, xPitchingStatsLg, xPitchingStatsLHB, xPitchingStatsRHB, xFieldStats As Xml.XmlElement
        Dim LeftAvg, RightAvg, BothAvg As Single
        ' LeftBB and RightBB hold plate appearances per side, at-bats plus walks, and are the
        ' denominator of nearly every rate below. They are 1 when a side has no at-bats, to avoid
        ' dividing by zero.
        Dim RightBB, LeftBB As Single
        Dim tBASC, tBSC, BASC, BSC As Single
        Dim TgLftPct, TgRtPct As Single
        Dim Fudge, FIPConst As Single
        Dim BallAroundProp, PassBallProp, JunkProp, InningsPerGame As Single
        Dim Counter, BBKCalc As Short

        Dim quickIP As Short
        quickIP = CShort(Int(Val(Me.txtIP.Text)))

        Dim quickIPrmdr As Single
        quickIPrmdr = CSng(Val(txtIP.Text) - Int(Val(txtIP.Text)))

        BBKCalc = 0
        LeagueIP = 0
        PitchingYear = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/STATS")
        xPitchingStatsLHB = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/PITCH/STATSvsLHB")
        xPitchingStatsRHB = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/PITCH/STATSvsRHB")
        xPitchingStatsLg = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/STATSLg")
        xFieldStats = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/FIELD/STATS[1]")
        ' LeagueIP comes from the league stats text and falls back to 162 when it is zero or not
        ' numeric, because Val returns 0. It scales the decision threshold and the injury formula.
        LeagueIP = Val(TildaParser(xPitchingStatsLg.InnerText.Trim, 0, 1))
        If LeagueIP = 0 Then LeagueIP = 162
        ' Every league average is a baseline or a divisor later, so a zero in any of the seven
        ' boxes stops the method before anything is written.
        If Val(Me.txtLGBBK.Text) = 0 Or Val(Me.txtLgERA.Text) = 0 Or Val(Me.txtLGBA.Text) = 0 Or Val(Me.txtLGSlugPct.Text) = 0 Or Val(Me.txtLgPnP.Text) = 0 Or Val(Me.txtLgOBP.Text) = 0 Or Val(Me.txtLgHRPct.Text) = 0 Then
            MsgBox("Please calculate and save League Averages, first.")
            Exit Sub
        End If
        ' txtPGames is a divisor in the starter ratio and the per-game terms, so zero or negative
        ' games stop here.
        If Val(txtPGames.Text) <= 0 Then
            MsgBox("Please enter statistical data, first.")
            Exit Sub
        End If
        ' With no at-bats on either side there is nothing to split, and the method returns without
        ' a message.
        If Val(Me.txtPRightAB.Text) + Val(Me.txtPLeftAB.Text) <= 0 Then Exit Sub
        ' The IP attribute uses tenths for outs. For "123.2", quickIP is 123 and the remainder 0.2
        ' times 10 gives 2 outs.
        quickIP = CShort(Int(Val(PitchingYear.Attributes("IP").InnerText.Trim)))
        quickIPrmdr = Val(PitchingYear.Attributes("IP").InnerText.Trim) - quickIP
        quickIPrmdr = quickIPrmdr * 10
        If Val(quickIP) > 0 Then
            ' ERA is earned runs per thirds-adjusted inning times 9. For 40 earned runs in
            ' "123.2", 40 / 123.667 * 9 gives "2.91". The text box is divided directly, relying on
            ' VB's implicit string-to-number conversion.
            txtPERA.Text = Format(((txtPEarnedRuns.Text / (quickIP + quickIPrmdr * 1 / 3)) * 9), "0.00")
        Else
            ' With less than one full inning the ERA is blank, so the later Val(txtPERA.Text)
            ' reads 0.
            txtPERA.Text = ""
        End If
        txtOutput.Clear()
        ' Bats and throws are copied from the player node. cboThrow decides which side's grade
        ' gets the same-hand bump further down.
        Me.cboBats.Text = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]").Attributes("bats").InnerText.Trim
        Me.cboThrow.Text = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]").Attributes("throws").InnerText.Trim
        ' LeftBB example: 200 at-bats and 20 walks give 220.
        If Val(Me.txtPLeftAB.Text) <> 0 Then
            LeftBB = Val(Me.txtPLeftAB.Text) + Val(Me.txtPLeftBB.Text)
        Else
            LeftBB = 1
        End If
        If Val(Me.txtPRightAB.Text) <> 0 Then
            RightBB = Val(Me.txtPRightAB.Text) + Val(Me.txtPRightBB.Text)
        Else
            RightBB = 1
        End If
' This is where the GoTo in the four grade loops comes back in. Everything below is recomputed
' from LeftBB, RightBB and the two grade steps, so only those steps carry over between runs. Each
' jump needs its step to be below 6 before raising it, which limits how many reruns a side can
' have.
RERUNPITCHERCALC:
        ' The on-base value per side is (hits + walks) / plate appearances: 50 hits, 20 walks and
        ' LeftBB 220 give .318. LeftAvg is later overwritten with a grade term, so the display
        ' boxes are filled now.
        LeftAvg = ((Val(Me.txtPLeftHits.Text) + Val(Me.txtPLeftBB.Text)) / LeftBB)
        RightAvg = ((Val(Me.txtPRightHits.Text) + Val(Me.txtPRightBB.Text)) / RightBB)
        BothAvg = (((Val(Me.txtPLeftHits.Text) + Val(Me.txtPLeftBB.Text) + Val(Me.txtPRightHits.Text) + Val(Me.txtPRightBB.Text)) / (LeftBB + RightBB)))
        Me.txtOBPL.Text = CStr(LeftAvg)
        Me.txtOBPR.Text = CStr(RightAvg)
        ' Stored per-side totals are used when the left value in the stats text is positive.
        ' Otherwise each side is estimated as LeftBB times the combined on-base value times 1.6;
        ' for example 220 * .3 * 1.6 = 105.6. These totals divide the wild-pitch and passed-ball
        ' rates.
        If Val(TildaParser(xPitchingStatsLHB.InnerText.Trim, 0, 80)) > 0 Then
            TgLftPct = Val(TildaParser(xPitchingStatsLHB.InnerText.Trim, 0, 80))
            TgRtPct = Val(TildaParser(xPitchingStatsRHB.InnerText.Trim, 0, 80))
        Else
            TgLftPct = LeftBB * BothAvg * 1.6
            TgRtPct = RightBB * BothAvg * 1.6
        End If
        Me.txtBBKL.Text = Format(Val(Me.txtPLeftBB.Text) / Val(Me.txtPLeftSO.Text), "0.00")
        Me.txtBBKR.Text = Format(Val(Me.txtPRightBB.Text) / Val(Me.txtPRightSO.Text), "0.00")
        ' This is the share of plate appearances that did not end in a strikeout. It is compared
        ' against the league value in txtLgPnP.
        BallAroundProp = (LeftBB - Val(Me.txtPLeftSO.Text)) / LeftBB
        ' The pitcher section is (1 - (share - league)) * 45, scaled by 1.05 per step. With a
        ' share of .80, a league value of .78 and step 2: 0.98 * 45 * 1.1 = 48.51, which rounds to
        ' 49. Whatever the step, the result is capped at 65 just below.
        Select Case BallsHitGrade
            Case 0
                BallAroundProp = ((1 - (BallAroundProp - Val(Me.txtLgPnP.Text))) * 45)
                If BallAroundProp > 65 Then
                    BallAroundProp = 65
                End If
            Case 1
                BallAroundProp = ((1 - (BallAroundProp - Val(Me.txtLgPnP.Text))) * 45) * 1.05
            Case 2
                BallAroundProp = ((1 - (BallAroundProp - Val(Me.txtLgPnP.Text))) * 45) * 1.1
            Case 3
                BallAroundProp = ((1 - (BallAroundProp - Val(Me.txtLgPnP.Text))) * 45) * 1.15
            Case 4
                BallAroundProp = ((1 - (BallAroundProp - Val(Me.txtLgPnP.Text))) * 45) * 1.2
            Case 5
                BallAroundProp = ((1 - (BallAroundProp - Val(Me.txtLgPnP.Text))) * 45) * 1.25
            Case 6
                BallAroundProp = ((1 - (BallAroundProp - Val(Me.txtLgPnP.Text))) * 45) * 1.3
        End Select
        If BallAroundProp > 65 Then
            BallAroundProp = 65
        End If
        ' Rounds half up. LeftDefence(0) is both a slot of the table and the denominator of every
        ' count formula in the loops. It is also checked against 55 before a rerun is allowed.
        BallAroundProp = Int(BallAroundProp + 0.5)
        LeftDefence(0) = BallAroundProp
        Me.txtOutput.Text = "Pitcher L " & BallAroundProp.ToString & vbCrLf
        Me.txtPnPL.Text = CStr((LeftBB - Val(Me.txtPLeftSO.Text)) / LeftBB)
        ' Power is 5 plus the home-run rate's distance from league, in units of one fifth of the
        ' league rate, clamped to 1..15. A .030 rate against a league .025 gives 0.005 / 0.005 + 5
        ' = 6.
        BallAroundProp = (Val(Me.txtPLeftHomeruns.Text) / LeftBB)
        BallAroundProp = ((BallAroundProp - Val(Me.txtLgHRPct.Text)) / (Val(Me.txtLgHRPct.Text) / 5) + 5)
        If BallAroundProp < 1 Then
            BallAroundProp = 1
        End If
        If BallAroundProp > 15 Then
            BallAroundProp = 15
        End If
        LeftDefence(13) = CShort(Int(BallAroundProp + 0.5))
        txtOutput.Text &= "Power L " & LeftDefence(13).ToString & vbCrLf
        Me.txtHRL.Text = CStr(Val(Me.txtPLeftHomeruns.Text) / LeftBB)
        ' Singles + 2*doubles + 3*triples + 4*homers gives total bases, here divided by plate
        ' appearances, not at-bats.
        BallAroundProp = ((Val(Me.txtPLeftHits.Text) - Val(Me.txtPLeftDoubles.Text) - Val(Me.txtPLeftTriples.Text) - Val(Me.txtPLeftHomeruns.Text) + Val(Me.txtPLeftDoubles.Text) * 2 + Val(Me.txtPLeftTriples.Text) * 3 + Val(Me.txtPLeftHomeruns.Text) * 4) / LeftBB)
        ' The outfield total is (1 + slugging gap) * 18/50 of what remains after pitcher, power
        ' and 6, clamped to 7..36. With pitcher 49, power 6 and no gap: 0.36 * 39 = 14.04, which
        ' becomes 14.
        BallAroundProp = Int(((1 + (BallAroundProp - Val(Me.txtLGSlugPct.Text))) * 18 / 50) * (100 - LeftDefence(0) - LeftDefence(13) - 6) + 0.5)
        If BallAroundProp < 7 Then
            BallAroundProp = 7
        End If
        If BallAroundProp > 36 Then
            BallAroundProp = 36
        End If
        ' Left and right field each take 6/19.5 of the total, rounded, and center takes the
        ' remainder, so the three always add up to the total. For 14 that gives 4, 4 and 6.
        LeftDefence(7) = CShort(Int(BallAroundProp * 6 / 19.5 + 0.5))
        LeftDefence(9) = CShort(Int(BallAroundProp * 6 / 19.5 + 0.5))
        LeftDefence(8) = CShort(BallAroundProp - LeftDefence(9) - LeftDefence(7))
        txtOutput.Text &= "Outfield L " & BallAroundProp.ToString & vbCrLf
        ' These display values divide by at-bats, unlike the table inputs, which divide by plate
        ' appearances.
        Me.txtSlgL.Text = CStr((Val(Me.txtPLeftHits.Text) - Val(Me.txtPLeftDoubles.Text) - Val(Me.txtPLeftTriples.Text) - Val(Me.txtPLeftHomeruns.Text) + Val(Me.txtPLeftDoubles.Text) * 2 + Val(Me.txtPLeftTriples.Text) * 3 + Val(Me.txtPLeftHomeruns.Text) * 4) / Val(Me.txtPLeftAB.Text))
        Me.txtBAL.Text = CStr(Val(Me.txtPLeftHits.Text) / Val(Me.txtPLeftAB.Text))
        BallAroundProp = ((Val(Me.txtPLeftHits.Text) - Val(Me.txtPLeftDoubles.Text) - Val(Me.txtPLeftTriples.Text) - Val(Me.txtPLeftHomeruns.Text) + Val(Me.txtPLeftDoubles.Text) * 2 + Val(Me.txtPLeftTriples.Text) * 3 + Val(Me.txtPLeftHomeruns.Text) * 4) / LeftBB)
        ' Park is 6 plus the total-base rate's gap from league slugging, in units of a quarter of
        ' league average, clamped to 4..12.
        BallAroundProp = (6 + (BallAroundProp - Val(Me.txtLGSlugPct.Text)) / (Val(Me.txtLGBA.Text) / 4))
        LeftDefence(11) = CShort(Int(BallAroundProp + 0.5))
        If LeftDefence(11) > 12 Then LeftDefence(11) = 12
        If LeftDefence(11) < 4 Then LeftDefence(11) = 4
        txtOutput.Text &= "Park L " & LeftDefence(11).ToString & vbCrLf
        LeftDefence(2) = CShort(2)
        ' The infield total is whatever is left of 100, so slots 0, 1 to 9, 11 and 13 always sum
        ' to exactly 100. Slots 1, 3, 4 and 5 take 2.5, 2, 9 and 6 parts of 28.5, and slot 6 takes
        ' the remainder. For a remainder of 23: 2, 2, 7, 5, and 7 for slot 6.
        BallAroundProp = (100 - LeftDefence(0) - LeftDefence(13) - LeftDefence(7) - LeftDefence(8) - LeftDefence(9) - LeftDefence(11) - LeftDefence(2))
        LeftDefence(1) = CShort(Int(BallAroundProp * 2.5 / 28.5 + 0.5))
        LeftDefence(3) = CShort(Int(BallAroundProp * 2 / 28.5 + 0.5))
        LeftDefence(4) = CShort(Int(BallAroundProp * 9 / 28.5 + 0.5))
        LeftDefence(5) = CShort(Int(BallAroundProp * 6 / 28.5 + 0.5))
        LeftDefence(6) = CShort(BallAroundProp - LeftDefence(1) - LeftDefence(3) - LeftDefence(4) - LeftDefence(5))
        txtOutput.Text &= "Infield L " & BallAroundProp.ToString & vbCrLf
        ' Slot 10 repeats the pitcher value. It enters the cumulative bounds but not the 100
        ' split.
        LeftDefence(10) = CShort(LeftDefence(0))
        ' Each Match box is a running total minus 1, giving the top of that section's 0-based
        ' range. The order is power, then 1 to 9, 10 and 11. Power 6 gives 5, and pitcher 2 then
        ' gives 7. Because slot 10 equals slot 0, the park bound always ends at 99.
        Me.txtMatchPwrL.Text = CStr(LeftDefence(13) - 1)
        Me.txtMatchPL.Text = CStr(LeftDefence(13) + LeftDefence(1) - 1)
        Me.txtMatchCL.Text = CStr(LeftDefence(13) + LeftDefence(1) + LeftDefence(2) - 1)
        Me.txtMatch1BL.Text = CStr(LeftDefence(13) + LeftDefence(1) + LeftDefence(2) + LeftDefence(3) - 1)
        Me.txtMatch2BL.Text = CStr(LeftDefence(13) + LeftDefence(1) + LeftDefence(2) + LeftDefence(3) + LeftDefence(4) - 1)
        Me.txtMatch3BL.Text = CStr(LeftDefence(13) + LeftDefence(1) + LeftDefence(2) + LeftDefence(3) + LeftDefence(4) + LeftDefence(5) - 1)
        Me.txtMatchSSL.Text = CStr(LeftDefence(13) + LeftDefence(1) + LeftDefence(2) + LeftDefence(3) + LeftDefence(4) + LeftDefence(5) + LeftDefence(6) - 1)
        Me.txtMatchLFL.Text = CStr(LeftDefence(13) + LeftDefence(1) + LeftDefence(2) + LeftDefence(3) + LeftDefence(4) + LeftDefence(5) + LeftDefence(6) + LeftDefence(7) - 1)
        Me.txtMatchCFL.Text = CStr(LeftDefence(13) + LeftDefence(1) + LeftDefence(2) + LeftDefence(3) + LeftDefence(4) + LeftDefence(5) + LeftDefence(6) + LeftDefence(7) + LeftDefence(8) - 1)
        Me.txtMatchRFL.Text = CStr(LeftDefence(13) + LeftDefence(1) + LeftDefence(2) + LeftDefence(3) + LeftDefence(4) + LeftDefence(5) + LeftDefence(6) + LeftDefence(7) + LeftDefence(8) + LeftDefence(9) - 1)
        Me.txtMatchvsPL.Text = CStr(LeftDefence(13) + LeftDefence(1) + LeftDefence(2) + LeftDefence(3) + LeftDefence(4) + LeftDefence(5) + LeftDefence(6) + LeftDefence(7) + LeftDefence(8) + LeftDefence(9) + LeftDefence(10) - 1)
        Me.txtMatchPrkL.Text = CStr(LeftDefence(13) + LeftDefence(1) + LeftDefence(2) + LeftDefence(3) + LeftDefence(4) + LeftDefence(5) + LeftDefence(6) + LeftDefence(7) + LeftDefence(8) + LeftDefence(9) + LeftDefence(10) + LeftDefence(11) - 1)
        ' The right side repeats the left-side steps with RightBB, the right-side stat boxes and
        ' the HitEvenPitch step, filling RightDefence.
        BallAroundProp = ((RightBB - Val(Me.txtPRightSO.Text)) / RightBB)
        Select Case HitEvenPitch
            Case 0
                BallAroundProp = ((1 - (BallAroundProp - Val(Me.txtLgPnP.Text))) * 45)
                If BallAroundProp > 65 Then
                    BallAroundProp = 65
                End If
            Case 1
                BallAroundProp = ((1 - (BallAroundProp - Val(Me.txtLgPnP.Text))) * 45) * 1.05
            Case 2
                BallAroundProp = ((1 - (BallAroundProp - Val(Me.txtLgPnP.Text))) * 45) * 1.1
            Case 3
                BallAroundProp = ((1 - (BallAroundProp - Val(Me.txtLgPnP.Text))) * 45) * 1.15
            Case 4
                BallAroundProp = ((1 - (BallAroundProp - Val(Me.txtLgPnP.Text))) * 45) * 1.2
            Case 5
                BallAroundProp = ((1 - (BallAroundProp - Val(Me.txtLgPnP.Text))) * 45) * 1.25
            Case 6
                BallAroundProp = ((1 - (BallAroundProp - Val(Me.txtLgPnP.Text))) * 45) * 1.3
        End Select
        If BallAroundProp > 65 Then
            BallAroundProp = 65
        End If
        BallAroundProp = Int(BallAroundProp + 0.5)
        RightDefence(0) = BallAroundProp
        txtOutput.Text &= "Pitcher R " & BallAroundProp.ToString & vbCrLf
        Me.txtPnPR.Text = CStr((RightBB - Val(Me.txtPRightSO.Text)) / RightBB)
        BallAroundProp = (Val(Me.txtPRightHomeruns.Text) / RightBB)
        BallAroundProp = ((BallAroundProp - Val(Me.txtLgHRPct.Text)) / (Val(Me.txtLgHRPct.Text) / 5) + 5)
        If BallAroundProp < 1 Then
            BallAroundProp = 1
        End If
        If BallAroundProp > 15 Then
            BallAroundProp = 15
        End If
        RightDefence(13) = CShort(Int(BallAroundProp + 0.5))
        txtOutput.Text &= "Power R " & RightDefence(13).ToString & vbCrLf
        Me.txtHRR.Text = CStr(Val(Me.txtPRightHomeruns.Text) / RightBB)
        BallAroundProp = ((Val(Me.txtPRightHits.Text) - Val(Me.txtPRightDoubles.Text) - Val(Me.txtPRightTriples.Text) - Val(Me.txtPRightHomeruns.Text) + Val(Me.txtPRightDoubles.Text) * 2 + Val(Me.txtPRightTriples.Text) * 3 + Val(Me.txtPRightHomeruns.Text) * 4) / RightBB)
        BallAroundProp = Int(((1 + (BallAroundProp - Val(Me.txtLGSlugPct.Text))) * 18 / 50) * (100 - RightDefence(0) - RightDefence(13) - 6) + 0.5)
        If BallAroundProp < 7 Then
            BallAroundProp = 7
        End If
        If BallAroundProp > 36 Then
            BallAroundProp = 36
        End If
        RightDefence(7) = CShort(Int(BallAroundProp * 6 / 19.5 + 0.5))
        RightDefence(9) = CShort(Int(BallAroundProp * 6 / 19.5 + 0.5))
        RightDefence(8) = BallAroundProp - RightDefence(9) - RightDefence(7)
        txtOutput.Text &= "Outfield R " & BallAroundProp.ToString & vbCrLf
        Me.txtSlgR.Text = CStr((Val(Me.txtPRightHits.Text) - Val(Me.txtPRightDoubles.Text) - Val(Me.txtPRightTriples.Text) - Val(Me.txtPRightHomeruns.Text) + Val(Me.txtPRightDoubles.Text) * 2 + Val(Me.txtPRightTriples.Text) * 3 + Val(Me.txtPRightHomeruns.Text) * 4) / Val(Me.txtPRightAB.Text))
        Me.txtBAR.Text = CStr(Val(Me.txtPRightHits.Text) / Val(Me.txtPRightAB.Text))
        BallAroundProp = ((Val(Me.txtPRightHits.Text) - Val(Me.txtPRightDoubles.Text) - Val(Me.txtPRightTriples.Text) - Val(Me.txtPRightHomeruns.Text) + Val(Me.txtPRightDoubles.Text) * 2 + Val(Me.txtPRightTriples.Text) * 3 + Val(Me.txtPRightHomeruns.Text) * 4) / RightBB)
        BallAroundProp = (6 + (BallAroundProp - Val(Me.txtLGSlugPct.Text)) / (Val(Me.txtLGBA.Text) / 4))
        RightDefence(11) = CShort(Int(BallAroundProp + 0.5))
        If RightDefence(11) > 12 Then RightDefence(11) = 12
        If RightDefence(11) < 4 Then RightDefence(11) = 4
        txtOutput.Text &= "Park R " & RightDefence(11).ToString & vbCrLf
        RightDefence(2) = CShort(2)
        BallAroundProp = (100 - RightDefence(0) - RightDefence(13) - RightDefence(7) - RightDefence(8) - RightDefence(9) - RightDefence(11) - RightDefence(2))
        RightDefence(1) = CShort(Int(BallAroundProp * 2.5 / 28.5 + 0.5))
        RightDefence(3) = CShort(Int(BallAroundProp * 2 / 28.5 + 0.5))
        RightDefence(4) = CShort(Int(BallAroundProp * 9 / 28.5 + 0.5))
        RightDefence(5) = CShort(Int(BallAroundProp * 6 / 28.5 + 0.5))
        RightDefence(6) = CShort(BallAroundProp - RightDefence(1) - RightDefence(3) - RightDefence(4) - RightDefence(5))
        txtOutput.Text &= "Infield R " & BallAroundProp.ToString & vbCrLf
        RightDefence(10) = RightDefence(0)
        Me.txtMatchPwrR.Text = CStr(RightDefence(13) - 1)
        Me.txtMatchPR.Text = CStr(RightDefence(13) + RightDefence(1) - 1)
        Me.txtMatchCR.Text = CStr(RightDefence(13) + RightDefence(1) + RightDefence(2) - 1)
        Me.txtMatch1BR.Text = CStr(RightDefence(13) + RightDefence(1) + RightDefence(2) + RightDefence(3) - 1)
        Me.txtMatch2BR.Text = CStr(RightDefence(13) + RightDefence(1) + RightDefence(2) + RightDefence(3) + RightDefence(4) - 1)
        Me.txtMatch3BR.Text = CStr(RightDefence(13) + RightDefence(1) + RightDefence(2) + RightDefence(3) + RightDefence(4) + RightDefence(5) - 1)
        Me.txtMatchSSR.Text = CStr(RightDefence(13) + RightDefence(1) + RightDefence(2) + RightDefence(3) + RightDefence(4) + RightDefence(5) + RightDefence(6) - 1)
        Me.txtMatchLFR.Text = CStr(RightDefence(13) + RightDefence(1) + RightDefence(2) + RightDefence(3) + RightDefence(4) + RightDefence(5) + RightDefence(6) + RightDefence(7) - 1)
        Me.txtMatchCFR.Text = CStr(RightDefence(13) + RightDefence(1) + RightDefence(2) + RightDefence(3) + RightDefence(4) + RightDefence(5) + RightDefence(6) + RightDefence(7) + RightDefence(8) - 1)
        Me.txtMatchRFR.Text = CStr(RightDefence(13) + RightDefence(1) + RightDefence(2) + RightDefence(3) + RightDefence(4) + RightDefence(5) + RightDefence(6) + RightDefence(7) + RightDefence(8) + RightDefence(9) - 1)
        Me.txtMatchvsPR.Text = CStr(RightDefence(13) + RightDefence(1) + RightDefence(2) + RightDefence(3) + RightDefence(4) + RightDefence(5) + RightDefence(6) + RightDefence(7) + RightDefence(8) + RightDefence(9) + RightDefence(10) - 1)
        Me.txtMatchPrkR.Text = CStr(RightDefence(13) + RightDefence(1) + RightDefence(2) + RightDefence(3) + RightDefence(4) + RightDefence(5) + RightDefence(6) + RightDefence(7) + RightDefence(8) + RightDefence(9) + RightDefence(10) + RightDefence(11) - 1)

        ' The ERA term gains one point for each fifth of league ERA below league. A 3.20 ERA
        ' against a league 4.00 gives 0.8 / 0.8 = 1.
        BallAroundProp = Val(txtPERA.Text)
        BallAroundProp = -(BallAroundProp - Val(txtLgERA.Text)) / (Val(txtLgERA.Text) / 5)
        TgLeft(0) = BallAroundProp
        ' Win percentage counts only above a decision threshold proportional to LeagueIP, which is
        ' 10 decisions at 162. Below that, .500 is used, so the term is 0.
        If (Val(txtPWins.Text) + Val(txtPLosses.Text)) > 0.06172839506172839 * LeagueIP Then
            BallAroundProp = Val(txtPWins.Text) / (Val(txtPWins.Text) + Val(txtPLosses.Text))
        Else
            BallAroundProp = 0.5
        End If
        ' Each .100 above .500 adds one point: a 12-8 record gives .600 and +1.
        BallAroundProp = (BallAroundProp - 0.5) / 0.1
        TgLeft(0) += BallAroundProp
        ' The combined term is capped at 4 on top only. The ahead total is 35 + 5 points, rounded,
        ' with a floor of 15, so it ranges from 15 to 55.
        If TgLeft(0) > 4 Then TgLeft(0) = 4
        TgLeft(0) = Int(35 + TgLeft(0) * 5 + 0.5)
        If TgLeft(0) < 15 Then TgLeft(0) = 15
        ' Ahead, the fixed 15 even and behind always total 80. Ahead 45 leaves 20 behind.
        BallAroundProp = 80 - TgLeft(0) - 15
        ' JunkProp and InningsPerGame are borrowed here to hold the remainders of behind mod 6 and
        ' ahead mod 3. Those leftover points go one each to specific counts below.
        JunkProp = BallAroundProp Mod 6
        InningsPerGame = TgLeft(0) Mod 3
        EvenCount = 15
        txtOutput.Text &= "Ahead " & TgLeft(0).ToString & " Even 15  Behind " & BallAroundProp.ToString & vbCrLf
        ' The count boxes hold cumulative upper bounds. The 0-0 slice is numMod00Cnt wide and is
        ' taken out of the even pool.
        txtCnt00.Text = CStr(numMod00Cnt.Value - 1)
        EvenCount = EvenCount - numMod00Cnt.Value
        ' Each third of ahead goes to 0-1, 0-2 and 1-2. Ahead-remainder points go to 0-1, then
        ' 0-2.
        txtCnt01.Text = CStr(CDbl(txtCnt00.Text) + Int(TgLeft(0) * 1 / 3))
        If InningsPerGame >= 1 Then
            txtCnt01.Text = CStr(CDbl(txtCnt01.Text) + 1)
        End If
        txtCnt02.Text = CStr(CDbl(txtCnt01.Text) + Int(TgLeft(0) * 1 / 3))
        If InningsPerGame >= 2 Then
            txtCnt02.Text = CStr(CDbl(txtCnt02.Text) + 1)
        End If
        ' Each sixth of behind goes to 1-0, 2-0, 2-1, 3-0, 3-1 and 3-2. Remainder points go to
        ' 1-0, 2-0, 3-0, 2-1 and 3-1 in that order, so 3-2 never gets one.
        txtCnt10.Text = CStr(CDbl(txtCnt02.Text) + Int(BallAroundProp * 1 / 6))
        If JunkProp >= 1 Then
            txtCnt10.Text = CStr(CDbl(txtCnt10.Text) + 1)
        End If
        ' The even pool left after 0-0 is split 5/8 to 1-1, rounded, and the rest to 2-2. With a
        ' pool of 12 that is 8 and 4.
        txtCnt11.Text = CStr(CDbl(txtCnt10.Text) + Int(EvenCount * 5 / 8 + 0.5))
        EvenCount = CShort(EvenCount - Int(EvenCount * 5 / 8 + 0.5))
        txtCnt12.Text = CStr(CDbl(txtCnt11.Text) + Int(TgLeft(0) * 1 / 3))
        txtCnt20.Text = CStr(CDbl(txtCnt12.Text) + Int(BallAroundProp * 1 / 6))
        If JunkProp >= 2 Then
            txtCnt20.Text = CStr(CDbl(txtCnt20.Text) + 1)
        End If
        txtCnt21.Text = CStr(CDbl(txtCnt20.Text) + Int(BallAroundProp * 1 / 6))
        If JunkProp >= 4 Then
            txtCnt21.Text = CStr(CDbl(txtCnt21.Text) + 1)
        End If
        ' Worked through with ahead 45, behind 20 and numMod00Cnt 3, the bounds run 2, 17, 32, 36,
        ' 44, 59, 63, 66, 70, 73, 76, 79. The 80 points therefore end at 79 before the batter
        ' slot.
        txtCnt22.Text = CStr(CDbl(txtCnt21.Text) + EvenCount)
        txtCnt30.Text = CStr(CDbl(txtCnt22.Text) + Int(BallAroundProp * 1 / 6))
        If JunkProp >= 3 Then
            txtCnt30.Text = CStr(CDbl(txtCnt30.Text) + 1)
        End If
        txtCnt31.Text = CStr(CDbl(txtCnt30.Text) + Int(BallAroundProp * 1 / 6))
        If JunkProp >= 5 Then
            txtCnt31.Text = CStr(CDbl(txtCnt31.Text) + 1)
        End If
        txtCnt32.Text = CStr(CDbl(txtCnt31.Text) + Int(BallAroundProp * 1 / 6))
        ' The batter slot adds 20, so with 80 count points the last bound is 99.
        txtCntBat.Text = CStr(CDbl(txtCnt32.Text) + 20)
        ' TgLeft(3) is (4 per third of ahead minus 10 per sixth of behind) / 80. Ahead 45 and
        ' behind 20 give (60 - 30) / 80 = 0.375. Both sides use it in every grade denominator.
        TgLeft(1) = (Int(TgLeft(0) * 1 / 3) * 4)
        TgLeft(2) = Int(BallAroundProp * 1 / 6) * 10
        TgLeft(3) = (TgLeft(1) - TgLeft(2)) / 80
        ' BBKCalc is the width of the 3-0 through 3-2 bounds plus 2; the example above gives 79 -
        ' 70 + 2 = 11. It sets the BBKCalc / (100 - BBKCalc) factor that trims walks.
        BBKCalc = CShort(Val(Me.txtCnt32.Text) - Val(Me.txtCnt22.Text) + 2)
        BallAroundProp = Val(txtPERA.Text)
        ' This is the ERA term again on a finer scale: a 3.20 ERA against a league 4.00 gives 0.8
        ' / (4/7) = 1.4, later clamped to ±1.5.
        BallAroundProp = -(BallAroundProp - Val(txtLgERA.Text)) / (Val(txtLgERA.Text) / Div7)
        ' With more than 10 decisions, the win term is the gap from .500 in units of 0.5/3, so
        ' 12-8 gives 0.6. With fewer it is exactly 0.
        If Val(txtPGS.Text) / Val(txtPGames.Text) > 0.5 And (Val(txtPWins.Text) + Val(txtPLosses.Text)) > 10 Then
            JunkProp = Val(txtPWins.Text) / (Val(txtPWins.Text) + Val(txtPLosses.Text))
            JunkProp = (JunkProp - 0.5) / (0.5 / Div3)
        ElseIf (Val(txtPWins.Text) + Val(txtPLosses.Text)) > 10 Then
            JunkProp = Val(txtPWins.Text) / (Val(txtPWins.Text) + Val(txtPLosses.Text))
            JunkProp = (JunkProp - 0.5) / (0.5 / Div3)
        Else
            JunkProp = 0.5
            JunkProp = (JunkProp - 0.5) / (0.5 / Div3)
        End If
        ' Starters, meaning more than half their games were starts, are measured against 7 innings
        ' per game and 150 innings. Others are measured against 1.5 and 50. For 180 innings in 30
        ' starts: (6 - 7) / 2 = -0.5, and Fudge = 30 / 50 = 0.6 before clamping. txtIP is read as
        ' a plain decimal here.
        If Val(txtPGS.Text) / Val(txtPGames.Text) > 0.5 Then
            InningsPerGame = Val(txtIP.Text) / Val(txtPGames.Text)
            InningsPerGame = (InningsPerGame - 7) / (6 / Div3)
            Fudge = (Val(txtIP.Text) - 150) / (150 / Div3)
        Else
            InningsPerGame = Val(txtIP.Text) / Val(txtPGames.Text)
            InningsPerGame = (InningsPerGame - 1.5) / (1.5 / Div3)
            Fudge = (Val(txtIP.Text) - 50) / (50 / Div3)
        End If
        ' FIPConst keeps the unclamped innings term for the low-volume grade limit applied after
        ' grading.
        FIPConst = Fudge
        ' The on-base term gains one point for each tenth of league OBP below league: .288 against
        ' .320 gives +1, clamped to ±2.
        LeftAvg = -(LeftAvg - Val(txtLgOBP.Text)) / (Val(txtLgOBP.Text) / Div10)
        RightAvg = -(RightAvg - Val(txtLgOBP.Text)) / (Val(txtLgOBP.Text) / Div10)
        ' Clamps keep each term small: innings ±0.5, ERA ±1.5, wins ±1.5, innings per game ±0.5.
        If Fudge > 0.5 Then Fudge = 0.5
        If Fudge < -0.5 Then Fudge = -0.5
        If BallAroundProp > 1.5 Then BallAroundProp = 1.5
        If BallAroundProp < -1.5 Then BallAroundProp = -1.5
        If JunkProp > 1.5 Then JunkProp = 1.5
        If JunkProp < -1.5 Then JunkProp = -1.5
        If InningsPerGame > 0.5 Then InningsPerGame = 0.5
        If InningsPerGame < -0.5 Then InningsPerGame = -0.5
        If LeftAvg > 2 Then LeftAvg = 2
        If LeftAvg < -2 Then LeftAvg = -2
        If RightAvg > 2 Then RightAvg = 2
        If RightAvg < -2 Then RightAvg = -2
        ' These lines append the intermediate terms to txtOutput under short labels, after the
        ' table lines.
        txtOutput.Text &= "x " & Fudge.ToString & vbCrLf
        txtOutput.Text &= "xxx " & BallAroundProp.ToString & vbCrLf
        txtOutput.Text &= "xxxx " & JunkProp.ToString & vbCrLf
        txtOutput.Text &= "xxxxx" & InningsPerGame.ToString & vbCrLf
        txtOutput.Text &= "OBPLeft " & LeftAvg.ToString & vbCrLf
        txtOutput.Text &= "OBPRight " & RightAvg.ToString & vbCrLf

        ' The injury rating compares games with a games-per-LeagueIP norm. At 162 the norm is 18
        ' games in units of 4 for starters and 41 in units of 6 for others. A starter with 30
        ' games gets (30 - 18) / 4 = 3, shown as "+3". Results are clamped to ±5 and non-negative
        ' values get a plus sign.
        If Val(txtPGS.Text) / Val(txtPGames.Text) > 0.5 Then
            InjuryCalc = (Val(txtPGames.Text) - 0.1111111111111111 * LeagueIP) / (0.024691358024691357 * LeagueIP)
        Else
            InjuryCalc = (Val(txtPGames.Text) - 0.25308641975308643 * LeagueIP) / (0.037037037037037035 * LeagueIP)
        End If
        InjuryCalc = Int(InjuryCalc + 0.5)
        If InjuryCalc > 5 Then InjuryCalc = 5
        If InjuryCalc < -5 Then InjuryCalc = -5
        If InjuryCalc > -1 Then
            Me.cboInjury.Text = "+" & Int(InjuryCalc).ToString
        Else
            Me.cboInjury.Text = Int(InjuryCalc).ToString
        End If
        ' Each grade is 5 plus the clamped terms, the side's on-base term and a pitch adjustment,
        ' rounded half up. When PitchFXTotals(0,1) is positive, the adjustment comes from each
        ' side's stats text through MinMax with -2 and 2. Otherwise it comes from the typed
        ' txtFastball or txtBreakingball value.
        If PitchFXTotals(0, 1) > 0 Then
            txtVsLFastGrade.Text = CStr(Int(5 + Fudge + BallAroundProp + JunkProp + InningsPerGame + LeftAvg + MinMax(TildaParser(xPitchingStatsLHB.InnerText.Trim, 0, 60), -2, 2) + 0.5))
            txtVsRFastGrade.Text = CStr(Int(5 + Fudge + BallAroundProp + JunkProp + InningsPerGame + RightAvg + MinMax(TildaParser(xPitchingStatsRHB.InnerText.Trim, 0, 60), -2, 2) + 0.5))
            txtVsLBrkGrade.Text = CStr(Int(5 + Fudge + BallAroundProp + JunkProp + InningsPerGame + LeftAvg + MinMax(TildaParser(xPitchingStatsLHB.InnerText.Trim, 0, 61), -2, 2) + 0.5))
            txtVsRBrkGrade.Text = CStr(Int(5 + Fudge + BallAroundProp + JunkProp + InningsPerGame + RightAvg + MinMax(TildaParser(xPitchingStatsRHB.InnerText.Trim, 0, 61), -2, 2) + 0.5))
        Else
            txtVsLFastGrade.Text = CStr(Int(5 + Fudge + BallAroundProp + JunkProp + InningsPerGame + LeftAvg + Val(txtFastball.Text) + 0.5))
            txtVsRFastGrade.Text = CStr(Int(5 + Fudge + BallAroundProp + JunkProp + InningsPerGame + RightAvg + Val(txtFastball.Text) + 0.5))
            txtVsLBrkGrade.Text = CStr(Int(5 + Fudge + BallAroundProp + JunkProp + InningsPerGame + LeftAvg + Val(txtBreakingball.Text) + 0.5))
            txtVsRBrkGrade.Text = CStr(Int(5 + Fudge + BallAroundProp + JunkProp + InningsPerGame + RightAvg + Val(txtBreakingball.Text) + 0.5))
        End If

        ' With an innings term at -2 or below, any grade of 7 or more is replaced by 9 + FIPConst,
        ' rounded. Ten relief innings give (10 - 50) / (50/3) = -2.4, so the grade becomes 7.
        If FIPConst <= -2 Then
            If Val(txtVsLFastGrade.Text) >= 7 Then txtVsLFastGrade.Text = CStr(Int(9 + FIPConst + 0.5))
            If Val(txtVsRFastGrade.Text) >= 7 Then txtVsRFastGrade.Text = CStr(Int(9 + FIPConst + 0.5))
            If Val(txtVsLBrkGrade.Text) >= 7 Then txtVsLBrkGrade.Text = CStr(Int(9 + FIPConst + 0.5))
            If Val(txtVsRBrkGrade.Text) >= 7 Then txtVsRBrkGrade.Text = CStr(Int(9 + FIPConst + 0.5))
        End If

        ' Grades are then held to 1..10. A grade at the floor against batters of the pitcher's own
        ' throwing hand is raised to 2.
        If Val(txtVsLFastGrade.Text) > 10 Then txtVsLFastGrade.Text = CStr(10)
        If Val(txtVsRFastGrade.Text) > 10 Then txtVsRFastGrade.Text = CStr(10)
        If Val(txtVsLBrkGrade.Text) > 10 Then txtVsLBrkGrade.Text = CStr(10)
        If Val(txtVsRBrkGrade.Text) > 10 Then txtVsRBrkGrade.Text = CStr(10)
        If Val(txtVsLFastGrade.Text) < 1 Then txtVsLFastGrade.Text = CStr(1)
        If Val(txtVsRFastGrade.Text) < 1 Then txtVsRFastGrade.Text = CStr(1)
        If Val(txtVsLBrkGrade.Text) < 1 Then txtVsLBrkGrade.Text = CStr(1)
        If Val(txtVsRBrkGrade.Text) < 1 Then txtVsRBrkGrade.Text = CStr(1)
        If Val(txtVsLFastGrade.Text) <= 1 And Me.cboThrow.Text.Trim = "L" Then
            txtVsLFastGrade.Text = CStr(CDbl(txtVsLFastGrade.Text) + 1)
        End If
        If Val(txtVsRFastGrade.Text) <= 1 And Me.cboThrow.Text.Trim = "R" Then
            txtVsRFastGrade.Text = CStr(CDbl(txtVsRFastGrade.Text) + 1)
        End If
        If Val(txtVsLBrkGrade.Text) <= 1 And Me.cboThrow.Text.Trim = "L" Then
            txtVsLBrkGrade.Text = CStr(CDbl(txtVsLBrkGrade.Text) + 1)
        End If
        If Val(txtVsRBrkGrade.Text) <= 1 And Me.cboThrow.Text.Trim = "R" Then
            txtVsRBrkGrade.Text = CStr(CDbl(txtVsRBrkGrade.Text) + 1)
        End If
        ' Small samples cap the grade. At 10 or fewer plate appearances it is forced to 1, then
        ' capped at 2, 3, 4 and 5 up to 20, 25, 30 and 35, with no cap above 35. This runs after
        ' the same-hand bump and can undo it. A side with no at-bats has LeftBB 1 and so gets
        ' grade 1.
        Select Case LeftBB
            Case Is <= 10
                Me.txtVsLFastGrade.Text = CStr(1)
                Me.txtVsLBrkGrade.Text = CStr(1)
            Case Is <= 20
                If Val(Me.txtVsLFastGrade.Text) > 2 Then Me.txtVsLFastGrade.Text = CStr(2)
                If Val(Me.txtVsLBrkGrade.Text) > 2 Then Me.txtVsLBrkGrade.Text = CStr(2)
            Case Is <= 25
                If Val(Me.txtVsLFastGrade.Text) > 3 Then Me.txtVsLFastGrade.Text = CStr(3)
                If Val(Me.txtVsLBrkGrade.Text) > 3 Then Me.txtVsLBrkGrade.Text = CStr(3)
            Case Is <= 30
                If Val(Me.txtVsLFastGrade.Text) > 4 Then Me.txtVsLFastGrade.Text = CStr(4)
                If Val(Me.txtVsLBrkGrade.Text) > 4 Then Me.txtVsLBrkGrade.Text = CStr(4)
            Case Is <= 35
                If Val(Me.txtVsLFastGrade.Text) > 5 Then Me.txtVsLFastGrade.Text = CStr(5)
                If Val(Me.txtVsLBrkGrade.Text) > 5 Then Me.txtVsLBrkGrade.Text = CStr(5)
        End Select
        Select Case RightBB
            Case Is <= 10
                Me.txtVsRFastGrade.Text = CStr(1)
                Me.txtVsRBrkGrade.Text = CStr(1)
            Case Is <= 20
                If Val(Me.txtVsRFastGrade.Text) > 2 Then Me.txtVsRFastGrade.Text = CStr(2)
                If Val(Me.txtVsRBrkGrade.Text) > 2 Then Me.txtVsRBrkGrade.Text = CStr(2)
            Case Is <= 25
                If Val(Me.txtVsRFastGrade.Text) > 3 Then Me.txtVsRFastGrade.Text = CStr(3)
                If Val(Me.txtVsRBrkGrade.Text) > 3 Then Me.txtVsRBrkGrade.Text = CStr(3)
            Case Is <= 30
                If Val(Me.txtVsRFastGrade.Text) > 4 Then Me.txtVsRFastGrade.Text = CStr(4)
                If Val(Me.txtVsRBrkGrade.Text) > 4 Then Me.txtVsRBrkGrade.Text = CStr(4)
            Case Is <= 35
                If Val(Me.txtVsRFastGrade.Text) > 5 Then Me.txtVsRFastGrade.Text = CStr(5)
                If Val(Me.txtVsRBrkGrade.Text) > 5 Then Me.txtVsRBrkGrade.Text = CStr(5)
        End Select
        ' The left fastball loop runs at most four passes. It can raise the grade only on the
        ' first three, and it also ends once the grade passes 10 or the counts fit.
        Counter = 0
        Do
            Counter += 1
            ' Wild pitches are split by the side's plate-appearance share, then scaled by 72000 /
            ' (TgLftPct * pitcher * (grade + TgLeft(3) + 5)), times 0.8 and numModWP, and rounded.
            ' For 6 wild pitches, half of them left, 105.6, 49, grade 6 and 0.375: 216000 / 58860
            ' = 3.67, times 0.8 gives 2.94, which rounds to 3.
            Me.txtWPLeft.Text = CStr(Val(txtPWP.Text) * (LeftBB / (LeftBB + RightBB)))
            Me.txtWPLeft.Text = CStr(Val(txtWPLeft.Text) * 100.0# * 20.0# * 36.0# / (TgLftPct * LeftDefence(0) * (Val(txtVsLFastGrade.Text) + TgLeft(3) + 5)))
            Me.txtWPLeft.Text = CStr(Int(Val(txtWPLeft.Text) * 0.8 + 0.5))
            Me.txtWPLeft.Text = CStr(Int(Val(txtWPLeft.Text) * numModWP.Value + 0.5))
            If Val(txtWPLeft.Text) < 0 Then txtWPLeft.Text = CStr(0)
            ' BBWalk is true when the fielding value per combined total, minus .01 and times 1200,
            ' reaches 10, which means a rate of at least about .0183. It is set only in this first
            ' loop, and the other three loops reuse it.
            PassBallProp = Val(TildaParser(xFieldStats.InnerText.Trim, 0, 8))
            PassBallProp = PassBallProp / (TgLftPct + TgRtPct)
            PassBallProp = PassBallProp - 0.01
            PassBallProp = PassBallProp * 1200
            If PassBallProp >= 10 Then
                BBWalk = True
            Else
                BBWalk = False
            End If
            If BBWalk = True Then
                ' Per-side stored values are used when either side's stats text has one. Otherwise
                ' the fielding total is split by the plate-appearance share.
                If Val(TildaParser(xPitchingStatsLHB.InnerText.Trim, 0, 30)) + Val(TildaParser(xPitchingStatsRHB.InnerText.Trim, 0, 30)) > 0 Then
                    txtPBLeft.Text = TildaParser(xPitchingStatsLHB.InnerText.Trim, 0, 30)
                Else
                    txtPBLeft.Text = CStr((CDbl(TildaParser(xFieldStats.InnerText.Trim, 0, 8)) * LeftBB / (LeftBB + RightBB)))
                End If
                ' The passed-ball rate has .01 and 250/72000 subtracted, is scaled by 72000 /
                ' (pitcher * (grade + TgLeft(3) + 5)), then multiplied by 0.36, by 0.8 for
                ' fastballs (1.2 for breaking balls) and by numModPB. Any result below 1 becomes
                ' 0.
                PassBallProp = Val(txtPBLeft.Text) / TgLftPct
                PassBallProp = PassBallProp - 0.01
                PassBallProp = PassBallProp - (250.0# / 72000.0#)
                PassBallProp = PassBallProp * 72000
                PassBallProp = PassBallProp / (LeftDefence(0) * (Val(txtVsLFastGrade.Text) + TgLeft(3) + 5))
                PassBallProp = PassBallProp * 0.6
                PassBallProp = PassBallProp * 0.6
                Me.txtPBLeft.Text = CStr(Int((PassBallProp * 0.8 + 0.5)))
                Me.txtPBLeft.Text = CStr(Int(Val(txtPBLeft.Text) * numModPB.Value + 0.5))
                If Val(txtPBLeft.Text) < 1 Then txtPBLeft.Text = CStr(0)
            Else
                Me.txtPBLeft.Text = CStr(0)
            End If
            ' Walks remove intentional walks in proportion to this side's at-bat share and are
            ' taken per plate appearance. A baseline that shrinks as the grade rises is
            ' subtracted. The rest is rescaled by 20 / (20 - (15 - grade)) and by (36 - wild
            ' pitches) * 100 / pitcher. BBKCalc's wild-pitch-times-passed-ball amount is
            ' subtracted, with a floor of 0.
            tBFC = (Val(txtPLeftBB.Text) - Val(txtPIBB.Text) * (Val(txtPLeftAB.Text) / (Val(txtPLeftAB.Text) + Val(txtPRightAB.Text))))
            tBFC = tBFC / LeftBB - (LeftDefence(0) / 100) * (15 - (Val(txtVsLFastGrade.Text) + TgLeft(3))) / 20 * 8 / 36
            tBFC = tBFC * 20 / (20 - (15 - (Val(txtVsLFastGrade.Text) + TgLeft(3))))
            tBFC = tBFC * (36 - Val(Me.txtWPLeft.Text)) * 100 / LeftDefence(0)
            tBFC = tBFC - Int((BBKCalc / (100 - BBKCalc)) * Val(Me.txtWPLeft.Text) * Val(Me.txtPBLeft.Text) + 0.5)
            If tBFC < 0 Then tBFC = 0
            ' Hit batters use this side's share of txtPHBP, per plate appearance, with the same
            ' 72000 / (pitcher * (grade + offset + 5)) scaling as wild pitches.
            tBLC = (Val(txtPHBP.Text) * (Val(txtPLeftAB.Text) / (Val(txtPLeftAB.Text) + Val(txtPRightAB.Text))))
            tBLC = tBLC / LeftBB * 100 * 20 * 36 / (LeftDefence(0) * (Val(txtVsLFastGrade.Text) + TgLeft(3) + 5))
            If tBLC < 0 Then tBLC = 0
            ' Strikeouts per plate appearance lose the same grade baseline and are scaled by the
            ' pitcher value, the grade denominator and the 36 minus wild pitches.
            tBSC = ((Val(txtPLeftSO.Text) / LeftBB) - (LeftDefence(0) / 100) * (15 - (Val(txtVsLFastGrade.Text) + TgLeft(3))) / 20 * 8 / 36) * 100 / LeftDefence(0) * 20 / (Val(txtVsLFastGrade.Text) + TgLeft(3) + 5) * (36 - Val(Me.txtWPLeft.Text))
            If tBSC < 0 Then tBSC = 0
            ' If walks, hit batters, strikeouts and wild pitches exceed 36 plus passed balls, the
            ' grade goes up one, which shrinks those counts on the next pass. Past 10 the grade is
            ' held at 10. If the step is below 6 and the pitcher value is below 55, the method
            ' restarts at the label with a 5% larger pitcher section. That restart recomputes
            ' every grade from its terms. Otherwise the loop ends.
            If Int(tBFC + 0.5) + Int(tBLC + 0.5) + Int(tBSC + 0.5) + Val(Me.txtWPLeft.Text) > 36 + Val(txtPBLeft.Text) And Counter <= 3 Then
                txtVsLFastGrade.Text = (Val(txtVsLFastGrade.Text) + 1).ToString
                If Val(txtVsLFastGrade.Text) > 10 Then
                    txtVsLFastGrade.Text = CStr(10)
                    If BallsHitGrade < 6 And LeftDefence(0) < 55 Then
                        BallsHitGrade += 1
                        GoTo RERUNPITCHERCALC
                    Else
                        Exit Do
                    End If
                End If
            End If
        Loop Until Int(tBFC + 0.5) + Int(tBLC + 0.5) + Int(tBSC + 0.5) + Val(Me.txtWPLeft.Text) + Val(txtPBLeft.Text) <= 36 Or Val(txtVsLFastGrade.Text) > 10 Or Counter > 3
        ' The left breaking-ball loop is the same as the fastball loop, using txtVsLBrkGrade and
        ' the 1.2 factors. It produces tBAC, tBALC and tBASC, and its rerun also raises
        ' BallsHitGrade.
        Counter = 0
        Do
            Counter += 1
            Me.txtWPLeftB.Text = CStr(Val(txtPWP.Text) * (LeftBB / (LeftBB + RightBB)))
            Me.txtWPLeftB.Text = CStr(Val(txtWPLeftB.Text) * 100.0# * 20.0# * 36.0# / (TgLftPct * LeftDefence(0) * (Val(txtVsLBrkGrade.Text) + TgLeft(3) + 5)))
            Me.txtWPLeftB.Text = CStr(Int(Val(txtWPLeftB.Text) * 1.2 + 0.5))
            Me.txtWPLeftB.Text = CStr(Int(Val(txtWPLeftB.Text) * numModWP.Value + 0.5))
            If Val(txtWPLeftB.Text) < 0 Then txtWPLeftB.Text = CStr(0)


            If BBWalk = True Then
                If Val(TildaParser(xPitchingStatsLHB.InnerText.Trim, 0, 30)) + Val(TildaParser(xPitchingStatsRHB.InnerText.Trim, 0, 30)) > 0 Then
                    txtPBLeftB.Text = TildaParser(xPitchingStatsLHB.InnerText.Trim, 0, 30)
                Else
                    txtPBLeftB.Text = CStr(CDbl(TildaParser(xFieldStats.InnerText.Trim, 0, 8)) * LeftBB / (LeftBB + RightBB))
                End If
                PassBallProp = Val(txtPBLeftB.Text) / TgLftPct
                PassBallProp = PassBallProp - 0.01
                PassBallProp = PassBallProp - (250.0# / 72000.0#)
                PassBallProp = PassBallProp * 72000
                PassBallProp = PassBallProp / (LeftDefence(0) * (Val(txtVsLBrkGrade.Text) + TgLeft(3) + 5))
                PassBallProp = PassBallProp * 0.6
                PassBallProp = PassBallProp * 0.6
                Me.txtPBLeftB.Text = CStr((Int(PassBallProp * 1.2 + 0.5)))
                Me.txtPBLeftB.Text = CStr(Int(Val(txtPBLeftB.Text) * numModPB.Value + 0.5))
                If Val(txtPBLeftB.Text) < 1 Then txtPBLeftB.Text = CStr(0)
            Else
                Me.txtPBLeftB.Text = CStr(0)
            End If

            tBAC = (Val(txtPLeftBB.Text) - Val(txtPIBB.Text) * (Val(txtPLeftAB.Text) / (Val(txtPLeftAB.Text) + Val(txtPRightAB.Text))))
            tBAC = tBAC / LeftBB - (LeftDefence(0) / 100) * (15 - (Val(txtVsLBrkGrade.Text) + TgLeft(3))) / 20 * 8 / 36
            tBAC = tBAC * 20 / (20 - (15 - (Val(txtVsLBrkGrade.Text) + TgLeft(3))))
            tBAC = tBAC * (36 - Val(Me.txtWPLeftB.Text)) * 100 / LeftDefence(0)
            tBAC = tBAC - Int((BBKCalc / (100 - BBKCalc)) * Val(Me.txtWPLeftB.Text) * Val(Me.txtPBLeftB.Text) + 0.5)
            If tBAC < 0 Then tBAC = 0
            tBALC = (Val(txtPHBP.Text) * (Val(txtPLeftAB.Text) / (Val(txtPLeftAB.Text) + Val(txtPRightAB.Text))))
            tBALC = tBALC / LeftBB * 100 * 20 * 36 / (LeftDefence(0) * (Val(txtVsLBrkGrade.Text) + TgLeft(3) + 5))
            If tBALC < 0 Then tBALC = 0
            tBASC = ((Val(txtPLeftSO.Text) / LeftBB) - (LeftDefence(0) / 100) * (15 - (Val(txtVsLBrkGrade.Text) + TgLeft(3))) / 20 * 8 / 36) * 100 / LeftDefence(0) * 20 / (Val(txtVsLBrkGrade.Text) + TgLeft(3) + 5) * (36 - Val(Me.txtWPLeftB.Text))
            If tBASC < 0 Then tBASC = 0
            If Int(tBAC + 0.5) + Int(tBALC + 0.5) + Int(tBASC + 0.5) + Val(Me.txtWPLeftB.Text) > 36 + Val(Me.txtPBLeftB.Text) And Counter <= 3 Then
                txtVsLBrkGrade.Text = (Val(txtVsLBrkGrade.Text) + 1).ToString
                If Val(txtVsLBrkGrade.Text) > 10 Then
                    txtVsLBrkGrade.Text = CStr(10)
                    If BallsHitGrade < 6 And LeftDefence(0) < 55 Then
                        BallsHitGrade += 1
                        GoTo RERUNPITCHERCALC
                    Else
                        Exit Do
                    End If
                End If
            End If
        Loop Until Int(tBAC + 0.5) + Int(tBALC + 0.5) + Int(tBASC + 0.5) + Val(Me.txtWPLeftB.Text) <= 36 + Val(Me.txtPBLeftB.Text) Or Val(txtVsLBrkGrade.Text) > 10 Or Counter > 3
        ' The right fastball loop uses RightBB, TgRtPct, RightDefence(0) and the right-side at-bat
        ' shares, but the same TgLeft(3). Its rerun raises HitEvenPitch and restarts both sides,
        ' while the left step keeps its value.
        Counter = 0
        Do
            Counter += 1
            Me.txtWPRight.Text = CStr(Val(txtPWP.Text) * (RightBB / (LeftBB + RightBB)))
            Me.txtWPRight.Text = CStr(Val(txtWPRight.Text) * 100.0# * 20.0# * 36.0# / (TgRtPct * RightDefence(0) * (Val(txtVsRFastGrade.Text) + TgLeft(3) + 5)))
            Me.txtWPRight.Text = CStr(Int(Val(txtWPRight.Text) * 0.8 + 0.5))
            Me.txtWPRight.Text = CStr(Int(Val(txtWPRight.Text) * numModWP.Value + 0.5))
            If Val(txtWPRight.Text) < 0 Then txtWPRight.Text = CStr(0)

            If BBWalk = True Then
                If Val(TildaParser(xPitchingStatsLHB.InnerText.Trim, 0, 30)) + Val(TildaParser(xPitchingStatsRHB.InnerText.Trim, 0, 30)) > 0 Then
                    txtPBRight.Text = TildaParser(xPitchingStatsRHB.InnerText.Trim, 0, 30)
                Else
                    txtPBRight.Text = CStr(CDbl(TildaParser(xFieldStats.InnerText.Trim, 0, 8)) * RightBB / (LeftBB + RightBB))
                End If
                PassBallProp = Val(txtPBRight.Text) / TgRtPct
                PassBallProp = PassBallProp - 0.01
                PassBallProp = PassBallProp - (250.0# / 72000.0#)
                PassBallProp = PassBallProp * 72000
                PassBallProp = PassBallProp / (RightDefence(0) * (Val(txtVsRFastGrade.Text) + TgLeft(3) + 5))
                PassBallProp = PassBallProp * 0.6
                PassBallProp = PassBallProp * 0.6
                Me.txtPBRight.Text = CStr((Int(PassBallProp * 0.8 + 0.5)))
                Me.txtPBRight.Text = CStr(Int(Val(txtPBRight.Text) * numModPB.Value + 0.5))
                If Val(txtPBRight.Text) < 1 Then txtPBRight.Text = CStr(0)
            Else
                Me.txtPBRight.Text = CStr(0)
            End If

            BLC = (Val(txtPHBP.Text) * (Val(txtPRightAB.Text) / (Val(txtPLeftAB.Text) + Val(txtPRightAB.Text))))
            BLC = BLC / RightBB * 100 * 20 * 36 / (RightDefence(0) * (Val(txtVsRFastGrade.Text) + TgLeft(3) + 5))
            If BLC < 0 Then BLC = 0
            BFC = (Val(txtPRightBB.Text) - Val(txtPIBB.Text) * (Val(txtPRightAB.Text) / (Val(txtPLeftAB.Text) + Val(txtPRightAB.Text))))
            BFC = BFC / RightBB - (RightDefence(0) / 100) * (15 - (Val(txtVsRFastGrade.Text) + TgLeft(3))) / 20 * 8 / 36
            BFC = BFC * 20 / (20 - (15 - (Val(txtVsRFastGrade.Text) + TgLeft(3))))
            BFC = BFC * (36 - Val(Me.txtWPRight.Text)) * 100 / RightDefence(0)
            BFC = BFC - Int((BBKCalc / (100 - BBKCalc)) * Val(Me.txtWPRight.Text) * Val(Me.txtPBRight.Text) + 0.5)
            If BFC < 0 Then BFC = 0
            BSC = ((Val(txtPRightSO.Text) / RightBB) - (RightDefence(0) / 100) * (15 - (Val(txtVsRFastGrade.Text) + TgLeft(3))) / 20 * 8 / 36) * 100 / RightDefence(0) * 20 / (Val(txtVsRFastGrade.Text) + TgLeft(3) + 5) * (36 - Val(Me.txtWPRight.Text))
            If BSC < 0 Then BSC = 0
            If Int(BFC + 0.5) + Int(BLC + 0.5) + Int(BSC + 0.5) + Val(Me.txtWPRight.Text) > 36 + Val(Me.txtPBRight.Text) And Counter <= 3 Then
                txtVsRFastGrade.Text = (Val(txtVsRFastGrade.Text) + 1).ToString
                If Val(txtVsRFastGrade.Text) > 10 Then
                    txtVsRFastGrade.Text = CStr(10)
                    If HitEvenPitch < 6 And RightDefence(0) < 55 Then
                        HitEvenPitch += 1
                        GoTo RERUNPITCHERCALC
                    Else
                        Exit Do
                    End If
                End If
            End If
        Loop Until Int(BFC + 0.5) + Int(BLC + 0.5) + Int(BSC + 0.5) + Val(Me.txtWPRight.Text) <= 36 + Val(Me.txtPBRight.Text) Or Val(txtVsRFastGrade.Text) > 10 Or Counter > 3

        ' The right breaking-ball loop is the fourth pass of the same scheme, with txtVsRBrkGrade,
        ' the 1.2 factors and the HitEvenPitch rerun.
        Counter = 0
        Do
            Counter += 1
            Me.txtWPRightB.Text = CStr(Val(txtPWP.Text) * (RightBB / (LeftBB + RightBB)))
            Me.txtWPRightB.Text = CStr(Val(txtWPRightB.Text) * 100.0# * 20.0# * 36.0# / (TgRtPct * RightDefence(0) * (Val(txtVsRBrkGrade.Text) + TgLeft(3) + 5)))
            Me.txtWPRightB.Text = CStr(Int(Val(txtWPRightB.Text) * 1.2 + 0.5))
            Me.txtWPRightB.Text = CStr(Int(Val(txtWPRightB.Text) * numModWP.Value + 0.5))
            If Val(txtWPRightB.Text) < 0 Then txtWPRightB.Text = CStr(0)

            If BBWalk = True Then
                If Val(TildaParser(xPitchingStatsLHB.InnerText.Trim, 0, 30)) + Val(TildaParser(xPitchingStatsRHB.InnerText.Trim, 0, 30)) > 0 Then
                    txtPBRightB.Text = TildaParser(xPitchingStatsRHB.InnerText.Trim, 0, 30)
                Else
                    txtPBRightB.Text = CStr(CDbl(TildaParser(xFieldStats.InnerText.Trim, 0, 8)) * RightBB / (LeftBB + RightBB))
                End If
                PassBallProp = Val(txtPBRightB.Text) / TgRtPct
                PassBallProp = PassBallProp - 0.01
                PassBallProp = PassBallProp - (250.0# / 72000.0#)
                PassBallProp = PassBallProp * 72000
                PassBallProp = PassBallProp / (RightDefence(0) * (Val(txtVsRBrkGrade.Text) + TgLeft(3) + 5))
                PassBallProp = PassBallProp * 0.6
                PassBallProp = PassBallProp * 0.6
                txtPBRightB.Text = CStr(Int(PassBallProp * 1.2 + 0.5))
                Me.txtPBRightB.Text = CStr(Int(Val(txtPBRightB.Text) * numModPB.Value + 0.5))
                If Val(txtPBRightB.Text) < 1 Then txtPBRightB.Text = CStr(0)
            Else
                Me.txtPBRightB.Text = CStr(0)
            End If

            BAC = (Val(txtPRightBB.Text) - Val(txtPIBB.Text) * (Val(txtPRightAB.Text) / (Val(txtPLeftAB.Text) + Val(txtPRightAB.Text))))
            BAC = BAC / RightBB - (RightDefence(0) / 100) * (15 - (Val(txtVsRBrkGrade.Text) + TgLeft(3))) / 20 * 8 / 36
            BAC = BAC * 20 / (20 - (15 - (Val(txtVsRBrkGrade.Text) + TgLeft(3))))
            BAC = BAC * (36 - Val(Me.txtWPRightB.Text)) * 100 / RightDefence(0)
            BAC = BAC - Int((BBKCalc / (100 - BBKCalc)) * Val(Me.txtWPRightB.Text) * Val(Me.txtPBRightB.Text) + 0.5)
            If BAC < 0 Then BAC = 0
            BALC = (Val(txtPHBP.Text) * (Val(txtPRightAB.Text) / (Val(txtPLeftAB.Text) + Val(txtPRightAB.Text))))
            BALC = BALC / RightBB * 100 * 20 * 36 / (RightDefence(0) * (Val(txtVsRBrkGrade.Text) + TgLeft(3) + 5))
            If BALC < 0 Then BALC = 0
            BASC = ((Val(txtPRightSO.Text) / RightBB) - (RightDefence(0) / 100) * (15 - (Val(txtVsRBrkGrade.Text) + TgLeft(3))) / 20 * 8 / 36) * 100 / RightDefence(0) * 20 / (Val(txtVsRBrkGrade.Text) + TgLeft(3) + 5) * (36 - Val(Me.txtWPRightB.Text))
            If BASC < 0 Then BASC = 0
            If Int(BAC + 0.5) + Int(BALC + 0.5) + Int(BASC + 0.5) + Val(Me.txtWPRightB.Text) > 36 + Val(Me.txtPBRightB.Text) And Counter <= 3 Then
                txtVsRBrkGrade.Text = (Val(txtVsRBrkGrade.Text) + 1).ToString
                If Val(txtVsRBrkGrade.Text) > 10 Then
                    txtVsRBrkGrade.Text = CStr(10)
                    If HitEvenPitch < 6 And RightDefence(0) < 55 Then
                        HitEvenPitch += 1
                        GoTo RERUNPITCHERCALC
                    Else
                        Exit Do
                    End If
                End If
            End If
        Loop Until Int(BAC + 0.5) + Int(BALC + 0.5) + Int(BASC + 0.5) + Val(Me.txtWPRightB.Text) <= 36 + Val(Me.txtPBRightB.Text) Or Val(txtVsRBrkGrade.Text) > 10 Or Counter > 3

        ' Starter endurance is 4 * starting innings / (starts * 0.9), rounded, and the pitch count
        ' is four times that. 180 innings in 30 starts give 26.67, so endurance 27 and pitch count
        ' 107.
        If Val(txtPGS.Text) > 0 Then
            Fudge = (CSng(4 * Val(txtSIP.Text) / (Val(txtPGS.Text) * 0.9)))
            txtOutput.Text &= "DurS: " & Str(Fudge) & vbCrLf
            Me.txtEnduranceS.Text = CStr(Int(Fudge + 0.5))
            Me.txtPitchS.Text = CStr(Int((Fudge * 4) + 0.5))
        Else
            Me.txtEnduranceS.Text = "0"
            Me.txtPitchS.Text = "0"
        End If
        ' Relief endurance uses innings and games outside starts, clamped to 5..12, with a pitch
        ' count of five times that. 20 innings in 10 relief games give 8.89, so endurance 9 and
        ' pitch count 44. When every game was a start, both are 0.
        If Val(Me.txtPGS.Text) <> Val(Me.txtPGames.Text) Then
            Fudge = (CSng(4 * (Val(txtIP.Text) - Val(txtSIP.Text)) / ((Val(txtPGames.Text) - Val(txtPGS.Text)) * 0.9)))
            If Fudge < 5 Then Fudge = 5
            If Fudge > 12 Then Fudge = 12
            txtOutput.Text &= "DurR: " & Str(Fudge) & vbCrLf
            Me.txtEnduranceR.Text = CStr(Int(Fudge + 0.5))
            Me.txtPitchR.Text = CStr(Int((Fudge * 5) + 0.5))
        Else
            Me.txtEnduranceR.Text = "0"
            Me.txtPitchR.Text = "0"
        End If
        ' For pitchers with starts, a larger relief pitch count replaces both starter values.
        If Val(txtPGS.Text) > 0 And Val(txtPitchR.Text) > 0 And Val(txtPitchR.Text) > Val(txtPitchS.Text) Then
            txtPitchS.Text = txtPitchR.Text
            txtEnduranceS.Text = txtEnduranceR.Text
        End If
        ' The closer rating is saves per loss, with losses of at least 1, divided by 0.8, minus 5,
        ' rounded. 30 saves and 4 losses give 4.375, which becomes 4 and is capped at 3, shown as
        ' "+3".
        Fudge = Val(txtPLosses.Text)
        If Fudge < 1 Then Fudge = 1
        Fudge = Val(txtPSaves.Text) / Fudge
        Fudge = Int(Fudge / 0.8 - 5 + 0.5)
        ' Any save lifts values below -1 to -2. Under 20 saves the cap is 2 and under 10 it is 1.
        ' Non-starters are floored at -3, and the overall range is -5..3.
        If Val(txtPSaves.Text) > 0 And Fudge < -1 Then Fudge = -2
        If Val(txtPSaves.Text) < 20 And Fudge > 2 Then Fudge = 2
        If Val(txtPSaves.Text) < 10 And Fudge > 1 Then Fudge = 1
        If Fudge < -3 And Val(txtPGS.Text) / Val(txtPGames.Text) < 0.5 Then Fudge = -3
        If Fudge < -5 Then Fudge = -5
        If Fudge > 3 Then Fudge = 3
        Me.cboCloser.Text = Fudge.ToString
        If Fudge > -1 Then
            Me.cboCloser.Text = "+" & Fudge.ToString
        End If
        ' This uses the values from each loop's last pass. If walks, hit batters and strikeouts
        ' still exceed 36, hit batters are kept and the rest of the 36 is split between walks and
        ' strikeouts by the walk share. For 12, 2 and 25: 34 remain, 12/37 of 34 rounds to 11
        ' walks, and strikeouts get 23.
        If tBFC + tBLC + tBSC > 36 Then
            BallAroundProp = 36 - tBLC
            tBFC = Int(tBFC / (tBFC + tBSC) * BallAroundProp + 0.5)
            tBSC = BallAroundProp - tBFC
        End If
        If BFC + BLC + BSC > 36 Then
            BallAroundProp = 36 - BLC
            BFC = Int(BFC / (BFC + BSC) * BallAroundProp + 0.5)
            BSC = BallAroundProp - BFC
        End If
        If tBAC + tBALC + tBASC > 36 Then
            BallAroundProp = 36 - tBALC
            tBAC = Int(tBAC / (tBAC + tBASC) * BallAroundProp + 0.5)
            tBASC = BallAroundProp - tBAC
        End If
        If BAC + BALC + BASC > 36 Then
            BallAroundProp = 36 - BALC
            BAC = Int(BAC / (BAC + BASC) * BallAroundProp + 0.5)
            BASC = BallAroundProp - BAC
        End If

        ' The twelve count boxes receive the rounded walk, hit-batter and strikeout values for
        ' each side and pitch type.
        txtBBLeft.Text = Int(tBFC + 0.5).ToString
        txtBBLB.Text = Int(tBAC + 0.5).ToString
        txtBBRight.Text = Int(BFC + 0.5).ToString
        txtBBRB.Text = Int(BAC + 0.5).ToString
        Me.txtHBPLeft.Text = Int(tBLC + 0.5).ToString
        txtHBPLB.Text = Int(tBALC + 0.5).ToString
        Me.txtHBPRight.Text = Int(BLC + 0.5).ToString
        txtHBPRB.Text = Int(BALC + 0.5).ToString
        txtSOLeft.Text = Int(tBSC + 0.5).ToString
        txtSOLB.Text = Int(tBASC + 0.5).ToString
        txtSORight.Text = Int(BSC + 0.5).ToString
        txtSORB.Text = Int(BASC + 0.5).ToString
        ' The hold rating is copied unchanged from txtHoldsRunners.
        cboHold.Text = txtHoldsRunners.Text

    End Sub

End Class
