' Builds a batter's ten result charts from the season figures on the player editor form, writes
' the derived clutch grade to the player's HIT node, puts the charts into the form's boxes, then
' saves and redisplays the player. GenerateBatter finds the current player's XML nodes in xmlBB by
' position. It may rewrite the left/right stat boxes for a while, either copying one combined line
' to both sides or merging a pitcher's two sides into the left. In those two cases it restores the
' boxes from pLine at the end. Each chart keeps its grade at index 0 and outcome codes in slots 2
' to 12: counts out of 36 are worked out per outcome and handed to Placer, and most charts then
' fill any slot still 0 with a fallback code. Several steps zero the shared field
' ChangeOutcomeDist before a Placer call and read it after, passing the difference on, so those
' calls must keep their order.
Imports System.Xml
Partial Public Class frmPlayerEditor
    Inherits Form

    ''' <summary>
    ''' Needs PlayerCurrentRecord to be the position of the player whose figures fill the form's
    ''' boxes, since every node is looked up by it. The run stops before touching anything when
    ''' txtGames holds zero, a negative number or text that Val reads as 0. Otherwise it edits boxes
    ''' and the player's XML node, and ends by calling SavePlayer(True) and ShowPlayer(-1).
    ''' </summary>
    Sub GenerateBatter()
        Dim temp, t2 As Single
        Dim rbiRatio As Single
        Dim paLeft, paRight As Single
        Dim hrSplitL, hrSplitR As Single
        Dim batterClutch As Short
        Dim baseOutcome As Short
        Dim i, dub, dubi, temp3 As Short
        Dim adj As Short
        ' Only slots 1 to 8 (left-side texts) and 11 to 18 (right-side texts) are used; the
        ' restore step near the end reads them back in the same slot order, so both places must
        ' keep matching indexes.
        Dim pLine(24) As String 'player line to hold data in case of more than 2 outcomes or invalid lefty/righty stats
        ' Pull weights for the two splits: index 0 holds a raw weight and index 1 that weight
        ' divided by the sum of the three. PULP, PCLP and PURP come from cboPullL, and PPLP, PCRP
        ' and PPRP from cboPullR.
        Dim PULP(1) As Single
        Dim PURP(1) As Single
        Dim PCLP(1) As Single
        Dim PCRP(1) As Single
        Dim PPLP(1) As Single
        Dim PPRP(1) As Single
        ' Scratch counts shared by every section below. Index 0 mostly holds what is left of the
        ' 36 to spread, index 1 a single grade such as the SF or GDP count, and 2 to 9 per-outcome
        ' counts. Each section overwrites only the indexes it uses, so values left by an earlier
        ' section stay in the others.
        Dim IFDist(9) As Single
        ' Short, so assigning a fractional product converts it with VB's banker's rounding: 4.5
        ' becomes 4 and 3.5 becomes 4.
        Dim hitvar(4) As Short
        ' 0 keeps the split stats as typed, 1 means one combined line copied to both sides, and 2
        ' means a pitcher's line merged into the left side; the restore step near the end branches
        ' on it.
        Dim onePosOnly As Short = 0
        ' Every chart uses index 0 for its grade and 2 to 12 for outcome codes; index 1 is zeroed
        ' and never shown. A slot value of 0 counts as empty for the fill loops.
        Dim DHChart(12) As Short
        Dim PHChart(12) As Short
        Dim IFChartL(12) As Short
        Dim IFChartR(12) As Short
        Dim OFChartL(12) As Short
        Dim OFChartR(12) As Short
        Dim PWChartL(12) As Short
        Dim PWChartR(12) As Short
        Dim BuntChart(12) As Short
        Dim HitHRChart(12) As Short

        'set objects up
        Dim vsLHPNode As XmlElement = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/STATSvsLHP")
        Dim vsRHPNode As XmlElement = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/STATSvsRHP")
        Dim HitNode As XmlElement = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT")


        ' PLAYER[n] in XPath counts from 1, so PlayerCurrentRecord must be a 1-based position.
        ' When no node matches, SelectSingleNode returns Nothing, and a later member access on it,
        ' such as reading the IP or bats attribute, throws a NullReferenceException. A STATS node
        ' without an IP attribute fails the same way.
        Dim pitchNode As XmlElement = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/STATS")
        Dim playerNode As XmlElement = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]")

        If Val(txtGames.Text) <= 0 Then
            Return 'if player hasnt played that position exit sub
        End If
        ' An empty or zero ground/fly ratio is taken as 1, as ShowPlayer shows an unknown one, so
        ' the fly-out shares below never divide by zero.
        If Val(txtGFRatioBatL.Text) = 0 Then txtGFRatioBatL.Text = "1"
        If Val(txtGFRatioBatR.Text) = 0 Then txtGFRatioBatR.Text = "1"

        ' The prompt appears on every run while the box is checked; choosing Cancel leaves any
        ' create2cards value already on the node as it was.
        If chkIgnorePitcher.Checked Then
            Dim Action As DialogResult = MsgBox("Do you wish to mark this player to have 2 cards created?", MsgBoxStyle.OkCancel, "Multi-Position Player")
            If Action = DialogResult.OK Then
                playerNode.SetAttribute("create2cards", "Y")
            End If
        End If

        '-----------------------------------------------------
        'BEGIN     clear out grade fields
        DHChart(0) = Val(txtVsLHPGrade.Text)
        PHChart(0) = Val(txtVsRHPGrade.Text)
        IFChartL(0) = Val(txtVsIFGradeL.Text)
        IFChartR(0) = Val(txtVsIFGradeR.Text)
        OFChartL(0) = Val(txtVsOFGradeL.Text)
        OFChartR(0) = Val(txtVsOFGradeR.Text)
        PWChartL(0) = Val(txtPowerGradeL.Text)
        PWChartR(0) = Val(txtPowerGradeR.Text)
        BuntChart(0) = Val(txtBuntGrade.Text)
        HitHRChart(0) = Val(txtHRGrade.Text)

        ' Only slots 1 to 12 are zeroed. Index 0 keeps the grade read from each box just above and
        ' is written back to that same box at the end. The fill loops later treat 0 as an empty
        ' slot, so this clearing has to come before any placement.
        For i = 1 To 12
            DHChart(i) = 0
            PHChart(i) = 0
            IFChartL(i) = 0
            IFChartR(i) = 0
            OFChartL(i) = 0
            OFChartR(i) = 0
            PWChartL(i) = 0
            PWChartR(i) = 0
            BuntChart(i) = 0
            HitHRChart(i) = 0
        Next
        'END    clear out grade fields
        '-----------------------------------------------------

        'BEGIN     split up pull and center percentages
        temp = Val(cboPullL.Text)
        ' Pull value p gives weights 1 − 0.2p and 1 + 0.2p; the centre weight, 3 minus both, is
        ' always 1, so the three sum to 3. With p = 2 the shares in index 1 are 0.6/3 = 0.2 for
        ' PULP, 1/3 for PCLP and 1.4/3 ≈ 0.467 for PURP. A p of 5 makes PULP(0) zero, and above 5
        ' it turns negative. These shares later split home runs among codes 47, 48 and 49.
        PULP(0) = 1 + 0.2 * -Val(cboPullL.Text)
        PURP(0) = 1 + 0.2 * Val(cboPullL.Text)
        PCLP(0) = 3 - PULP(0) - PURP(0)
        PULP(1) = PULP(0) / (PULP(0) + PCLP(0) + PURP(0))
        PCLP(1) = PCLP(0) / (PULP(0) + PCLP(0) + PURP(0))
        PURP(1) = PURP(0) / (PULP(0) + PCLP(0) + PURP(0))

        ' The same split for the other side, from cboPullR; PPLP, PCRP and PPRP later divide
        ' txtHRRight among the right power chart's codes 47, 48 and 49.
        temp = Val(cboPullR.Text)
        PPLP(0) = 1 + 0.2 * -Val(cboPullR.Text)
        PPRP(0) = 1 + 0.2 * Val(cboPullR.Text)
        PCRP(0) = 3 - PPLP(0) - PPRP(0)
        PPLP(1) = PPLP(0) / (PPLP(0) + PCRP(0) + PPRP(0))
        PCRP(1) = PCRP(0) / (PPLP(0) + PCRP(0) + PPRP(0))
        PPRP(1) = PPRP(0) / (PPLP(0) + PCRP(0) + PPRP(0))
        'END       split up pull and center percentages

        'BEGIN     clutch grade
        rbiRatio = (Val(txtLeftRBI.Text) + Val(txtRightRBI.Text)) / (Val(txtLeftHits.Text) + Val(txtRightHits.Text))
        ' The division above runs before this check. Val yields Doubles, so zero hits give a
        ' non-finite ratio rather than an error, and that value is replaced by 0 here; t2 below is
        ' handled the same way.
        If (Val(txtLeftHits.Text) + Val(txtRightHits.Text)) <= 0 Then
            rbiRatio = 0
        End If

        ' t2 is the share of hits that are not home runs: 100 hits with 20 HR give 0.8.
        t2 = (Val(txtLeftHits.Text) + Val(txtRightHits.Text) - Val(txtLeftHomeruns.Text) - Val(txtRightHomeruns.Text)) / (Val(txtLeftHits.Text) + Val(txtRightHits.Text))
        If (Val(txtLeftHits.Text) + Val(txtRightHits.Text)) = 0 Then
            t2 = 0
        End If

        temp = ClutchX

        ' The grade counts how many fifths of ClutchX the product rbiRatio × t2 lies above or
        ' below ClutchX, rounded half up. A product of 1.5 × ClutchX gives 0.5 ÷ 0.2 = 2.5, so
        ' Int(3.0) = 3. A product of 0 gives Int(−4.5) = −5. The result is then held to −5..+5.
        batterClutch = Int((rbiRatio * t2 - temp) / (temp / 5) + 0.5)
        If batterClutch > 5 Then batterClutch = 5
        If batterClutch < -5 Then batterClutch = -5

        ' Forced to −5 when FindPos reports position "1" for this record and AB + BB − IBB + HBP
        ' over both sides is under 100. The sum uses the boxes as typed, before the single-line or
        ' pitcher rewrite below.
        If FindPos(PlayerCurrentRecord, "1") > 0 And Val(txtLeftAB.Text) + Val(txtRightAB.Text) + Val(txtLeftBB.Text) + Val(txtRightBB.Text) - Val(txtIBB.Text) + Val(txtHBP.Text) < 100 Then
            batterClutch = -5 'no clutch for non-pitchers that have inngs, otherwise they play nothing but clutch in LO
        End If

        ' For a Short, > −1 means zero or more, so 0 is stored and shown as "+0".
        If batterClutch > -1 Then
            HitNode.SetAttribute("clutch", "+" & batterClutch.ToString)
            cboClutchHit.Text = "+" & batterClutch.ToString
        Else
            HitNode.SetAttribute("clutch", batterClutch.ToString)
            cboClutchHit.Text = batterClutch.ToString
        End If
        'END       clutch grade

        '-----------------------------------------------------
        If txtRightAB.Text = "xxx" Then
            ' Taken when the right-side AB box holds the marker "xxx": the figures are one
            ' combined line, so it is saved and copied to the right side so that both splits can
            ' be graded from it.
            onePosOnly = 1

            'save the splits for latter use
            pLine(1) = txtLeftHits.Text
            pLine(2) = txtLeftAB.Text
            pLine(3) = txtLeftDoubles.Text
            pLine(4) = txtLeftTriples.Text
            pLine(5) = txtLeftHomeruns.Text
            pLine(6) = txtLeftBB.Text
            pLine(7) = txtLeftSO.Text
            pLine(8) = txtLeftRBI.Text
            'duplicate the textboxes so that the next line will work
            txtRightHits.Text = txtLeftHits.Text
            txtRightAB.Text = txtLeftAB.Text
            txtRightDoubles.Text = txtLeftDoubles.Text
            txtRightTriples.Text = txtLeftTriples.Text
            txtRightHomeruns.Text = txtLeftHomeruns.Text
            txtRightBB.Text = txtLeftBB.Text
            txtRightSO.Text = txtLeftSO.Text
            txtRightRBI.Text = txtLeftRBI.Text

            ' Plate appearances for a side are its AB plus its BB less its share of IBB, plus its
            ' share of HBP; each share is that side's fraction of total AB. Both sides hold the
            ' same AB here, so each share is one half. With 400 AB, 40 BB, 4 IBB and 6 HBP, each
            ' side gets 400 + (40 − 2) + 3 = 441.
            paLeft = Val(txtLeftAB.Text) + (Val(txtLeftBB.Text) - Val(txtIBB.Text) * (Val(txtLeftAB.Text) / (Val(txtLeftAB.Text) + Val(txtRightAB.Text)))) + Val(txtHBP.Text) * (Val(txtLeftAB.Text) / (Val(txtLeftAB.Text) + Val(txtRightAB.Text)))

            paRight = Val(txtRightAB.Text) + (Val(txtRightBB.Text) - Val(txtIBB.Text) * (Val(txtRightAB.Text) / (Val(txtLeftAB.Text) + Val(txtRightAB.Text)))) + Val(txtHBP.Text) * (Val(txtRightAB.Text) / (Val(txtLeftAB.Text) + Val(txtRightAB.Text)))

            ' Handedness skews the copied line. For "R", left SO are scaled by 0.9 − 6/paLeft and
            ' right SO by 1.1 + 6/paRight, so with paLeft 441 the left SO shrink by a factor of
            ' about 0.886. "L" mirrors this, and "B" or any other value leaves both sides as they
            ' are.
            Select Case cboBats.Text
                Case "R"
                    ' With Option Strict off, *= on a TextBox's Text converts the text to a
                    ' number, multiplies and stores the product back as text, so the box may now
                    ' hold a fraction. Non-numeric text here throws an InvalidCastException.
                    txtLeftSO.Text *= (0.9 - 600 / paLeft / 100)
                    txtRightSO.Text *= (1.1 + 600 / paRight / 100)
                    paLeft = paLeft * (0.95 - 600 / paLeft / 100)
                    paRight = paRight * (1.05 + 600 / paRight / 100)
                    ' Only the "R" case rescales AB, and it uses paLeft and paRight after their
                    ' own adjustment just above, so these lines must follow those. Both PA figures
                    ' are recomputed from the boxes further down, so their adjusted values count
                    ' only here.
                    txtLeftAB.Text *= (1 - 600 / paLeft / 100)
                    txtRightAB.Text *= (1 + 600 / paRight / 100)
                Case "L"
                    txtRightSO.Text *= (0.9 - 600 / paRight / 100)
                    txtLeftSO.Text *= (1.1 + 600 / paLeft / 100)
                    paRight = paRight * (0.95 - 600 / paRight / 100)
                    paLeft = paLeft * (1.05 + 600 / paLeft / 100)
                Case "B"
                    paLeft = paLeft
                    paRight = paRight
            End Select

        ElseIf Val(pitchNode.Attributes("IP").InnerText.Trim) > 3 And chkIgnorePitcher.Checked = False Then

            ' Taken when the STATS node records more than 3 IP and chkIgnorePitcher is off. Both
            ' sides are saved, summed into the left boxes, and the right boxes are zeroed, so the
            ' rate-based grades below use one merged line. The right-side charts are cleared again
            ' before display under the same test.
            onePosOnly = 2

            'save the splits for latter use
            pLine(1) = txtLeftHits.Text
            pLine(2) = txtLeftAB.Text
            pLine(3) = txtLeftDoubles.Text
            pLine(4) = txtLeftTriples.Text
            pLine(5) = txtLeftHomeruns.Text
            pLine(6) = txtLeftBB.Text
            pLine(7) = txtLeftSO.Text
            pLine(8) = txtLeftRBI.Text

            pLine(11) = txtRightHits.Text
            pLine(12) = txtRightAB.Text
            pLine(13) = txtRightDoubles.Text
            pLine(14) = txtRightTriples.Text
            pLine(15) = txtRightHomeruns.Text
            pLine(16) = txtRightBB.Text
            pLine(17) = txtRightSO.Text
            pLine(18) = txtRightRBI.Text

            ' Each left box now holds the sum of both sides, e.g. 30 left and 12 right hits give
            ' 42.
            txtLeftHits.Text = (Val(pLine(1)) + Val(pLine(11))).ToString
            txtLeftAB.Text = (Val(pLine(2)) + Val(pLine(12))).ToString
            txtLeftDoubles.Text = (Val(pLine(3)) + Val(pLine(13))).ToString
            txtLeftTriples.Text = (Val(pLine(4)) + Val(pLine(14))).ToString
            txtLeftHomeruns.Text = (Val(pLine(5)) + Val(pLine(15))).ToString
            txtLeftBB.Text = (Val(pLine(6)) + Val(pLine(16))).ToString
            txtLeftSO.Text = (Val(pLine(7)) + Val(pLine(17))).ToString
            txtLeftRBI.Text = (Val(pLine(8)) + Val(pLine(18))).ToString


            ' Zeroed right boxes keep the right AB at 0; the minimum-sample step below skips the
            ' right side in this mode.
            txtRightHits.Text = 0
            txtRightAB.Text = 0
            txtRightDoubles.Text = 0
            txtRightTriples.Text = 0
            txtRightHomeruns.Text = 0
            txtRightBB.Text = 0
            txtRightSO.Text = 0
            txtRightRBI.Text = 0

        End If

        ' A side with fewer than 10 AB is replaced by a fixed line of 1 hit, 20 AB and 7 SO, and
        ' GDP is raised to at least 1. In mode 0 nothing below restores these boxes, so the fixed
        ' values stay on the form.
        If Val(txtLeftAB.Text) < 10 Then
            txtLeftHits.Text = 1
            txtLeftAB.Text = 20
            txtLeftSO.Text = 7
            If Val(txtGDP.Text) < 1 Then
                txtGDP.Text = 1
            End If
        End If

        ' Skipped in mode 2, where the right side was zeroed and its charts are cleared later.
        If Val(txtRightAB.Text) < 10 And Not onePosOnly = 2 Then
            txtRightHits.Text = 1
            txtRightAB.Text = 20
            txtRightSO.Text = 7
            If Val(txtGDP.Text) < 1 Then
                txtGDP.Text = 1
            End If
        End If

        'get weighted batting avg
        paLeft = Val(txtLeftAB.Text) + (Val(txtLeftBB.Text) - Val(txtIBB.Text) * (Val(txtLeftAB.Text) / (Val(txtLeftAB.Text) + Val(txtRightAB.Text)))) + Val(txtHBP.Text) * (Val(txtLeftAB.Text) / (Val(txtLeftAB.Text) + Val(txtRightAB.Text)))

        ' Both PA figures are recomputed from the boxes as they now stand, so any copy, merge or
        ' fixed line above feeds every rate below. After the minimum step the left AB is at least
        ' 10, so the total AB in the shares is never 0.
        paRight = Val(txtRightAB.Text) + (Val(txtRightBB.Text) - Val(txtIBB.Text) * (Val(txtRightAB.Text) / (Val(txtLeftAB.Text) + Val(txtRightAB.Text)))) + Val(txtHBP.Text) * (Val(txtRightAB.Text) / (Val(txtLeftAB.Text) + Val(txtRightAB.Text)))

        ' SO grade: strikeouts per AB scaled to 36 and rounded, so 100 SO in 400 AB give 0.25 × 36
        ' = 9.
        hitvar(0) = Int((Val(txtLeftSO.Text) + Val(txtRightSO.Text)) / (Val(txtLeftAB.Text) + Val(txtRightAB.Text)) * 36 + 0.5) 'grade For SO

        ' grade for 1B+2B+dp - DH card take hits and the grade for SO/H
        hitvar(1) = Int((Val(txtLeftHits.Text) + Val(txtRightHits.Text)) / (paLeft + paRight) * 0.8 * 36 * 0.9 + 0.5)

        'grade for 3B&HR
        hitvar(2) = Int((Val(txtLeftHits.Text) + Val(txtRightHits.Text)) / (paLeft + paRight) * 0.2 * 36 * 0.9 + 0.5)

        ' Continuing with 100 hits in 400 PA: hitvar(1) = Int(0.25 × 0.8 × 32.4 + 0.5) = 6 and
        ' hitvar(2) = Int(0.25 × 0.2 × 32.4 + 0.5) = 2, so 29 gets 2, 19 gets 6 and 22 gets 9.
        ' Adding 0.5 to a Short before Int leaves it unchanged.
        Call Placer(29, Int(hitvar(2) + 0.5), "H&R", 0, HitHRChart)
        Call Placer(19, Int(hitvar(1) + 0.5), "H&R", 0, HitHRChart)
        Call Placer(22, Int(hitvar(0) + 0.5), "H&R", 0, HitHRChart)

        ' What is left of 36 after the three grades, here 36 − 9 − 6 − 2 = 19, is cut into parts
        ' of 43 (3, 6, 10, 7, 11 and 6, with 0 for 7 and 9). Each part is rounded on its own, so
        ' the total can miss by one. With 19 the counts for 1, 3, 4, 5, 6 and 8 are 1, 3, 4, 3, 5
        ' and 3.
        IFDist(0) = 36 - hitvar(0) - hitvar(1) - hitvar(2)

        IFDist(1) = Int(IFDist(0) * 3 / 43 + 0.5)
        IFDist(3) = Int(IFDist(0) * 6 / 43 + 0.5)
        IFDist(4) = Int(IFDist(0) * 10 / 43 + 0.5)
        IFDist(5) = Int(IFDist(0) * 7 / 43 + 0.5)
        IFDist(6) = Int(IFDist(0) * 11 / 43 + 0.5)
        IFDist(7) = Int(IFDist(0) * 0 / 43 + 0.5)
        IFDist(8) = Int(IFDist(0) * 6 / 43 + 0.5)
        IFDist(9) = Int(IFDist(0) * 0 / 43 + 0.5)

        ' Codes 51 to 56 take IFDist(1) to (6); IFDist(2) has not been set in this run yet, so 52
        ' is given 0.
        For i = 1 To 6
            Call Placer(50 + i, IFDist(i), "H&R", 0, HitHRChart)
        Next
        ' Codes 69, 68 and 67 are placed in that order from IFDist(9) down to (7); only 68 has a
        ' non-zero share.
        For i = 9 To 7 Step -1
            Call Placer(60 + i, IFDist(i), "H&R", 0, HitHRChart)
        Next

        ' For each empty slot the tests run in order. If 56's FindTotalB count has reached
        ' IFDist(6), the slot gets 54; else if 54's has reached IFDist(4), it gets 55; else if
        ' 55's has reached IFDist(5), it gets 53; else if 53's has reached IFDist(3), it gets 56.
        ' If no test holds, the slot stays 0.
        For i = 2 To 12 'if any open set singles in
            If HitHRChart(i) = 0 Then
                If FindTotalB(56, HitHRChart) >= IFDist(6) Then
                    HitHRChart(i) = 54
                ElseIf FindTotalB(54, HitHRChart) >= IFDist(4) Then
                    HitHRChart(i) = 55
                ElseIf FindTotalB(55, HitHRChart) >= IFDist(5) Then
                    HitHRChart(i) = 53
                ElseIf FindTotalB(53, HitHRChart) >= IFDist(3) Then
                    HitHRChart(i) = 56
                End If
            End If
        Next



        'get grade for batter SO
        hitvar(0) = Int((Val(txtLeftSO.Text) + Val(txtRightSO.Text)) / (Val(txtLeftAB.Text) + Val(txtRightAB.Text)) * 36 + 0.5)

        ' Bunt chart budget: the SO grade is recomputed and halved with banker's rounding, so 9
        ' becomes 4 and 7 becomes 4.
        hitvar(0) *= 1 / 2

        ' Int(3 + (grade − 15) + 0.5) is grade − 12 for a whole-number bunt grade. Grade 17 gives
        ' 5, halved to 2 because 2.5 rounds to even. The result is capped at 5, cut to a third by
        ' integer division for players with more than 3 IP, and raised to at least 1.
        hitvar(1) = Int(3 + (Val(txtBuntGrade.Text) - 15) + 0.5)  'get grade for batter sacfly
        hitvar(1) *= 1 / 2
        If hitvar(1) > 5 Then hitvar(1) = 5
        If Val(pitchNode.Attributes("IP").InnerText.Trim) > 3 Then
            hitvar(1) \= 3
        End If
        If hitvar(1) < 1 Then hitvar(1) = 1

        ' Walks per PA scaled to 36, rounded and halved; this count is placed below as code 21.
        hitvar(2) = Int((Val(txtLeftBB.Text) + Val(txtRightBB.Text)) / (paLeft + paRight) * 36 + 0.5)
        hitvar(2) *= 1 / 2
        ' Both fall by half a step per point of bunt grade: grade 15 gives 3 and 1, grade 19 gives
        ' 1 and −1, and grade 10 gives 5 and 3.
        hitvar(3) = Int(3 - ((Val(txtBuntGrade.Text) - 15) / 2))
        hitvar(4) = Int(1 - ((Val(txtBuntGrade.Text) - 15) / 2))

        'set singles
        Call Placer(11, hitvar(1), "Bunt", 0, BuntChart)

        'set infield hits
        adj = 3
        ' adj is reused. Here it is a code offset giving 93 and then 65. From the injury Select
        ' Case on it holds the injury count that both the DH and the PH budgets subtract, so
        ' nothing between those points may reassign it.
        Call Placer(90 + adj, hitvar(3), "Bunt", 0, BuntChart)

        'set walks
        adj = 5
        Call Placer(60 + adj, hitvar(4), "Bunt", 0, BuntChart)

        'set HBP
        Call Placer(21, hitvar(2), "Bunt", 0, BuntChart)

        'set SOs
        Call Placer(22, hitvar(0), "Bunt", 0, BuntChart)

        ' The bunt chart's remainder after the five grades is split into 2, 5 and 6 parts of 15
        ' for codes 51, 53 and 55. IFDist(2) still holds 0 and IFDist(4) is set to 0, so 52 and 54
        ' get nothing. For instance 36 − 4 − 2 − 5 − 3 − 1 = 21 gives 3, 7 and 8.
        IFDist(0) = 36 - hitvar(0) - hitvar(1) - hitvar(2) - hitvar(3) - hitvar(4)


        IFDist(1) = Int(IFDist(0) * 2 / 15 + 0.5)
        IFDist(2) = Int(IFDist(2) * 2 / 15 + 0.5) 'no
        IFDist(3) = Int(IFDist(0) * 5 / 15 + 0.5)
        IFDist(4) = 0 'no
        IFDist(5) = Int(IFDist(0) * 6 / 15 + 0.5)


        For i = 1 To 5
            Call Placer(50 + i, IFDist(i), "Bunt", 0, BuntChart)
        Next

        ' Empty bunt slots are chosen by the same kind of chain. A slot gets 53 once 55 has
        ' reached IFDist(5), else 55 once 53 has reached IFDist(3), else 52 once 51 has reached
        ' IFDist(1), else 51 once 52 has reached IFDist(2); otherwise it stays 0.
        For i = 2 To 12
            If BuntChart(i) = 0 Then
                If FindTotalB(55, BuntChart) >= IFDist(5) Then
                    BuntChart(i) = 53
                ElseIf FindTotalB(53, BuntChart) >= IFDist(3) Then
                    BuntChart(i) = 55
                ElseIf FindTotalB(51, BuntChart) >= IFDist(1) Then
                    BuntChart(i) = 52
                ElseIf FindTotalB(52, BuntChart) >= IFDist(2) Then
                    BuntChart(i) = 51
                End If
            End If
        Next

        ' The DH chart is built from the vs-left boxes and the PH chart from the vs-right boxes.
        ' HBP go in as code 45, BB as 44 and SO as 43, with the counts taken straight from the
        ' boxes.
        Call Placer(45, Val(txtHBPLeft.Text), "VsLHP", 0, DHChart)
        Call Placer(45, Val(txtHBPRight.Text), "VsRHP", 0, PHChart)

        'injury
        Select Case Val(cboInjury.Text)
            ' Injury rating to count of code 82: −5..−3 give 3, −2..0 give 2 and 1..3 give 1.
            ' Anything else, including ratings outside −5..3 or fractions not listed, gives 0.
            Case -5, -4, -3
                adj = 3
            Case -2, -1, 0
                adj = 2
            Case 1, 2, 3
                adj = 1
            Case Else
                adj = 0
        End Select

        ' The same injury count goes on both cards and is also taken out of each card's in-play
        ' budget below.
        Call Placer(82, adj, "VsLHP", 0, DHChart)
        Call Placer(82, adj, "VsRHP", 0, PHChart)

        Call Placer(44, Val(txtBBLeft.Text), "VsLHP", 0, DHChart)

        'set vs RHB stuff
        Call Placer(44, Val(txtBBRight.Text), "VsRHP", 0, PHChart)


        Call Placer(43, Val(txtSOLeft.Text), "VsLHP", 0, DHChart)
        Call Placer(43, Val(txtSORight.Text), "VsRHP", 0, PHChart)

        'BEGIN     infield grades - vs lefty - DH card
        IFDist(0) = 36 - Val(txtBBLeft.Text) - Val(txtHBPLeft.Text) - Val(txtSOLeft.Text) - adj
        ' Budget for the DH card's remaining outs is 36 less BB, HBP, SO and the injury count,
        ' never below 0; for example 36 − 4 − 1 − 8 − 2 = 21.
        If IFDist(0) < 0 Then IFDist(0) = 0
        IFDist(3) = 0
        IFDist(4) = 0
        IFDist(5) = 0
        IFDist(6) = 0
        IFDist(7) = 0
        IFDist(8) = 0
        IFDist(9) = 0
        ' Ground outs (digits 3 to 6) take 2, 7, 7 and 6 of 39 parts multiplied by the ground/fly
        ' ratio. Fly outs (digits 7 to 9) take 6, 5 and 6 parts divided by it, so a higher ratio
        ' moves outs from the air to the ground. Both branches use the same weights.
        If playerNode.Attributes("bats").InnerText.Trim = "R" Or playerNode.Attributes("bats").InnerText.Trim = "B" Then
            IFDist(3) = IFDist(0) * Val(txtGFRatioBatL.Text) * 2 / 39
            IFDist(4) = IFDist(0) * Val(txtGFRatioBatL.Text) * 7 / 39
            IFDist(5) = IFDist(0) * Val(txtGFRatioBatL.Text) * 7 / 39
            IFDist(6) = IFDist(0) * Val(txtGFRatioBatL.Text) * 6 / 39
            IFDist(7) = IFDist(0) / Val(txtGFRatioBatL.Text) * 6 / 39
            IFDist(8) = IFDist(0) / Val(txtGFRatioBatL.Text) * 5 / 39
            IFDist(9) = IFDist(0) / Val(txtGFRatioBatL.Text) * 6 / 39
        Else
            IFDist(3) = IFDist(0) * Val(txtGFRatioBatL.Text) * 2 / 39
            IFDist(4) = IFDist(0) * Val(txtGFRatioBatL.Text) * 7 / 39
            IFDist(5) = IFDist(0) * Val(txtGFRatioBatL.Text) * 7 / 39
            IFDist(6) = IFDist(0) * Val(txtGFRatioBatL.Text) * 6 / 39
            IFDist(7) = IFDist(0) / Val(txtGFRatioBatL.Text) * 6 / 39
            IFDist(8) = IFDist(0) / Val(txtGFRatioBatL.Text) * 5 / 39
            IFDist(9) = IFDist(0) / Val(txtGFRatioBatL.Text) * 6 / 39
        End If
        '
        temp = 0
        ' temp sums only the positive weights; negative ones are set to 0 so they take no part in
        ' the rescaling.
        For i = 3 To 9
            If IFDist(i) > 0 Then
                temp += IFDist(i)
            Else
                IFDist(i) = 0
            End If
        Next
        ' The weights are rescaled to sum to the budget, then rounded one by one, so the total can
        ' be off by one. With budget 39 and ratio 2 the raw weights 4, 14, 14, 12, 3, 2.5 and 3
        ' (sum 52.5) become 3, 10, 10, 9, 2, 2 and 2, which total 38. With no positive weight all
        ' counts are 0.
        If temp > 0 Then
            'adjust for any negative numbers
            IFDist(3) = Int(IFDist(3) / temp * IFDist(0) + 0.5)
            IFDist(4) = Int(IFDist(4) / temp * IFDist(0) + 0.5)
            IFDist(5) = Int(IFDist(5) / temp * IFDist(0) + 0.5)
            IFDist(6) = Int(IFDist(6) / temp * IFDist(0) + 0.5)
            IFDist(7) = Int(IFDist(7) / temp * IFDist(0) + 0.5)
            IFDist(8) = Int(IFDist(8) / temp * IFDist(0) + 0.5)
            IFDist(9) = Int(IFDist(9) / temp * IFDist(0) + 0.5)
        Else
            IFDist(3) = 0
            IFDist(4) = 0
            IFDist(5) = 0
            IFDist(6) = 0
            IFDist(7) = 0
            IFDist(8) = 0
            IFDist(9) = 0
        End If

        ' The pull rating sets the order in which the ground-out codes are placed. −2 or less goes
        ' 56, 55, 54, 53; exactly −1, 0 or 1 goes 56, 54, 55, 53. Anything else, including 2 and
        ' up and unlisted fractions, goes 54, 53, 56, 55.
        For i = 6 To 3 Step -1
            Select Case Val(cboPullL.Text)
                Case Is <= -2
                    dub = i
                Case -1, 0, 1
                    If i = 6 Then dub = 6
                    If i = 5 Then dub = 4
                    If i = 4 Then dub = 5
                    If i = 3 Then dub = 3
                Case Else
                    If i = 6 Then dub = 4
                    If i = 5 Then dub = 3
                    If i = 4 Then dub = 6
                    If i = 3 Then dub = 5
            End Select
            baseOutcome = 50
            Call Placer(50 + dub, IFDist(dub), "VsLHP", 0, DHChart)
        Next

        ' ChangeOutcomeDist is zeroed before each fly-out placement and read after it. When it
        ' ends below the count asked for, the gap moves to the next fly code and the current count
        ' is set to 0. For example, if 87 asks for 3 and ChangeOutcomeDist ends at 1, IFDist(8)
        ' grows by 2. A gap on 89 is not carried anywhere.
        For i = 7 To 9
            ChangeOutcomeDist = 0
            Call Placer(80 + i, IFDist(i), "VsLHP", 0, DHChart)
            If ChangeOutcomeDist < IFDist(i) And IFDist(i) > 0 And i < 9 And IFDist(i) - ChangeOutcomeDist > 0 Then
                IFDist(i + 1) += IFDist(i) - ChangeOutcomeDist
                IFDist(i) = 0
            End If
        Next

        ' SF grade: the sac fly rate is measured against SFperSFOpp in fifths of it, centred on 3
        ' and then scaled by numModSF. The denominator is TildaParser(…, 0, 19) of the vsLHP text
        ' when that is positive, else total PA. A rate of 1.2 times SFperSFOpp gives Int(1 + 3 +
        ' 0.5) = 4 before scaling.
        If Val(TildaParser(vsLHPNode.InnerText.Trim, 0, 19)) > 0 Then
            temp = SFperSFOpp
            IFDist(1) = Int((Val(txtSF.Text) / Val(TildaParser(vsLHPNode.InnerText.Trim, 0, 19)) - temp) / (temp / 5) + 3 + 0.5)
            IFDist(1) = Int(IFDist(1) * numModSF.Value + 0.5)
        Else
            temp = SFperSFOpp
            IFDist(1) = Int((Val(txtSF.Text) / (paLeft + paRight) - temp) / (temp / 5) + 3 + 0.5)
            IFDist(1) = Int(IFDist(1) * numModSF.Value + 0.5)
        End If

        'BEGIN     start         SF
        baseOutcome = 80
        ' The first SF code depends on batting side and pull. Left-handed batters with pull −2 or
        ' less start at 77, otherwise at 79. Everyone else starts at 77 for pull 1 or less,
        ' otherwise at 79. 78 always comes second.
        Select Case playerNode.Attributes("bats").InnerText.Trim
            Case "L"
                Select Case Val(cboPullL.Text)
                    Case Is <= -2
                        i = 7 : dub = 8 : dubi = 9
                    Case Else
                        i = 9 : dub = 8 : dubi = 7
                End Select
            Case Else
                Select Case Val(cboPullL.Text)
                    Case Is <= 1
                        i = 7 : dub = 8 : dubi = 9
                    Case Else
                        i = 9 : dub = 8 : dubi = 7
                End Select
        End Select

        ' Each call passes 80 plus its own digit as the fourth argument. After each call the SF
        ' count is lowered by ChangeOutcomeDist, and only what is left goes on to the next code in
        ' the chosen order.
        If IFDist(1) > 0 Then
            Call Placer(70 + i, IFDist(1), "VsLHP", baseOutcome + i, DHChart)
            IFDist(1) -= ChangeOutcomeDist
            ChangeOutcomeDist = 0
            If IFDist(1) > 0 Then
                Call Placer(70 + dub, IFDist(1), "VsLHP", 80 + dub, DHChart)
            End If
            IFDist(1) -= ChangeOutcomeDist
            ChangeOutcomeDist = 0
            If IFDist(1) > 0 Then
                Call Placer(70 + dubi, IFDist(1), "VsLHP", 80 + dubi, DHChart)
            End If
        End If
        'END       start         SF

        'BEGIN     start         GDP
        If Val(TildaParser(vsLHPNode.InnerText.Trim, 0, 18)) > 0 Then
            ' GDP grade, in the same form as the SF grade but centred on 5 and measured against
            ' GDPperGDPOpp. It divides by TildaParser(…, 0, 18) of the vsLHP text when that is
            ' positive, else by total PA, and is scaled by numModGIDP.
            temp = GDPperGDPOpp
            IFDist(1) = Int((Val(txtGDP.Text) / Val(TildaParser(vsLHPNode.InnerText.Trim, 0, 18)) - temp) / (temp / 5) + 5 + 0.5)
            IFDist(1) = Int(IFDist(1) * numModGIDP.Value + 0.5)
        Else
            temp = GDPperGDPOpp
            IFDist(1) = Int((Val(txtGDP.Text) / (paLeft + paRight) - temp) / (temp / 5) + 5 + 0.5)
            IFDist(1) = Int(IFDist(1) * numModGIDP.Value + 0.5)
        End If

        baseOutcome = 50
        ' Up to four GDP codes are tried in an order set by side and pull. For left-handed
        ' batters: −3 or less gives 66, 65, 64, 63; −2..0 gives 64, 66, 65, 63; anything else 64,
        ' 63, 66, 65. For others the first case takes every pull of −1 or less, so of the second
        ' case's values only 0 reaches it.
        Select Case playerNode.Attributes("bats").InnerText.Trim
            Case "L"
                Select Case Val(cboPullL.Text)
                    Case Is <= -3
                        i = 6 : dub = 5 : dubi = 4 : temp3 = 3
                    Case -2, -1, 0
                        i = 4 : dub = 6 : dubi = 5 : temp3 = 3
                    Case Else
                        i = 4 : dub = 3 : dubi = 6 : temp3 = 5
                End Select
            Case Else
                Select Case Val(cboPullL.Text)
                    Case Is <= -1
                        i = 6 : dub = 5 : dubi = 4 : temp3 = 3
                    Case -2, -1, 0
                        i = 6 : dub = 4 : dubi = 5 : temp3 = 3
                    Case Else
                        i = 4 : dub = 3 : dubi = 6 : temp3 = 5
                End Select
        End Select

        If IFDist(1) > 0 Then
            ' The first code gets at most 6. What remains after ChangeOutcomeDist is subtracted
            ' passes down the other three codes in turn, each call naming 50 plus its digit as the
            ' fourth argument.
            If IFDist(1) > 6 Then
                Call Placer(60 + i, 6, "VsLHP", baseOutcome + i, DHChart)
            Else
                Call Placer(60 + i, IFDist(1), "VsLHP", baseOutcome + i, DHChart)
            End If

            IFDist(1) -= ChangeOutcomeDist
            ChangeOutcomeDist = 0
            If IFDist(1) > 0 Then
                Call Placer(60 + dub, IFDist(1), "VsLHP", 50 + dub, DHChart)
            End If

            IFDist(1) -= ChangeOutcomeDist
            ChangeOutcomeDist = 0
            If IFDist(1) > 0 Then
                Call Placer(60 + dubi, IFDist(1), "VsLHP", 50 + dubi, DHChart)
            End If

            IFDist(1) -= ChangeOutcomeDist
            ChangeOutcomeDist = 0
            If IFDist(1) > 0 Then
                Call Placer(60 + temp3, IFDist(1), "VsLHP", 50 + temp3, DHChart)
            End If

        End If
        'END     start         GDP
        'END       infield grades - vs lefty -  DH card

        '-----------------------------------------------------
        'BEGIN     fit more infield - DH card
        dub = 0
        ' Remaining empty DH slots get filler codes by a running sum that grows by 1 +
        ' (PlayerCurrentRecord Mod 3) per empty slot: 1→93, 2→85, 3→95, 4→52, 5→92, 6 or more→71.
        ' Record 5 steps by 3, so its first empty slot gets 95 and the rest 71. Record 3 steps by
        ' 1 and walks through all six codes.
        For i = 2 To 12
            If DHChart(i) = 0 Then
                dub += (1 + (PlayerCurrentRecord Mod 3))

                Select Case dub
                    Case 1
                        DHChart(i) = 93
                    Case 2
                        DHChart(i) = 85
                    Case 3
                        DHChart(i) = 95
                    Case 4
                        DHChart(i) = 52
                    Case 5
                        DHChart(i) = 92
                    Case Else
                        DHChart(i) = 71
                End Select
            End If
        Next
        'END       fit more infield - DH card

        '-----------------------------------------------------
        'BEGIN     grade infield - pinch hit card
        IFDist(0) = 36 - Val(txtBBRight.Text) - Val(txtHBPRight.Text) - Val(txtSORight.Text) - adj
        ' PH card: the same steps as the DH card, but from the vs-right BB, HBP and SO boxes,
        ' txtGFRatioBatR and cboPullR. The injury count in adj is still the one set earlier.
        If IFDist(0) < 0 Then IFDist(0) = 0
        IFDist(3) = 0
        IFDist(4) = 0
        IFDist(5) = 0
        IFDist(6) = 0
        IFDist(7) = 0
        IFDist(8) = 0
        IFDist(9) = 0
        If playerNode.Attributes("bats").InnerText.Trim = "R" Or playerNode.Attributes("bats").InnerText.Trim = "B" Then
            IFDist(3) = IFDist(0) * Val(txtGFRatioBatR.Text) * 2 / 39
            IFDist(4) = IFDist(0) * Val(txtGFRatioBatR.Text) * 7 / 39
            IFDist(5) = IFDist(0) * Val(txtGFRatioBatR.Text) * 7 / 39
            IFDist(6) = IFDist(0) * Val(txtGFRatioBatR.Text) * 6 / 39
            IFDist(7) = IFDist(0) / Val(txtGFRatioBatR.Text) * 6 / 39
            IFDist(8) = IFDist(0) / Val(txtGFRatioBatR.Text) * 5 / 39
            IFDist(9) = IFDist(0) / Val(txtGFRatioBatR.Text) * 6 / 39
        Else
            IFDist(3) = IFDist(0) * Val(txtGFRatioBatR.Text) * 2 / 39
            IFDist(4) = IFDist(0) * Val(txtGFRatioBatR.Text) * 7 / 39
            IFDist(5) = IFDist(0) * Val(txtGFRatioBatR.Text) * 7 / 39
            IFDist(6) = IFDist(0) * Val(txtGFRatioBatR.Text) * 6 / 39
            IFDist(7) = IFDist(0) / Val(txtGFRatioBatR.Text) * 6 / 39
            IFDist(8) = IFDist(0) / Val(txtGFRatioBatR.Text) * 5 / 39
            IFDist(9) = IFDist(0) / Val(txtGFRatioBatR.Text) * 6 / 39
        End If
        '
        temp = 0
        For i = 3 To 9
            If IFDist(i) > 0 Then
                temp += IFDist(i)
            Else
                IFDist(i) = 0
            End If
        Next
        If temp > 0 Then
            'adjust for any negative numbers
            IFDist(3) = Int(IFDist(3) / temp * IFDist(0) + 0.5)
            IFDist(4) = Int(IFDist(4) / temp * IFDist(0) + 0.5)
            IFDist(5) = Int(IFDist(5) / temp * IFDist(0) + 0.5)
            IFDist(6) = Int(IFDist(6) / temp * IFDist(0) + 0.5)
            IFDist(7) = Int(IFDist(7) / temp * IFDist(0) + 0.5)
            IFDist(8) = Int(IFDist(8) / temp * IFDist(0) + 0.5)
            IFDist(9) = Int(IFDist(9) / temp * IFDist(0) + 0.5)
        Else
            IFDist(3) = 0
            IFDist(4) = 0
            IFDist(5) = 0
            IFDist(6) = 0
            IFDist(7) = 0
            IFDist(8) = 0
            IFDist(9) = 0
        End If

        For i = 6 To 3 Step -1
            Select Case Val(cboPullR.Text)
                Case Is <= -2
                    dub = i
                Case -1, 0, 1
                    If i = 6 Then dub = 6
                    If i = 5 Then dub = 4
                    If i = 4 Then dub = 5
                    If i = 3 Then dub = 3
                Case Else
                    If i = 6 Then dub = 4
                    If i = 5 Then dub = 3
                    If i = 4 Then dub = 6
                    If i = 3 Then dub = 5
            End Select
            baseOutcome = 50
            Call Placer(50 + dub, IFDist(dub), "VsRHP", 0, PHChart)
        Next

        For i = 7 To 9
            ChangeOutcomeDist = 0
            Call Placer(80 + i, IFDist(i), "VsRHP", 0, PHChart)
            If ChangeOutcomeDist < IFDist(i) And IFDist(i) > 0 And i < 9 And IFDist(i) - ChangeOutcomeDist > 0 Then
                IFDist(i + 1) += IFDist(i) - ChangeOutcomeDist
                IFDist(i) = 0
            End If
        Next

        ' Unlike the DH card, the PH SF grade is centred on 6 and not scaled by numModSF; it reads
        ' the same vsLHP counts through TildaParser.
        If Val(TildaParser(vsLHPNode.InnerText.Trim, 0, 19)) > 0 Then
            temp = SFperSFOpp
            IFDist(1) = Int((Val(txtSF.Text) / Val(TildaParser(vsLHPNode.InnerText.Trim, 0, 19)) - temp) / (temp / 5) + 6 + 0.5)
        Else
            temp = SFperSFOpp
            IFDist(1) = Int((Val(txtSF.Text) / (paLeft + paRight) - temp) / (temp / 5) + 6 + 0.5)
        End If

        'BEGIN     start         SF
        baseOutcome = 80

        ' For batters who are not left-handed, the PH card starts at 77 only for pull 0 or less,
        ' against 1 or less on the DH card.
        Select Case playerNode.Attributes("bats").InnerText.Trim
            Case "L"
                Select Case Val(cboPullR.Text)
                    Case Is <= -2
                        i = 7 : dub = 8 : dubi = 9
                    Case Else
                        i = 9 : dub = 8 : dubi = 7
                End Select
            Case Else
                Select Case Val(cboPullR.Text)
                    Case Is <= 0
                        i = 7 : dub = 8 : dubi = 9
                    Case Else
                        i = 9 : dub = 8 : dubi = 7
                End Select
        End Select
        If IFDist(1) > 0 Then

            Call Placer(70 + i, IFDist(1), "VsRHP", baseOutcome + i, PHChart)
            IFDist(1) -= ChangeOutcomeDist
            ChangeOutcomeDist = 0
            If IFDist(1) > 0 Then
                Call Placer(70 + dub, IFDist(1), "VsRHP", 80 + dub, PHChart)
            End If
            IFDist(1) -= ChangeOutcomeDist
            ChangeOutcomeDist = 0
            If IFDist(1) > 0 Then
                Call Placer(70 + dubi, IFDist(1), "VsRHP", 80 + dubi, PHChart)
            End If

        End If
        'End       start         SF

        'BEGIN     start         GDP
        baseOutcome = 50

        ' GDP grade for the PH card: the same formula and centre of 5 as the DH card, without
        ' numModGIDP scaling.
        temp = GDPperGDPOpp

        If Val(TildaParser(vsLHPNode.InnerText.Trim, 0, 18)) > 0 Then
            IFDist(1) = Int((Val(txtGDP.Text) / Val(TildaParser(vsLHPNode.InnerText.Trim, 0, 18)) - temp) / (temp / 5) + 5 + 0.5)
        Else
            IFDist(1) = Int((Val(txtGDP.Text) / (paLeft + paRight) - temp) / (temp / 5) + 5 + 0.5)
        End If

        ' Here the split is right-handed batters versus everyone else. For "R": −1 or less gives
        ' 66, 65, 64, 63; 0..2 gives 66, 64, 65, 63; anything else 64, 63, 66, 65. Others: −2 or
        ' less gives 66, 65, 64, 63; −1..1 gives 64, 66, 65, 63; anything else 64, 63, 66, 65.
        Select Case playerNode.Attributes("bats").InnerText.Trim
            Case "R"
                Select Case Val(cboPullR.Text)
                    Case Is <= -1
                        i = 6 : dub = 5 : dubi = 4 : temp3 = 3
                    Case 0, 1, 2
                        i = 6 : dub = 4 : dubi = 5 : temp3 = 3
                    Case Else
                        i = 4 : dub = 3 : dubi = 6 : temp3 = 5
                End Select
            Case Else
                Select Case Val(cboPullR.Text)
                    Case Is <= -2
                        i = 6 : dub = 5 : dubi = 4 : temp3 = 3
                    Case -1, 0, 1
                        i = 4 : dub = 6 : dubi = 5 : temp3 = 3
                    Case Else
                        i = 4 : dub = 3 : dubi = 6 : temp3 = 5
                End Select
        End Select
        'pop GDP

        If IFDist(1) > 0 Then
            If IFDist(1) > 6 Then
                Call Placer(60 + i, 6, "VsRHP", baseOutcome + i, PHChart)
            Else
                Call Placer(60 + i, IFDist(1), "VsRHP", baseOutcome + i, PHChart)
            End If

            IFDist(1) -= ChangeOutcomeDist
            ChangeOutcomeDist = 0

            If IFDist(1) > 0 Then
                Call Placer(60 + dub, IFDist(1), "VsRHP", 50 + dub, PHChart)
            End If

            IFDist(1) -= ChangeOutcomeDist
            ChangeOutcomeDist = 0

            If IFDist(1) > 0 Then
                Call Placer(60 + dubi, IFDist(1), "VsRHP", 50 + dubi, PHChart)
            End If

            IFDist(1) -= ChangeOutcomeDist
            ChangeOutcomeDist = 0

            If IFDist(1) > 0 Then
                Call Placer(60 + temp3, IFDist(1), "VsRHP", 50 + temp3, PHChart)
            End If

        End If
        'END     start         GDP

        'BEGIN     fit more infield - pinch hit card
        dub = 0
        ' Same filler sequence and step as the DH card, driven by the same PlayerCurrentRecord, so
        ' equal numbers of empty slots get equal filler codes on both cards.
        For i = 2 To 12
            If PHChart(i) = 0 Then
                dub += (1 + (PlayerCurrentRecord Mod 3))

                Select Case dub
                    Case 1
                        PHChart(i) = 93
                    Case 2
                        PHChart(i) = 85
                    Case 3
                        PHChart(i) = 95
                    Case 4
                        PHChart(i) = 52
                    Case 5
                        PHChart(i) = 92
                    Case Else
                        PHChart(i) = 71
                End Select
            End If
        Next
        'END       fit more infield - pinch hit card
        '-----------------------------------------------------

        'BEGIN     grade outfield
        Call Placer(30, Val(txtTRLeft.Text), "VsOFL", 0, OFChartL)
        ' Outfield charts: triples go in as 30, outfield home runs as 40, doubles as 20 and
        ' singles as 10, the last two rounded half up; each side reads its own boxes.
        Call Placer(30, Val(txtTRRight.Text), "VsOFR", 0, OFChartR)

        Call Placer(40, Val(txtHROFLeft.Text), "VsOFL", 0, OFChartL)
        Call Placer(40, Val(txtHROFRight.Text), "VsOFR", 0, OFChartR)

        Call Placer(20, Int(Val(txtDOLeft.Text) + 0.5), "VsOFL", 0, OFChartL)
        Call Placer(20, Int(Val(txtDORight.Text) + 0.5), "VsOFR", 0, OFChartR)

        Call Placer(10, Int(Val(txtSILeft.Text) + 0.5), "VsOFL", 0, OFChartL)
        Call Placer(10, Int(Val(txtSIRight.Text) + 0.5), "VsOFR", 0, OFChartR)

        'split remaining between outcomes 70, 50 and 90
        IFDist(0) = 36 - Val(txtDOLeft.Text) - Val(txtTRLeft.Text) - Val(txtSILeft.Text)
        ' The rest of 36 after doubles, triples and singles (outfield HRs are not subtracted) goes
        ' 50% to 70, 20% to 50 and 20% to 90, handed to Placer unrounded. With 4 doubles, 1 triple
        ' and 9 singles, 22 gives 11, 4.4 and 4.4. Any slot still empty is then set to 90.
        Call Placer(70, IFDist(0) * 0.5, "VsOFL", 0, OFChartL)
        Call Placer(50, IFDist(0) * 0.2, "VsOFL", 0, OFChartL)
        Call Placer(90, IFDist(0) * 0.2, "VsOFL", 0, OFChartL)

        For i = 2 To 12 'if any open put No Play Pick up out
            If OFChartL(i) = 0 Then OFChartL(i) = 90
        Next

        'split remaining between outcomes 70, 50 and 90
        IFDist(0) = 36 - Val(txtDORight.Text) - Val(txtTRRight.Text) - Val(txtSIRight.Text)
        Call Placer(70, IFDist(0) * 0.5, "VsOFR", 0, OFChartR)
        Call Placer(50, IFDist(0) * 0.2, "VsOFR", 0, OFChartR)
        Call Placer(90, IFDist(0) * 0.2, "VsOFR", 0, OFChartR)

        For i = 2 To 12 'if any open put No Play Pick up out
            If OFChartR(i) = 0 Then OFChartR(i) = 90
        Next
        'END       grade outfield

        '-----------------------------------------------------
        'BEGIN     split up power for HR - power (L and R)
        hrSplitL = Int(Val(txtHRLeft.Text) * PULP(1) + 0.5)
        ' Home runs are split by the pull shares. 47 gets txtHRLeft × PULP(1) rounded and 49 gets
        ' txtHRLeft × PURP(1) rounded. 48 gets what is left, so the three add back to the total.
        ' With 6 HR and pull 2: 47 gets 1, 49 gets 3 and 48 gets 2.
        Call Placer(47, Int(Val(txtHRLeft.Text) * PULP(1) + 0.5), "PwrL", 0, PWChartL)

        hrSplitL = hrSplitL + Int(Val(txtHRLeft.Text) * PURP(1) + 0.5)
        Call Placer(49, Int(Val(txtHRLeft.Text) * PURP(1) + 0.5), "PwrL", 0, PWChartL)

        hrSplitL = Val(txtHRLeft.Text) - hrSplitL
        Call Placer(48, Int(hrSplitL + 0.5), "PwrL", 0, PWChartL)

        'START SINGLES
        IFDist(0) = 36 - Val(txtHRLeft.Text)
        ' The singles budget is 36 less home runs, split into 6 − p, 6 and 6 + p parts of 18 for
        ' digits 7, 8 and 9, where p is the pull. A budget of 30 with p = 2 gives 7, 10 and 13.
        IFDist(7) = Int(IFDist(0) * (6 - Val(cboPullL.Text)) / 18 + 0.5)
        IFDist(8) = Int(IFDist(0) * (6) / 18 + 0.5)
        IFDist(9) = Int(IFDist(0) * (6 + Val(cboPullL.Text)) / 18 + 0.5)

        ' Left-handed batters run the digits 9, 8, 7 and everyone else 7, 8, 9. On the
        ' right-pitcher chart below it is right-handed batters who run 7, 8, 9, so a "B" batter
        ' goes 7 to 9 here and 9 to 7 there.
        Select Case playerNode.Attributes("bats").InnerText.Trim
            Case "L"
                dub = 9 : dubi = 7 : temp3 = -1
            Case Else
                dub = 7 : dubi = 9 : temp3 = 1
        End Select

        ' Each digit sends 70% of its count to 70 plus the digit, lowers the count by
        ' ChangeOutcomeDist, and sends what is left to 50 plus the digit.
        For i = dub To dubi Step temp3
            If IFDist(i) > 0 Then
                Call Placer(70 + i, IFDist(i) * 0.7, "PwrL", 0, PWChartL)
                IFDist(i) -= ChangeOutcomeDist
            End If
            If IFDist(i) > 0 Then
                Call Placer(50 + i, IFDist(i), "PwrL", 0, PWChartL)
            End If
        Next
        'END SINGLES

        For i = 2 To 12 'if any open put No Play Pick up out
            If PWChartL(i) = 0 Then PWChartL(i) = 98
        Next

        'HRs                                            Vs R
        hrSplitR = Int(Val(txtHRRight.Text) * PPLP(1) + 0.5)
        Call Placer(47, Int(Val(txtHRRight.Text) * PPLP(1) + 0.5), "PwrR", 0, PWChartR)

        hrSplitR = hrSplitR + Int(Val(txtHRRight.Text) * PPRP(1) + 0.5)
        Call Placer(49, Int(Val(txtHRRight.Text) * PPRP(1) + 0.5), "PwrR", 0, PWChartR)

        hrSplitR = Val(txtHRRight.Text) - hrSplitR
        Call Placer(48, Int(hrSplitR + 0.5), "PwrR", 0, PWChartR)

        'START SINGLES
        IFDist(0) = 36 - Val(txtHRRight.Text)
        IFDist(7) = Int(IFDist(0) * (6 - Val(cboPullR.Text)) / 18 + 0.5)
        IFDist(8) = Int(IFDist(0) * (6) / 18 + 0.5)
        IFDist(9) = Int(IFDist(0) * (6 + Val(cboPullR.Text)) / 18 + 0.5)

        Select Case playerNode.Attributes("bats").InnerText.Trim
            Case "R" : dub = 7 : dubi = 9 : temp3 = 1
            Case Else : dub = 9 : dubi = 7 : temp3 = -1
        End Select

        For i = dub To dubi Step temp3
            If IFDist(i) > 0 Then
                Call Placer(70 + i, IFDist(i) * 0.7, "PwrR", 0, PWChartR)
                IFDist(i) -= ChangeOutcomeDist
            End If
            If IFDist(i) > 0 Then
                Call Placer(50 + i, IFDist(i), "PwrR", 0, PWChartR)
            End If
        Next
        'END SINGLES

        For i = 2 To 12 'if any open put No Play Pick up out
            If PWChartR(i) = 0 Then PWChartR(i) = 98
        Next

        'END       split up power for HR - power (L and R)
        '-----------------------------------------------------

        'BEGIN     GDP grade - infield cards
        temp = 0.0238

        ' The GDP grade for the infield charts uses a fixed rate of 0.0238 per AB in place of
        ' GDPperGDPOpp, with no modifier. 12 GDP in 400 AB give (0.03 − 0.0238) ÷ 0.00476 ≈ 1.30,
        ' so Int(6.80) = 6.
        IFDist(1) = Int(((Val(txtGDP.Text) / (Val(txtLeftAB.Text) + Val(txtRightAB.Text))) - temp) / (temp / 5) + 5 + 0.5)
        'END       GDP grade - infield cards
        '-----------------------------------------------------

        'BEGIN     grades of infield - infield cards
        Call Placer(10, Int(Val(txtSILeftIF.Text) + 0.5), "VsIFL", 0, IFChartL)
        Call Placer(10, Int(Val(txtSIRightIF.Text) + 0.5), "VsIFR", 0, IFChartR)
        ' IFDist(2) holds the left chart's remainder after singles and IFDist(0) the right
        ' chart's, both kept at 0 or more. IFDist(1) is the DP count placed as 60 on both charts.
        IFDist(2) = 36 - Val(txtSILeftIF.Text) : If IFDist(2) < 0 Then IFDist(2) = 0

        'set the DPs
        Call Placer(60, IFDist(1), "VsIFL", 70, IFChartL)

        IFDist(0) = 36 - Val(txtSIRightIF.Text) : If IFDist(0) < 0 Then IFDist(0) = 0

        'set the DPs
        Call Placer(60, IFDist(1), "VsIFR", 70, IFChartR)

        ' Open slots are filled with 70 before the 50, 80 and 90 placements; those later calls
        ' pass 70 as their fourth argument, matching this fill code.
        For i = 2 To 12 'if any open put No Play Pick up out
            If IFChartL(i) = 0 Then IFChartL(i) = 70
            If IFChartR(i) = 0 Then IFChartR(i) = 70
        Next

        ' Each of 50, 80 and 90 gets a quarter of the remainder, rounded half up: 8 infield
        ' singles leave 28, so each gets 7.
        Call Placer(50, Int(IFDist(2) / 4 + 0.5), "VsIFL", 70, IFChartL)
        Call Placer(50, Int(IFDist(0) / 4 + 0.5), "VsIFR", 70, IFChartR)
        Call Placer(80, Int(IFDist(2) / 4 + 0.5), "VsIFL", 70, IFChartL)
        Call Placer(80, Int(IFDist(0) / 4 + 0.5), "VsIFR", 70, IFChartR)
        Call Placer(90, Int(IFDist(2) / 4 + 0.5), "VsIFL", 70, IFChartL)
        Call Placer(90, Int(IFDist(0) / 4 + 0.5), "VsIFR", 70, IFChartR)

        For i = 2 To 12 'if any open put No Play Pick up out
            If IFChartL(i) = 0 Then IFChartL(i) = 70
            If IFChartR(i) = 0 Then IFChartR(i) = 70
        Next


        'END       grades of infield - infield cards
        '-----------------------------------------------------
        'BEGIN     break apart Left/Right sets - get rid of gradeless cards
        If onePosOnly = 1 Then 'only 1 pos and lefty/righty stats not valid, so set up lefty stats only
            ' Mode 1: the left boxes get back the single line saved at the start, and the right
            ' boxes return to the "xxx" marker, dropping the copy and the handedness scaling.
            txtLeftHits.Text = pLine(1)
            txtLeftAB.Text = pLine(2)
            txtLeftDoubles.Text = pLine(3)
            txtLeftTriples.Text = pLine(4)
            txtLeftHomeruns.Text = pLine(5)
            txtLeftBB.Text = pLine(6)
            txtLeftSO.Text = pLine(7)
            txtLeftRBI.Text = pLine(8)

            txtRightHits.Text = "xxx"
            txtRightAB.Text = "xxx"
            txtRightDoubles.Text = "xxx"
            txtRightTriples.Text = "xxx"
            txtRightHomeruns.Text = "xxx"
            txtRightBB.Text = "xxx"
            txtRightSO.Text = "xxx"
            txtRightRBI.Text = "xxx"

        ElseIf onePosOnly = 2 Then

            ' Mode 2: both sides get back their own saved texts, replacing the merged line.
            txtLeftHits.Text = pLine(1)
            txtLeftAB.Text = pLine(2)
            txtLeftDoubles.Text = pLine(3)
            txtLeftTriples.Text = pLine(4)
            txtLeftHomeruns.Text = pLine(5)
            txtLeftBB.Text = pLine(6)
            txtLeftSO.Text = pLine(7)
            txtLeftRBI.Text = pLine(8)

            txtRightHits.Text = pLine(11)
            txtRightAB.Text = pLine(12)
            txtRightDoubles.Text = pLine(13)
            txtRightTriples.Text = pLine(14)
            txtRightHomeruns.Text = pLine(15)
            txtRightBB.Text = pLine(16)
            txtRightSO.Text = pLine(17)
            txtRightRBI.Text = pLine(18)
        End If

        ' The same IP and checkbox test as the merge branch, tested on its own: the right-side
        ' charts, including their grades at index 0, are cleared so the vs-right grade boxes show
        ' 0. Because the test is separate, this also happens when the "xxx" single line was used.
        If Val(pitchNode.Attributes("IP").InnerText.Trim) > 3 And chkIgnorePitcher.Checked = False Then
            For i = 0 To 12
                PHChart(i) = 0
                IFChartR(i) = 0
                OFChartR(i) = 0
                PWChartR(i) = 0
            Next
        End If

        '-----------------------------------------------------
        'BEGIN     put the chart on the screen
        txtVsLHPGrade.Text = DHChart(0).ToString
        ' Index 0 goes to the grade box and slots 2 to 12 to the numbered boxes; a slot that
        ' stayed empty is shown as 0.
        txtVsLHP2.Text = DHChart(2).ToString
        txtVsLHP3.Text = DHChart(3).ToString
        txtVsLHP4.Text = DHChart(4).ToString
        txtVsLHP5.Text = DHChart(5).ToString
        txtVsLHP6.Text = DHChart(6).ToString
        txtVsLHP7.Text = DHChart(7).ToString
        txtVsLHP8.Text = DHChart(8).ToString
        txtVsLHP9.Text = DHChart(9).ToString
        txtVsLHP10.Text = DHChart(10).ToString
        txtVsLHP11.Text = DHChart(11).ToString
        txtVsLHP12.Text = DHChart(12).ToString

        txtVsRHPGrade.Text = PHChart(0).ToString
        txtVsRHP2.Text = PHChart(2).ToString
        txtVsRHP3.Text = PHChart(3).ToString
        txtVsRHP4.Text = PHChart(4).ToString
        txtVsRHP5.Text = PHChart(5).ToString
        txtVsRHP6.Text = PHChart(6).ToString
        txtVsRHP7.Text = PHChart(7).ToString
        txtVsRHP8.Text = PHChart(8).ToString
        txtVsRHP9.Text = PHChart(9).ToString
        txtVsRHP10.Text = PHChart(10).ToString
        txtVsRHP11.Text = PHChart(11).ToString
        txtVsRHP12.Text = PHChart(12).ToString

        txtVsIFGradeL.Text = IFChartL(0).ToString
        txtVsIF2L.Text = IFChartL(2).ToString
        txtVsIF3L.Text = IFChartL(3).ToString
        txtVsIF4L.Text = IFChartL(4).ToString
        txtVsIF5L.Text = IFChartL(5).ToString
        txtVsIF6L.Text = IFChartL(6).ToString
        txtVsIF7L.Text = IFChartL(7).ToString
        txtVsIF8L.Text = IFChartL(8).ToString
        txtVsIF9L.Text = IFChartL(9).ToString
        txtVsIF10L.Text = IFChartL(10).ToString
        txtVsIF11L.Text = IFChartL(11).ToString
        txtVsIF12L.Text = IFChartL(12).ToString

        txtVsIFGradeR.Text = IFChartR(0).ToString
        txtVsIF2R.Text = IFChartR(2).ToString
        txtVsIF3R.Text = IFChartR(3).ToString
        txtVsIF4R.Text = IFChartR(4).ToString
        txtVsIF5R.Text = IFChartR(5).ToString
        txtVsIF6R.Text = IFChartR(6).ToString
        txtVsIF7R.Text = IFChartR(7).ToString
        txtVsIF8R.Text = IFChartR(8).ToString
        txtVsIF9R.Text = IFChartR(9).ToString
        txtVsIF10R.Text = IFChartR(10).ToString
        txtVsIF11R.Text = IFChartR(11).ToString
        txtVsIF12R.Text = IFChartR(12).ToString

        txtVsOFGradeL.Text = OFChartL(0).ToString
        txtVsOF2L.Text = OFChartL(2).ToString
        txtVsOF3L.Text = OFChartL(3).ToString
        txtVsOF4L.Text = OFChartL(4).ToString
        txtVsOF5L.Text = OFChartL(5).ToString
        txtVsOF6L.Text = OFChartL(6).ToString
        txtVsOF7L.Text = OFChartL(7).ToString
        txtVsOF8L.Text = OFChartL(8).ToString
        txtVsOF9L.Text = OFChartL(9).ToString
        txtVsOF10L.Text = OFChartL(10).ToString
        txtVsOF11L.Text = OFChartL(11).ToString
        txtVsOF12L.Text = OFChartL(12).ToString

        txtVsOFGradeR.Text = OFChartR(0).ToString
        txtVsOF2R.Text = OFChartR(2).ToString
        txtVsOF3R.Text = OFChartR(3).ToString
        txtVsOF4R.Text = OFChartR(4).ToString
        txtVsOF5R.Text = OFChartR(5).ToString
        txtVsOF6R.Text = OFChartR(6).ToString
        txtVsOF7R.Text = OFChartR(7).ToString
        txtVsOF8R.Text = OFChartR(8).ToString
        txtVsOF9R.Text = OFChartR(9).ToString
        txtVsOF10R.Text = OFChartR(10).ToString
        txtVsOF11R.Text = OFChartR(11).ToString
        txtVsOF12R.Text = OFChartR(12).ToString

        txtPowerGradeL.Text = PWChartL(0).ToString
        txtPwrL2.Text = PWChartL(2).ToString
        txtPwrL3.Text = PWChartL(3).ToString
        txtPwrL4.Text = PWChartL(4).ToString
        txtPwrL5.Text = PWChartL(5).ToString
        txtPwrL6.Text = PWChartL(6).ToString
        txtPwrL7.Text = PWChartL(7).ToString
        txtPwrL8.Text = PWChartL(8).ToString
        txtPwrL9.Text = PWChartL(9).ToString
        txtPwrL10.Text = PWChartL(10).ToString
        txtPwrL11.Text = PWChartL(11).ToString
        txtPwrL12.Text = PWChartL(12).ToString


        txtPowerGradeR.Text = PWChartR(0).ToString
        txtPwrR2.Text = PWChartR(2).ToString
        txtPwrR3.Text = PWChartR(3).ToString
        txtPwrR4.Text = PWChartR(4).ToString
        txtPwrR5.Text = PWChartR(5).ToString
        txtPwrR6.Text = PWChartR(6).ToString
        txtPwrR7.Text = PWChartR(7).ToString
        txtPwrR8.Text = PWChartR(8).ToString
        txtPwrR9.Text = PWChartR(9).ToString
        txtPwrR10.Text = PWChartR(10).ToString
        txtPwrR11.Text = PWChartR(11).ToString
        txtPwrR12.Text = PWChartR(12).ToString

        txtBuntGrade.Text = BuntChart(0).ToString
        txtBunt2.Text = BuntChart(2).ToString
        txtBunt3.Text = BuntChart(3).ToString
        txtBunt4.Text = BuntChart(4).ToString
        txtBunt5.Text = BuntChart(5).ToString
        txtBunt6.Text = BuntChart(6).ToString
        txtBunt7.Text = BuntChart(7).ToString
        txtBunt8.Text = BuntChart(8).ToString
        txtBunt9.Text = BuntChart(9).ToString
        txtBunt10.Text = BuntChart(10).ToString
        txtBunt11.Text = BuntChart(11).ToString
        txtBunt12.Text = BuntChart(12).ToString

        txtHRGrade.Text = HitHRChart(0).ToString
        txtHR2.Text = HitHRChart(2).ToString
        txtHR3.Text = HitHRChart(3).ToString
        txtHR4.Text = HitHRChart(4).ToString
        txtHR5.Text = HitHRChart(5).ToString
        txtHR6.Text = HitHRChart(6).ToString
        txtHR7.Text = HitHRChart(7).ToString
        txtHR8.Text = HitHRChart(8).ToString
        txtHR9.Text = HitHRChart(9).ToString
        txtHR10.Text = HitHRChart(10).ToString
        txtHR11.Text = HitHRChart(11).ToString
        txtHR12.Text = HitHRChart(12).ToString

        ' All chart boxes are filled before SavePlayer(True) runs, and ShowPlayer(-1) is called
        ' only after the save.
        SavePlayer(True)
        ShowPlayer(-1)

    End Sub

End Class
