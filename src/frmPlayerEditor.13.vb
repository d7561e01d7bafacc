' Converts the current player's batting statistics, read from the editor's text boxes and the XML
' document xmlBB, into game ratings written back to the form. The ratings are count-chart bounds,
' grades against each pitcher hand, per-36 chart values for walks, strikeouts, home runs, doubles,
' triples and singles, and run, jump, steal and injury ratings. The split boxes are rewritten for
' one-split and pitcher cases, then restored from a snapshot at the end. Grades are stored in
' their boxes and read back by later formulas, so the steps must keep their order.
Partial Public Class frmPlayerEditor
    Inherits Form

    ''' <summary>
    ''' Every result goes to a form control, and each sample-size reduction of a grade is added as a
    ''' note to txtOutput. The chart loops can raise a grade box again after it is first written, so
    ''' the value shown at the end can differ from the one first computed.
    ''' </summary>
    Public Sub CalculateBatter()
        ' Estimated plate appearances against left-handers (BufBatPnP) and right-handers
        ' (BufBatPnP2): at-bats plus walks and hit-by-pitch. Intentional walks and HBP are split
        ' between the sides in proportion to each side's at-bats. Most rates below divide by these
        ' two values.
        Dim BufBatPnP, BufBatPnP2 As Single
        Dim PitcherAvgWork, InfieldWork As Single
        ' CalPos(1..12) counts how many of the 20 chart slots each count cell receives. WorkPos
        ' turns those counts into cumulative upper bounds, and WorkPos(0) carries the code shown
        ' in txtCntBatPit.
        Dim CalPos(12), WorkPos(12) As Short
        Dim BatChart() As Single
        ' BatterType is 0 for a normal two-split batter, 1 when only one split exists and is
        ' copied to both sides, and 2 when both splits are merged into the left side for a player
        ' with innings pitched.
        Dim BatterType As Short
        Dim InCt As Short
        Dim PwrIndex As Short
        Dim xmlP As Xml.XmlElement
        Dim MLBCode As String
        Dim BaselineSB As Integer
        Dim TeamCode As Short
        Dim NumTeamParks As Short
        Dim AdjFence() As Short
        Dim FenceMod As Short
        ' ParkFactor(1) and ParkFactor(2) hold the fence factor for the left and right side, each
        ' averaged with LgFenceFactor.
        Dim ParkFactor(2) As Single
        Dim Splits As Integer
        Dim y, z As Short
        ' Snapshot of the original split text so the boxes can be put back after the temporary
        ' rewrites: 1-8 hold the left side, 11-18 the right side and 20 holds GDP.
        Dim temparray(24) As String
        Dim BatSplitA As Xml.XmlElement
        Dim BatSplitB As Xml.XmlElement
        Dim BatSplitC As Xml.XmlElement
        Dim BufA, BufB, BufC, BufF, BufH, BufI, BufJ As Single
        Dim BBLeft, BBRight, HBPLeft, HBPRight, SOLeft, SORight As Single
        Dim HRLeft, HRRight, HROFLeft, HROFRight As Single
        Dim DOLeft, DORight, TRLeft, TRRight As Single
        Dim SILeftIF, SIRightIF, SILeft, SIRight As Single
        Dim dblvspwrL, dblvspwrR As Single
        Dim GDPRate, SBInput, LgSBRate, PlateAppearances As Single
        BufH = 0
        LgSBRate = 0
        BatterType = 0
        '----------------------------------
        BatSplitA = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/STATSvsLHP")
        BatSplitB = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/STATSvsRHP")
        BatSplitC = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/STATS")

        MLBCode = ""

        PitcherAvgWork = 25
        InfieldWork = 25
        ' One weight per fence section, 1 to 15, reset for each side in the fence calculation.
        ReDim AdjFence(15)
        Splits = 0

        xmlP = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/STATSLg")
        ' Number of games used to scale per-season terms; a zero or non-numeric result falls back
        ' to 162.
        Splits = Val(TildaParser(xmlP.InnerText.Trim, 0, 1))
        If Splits = 0 Then Splits = 162
        '-----------------------  initial cycle code
        For y = 1 To 12
            CalPos(y) = 0
            WorkPos(y) = 0
        Next y

        ' All seven league averages must be non-zero before any rating is computed, since most
        ' grades divide by them.
        If Val(txtLGBBK.Text) = 0 Or Val(txtLgERA.Text) = 0 Or Val(txtLGBA.Text) = 0 Or Val(txtLGSlugPct.Text) = 0 Or Val(txtLgPnP.Text) = 0 Or Val(txtLgOBP.Text) = 0 Or Val(txtLgHRPct.Text) = 0 Then
            MsgBox("Please calculate and save League Averages, first.")
            Exit Sub
        End If

        ' For a player FindPos reports at position "1", the games total is taken from the pitching
        ' games box.
        If FindPos(PlayerCurrentRecord, "1") > 0 Then
            txtGames.Text = txtPGames.Text
        End If
        ' Without games played there is nothing to rate, so the method stops before any box is
        ' rewritten.
        If Val(txtGames.Text) <= 0 Then
            MsgBox("Please enter statistical data, first.")
            Exit Sub
        End If


        ' txtOutput collects only the sample-size notes produced by this run.
        txtOutput.Clear()

        ' Every split box is saved before any rewrite, and the saved text is put back at the end
        ' of the method.
        temparray(1) = txtLeftHits.Text
        temparray(2) = txtLeftAB.Text
        temparray(3) = txtLeftDoubles.Text
        temparray(4) = txtLeftTriples.Text
        temparray(5) = txtLeftHomeruns.Text
        temparray(6) = txtLeftBB.Text
        temparray(7) = txtLeftSO.Text
        temparray(8) = txtLeftRBI.Text
        temparray(11) = txtRightHits.Text
        temparray(12) = txtRightAB.Text
        temparray(13) = txtRightDoubles.Text
        temparray(14) = txtRightTriples.Text
        temparray(15) = txtRightHomeruns.Text
        temparray(16) = txtRightBB.Text
        temparray(17) = txtRightSO.Text
        temparray(18) = txtRightRBI.Text
        temparray(20) = txtGDP.Text

        ' A right-side at-bat box holding "xxx" marks a player with only one split. BatterType 1
        ' copies the left stats into the right boxes and then skews them by batting side.
        If txtRightAB.Text = "xxx" Then
            BatterType = 1
            temparray(1) = txtLeftHits.Text
            temparray(2) = txtLeftAB.Text
            temparray(3) = txtLeftDoubles.Text
            temparray(4) = txtLeftTriples.Text
            temparray(5) = txtLeftHomeruns.Text
            temparray(6) = txtLeftBB.Text
            temparray(7) = txtLeftSO.Text
            temparray(8) = txtLeftRBI.Text
            txtRightHits.Text = txtLeftHits.Text
            txtRightAB.Text = txtLeftAB.Text
            txtRightDoubles.Text = txtLeftDoubles.Text
            txtRightTriples.Text = txtLeftTriples.Text
            txtRightHomeruns.Text = txtLeftHomeruns.Text
            txtRightBB.Text = txtLeftBB.Text
            txtRightSO.Text = txtLeftSO.Text
            txtRightRBI.Text = txtLeftRBI.Text
            ' With both sides now equal, each side's share of IBB and HBP is one half. Example:
            ' 400 AB, 40 BB, 4 IBB and 6 HBP give 400 + (40 - 2) + 3 = 441.
            BufBatPnP = Val(txtLeftAB.Text) + (Val(txtLeftBB.Text) - Val(txtIBB.Text) * (Val(txtLeftAB.Text) / (Val(txtLeftAB.Text) + Val(txtRightAB.Text)))) + (Val(txtHBP.Text) * (Val(txtLeftAB.Text) / (Val(txtLeftAB.Text) + Val(txtRightAB.Text))))
            BufBatPnP2 = BufBatPnP
            ' The term 600 / PnP / 100 equals 6 / PnP, so the skew grows as the sample shrinks.
            ' For a right-handed batter with PnP 441, left strikeouts scale by about 0.886 and
            ' right strikeouts by 1.114. The PnP values become about 413 and 469, and at-bats then
            ' scale by about 0.985 and 1.013. Left-handers get the mirror image, and "B" keeps the
            ' copied split unchanged.
            Select Case cboBats.Text
                Case "R"
                    With txtLeftSO
                        .Text = .Text * (0.9 - (600 / BufBatPnP) / 100)
                    End With
                    With txtRightSO
                        .Text = .Text * (1.1 + (600 / BufBatPnP2) / 100)
                    End With
                    BufBatPnP = BufBatPnP * (0.95 - (600 / BufBatPnP) / 100)
                    BufBatPnP2 = BufBatPnP2 * (1.05 + (600 / BufBatPnP2) / 100)
                    With txtLeftAB
                        .Text = .Text * (1 - (600 / BufBatPnP) / 100)
                    End With
                    With txtRightAB
                        .Text = .Text * (1 + (600 / BufBatPnP2) / 100)
                    End With
                Case "L"
                    With txtRightSO
                        .Text = .Text * (0.9 - (600 / BufBatPnP2) / 100)
                    End With
                    With txtLeftSO
                        .Text = .Text * (1.1 + (600 / BufBatPnP) / 100)
                    End With
                    BufBatPnP2 = BufBatPnP2 * (0.95 - (600 / BufBatPnP2) / 100)
                    BufBatPnP = BufBatPnP * (1.05 + (600 / BufBatPnP) / 100)
                    With txtRightAB
                        .Text = .Text * (1 - (600 / BufBatPnP2) / 100)
                    End With
                    With txtLeftAB
                        .Text = .Text * (1 + (600 / BufBatPnP) / 100)
                    End With
                Case "B"
                    BufBatPnP = BufBatPnP
                    BufBatPnP2 = BufBatPnP2
            End Select


        Else
            ' Otherwise, a player with more than 3 innings pitched becomes BatterType 2 unless
            ' chkIgnorePitcher is checked. Both splits are summed into the left boxes and the
            ' right boxes are zeroed. Every right-side rating below is then skipped or set to a
            ' fixed value.
            If Val(BatSplitC.Attributes.GetNamedItem("IP").InnerText.Trim) > 3 And chkIgnorePitcher.Checked = False Then
                BatterType = 2
                temparray(1) = txtLeftHits.Text
                temparray(2) = txtLeftAB.Text
                temparray(3) = txtLeftDoubles.Text
                temparray(4) = txtLeftTriples.Text
                temparray(5) = txtLeftHomeruns.Text
                temparray(6) = txtLeftBB.Text
                temparray(7) = txtLeftSO.Text
                temparray(8) = txtLeftRBI.Text
                temparray(11) = txtRightHits.Text
                temparray(12) = txtRightAB.Text
                temparray(13) = txtRightDoubles.Text
                temparray(14) = txtRightTriples.Text
                temparray(15) = txtRightHomeruns.Text
                temparray(16) = txtRightBB.Text
                temparray(17) = txtRightSO.Text
                temparray(18) = txtRightRBI.Text

                txtLeftHits.Text = Val(temparray(1)) + Val(temparray(11))
                txtLeftAB.Text = Val(temparray(2)) + Val(temparray(12))
                txtLeftDoubles.Text = Val(temparray(3)) + Val(temparray(13))
                txtLeftTriples.Text = Val(temparray(4)) + Val(temparray(14))
                txtLeftHomeruns.Text = Val(temparray(5)) + Val(temparray(15))
                txtLeftBB.Text = Val(temparray(6)) + Val(temparray(16))
                txtLeftSO.Text = Val(temparray(7)) + Val(temparray(17))
                txtLeftRBI.Text = Val(temparray(8)) + Val(temparray(18))
                txtRightHits.Text = 0
                txtRightAB.Text = 0
                txtRightDoubles.Text = 0
                txtRightTriples.Text = 0
                txtRightHomeruns.Text = 0
                txtRightBB.Text = 0
                txtRightSO.Text = 0
                txtRightRBI.Text = 0
            End If
        End If


        ' Each of these league-average boxes turns red when the default value is substituted and
        ' white otherwise.
        If Val(txtLGBBK.Text) = 0 Then
            txtLGBBK.Text = 0.5
            txtLGBBK.BackColor = Color.Red
        Else
            txtLGBBK.BackColor = Color.White
        End If
        If Val(txtLGBA.Text) = 0 Then
            txtLGBA.Text = 0.27
            txtLGBA.BackColor = Color.Red
        Else
            txtLGBA.BackColor = Color.White
        End If
        If Val(txtLGSlugPct.Text) = 0 Then
            txtLGSlugPct.Text = 0.42
            txtLGSlugPct.BackColor = Color.Red
        Else
            txtLGSlugPct.BackColor = Color.White
        End If


        ' A split with fewer than 10 at-bats is replaced by 1 hit in 20 at-bats with 7 strikeouts,
        ' and GDP is raised to at least 1. This gives the rate formulas a small non-zero sample.
        ' The right side is left alone for BatterType 2, whose right boxes are zero on purpose.
        If Val(txtLeftAB.Text) < 10 Then
            txtLeftHits.Text = 1
            txtLeftAB.Text = 20
            txtLeftSO.Text = 7
            If Val(txtGDP.Text) < 1 Then txtGDP.Text = 1
        End If
        If Val(txtRightAB.Text) < 10 And BatterType <> 2 Then
            txtRightHits.Text = 1
            txtRightAB.Text = 20
            txtRightSO.Text = 7
            If Val(txtGDP.Text) < 1 Then txtGDP.Text = 1
        End If

        ' Both values are recomputed from the current boxes after every rewrite. Example: 150 and
        ' 450 at-bats, 20 and 50 walks, 8 IBB and 4 HBP give 150 + (20 - 2) + 1 = 169 vs left and
        ' 450 + (50 - 6) + 3 = 497 vs right. The floor of 1 keeps later divisions finite, for
        ' example on the zeroed right side of BatterType 2.
        BufBatPnP = Val(txtLeftAB.Text) + (Val(txtLeftBB.Text) - Val(txtIBB.Text) * (Val(txtLeftAB.Text) / (Val(txtLeftAB.Text) + Val(txtRightAB.Text)))) + (Val(txtHBP.Text) * (Val(txtLeftAB.Text) / (Val(txtLeftAB.Text) + Val(txtRightAB.Text))))
        BufBatPnP2 = Val(txtRightAB.Text) + (Val(txtRightBB.Text) - Val(txtIBB.Text) * (Val(txtRightAB.Text) / (Val(txtLeftAB.Text) + Val(txtRightAB.Text)))) + (Val(txtHBP.Text) * (Val(txtRightAB.Text) / (Val(txtLeftAB.Text) + Val(txtRightAB.Text))))
        If BufBatPnP < 1 Then BufBatPnP = 1
        If BufBatPnP2 < 1 Then BufBatPnP2 = 1

        ' Pull adjustment: each 0.1 that the pull share falls below 0.5 adds one, and the result
        ' is rounded down after adding 0.5. Example: 0.62 gives Int(-0.7) = -1, and 0.38 gives
        ' Int(1.7) = +1. Non-negative values get a "+" sign, and 35 or fewer plate appearances
        ' leave "+0".
        If BufBatPnP > 35 Then
            BufA = Int((0.5 - Val(txtPullLeftPctL.Text)) / (0.1) + 0.5)
            If BufA > -1 Then
                cboPullL.Text = "+" & BufA.ToString
            Else
                cboPullL.Text = BufA.ToString
            End If
        Else
            cboPullL.Text = "+0"
        End If
        If BufBatPnP2 > 35 Then
            BufA = Int((0.5 - Val(txtPullLeftPctR.Text)) / (0.1) + 0.5)
            If BufA > -1 Then
                cboPullR.Text = "+" & BufA.ToString
            Else
                cboPullR.Text = BufA.ToString
            End If
        Else
            cboPullR.Text = "+0"
        End If



        For y = 0 To 12
            WorkPos(y) = 0
        Next y

        ' The ReDim zeroes CalPos. BatChart(0..2) will hold how many of the 20 chart slots go to
        ' each group of count cells.
        ReDim BatChart(5)
        ReDim CalPos(12)
        ' Walk rate is compared with the league rate, and each tenth of the league rate above it
        ' adds one to BatChart(2) from a base of 6.67. Example: 0.10 against 0.08 gives 6.67 + 2.5
        ' = 9.17. That makes BatChart(2) = 9 and BatChart(0) = Int(13.34 - 9.17 + 0.5) = 4.
        BufA = (Val(txtLeftBB.Text) + Val(txtRightBB.Text)) / (BufBatPnP + BufBatPnP2)
        BufB = Val(txtLgBB.Text) / (Val(txtLgBB.Text) + Val(txtLgAB.Text) - Val(txtLgIBB.Text) + Val(txtLgHBP.Text))
        BufA = BufA - BufB
        BufA = 6.67 + BufA / (BufB / 10)
        BatChart(2) = BufA
        BatChart(0) = 13.34 - BatChart(2)
        BatChart(0) = Int(BatChart(0) + 0.5)
        BatChart(2) = Int(BatChart(2) + 0.5)
        ' The two groups are clamped to 4..12 and 3..12 before the pair is trimmed.
        If BatChart(2) < 4 Then BatChart(2) = 4
        If BatChart(2) > 12 Then BatChart(2) = 12
        If BatChart(0) < 3 Then BatChart(0) = 3
        If BatChart(0) > 12 Then BatChart(0) = 12

        ' Lowers the larger of the two groups one step at a time until together they take at most
        ' 15 slots; on a tie, BatChart(2) is lowered. This leaves the middle group at least 5. In
        ' the example 4 + 9 = 13 needs no trimming, and BatChart(1) = 7.
        Do
            If BatChart(2) + BatChart(0) > 15 Then
                If BatChart(0) > BatChart(2) Then
                    BatChart(0) -= 1
                Else
                    BatChart(2) -= 1
                End If
            End If
        Loop Until BatChart(0) + BatChart(2) <= 15
        BatChart(1) = (20) - BatChart(0) - BatChart(2)
        BufA = 0
        ' Deals the BatChart(0) slots over cells 4, 2 and 1 in that repeating order, so the three
        ' counts never differ by more than one. Four slots give cell 4 two and cells 2 and 1 one
        ' each.
        Do
            If BufA < BatChart(0) Then
                If CalPos(1) < CalPos(2) Then
                    CalPos(1) += 1
                    BufA += 1
                ElseIf CalPos(2) < CalPos(4) Then
                    CalPos(2) += 1
                    BufA += 1
                Else
                    CalPos(4) += 1
                    BufA += 1
                End If
            End If
        Loop Until BufA = BatChart(0)

        BufA = 0
        ' Deals the middle group over cells 8, 7, 6, 5 and 3 in that repeating order. Seven slots
        ' give cells 8 and 7 two each and cells 6, 5 and 3 one each.
        Do
            If BufA < BatChart(1) Then
                If BufA < BatChart(1) Then
                    If CalPos(3) < CalPos(5) Then
                        CalPos(3) += 1
                        BufA += 1
                    ElseIf CalPos(5) < CalPos(6) Then
                        CalPos(5) += 1
                        BufA += 1
                    ElseIf CalPos(6) < CalPos(7) Then
                        CalPos(6) += 1
                        BufA += 1
                    ElseIf CalPos(7) < CalPos(8) Then
                        CalPos(7) += 1
                        BufA += 1
                    Else
                        CalPos(8) += 1
                        BufA += 1
                    End If
                End If
            End If
        Loop Until BufA = BatChart(1)
        BufA = 0
        ' Deals the last group over cells 12, 11, 10 and 9 in that order. Nine slots give cell 12
        ' three and the other cells two each.
        Do
            If BufA < BatChart(2) Then
                If CalPos(9) < CalPos(10) Then
                    CalPos(9) += 1
                    BufA += 1
                ElseIf CalPos(10) < CalPos(11) Then
                    CalPos(10) += 1
                    BufA += 1
                ElseIf CalPos(11) < CalPos(12) Then
                    CalPos(11) += 1
                    BufA += 1
                Else
                    CalPos(12) += 1
                    BufA += 1
                End If
            End If
        Loop Until BufA = BatChart(2)

        ' Running total from 79, so each cell's bound is 79 plus all slots up to and including it.
        ' Cell 12 ends at 99 because the three groups sum to 20. With the example counts the
        ' bounds are 80, 81, 82, 84, 85, 86, 88, 90, 92, 94, 96 and 99.
        BufA = 79
        For y = 1 To 12
            WorkPos(y) = (BufA + CalPos(y))
            BufA = BufA + CalPos(y)
        Next y

        ' The twelve bounds fill the txtCntBat boxes in order from 00 to 32.
        txtCntBat00.Text = WorkPos(1)
        txtCntBat01.Text = WorkPos(2)
        txtCntBat02.Text = WorkPos(3)
        txtCntBat10.Text = WorkPos(4)
        txtCntBat11.Text = WorkPos(5)
        txtCntBat12.Text = WorkPos(6)
        txtCntBat20.Text = WorkPos(7)
        txtCntBat21.Text = WorkPos(8)
        txtCntBat22.Text = WorkPos(9)
        txtCntBat30.Text = WorkPos(10)
        txtCntBat31.Text = WorkPos(11)
        txtCntBat32.Text = WorkPos(12)

        ' Only players FindPos places at "1" get a value here, chosen by which slot group is
        ' larger; everyone else shows "NA".
        If FindPos(PlayerCurrentRecord, "1") > 0 Then

            If BatChart(0) > BatChart(2) Then
                WorkPos(0) = PlayerCountPI.Pitcher
            ElseIf BatChart(2) > BatChart(0) Then
                WorkPos(0) = PlayerCountPI.Extreme
            Else
                WorkPos(0) = PlayerCountPI.Average
            End If
            txtCntBatPit.Text = ConvertIntToCount(WorkPos(0))
        Else
            txtCntBatPit.Text = "NA"
        End If

        ' Walk-to-strikeout ratio vs left. With no strikeouts the Single division gives a
        ' non-finite value, which the next line replaces with 1.
        BufA = Val(txtLeftBB.Text) / Val(txtLeftSO.Text)
        If Val(txtLeftSO.Text) = 0 Then BufA = 1
        txtBBKL.Text = BufA.ToString
        ' The ratio is halved when walks plus strikeouts are under 10% of plate appearances.
        If (Val(txtLeftBB.Text) + Val(txtLeftSO.Text)) / BufBatPnP < 0.1 Then BufA = BufA * 0.5
        ' Each third of the league ratio above it adds one point to a base of 14: a ratio of 0.75
        ' against 0.5 gives 15.5, which rounds to 16. Samples of 100 or fewer are capped at 16.
        ' They then lose 3, 2 or 1 point for at most 25, 50 or 100 plate appearances.
        BufA = (BufA - Val(txtLGBBK.Text)) / (Val(txtLGBBK.Text) / 3) + 14
        If BufBatPnP <= 100 And BufA > 16 Then BufA = 16
        Select Case BufBatPnP
            Case Is <= 25
                BufA = BufA - 3
                txtOutput.Text = txtOutput.Text + "vsLHP dropped 3" & vbNewLine
            Case Is <= 50
                BufA = BufA - 2
                txtOutput.Text = txtOutput.Text + "vsLHP dropped 2" & vbNewLine
            Case Is <= 100
                BufA = BufA - 1
                txtOutput.Text = txtOutput.Text + "vsLHP dropped 1" & vbNewLine
        End Select
        ' The 10..20 range is applied after the reduction, and the result is rounded half up.
        If BufA < 10 Then BufA = 10
        If BufA > 20 Then BufA = 20
        txtVsLHPGrade.Text = Int(BufA + 0.5)

        ' Same grade vs right-handers, skipped for BatterType 2 whose right side is empty.
        If BatterType <> 2 Then
            BufA = Val(txtRightBB.Text) / Val(txtRightSO.Text)
            If Val(txtRightSO.Text) = 0 Then BufA = 1
            txtBBKR.Text = BufA.ToString
            If (Val(txtRightBB.Text) + Val(txtRightSO.Text)) / BufBatPnP2 < 0.1 Then BufA = BufA * 0.5
            BufA = (BufA - Val(txtLGBBK.Text)) / (Val(txtLGBBK.Text) / 3) + 14
            If BufBatPnP2 <= 100 And BufA > 16 Then BufA = 16
            Select Case BufBatPnP2
                Case Is <= 25
                    BufA = BufA - 3
                    txtOutput.Text = txtOutput.Text + "vsRHP dropped 3" & vbNewLine
                Case Is <= 50
                    BufA = BufA - 2
                    txtOutput.Text = txtOutput.Text + "vsRHP dropped 2" & vbNewLine
                Case Is <= 100
                    BufA = BufA - 1
                    txtOutput.Text = txtOutput.Text + "vsRHP dropped 1" & vbNewLine
            End Select
            If BufA < 10 Then BufA = 10
            If BufA > 20 Then BufA = 20
            txtVsRHPGrade.Text = Int(BufA + 0.5)
        End If

        ' Contact rate is plate appearances without a strikeout, on a scale where 0.83 scores 15
        ' and each 0.0277 (0.083 / 3) adds one. Example: 0.80 gives 15 - 1.08 = 13.9, which rounds
        ' to 14. Combined samples of at most 50, 100 or 200 lose 3, 2 or 1.
        BufA = (BufBatPnP - Val(txtLeftSO.Text) + BufBatPnP2 - Val(txtRightSO.Text)) / (BufBatPnP + BufBatPnP2)
        BufA = (BufA - 0.83) / (0.027666666666666666)
        BufA = BufA + 15
        Select Case BufBatPnP + BufBatPnP2
            Case Is <= 50
                BufA = BufA - 3
                txtOutput.Text = txtOutput.Text + "H&R dropped 3" & vbNewLine
            Case Is <= 100
                BufA = BufA - 2
                txtOutput.Text = txtOutput.Text + "H&R dropped 2" & vbNewLine
            Case Is <= 200
                BufA = BufA - 1
                txtOutput.Text = txtOutput.Text + "H&R dropped 1" & vbNewLine
        End Select
        If BufA < 10 Then BufA = 10
        If BufA > 20 Then BufA = 20
        txtHRGrade.Text = Int(BufA + 0.5)

        'BUNT
        BufA = (Val(txtSH.Text)) / (BufBatPnP + BufBatPnP2)
        ' Sacrifice-hit rate earns one point per 0.0016, capped at 3, plus a volume term of SH /
        ' 162 * Splits / 3. Example: 8 SH in 600 plate appearances gives 3 + 2.67 + 10 = 15.67,
        ' which rounds to 16. A result of exactly 10 becomes 11 when SH is 1 and 12 otherwise.
        BufA = BufA / 0.0016
        If BufA > 3 Then BufA = 3
        BufA = BufA + (Val(txtSH.Text) / 162) * Splits / 3
        BufA = BufA + 10
        If BufA < 10 Then BufA = 10
        If BufA = 10 Then
            Select Case Val(txtSH.Text)
                Case 1
                    BufA = 11
                Case Else
                    BufA = 12
            End Select
        End If
        If BufA > 20 Then BufA = 20
        txtBuntGrade.Text = Int(BufA + 0.5)

        'Batting Average
        BufA = (Val(txtLeftHits.Text)) / (Val(txtLeftAB.Text))
        ' A zero at-bat count makes the average non-finite, so it is replaced by 0.
        If Val(txtLeftAB.Text) <= 0 Then BufA = 0
        txtBAL.Text = BufA.ToString
        ' Each tenth of the league average above it adds one point to a base of 15: .297 against
        ' .270 gives 16. The grade is clamped both before and after the sample reduction, which
        ' here is keyed to at-bats rather than plate appearances.
        BufA = (BufA - Val(txtLGBA.Text)) / (Val(txtLGBA.Text) / 10) + 15
        If BufA < 10 Then BufA = 10
        If BufA > 20 Then BufA = 20
        Select Case Val(txtLeftAB.Text)
            Case Is <= 25
                BufA = BufA - 3
                txtOutput.Text = txtOutput.Text + "vsIF L dropped 3" & vbNewLine
            Case Is <= 50
                BufA = BufA - 2
                txtOutput.Text = txtOutput.Text + "vsIF L dropped 2" & vbNewLine
            Case Is <= 100
                BufA = BufA - 1
                txtOutput.Text = txtOutput.Text + "vsIF L dropped 1" & vbNewLine
        End Select
        If BufA < 10 Then BufA = 10
        If BufA > 20 Then BufA = 20
        txtVsIFGradeL.Text = Int(BufA + 0.5)

        ' Right-side average grade, skipped for BatterType 2.
        If BatterType <> 2 Then
            BufA = (Val(txtRightHits.Text)) / (Val(txtRightAB.Text))
            If Val(txtRightAB.Text) <= 0 Then BufA = 0
            txtBAR.Text = BufA.ToString
            BufA = (BufA - Val(txtLGBA.Text)) / (Val(txtLGBA.Text) / 10) + 15
            If BufA < 10 Then BufA = 10
            If BufA > 20 Then BufA = 20
            Select Case Val(txtRightAB.Text)
                Case Is <= 25
                    BufA = BufA - 3
                    txtOutput.Text = txtOutput.Text + "vsIF R dropped 3" & vbNewLine
                Case Is <= 50
                    BufA = BufA - 2
                    txtOutput.Text = txtOutput.Text + "vsIF R dropped 2" & vbNewLine
                Case Is <= 100
                    BufA = BufA - 1
                    txtOutput.Text = txtOutput.Text + "vsIF R dropped 1" & vbNewLine
            End Select
            If BufA < 10 Then BufA = 10
            If BufA > 20 Then BufA = 20
            txtVsIFGradeR.Text = Int(BufA + 0.5)
        End If

        'POWER
        BufA = (((Val(txtLeftHits.Text) - Val(txtLeftDoubles.Text) - Val(txtLeftTriples.Text) - Val(txtLeftHomeruns.Text)) * 1) + (Val(txtLeftDoubles.Text) * 2) + (Val(txtLeftTriples.Text) * 3) + (Val(txtLeftHomeruns.Text) * 4)) / (Val(txtLeftAB.Text))
        ' Slugging is total bases over at-bats, and no at-bats gives 0.
        If Val(txtLeftAB.Text) <= 0 Then BufA = 0
        txtSlgL.Text = BufA.ToString
        ' Each fifth of the league slugging above it adds one point to a base of 15: .504 against
        ' .420 gives 16. The reduction here uses plate appearances.
        BufA = (BufA - Val(txtLGSlugPct.Text)) / (Val(txtLGSlugPct.Text) / 5) + 15
        If BufA < 10 Then BufA = 10
        If BufA > 20 Then BufA = 20
        Select Case BufBatPnP
            Case Is <= 25
                BufA = BufA - 3
                txtOutput.Text = txtOutput.Text + "vsOF L dropped 3" & vbNewLine
            Case Is <= 50
                BufA = BufA - 2
                txtOutput.Text = txtOutput.Text + "vsOF L dropped 2" & vbNewLine
            Case Is <= 100
                BufA = BufA - 1
                txtOutput.Text = txtOutput.Text + "vsOF L dropped 1" & vbNewLine
        End Select
        If BufA < 10 Then BufA = 10
        If BufA > 20 Then BufA = 20
        txtVsOFGradeL.Text = Int(BufA + 0.5)
        ' Right-side power grade, skipped for BatterType 2.
        If BatterType <> 2 Then
            BufA = (((Val(txtRightHits.Text) - Val(txtRightDoubles.Text) - Val(txtRightTriples.Text) - Val(txtRightHomeruns.Text)) * 1) + (Val(txtRightDoubles.Text) * 2) + (Val(txtRightTriples.Text) * 3) + (Val(txtRightHomeruns.Text) * 4)) / (Val(txtRightAB.Text))
            If Val(txtRightAB.Text) <= 0 Then BufA = 0
            txtSlgR.Text = BufA.ToString
            BufA = (BufA - Val(txtLGSlugPct.Text)) / (Val(txtLGSlugPct.Text) / 5) + 15
            If BufA < 10 Then BufA = 10
            If BufA > 20 Then BufA = 20
            Select Case BufBatPnP2
                Case Is <= 25
                    BufA = BufA - 3
                    txtOutput.Text = txtOutput.Text + "vsOF R dropped 3" & vbNewLine
                Case Is <= 50
                    BufA = BufA - 2
                    txtOutput.Text = txtOutput.Text + "vsOF R dropped 2" & vbNewLine
                Case Is <= 100
                    BufA = BufA - 1
                    txtOutput.Text = txtOutput.Text + "vsOF R dropped 1" & vbNewLine
            End Select
            If BufA < 10 Then BufA = 10
            If BufA > 20 Then BufA = 20
            txtVsOFGradeR.Text = Int(BufA + 0.5)
        End If

TryAgain:
        'Vs Pitchers
        Do
            ' Non-intentional walks vs left, with intentional walks shared out by at-bats.
            BBLeft = (Val(txtLeftBB.Text) - Val(txtIBB.Text) * (Val(txtLeftAB.Text) / (Val(txtLeftAB.Text) + Val(txtRightAB.Text))))
            ' Walk chart value: start from the walk rate and subtract the pitcher side's share.
            ' That share is txtVsP100 percent of rolls, weighted by 20 minus (grade + txtPitPer20)
            ' over 20, times txtBBper36 out of 36. The remainder is divided by the batter side's
            ' share, txtVsP100 percent times (grade - txtPitPer20) / 20, per 36 spaces. Strikeouts
            ' follow the same pattern.
            BBLeft = (BBLeft / BufBatPnP - (Val(txtVsP100.Text)) / 100 * (20 - (Val(txtVsLHPGrade.Text) + Val(txtPitPer20.Text))) / 20 * (Val(txtBBper36.Text)) / 36) * 100 * 20 * 36 / (Val(txtVsP100.Text) * (Val(txtVsLHPGrade.Text) - Val(txtPitPer20.Text)))
            SOLeft = (Val(txtLeftSO.Text) / BufBatPnP - (Val(txtVsP100.Text)) / 100 * (20 - (Val(txtVsLHPGrade.Text) + Val(txtPitPer20.Text))) / 20 * (Val(txtSOper36.Text)) / 36) * 100 / (Val(txtVsP100.Text)) * 20 / (Val(txtVsLHPGrade.Text) - Val(txtPitPer20.Text)) * 36
            'MV BB & SO POSSIBLE VALUES IF < 0, BUT SKILL IS NOT SET
            If (BBLeft < 0 Or SOLeft < 0) And Val(txtVsLHPGrade.Text) < 20 Then
                ' A negative walk or strikeout value means the grade is too low for the observed
                ' rate. txtVsLHPGrade is raised by one and the loop recomputes with the new grade,
                ' stopping at 20.
                txtVsLHPGrade.Text = Val(txtVsLHPGrade.Text) + 1
            End If
            ' Once both values are non-negative, or the grade is 20, the form multipliers are
            ' applied and the values are floored at 0.
            If (BBLeft >= 0 And SOLeft >= 0) Or Val(txtVsLHPGrade.Text) = 20 Then
                BBLeft = BBLeft * numModBB.Value
                SOLeft = SOLeft * numModSO.Value
                If BBLeft < 0 Then BBLeft = 0
                If SOLeft < 0 Then SOLeft = 0

                ' Hit-by-pitch uses the same at-bat split and formula, then is scaled by 0.85 and
                ' by its own multiplier.
                HBPLeft = (Val(txtHBP.Text) * (Val(txtLeftAB.Text) / (Val(txtLeftAB.Text) + Val(txtRightAB.Text))))
                HBPLeft = (HBPLeft / BufBatPnP - (Val(txtVsP100.Text)) / 100 * (20 - (Val(txtVsLHPGrade.Text) + Val(txtPitPer20.Text))) / 20 * (Val(txtHBPper36.Text)) / 36) * 100 * 20 * 36 / (Val(txtVsP100.Text) * (Val(txtVsLHPGrade.Text) - Val(txtPitPer20.Text)))
                HBPLeft = HBPLeft * 0.85
                HBPLeft = HBPLeft * numModHB.Value
                If HBPLeft < 0 Then HBPLeft = 0
                'MV BB & SO POSSIBLE VALUES IF < 0, BUT SKILL IS NOT SET
                If ((BBLeft + SOLeft + HBPLeft) > 36) And Val(txtVsLHPGrade.Text) < 20 Then
                    ' If walks, strikeouts and HBP together exceed the 36 chart spaces, the grade
                    ' rises again and the loop repeats. The loop ends when they fit or the grade
                    ' reaches 20, so the vs-LHP grade shown can be higher than the one computed
                    ' earlier.
                    txtVsLHPGrade.Text = Val(txtVsLHPGrade.Text) + 1
                End If
                If ((BBLeft + SOLeft + HBPLeft) <= 36) Or Val(txtVsLHPGrade.Text) = 20 Then
                    Exit Do
                End If

            End If
        Loop
        ' Same search for the right side, skipped for BatterType 2, which leaves the right values
        ' at 0.
        If BatterType <> 2 Then
TryAgain2:
            Do
                BBRight = (Val(txtRightBB.Text) - Val(txtIBB.Text) * (Val(txtRightAB.Text) / (Val(txtLeftAB.Text) + Val(txtRightAB.Text))))
                BBRight = (BBRight / BufBatPnP2 - (Val(txtVsP100.Text)) / 100 * (20 - (Val(txtVsRHPGrade.Text) + Val(txtPitPer20.Text))) / 20 * (Val(txtBBper36.Text)) / 36) * 100 * 20 * 36 / (Val(txtVsP100.Text) * (Val(txtVsRHPGrade.Text) - Val(txtPitPer20.Text)))
                SORight = (Val(txtRightSO.Text) / BufBatPnP2 - (Val(txtVsP100.Text)) / 100 * (20 - (Val(txtVsRHPGrade.Text) + Val(txtPitPer20.Text))) / 20 * (Val(txtSOper36.Text)) / 36) * 100 / (Val(txtVsP100.Text)) * 20 / (Val(txtVsRHPGrade.Text) - Val(txtPitPer20.Text)) * 36
                If (BBRight < 0 Or SORight < 0) And Val(txtVsRHPGrade.Text) < 20 Then
                    txtVsRHPGrade.Text = Val(txtVsRHPGrade.Text) + 1
                End If
                If (BBRight >= 0 And SORight >= 0) Or Val(txtVsRHPGrade.Text) = 20 Then
                    BBRight = BBRight * numModBB.Value
                    SORight = SORight * numModSO.Value
                    If BBRight < 0 Then BBRight = 0
                    If SORight < 0 Then SORight = 0

                    HBPRight = (Val(txtHBP.Text) * (Val(txtRightAB.Text) / (Val(txtLeftAB.Text) + Val(txtRightAB.Text))))
                    HBPRight = (HBPRight / BufBatPnP2 - (Val(txtVsP100.Text)) / 100 * (20 - (Val(txtVsRHPGrade.Text) + Val(txtPitPer20.Text))) / 20 * (Val(txtHBPper36.Text)) / 36) * 100 * 20 * 36 / (Val(txtVsP100.Text) * (Val(txtVsRHPGrade.Text) - Val(txtPitPer20.Text)))
                    HBPRight = HBPRight * 0.85
                    HBPRight = HBPRight * numModHB.Value
                    If HBPRight < 0 Then HBPRight = 0

                    If ((BBRight + SORight + HBPRight) > 36) And Val(txtVsRHPGrade.Text) < 20 Then
                        txtVsRHPGrade.Text = Val(txtVsRHPGrade.Text) + 1
                    End If
                    If ((BBRight + SORight + HBPRight) <= 36) Or Val(txtVsRHPGrade.Text) = 20 Then
                        Exit Do
                    End If

                End If
            Loop

        End If
        'FIX INNING ANOMALIES
        If BBLeft + HBPLeft + SOLeft > 36 Then
            ' Reached only when the grade hit 20 and the three values still exceed 36. Walks and
            ' strikeouts then share 36 minus HBP in their existing ratio. Example: 20 BB, 25 SO
            ' and 3 HBP give 15 and 18.
            BufA = 36 - HBPLeft
            BBLeft = Int(((BBLeft / (BBLeft + SOLeft)) * BufA) + 0.5)
            SOLeft = BufA - BBLeft
        End If
        If BBRight + HBPRight + SORight > 36 Then
            BufA = 36 - HBPRight
            BBRight = Int(((BBRight / (BBRight + SORight)) * BufA) + 0.5)
            SORight = BufA - BBRight
        End If
        txtBBLeft.Text = Int(BBLeft + 0.5)
        txtHBPLeft.Text = Int(HBPLeft + 0.5)
        txtSOLeft.Text = Int(SOLeft + 0.5)
        ' BatterType 2 shows zeros on the right side.
        If BatterType <> 2 Then
            txtBBRight.Text = Int(BBRight + 0.5)
            txtHBPRight.Text = Int(HBPRight + 0.5)
            txtSORight.Text = Int(SORight + 0.5)
        Else
            txtBBRight.Text = 0
            txtHBPRight.Text = 0
            txtSORight.Text = 0
        End If

        ' Starting power grade: home runs per plate appearance times 50, minus 0.5, rounded down.
        ' Example: 30 HR in 600 gives Int(2.0), shown as +2. The HR loop below can move the grade
        ' further.
        txtPowerGradeL.Text = Int(((Val(txtLeftHomeruns.Text) / BufBatPnP) * 500) / 10 - 1 + 0.5)
        If Val(txtPowerGradeL.Text) > -1 Then
            txtPowerGradeL.Text = "+" & txtPowerGradeL.Text
        End If
        If BatterType <> 2 Then
            txtPowerGradeR.Text = Int(((Val(txtRightHomeruns.Text) / BufBatPnP2) * 500) / 10 - 1 + 0.5)
            If Val(txtPowerGradeR.Text) > -1 Then
                txtPowerGradeR.Text = "+" & txtPowerGradeR.Text
            End If
        Else
            ' BatterType 2 gets the lowest power grade on the right side.
            txtPowerGradeR.Text = "-5"
        End If
        'assign batter team for park effects
        MLBCode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]").Attributes.GetNamedItem("MLB").InnerText.Trim
        ' The player's MLB attribute is matched against TeamInitials(1..80). The first match gives
        ' TeamCode, and no match leaves it at 0.
        If MLBCode <> "" Then
            For y = 1 To 80
                If TeamInitials(y) = MLBCode Then

                    TeamCode = y
                    Exit For
                End If
            Next y
        Else
            MsgBox("This player does not have a team designation.")
            Exit Sub
        End If


        ' Without a matching team there is no park to rate against.
        If TeamCode = 0 Then
            MsgBox("Place all players on their original teams in the Team Management module.")
            Exit Sub
        End If
        'CALCULATE FENCE FACTOR FOR BATTER'S PARK
        For y = 1 To 2
            For z = 1 To 15
                AdjFence(z) = 1
            Next z
            If y = 1 Then
                FenceMod = Val(cboPullL.Text)
            Else
                FenceMod = Val(cboPullR.Text)
            End If

            ' A negative pull moves that many sections' weight onto section 1 and zeroes the last
            ' sections. A positive pull moves it onto section 15 and zeroes the first ones.
            ' Example: -2 gives section 1 weight 3 and sections 14 and 15 weight 0, keeping the
            ' total at 15.
            If FenceMod < 0 Then
                AdjFence(1) = AdjFence(1) + (-FenceMod)
                For z = 15 + FenceMod + 1 To 15
                    AdjFence(z) = 0
                Next z
            ElseIf FenceMod > 0 Then
                AdjFence(15) = AdjFence(15) + FenceMod
                For z = 1 To FenceMod
                    AdjFence(z) = 0
                Next z
            End If
            NumTeamParks = 0
            For z = 1 To 15
                ' Every section must have a positive depth; otherwise the method stops with a
                ' message naming the team.
                If Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCode & "]/STADIUM/DIMENSIONS[" & z & "]").InnerText.Trim) <= 0 Then
                    MsgBox(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCode & "]/TEAMNAME").InnerText.Trim & " does not have ballpark fences set yet. Exiting routine.")
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If

                ' Each section adds (20 - depth) + (height - 1), times its weight. NumTeamParks is
                ' a Short, so each running total is rounded to a whole number.
                NumTeamParks = NumTeamParks + ((20 - (Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCode & "]/STADIUM/DIMENSIONS[" & z & "]").InnerText.Trim))) + (Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCode & "]/STADIUM/DIMENSIONS[" & z & "]").Attributes.GetNamedItem("height").InnerText.Trim) - 1)) * AdjFence(z)
            Next z

            If y = 1 Then
                ' The sum is expressed per 300 and averaged with LgFenceFactor. Example: 15
                ' sections of depth 12 and height 3 sum to 150, giving 50, and a league factor of
                ' 40 makes 45.
                ParkFactor(1) = NumTeamParks / 300 * 100
                ParkFactor(1) = (LgFenceFactor + ParkFactor(1)) / 2
            Else
                ParkFactor(2) = NumTeamParks / 300 * 100
                ParkFactor(2) = (LgFenceFactor + ParkFactor(2)) / 2
            End If

        Next y
        'END FENCE CALCULATION
TryAgain3:
        ' Adjusts the power grade until the HR chart value fits in 0..36. The grade is lowered
        ' when the value is negative and raised when it exceeds 36, recomputing each time, until
        ' it fits or the grade passes -5 or +5. The grade lives as signed text, so each step
        ' converts it to a number and back and re-adds "+" for non-negative values.
        Do
            ' HR chart value: the HR rate minus the park's share, divided by the power column's
            ' share per 36 spaces. The park's share is txtPrk100 percent times the park factor
            ' plus 5 per power-grade step, per 100.
            HRLeft = Val(txtLeftHomeruns.Text) / BufBatPnP
            HRLeft = HRLeft - ((Val(txtPrk100.Text)) / 100) * ((ParkFactor(1) + (Val(txtPowerGradeL.Text) * 5)) / 100)
            HRLeft = HRLeft / ((Val(txtPwr100.Text)) / 100 / 36)
            If HRLeft < 0 Then
                txtPowerGradeL.Text -= 1
                If Val(txtPowerGradeL.Text) > -1 Then
                    txtPowerGradeL.Text = "+" & txtPowerGradeL.Text
                End If
                If txtPowerGradeL.Text < -5 Then
                    txtPowerGradeL.Text = "-5"
                    HRLeft = 0
                    Exit Do
                End If

            ElseIf HRLeft > 36 Then
                txtPowerGradeL.Text += 1
                If Val(txtPowerGradeL.Text) > -1 Then
                    txtPowerGradeL.Text = "+" & txtPowerGradeL.Text
                End If
                ' At +5 the value is kept above 36, unless the batter has fewer than 10 homers;
                ' then it is capped at 36 and nothing spills over.
                If Val(txtPowerGradeL.Text) > 5 Then
                    txtPowerGradeL.Text = "+5"
                    If HRLeft >= 36 And Val(txtLeftHomeruns.Text) < 10 Then
                        HRLeft = 36
                    End If
                    Exit Do
                End If
            Else
                Exit Do
            End If
        Loop
        ' Any excess over 36 spills into the outfield column. The rate left after the park and a
        ' full power column is converted with the outfield weights (txtLF100 + txtCF100 +
        ' txtRF100) and (vs-OF grade - 5) / 20 per 36, then halved. Without excess, HROFLeft stays
        ' 0.
        If HRLeft > 36 Then
            HRLeft = 36
            HROFLeft = Val(txtLeftHomeruns.Text) / BufBatPnP
            HROFLeft = HROFLeft - (Val(txtPrk100.Text) / 100) * ((ParkFactor(1) + (Val(txtPowerGradeL.Text) * 5)) / 100)
            HROFLeft = HROFLeft - ((Val(txtPwr100.Text)) / 100) * HRLeft / 36
            HROFLeft = (HROFLeft * 100 * 20 * 36) / ((Val(txtLF100.Text) + Val(txtCF100.Text) + Val(txtRF100.Text)) * (Val(txtVsOFGradeL.Text) - 5))
            HROFLeft = HROFLeft / 2
        End If

        ' Same search for the right side; BatterType 2 gets 0.
        If BatterType <> 2 Then

TryAgain4:
            Do
                HRRight = (Val(txtRightHomeruns.Text) / BufBatPnP2)
                HRRight = HRRight - ((Val(txtPrk100.Text)) / 100) * ((ParkFactor(2) + (Val(txtPowerGradeR.Text) * 5)) / 100)
                HRRight = HRRight / ((Val(txtPwr100.Text) / 100) / 36)
                If HRRight < 0 Then
                    txtPowerGradeR.Text -= 1
                    If Val(txtPowerGradeR.Text) > -1 Then
                        txtPowerGradeR.Text = "+" & txtPowerGradeR.Text
                    End If
                    If Val(txtPowerGradeR.Text) < -5 Then
                        txtPowerGradeR.Text = "-5"
                        HRRight = 0
                        Exit Do
                    End If

                ElseIf HRRight > 36 Then
                    txtPowerGradeR.Text += 1
                    If Val(txtPowerGradeR.Text) > -1 Then
                        txtPowerGradeR.Text = "+" & txtPowerGradeR.Text
                    End If
                    If Val(txtPowerGradeR.Text) > 5 Then
                        txtPowerGradeR.Text = "+5"
                        If HRRight >= 36 And Val(txtRightHomeruns.Text) < 10 Then
                            HRRight = 36
                        End If
                        Exit Do
                    End If

                Else
                    Exit Do
                End If
            Loop
        Else
            HRRight = 0
        End If

        If HRRight > 36 Then
            HRRight = 36
            HROFRight = (Val(txtRightHomeruns.Text) / BufBatPnP2)
            HROFRight = HROFRight - ((Val(txtPrk100.Text)) / 100) * ((ParkFactor(2) + (Val(txtPowerGradeR.Text) * 5)) / 100)
            HROFRight = HROFRight - ((Val(txtPwr100.Text)) / 100) * HRRight / 36
            HROFRight = (HROFRight * 100 * 20 * 36) / ((Val(txtLF100.Text) + Val(txtCF100.Text) + Val(txtRF100.Text)) * (Val(txtVsOFGradeR.Text) - 5))
            HROFRight = HROFRight / 2
        End If

        ' Every HR value is scaled by numModHR before rounding.
        txtHRLeft.Text = Int(HRLeft * numModHR.Value + 0.5)
        txtHRRight.Text = Int(HRRight * numModHR.Value + 0.5)
        txtHROFLeft.Text = Int(HROFLeft * numModHR.Value + 0.5)
        txtHROFRight.Text = Int(HROFRight * numModHR.Value + 0.5)
        dblvspwrL = 0
        ' dblvspwrL is the power term used in the doubles formula. It takes 3 times the park
        ' factor and 3 times grade times txtPrk100 from a base, then adds a fixed amount. For
        ' grades -5..-1 the base is 150 + 15 * grade and the addition 18 - 1.8 * grade; grades 0
        ' and up use 150 and 18. Example: grade -2, park 45, txtPrk100 10 gives 120 - (135 - 60) +
        ' 21.6 = 66.6.
        Select Case Val(txtPowerGradeL.Text)
            Case -5
                dblvspwrL = (75 - ((ParkFactor(1) / 100 * 300) - (5 * (Val(txtPrk100.Text)) / 100) * 300))
                dblvspwrL = dblvspwrL + 27
            Case -4
                dblvspwrL = (90 - ((ParkFactor(1) / 100 * 300) - (4 * (Val(txtPrk100.Text)) / 100) * 300))
                dblvspwrL = dblvspwrL + (25.2)
            Case -3
                dblvspwrL = (105 - ((ParkFactor(1) / 100 * 300) - (3 * (Val(txtPrk100.Text)) / 100) * 300))
                dblvspwrL = dblvspwrL + 23.4
            Case -2
                dblvspwrL = (120 - ((ParkFactor(1) / 100 * 300) - (2 * (Val(txtPrk100.Text)) / 100) * 300))
                dblvspwrL = dblvspwrL + 21.6
            Case -1
                dblvspwrL = (135 - ((ParkFactor(1) / 100 * 300) - (1 * (Val(txtPrk100.Text)) / 100) * 300))
                dblvspwrL = dblvspwrL + 19.8
            Case Else
                dblvspwrL = (150 - ((ParkFactor(1) / 100 * 300) + (Val(txtPowerGradeL.Text) * (Val(txtPrk100.Text)) / 100) * 300))
                dblvspwrL = dblvspwrL + 18
        End Select
        If dblvspwrL < 0 Then dblvspwrL = 0

        dblvspwrR = 0
        Select Case Val(txtPowerGradeR.Text)
            Case -5
                dblvspwrR = (75 - ((ParkFactor(2) / 100 * 300) - (5 * (Val(txtPrk100.Text)) / 100) * 300))
                dblvspwrR = dblvspwrR + 27
            Case -4
                dblvspwrR = (90 - ((ParkFactor(2) / 100 * 300) - (4 * (Val(txtPrk100.Text)) / 100) * 300))
                dblvspwrR = dblvspwrR + 25.2
            Case -3
                dblvspwrR = (105 - ((ParkFactor(2) / 100 * 300) - (3 * (Val(txtPrk100.Text)) / 100) * 300))
                dblvspwrR = dblvspwrR + 23.4
            Case -2
                dblvspwrR = (120 - ((ParkFactor(2) / 100 * 300) - (2 * (Val(txtPrk100.Text)) / 100) * 300))
                dblvspwrR = dblvspwrR + 21.6
            Case -1
                dblvspwrR = (135 - ((ParkFactor(2) / 100 * 300) - (1 * (Val(txtPrk100.Text)) / 100) * 300))
                dblvspwrR = dblvspwrR + 19.8
            Case Else
                dblvspwrR = (150 - ((ParkFactor(2) / 100 * 300) + (Val(txtPowerGradeR.Text) * (Val(txtPrk100.Text)) / 100) * 300))
                dblvspwrR = dblvspwrR + 18
        End Select
        If dblvspwrR < 0 Then dblvspwrR = 0
        ' Doubles chart value: the doubles rate minus three shares, then divided by the batter's
        ' outfield share per 36. The shares are the infield corners (weighted by 20 minus grade
        ' plus the average of txtLgAvgPos3 and txtLgAvgPos5), the outfield, and the park power
        ' term.
        DOLeft = Val(txtLeftDoubles.Text) / BufBatPnP
        DOLeft = DOLeft - (((Val(txt1B100.Text) + Val(txt3B100.Text)) / 100) * (20 - (Val(txtVsIFGradeL.Text) + ((Val(txtLgAvgPos3.Text) + Val(txtLgAvgPos5.Text)) / 2))) / 20) * (1 / 36)
        DOLeft = DOLeft - (((Val(txtLF100.Text) + Val(txtCF100.Text) + Val(txtRF100.Text)) / 100) * (20 - (Val(txtVsOFGradeL.Text) + Val(txtOFAvgPer20.Text))) / 20 * (1 / 36))
        DOLeft = DOLeft - (((Val(txtPrk100.Text)) / 100) * (dblvspwrL / 300))
        DOLeft = DOLeft / ((((Val(txtLF100.Text) + Val(txtCF100.Text) + Val(txtRF100.Text)) / 100) * ((Val(txtVsOFGradeL.Text) - Val(txtOFAvgPer20.Text)) / 20) / 36))
        ' A negative value is floored at 0. It is counted in the shared dblnegL when FindPos does
        ' not place the player at "1" and total at-bats exceed BatterMin.
        If DOLeft < 0 Then
            DOLeft = 0
            If FindPos(PlayerCurrentRecord, "1") = 0 And (Val(txtLeftAB.Text) + Val(txtRightAB.Text)) > BatterMin Then
                dblnegL += 1
            End If
        End If

        DOLeft = DOLeft * numModDO.Value

        ' Triples take no deductions: the triples rate over the batter's outfield share, then the
        ' multiplier and a floor of 0.
        TRLeft = Val(txtLeftTriples.Text) / BufBatPnP
        TRLeft = TRLeft / (((Val(txtLF100.Text) + Val(txtCF100.Text) + Val(txtRF100.Text)) / 100) * ((Val(txtVsOFGradeL.Text) - Val(txtOFAvgPer20.Text)) / 20) / 36)
        TRLeft = TRLeft * numModTR.Value
        If TRLeft < 0 Then TRLeft = 0
        ' Right-side doubles and triples, skipped for BatterType 2.
        If BatterType <> 2 Then
            DORight = Val(txtRightDoubles.Text) / BufBatPnP2
            DORight = DORight - (((Val(txt1B100.Text) + Val(txt3B100.Text)) / 100) * (20 - (Val(txtVsIFGradeR.Text) + ((Val(txtLgAvgPos3.Text) + Val(txtLgAvgPos5.Text)) / 2))) / 20) * (1 / 36)
            DORight = DORight - (((Val(txtLF100.Text) + Val(txtCF100.Text) + Val(txtRF100.Text)) / 100) * (20 - (Val(txtVsOFGradeR.Text) + Val(txtOFAvgPer20.Text))) / 20 * (1 / 36))
            DORight = DORight - (((Val(txtPrk100.Text)) / 100) * (dblvspwrR / 300))
            DORight = DORight / ((((Val(txtLF100.Text) + Val(txtCF100.Text) + Val(txtRF100.Text)) / 100) * ((Val(txtVsOFGradeR.Text) - Val(txtOFAvgPer20.Text)) / 20) / 36))
            If DORight < 0 Then
                DORight = 0
                If FindPos(PlayerCurrentRecord, "1") = 0 And (Val(txtLeftAB.Text) + Val(txtRightAB.Text)) > BatterMin Then
                    dblnegR += 1
                End If
            End If
            DORight = DORight * numModDO.Value

            TRRight = Val(txtRightTriples.Text) / BufBatPnP2
            TRRight = TRRight / (((Val(txtLF100.Text) + Val(txtCF100.Text) + Val(txtRF100.Text)) / 100) * ((Val(txtVsOFGradeR.Text) - Val(txtOFAvgPer20.Text)) / 20) / 36)
            TRRight = TRRight * numModTR.Value
            If TRRight < 0 Then TRRight = 0
        End If

        txtDOLeft.Text = Int(DOLeft + 0.5)
        txtTRLeft.Text = Int(TRLeft + 0.5)
        If BatterType <> 2 Then
            txtDORight.Text = Int(DORight + 0.5)
            txtTRRight.Text = Int(TRRight + 0.5)
        Else
            txtDORight.Text = 0
            txtTRRight.Text = 0
        End If

        InCt = 0

        'INFIELDER DP
        If Val(TildaParser(BatSplitA.InnerText.Trim, 0, 18)) > 0 Then
            ' When there is a double-play opportunity count, each tenth of GDPperGDPOpp above it
            ' adds one to a base of 5. Example: 12 GDP in 100 opportunities against 0.10 gives
            ' Int(2 + 5.5) = 7.
            GDPRate = GDPperGDPOpp
            InCt = Int((Val(txtGDP.Text) / (Val(TildaParser(BatSplitA.InnerText.Trim, 0, 18))) - GDPRate) / (GDPRate / 10) + 5 + 0.5)
        Else
            ' Without opportunities, GDP per plate appearance is used instead, at a fifth of the
            ' league rate per point from a base of 3.
            GDPRate = GDPperGDPOpp
            InCt = Int(((Val(txtGDP.Text) / (BufBatPnP + BufBatPnP2)) - GDPRate) / (GDPRate / 5) + 3 + 0.5)
        End If
        ' Negative results become 0. InCt is also held back out of the 36 infield-singles spaces
        ' below.
        If InCt < 0 Then InCt = 0
        txtDP.Text = InCt.ToString

        ' Infield singles vs left: the single rate minus several shares, divided by the batter's
        ' infield share over all six infield-side positions. The shares are pitcher, catcher and
        ' middle infield (6 of 36), corners (5 of 36), outfield (6 of 36) and the park power
        ' effect.
        SILeftIF = Val(txtLeftHits.Text) / BufBatPnP
        SILeftIF = SILeftIF - (Val(txtLeftDoubles.Text) / BufBatPnP) - (Val(txtLeftTriples.Text) / BufBatPnP) - (Val(txtLeftHomeruns.Text) / BufBatPnP)
        SILeftIF = SILeftIF - ((Val(txtP100.Text) + Val(txtC100.Text) + Val(txt2B100.Text) + Val(txtSS100.Text)) / 100) * ((20 - (Val(txtVsIFGradeL.Text) + ((Val(txtLgAvgPos4.Text) + Val(txtLgAvgPos6.Text)) / 2))) / 20 * (6 / 36))
        SILeftIF = SILeftIF - ((Val(txt1B100.Text) + Val(txt3B100.Text)) / 100) * ((20 - (Val(txtVsIFGradeL.Text) + ((Val(txtLgAvgPos3.Text) + Val(txtLgAvgPos5.Text)) / 2))) / 20 * (5 / 36))
        SILeftIF = SILeftIF - ((Val(txtLF100.Text) + Val(txtCF100.Text) + Val(txtRF100.Text)) / 100) * ((20 - (Val(txtVsOFGradeL.Text) + Val(txtOFAvgPer20.Text))) / 20 * (6 / 36))
        ' The power index combines txtPrk100 with the power grade and is clamped to 0..10 before
        ' FncPwrEffect is called.
        PwrIndex = Int(Val(txtPrk100.Text) + Val(txtPowerGradeL.Text) + 0.5)
        If PwrIndex < 0 Then PwrIndex = 0
        If PwrIndex > 10 Then PwrIndex = 10

        SILeftIF = SILeftIF - ((Val(txtPrk100.Text)) / 100 * (FncPwrEffect(PwrIndex, 1) / 250))
        SILeftIF = SILeftIF / ((((Val(txtP100.Text) + Val(txtC100.Text) + Val(txt1B100.Text) + Val(txt2B100.Text) + Val(txtSS100.Text) + Val(txt3B100.Text)) / 100) * ((Val(txtVsIFGradeL.Text) - Val(txtIFAvgPer20.Text)) / 20) / 36))
        If SILeftIF < 0 Then SILeftIF = 0
        ' When infield singles and the DP value together exceed 36, the infield column is cut to
        ' 36 - InCt. The remaining singles go to the outfield column SILeft, computed with smaller
        ' weights (4.8, 4.8, 4.56) and less what the capped infield column covers. That result is
        ' halved and divided by the batter's outfield share. Otherwise SILeft stays 0.
        If SILeftIF + InCt > 36 Then
            SILeftIF = 36 - InCt
            SILeft = Val(txtLeftHits.Text) / BufBatPnP
            SILeft = SILeft - (Val(txtLeftDoubles.Text) / BufBatPnP) - (Val(txtLeftTriples.Text) / BufBatPnP) - (Val(txtLeftHomeruns.Text) / BufBatPnP)
            SILeft = SILeft - ((Val(txtP100.Text) + Val(txtC100.Text) + Val(txt2B100.Text) + Val(txtSS100.Text)) / 100) * ((20 - (Val(txtVsIFGradeL.Text) + ((Val(txtLgAvgPos4.Text) + Val(txtLgAvgPos6.Text)) / 2))) / 20 * (4.8 / 36))
            SILeft = SILeft - ((Val(txt1B100.Text) + Val(txt3B100.Text)) / 100) * ((20 - (Val(txtVsIFGradeL.Text) + ((Val(txtLgAvgPos3.Text) + Val(txtLgAvgPos5.Text)) / 2))) / 20 * (4.8 / 36))
            SILeft = SILeft - ((Val(txtLF100.Text) + Val(txtCF100.Text) + Val(txtRF100.Text)) / 100) * ((20 - (Val(txtVsOFGradeL.Text) + Val(txtOFAvgPer20.Text))) / 20 * (4.5600000000000005 / 36))
            ' Here the FncPwrEffect index is 5 plus the power grade, without the 0..10 clamp.
            SILeft = SILeft - ((Val(txtPrk100.Text)) / 100 * (FncPwrEffect(5 + Val(txtPowerGradeL.Text), 1) / 250))
            SILeft = SILeft - ((Val(txtP100.Text) + Val(txtC100.Text) + Val(txt1B100.Text) + Val(txt2B100.Text) + Val(txtSS100.Text) + Val(txt3B100.Text)) / 100) * ((Val(txtVsIFGradeL.Text) - Val(txtIFAvgPer20.Text)) / 20 * (SILeftIF / 36))
            SILeft = SILeft / 2
            SILeft = SILeft / ((((Val(txtLF100.Text) + Val(txtCF100.Text) + Val(txtRF100.Text)) / 100) * ((Val(txtVsOFGradeL.Text) - Val(txtOFAvgPer20.Text)) / 20) / 36))
        End If

        ' Right-side singles, skipped for BatterType 2.
        If BatterType <> 2 Then
            SIRightIF = Val(txtRightHits.Text) / BufBatPnP2
            SIRightIF = SIRightIF - (Val(txtRightDoubles.Text) / BufBatPnP2) - (Val(txtRightTriples.Text) / BufBatPnP2) - (Val(txtRightHomeruns.Text) / BufBatPnP2)
            SIRightIF = SIRightIF - ((Val(txtP100.Text) + Val(txtC100.Text) + Val(txt2B100.Text) + Val(txtSS100.Text)) / 100) * ((20 - (Val(txtVsIFGradeR.Text) + ((Val(txtLgAvgPos4.Text) + Val(txtLgAvgPos6.Text)) / 2))) / 20 * (6 / 36))
            SIRightIF = SIRightIF - ((Val(txt1B100.Text) + Val(txt3B100.Text)) / 100) * ((20 - (Val(txtVsIFGradeR.Text) + ((Val(txtLgAvgPos3.Text) + Val(txtLgAvgPos5.Text)) / 2))) / 20 * (5 / 36))
            SIRightIF = SIRightIF - ((Val(txtLF100.Text) + Val(txtCF100.Text) + Val(txtRF100.Text)) / 100) * ((20 - (Val(txtVsOFGradeR.Text) + Val(txtOFAvgPer20.Text))) / 20 * (6 / 36))
            PwrIndex = Int(Val(txtPrk100.Text) + Val(txtPowerGradeR.Text) + 0.5)
            If PwrIndex < 0 Then PwrIndex = 0
            If PwrIndex > 10 Then PwrIndex = 10
            SIRightIF = SIRightIF - ((Val(txtPrk100.Text)) / 100 * (FncPwrEffect(PwrIndex, 1) / 250))
            SIRightIF = SIRightIF / ((((Val(txtP100.Text) + Val(txtC100.Text) + Val(txt1B100.Text) + Val(txt2B100.Text) + Val(txtSS100.Text) + Val(txt3B100.Text)) / 100) * ((Val(txtVsIFGradeR.Text) - Val(txtIFAvgPer20.Text)) / 20) / 36))
            If SIRightIF < 0 Then SIRightIF = 0
            If SIRightIF + InCt > 36 Then
                SIRightIF = 36 - InCt
                SIRight = Val(txtRightHits.Text) / BufBatPnP2
                SIRight = SIRight - (Val(txtRightDoubles.Text) / BufBatPnP2) - (Val(txtRightTriples.Text) / BufBatPnP2) - (Val(txtRightHomeruns.Text) / BufBatPnP2)
                SIRight = SIRight - ((Val(txtP100.Text) + Val(txtC100.Text) + Val(txt2B100.Text) + Val(txtSS100.Text)) / 100) * ((20 - (Val(txtVsIFGradeR.Text) + ((Val(txtLgAvgPos4.Text) + Val(txtLgAvgPos6.Text)) / 2))) / 20 * (4.8 / 36))
                SIRight = SIRight - ((Val(txt1B100.Text) + Val(txt3B100.Text)) / 100) * ((20 - (Val(txtVsIFGradeR.Text) + ((Val(txtLgAvgPos3.Text) + Val(txtLgAvgPos5.Text)) / 2))) / 20 * (4.8 / 36))
                SIRight = SIRight - ((Val(txtLF100.Text) + Val(txtCF100.Text) + Val(txtRF100.Text)) / 100) * ((20 - (Val(txtVsOFGradeR.Text) + Val(txtOFAvgPer20.Text))) / 20 * (4.5600000000000005 / 36))
                SIRight = SIRight - ((Val(txtPrk100.Text)) / 100 * (FncPwrEffect(5 + Val(txtPowerGradeR.Text), 1) / 250))
                SIRight = SIRight - ((Val(txtP100.Text) + Val(txtC100.Text) + Val(txt1B100.Text) + Val(txt2B100.Text) + Val(txtSS100.Text) + Val(txt3B100.Text)) / 100) * ((Val(txtVsIFGradeR.Text) - Val(txtIFAvgPer20.Text)) / 20 * (SIRightIF / 36))
                SIRight = SIRight / 2
                SIRight = SIRight / ((((Val(txtLF100.Text) + Val(txtCF100.Text) + Val(txtRF100.Text)) / 100) * ((Val(txtVsOFGradeR.Text) - Val(txtOFAvgPer20.Text)) / 20) / 36))
            End If

        Else
            SIRightIF = 0
            SIRight = 0
        End If


        ' Singles values are scaled by numModSI when written.
        txtSILeftIF.Text = Int((SILeftIF * numModSI.Value) + 0.5)
        txtSIRightIF.Text = Int((SIRightIF * numModSI.Value) + 0.5)
        txtSILeft.Text = Int((SILeft * numModSI.Value) + 0.5)
        txtSIRight.Text = Int((SIRight * numModSI.Value) + 0.5)

        ' When a side's outfield values together exceed 36 for a player with fewer than 3 innings
        ' pitched, the shared counter PLP is incremented. The values themselves are not changed.
        If SILeft + DOLeft + TRLeft + HROFLeft > 36 Then
            SILeft = SILeft

            If Val(BatSplitC.Attributes.GetNamedItem("IP").InnerText.Trim) < 3 Then PLP += 1
        End If
        If SIRight + DORight + TRRight + HROFRight > 36 Then
            SILeft = SILeft

            If Val(BatSplitC.Attributes.GetNamedItem("IP").InnerText.Trim) < 3 Then PLP += 1
        End If

        'BATTER RUN AND STEAL
        If chkGenerateRun.Checked = True Then

            ' SBInput is hits plus walks per plate appearance. When it is non-zero, the base is
            ' non-homer runs per on-base at-bat, scaled by 20. Example: 90 runs, 25 HR, 550 AB and
            ' 0.35 give 65 * 20 / 192.5 = 6.75.
            SBInput = (Val(txtLeftHits.Text) + Val(txtLeftBB.Text) + Val(txtRightHits.Text) + Val(txtRightBB.Text)) / (BufBatPnP + BufBatPnP2)
            If SBInput Then
                BufF = (Val(txtRuns.Text) - (Val(txtLeftHomeruns.Text) + Val(txtRightHomeruns.Text))) * 20 / ((Val(txtLeftAB.Text) + Val(txtRightAB.Text)) * SBInput)
            Else
                BufF = 0
            End If
            ' Steal-and-triple activity is compared with the league rate, one point per tenth of
            ' it. The triple term reads txtTRLeft and txtTRRight, the chart values written earlier
            ' in this method.
            LgSBRate = (Val(txtLgSB.Text) + Val(txtLgCS.Text) + Val(txtLgTriples.Text)) / (Val(txtLgAB.Text) + Val(txtLgBB.Text))
            If (BufBatPnP + BufBatPnP2) > 0 Then
                BufH = (Val(txtSB.Text) + Val(txtCS.Text) + Val(txtTRLeft.Text) + Val(txtTRRight.Text)) / (BufBatPnP + BufBatPnP2)
                BufH = (BufH - LgSBRate) / (LgSBRate / 10)
            Else
                BufH = 0
            End If
            ' Base plus activity plus 6, rounded and clamped to 6..18, with a cap of 10 for
            ' players FindPos places at "1". Example: 6.75 + 3.33 + 6 rounds to 16.
            BufF = BufF + BufH
            BufF = BufF + 6
            BufF = Int(BufF + 0.5)
            If BufF > 18 Then BufF = 18
            If BufF < 6 Then BufF = 6
            If FindPos(PlayerCurrentRecord, "1") > 0 And BufF > 10 Then BufF = 10

            xmlP = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/FIELD/STATS[1]")

            ' When FanGraph(6) is set, the value at TildaParser index 19 of the first fielding
            ' STATS maps to 6..18 in steps. Without the flag, BufI stays 0 and drops out of the
            ' blend.
            If FanGraph(6) = True Then
                Select Case Val(TildaParser(xmlP.InnerText.Trim, 0, 19))
                    Case Is >= 6
                        BufI = 18
                    Case Is >= 4
                        BufI = 16
                    Case Is >= 1.5
                        BufI = 14
                    Case Is >= 0
                        BufI = 12
                    Case Is >= -1.5
                        BufI = 10
                    Case Is >= -4
                        BufI = 8
                    Case Else
                        BufI = 6
                End Select
            End If
            ' Players FindPos places at "1" get 6 here whether or not the flag is set.
            If FindPos(PlayerCurrentRecord, "1") > 0 Then BufI = 6

            ' FanGraph(8) maps the value at index 21 to 6..18 the same way; without it BufJ stays
            ' 0.
            If FanGraph(8) = True Then
                Select Case Val(TildaParser(xmlP.InnerText.Trim, 0, 21))
                    Case Is >= 7
                        BufJ = 18
                    Case Is >= 6
                        BufJ = 16
                    Case Is >= 5.5
                        BufJ = 14
                    Case Is >= 4.5
                        BufJ = 12
                    Case Is >= 4
                        BufJ = 10
                    Case Is >= 3
                        BufJ = 8
                    Case Else
                        BufJ = 6
                End Select
            End If

            ' Extra-base-taken rating: the percentage over at least 5 opportunities, compared with
            ' txtLgXBTPct at a tenth of it per point, centred on 12. Example: 12 of 30 against 40%
            ' gives 12. Without data it is 2 for players at "1" and 0 otherwise.
            If Val(txtHXBTopp.Text) > 0 And Val(txtLgXBTPct.Text) > 0 Then
                BufC = Val(txtHXBTopp.Text)
                If BufC < 5 Then BufC = 5
                BufC = Int((Val(txtHXBT.Text) / BufC) * 100 + 0.5)
                BufC = Int(BufC - Val(txtLgXBTPct.Text))
                BufC = BufC / (Val(txtLgXBTPct.Text) / 10)
                BufC = Int(BufC + 12.5)

            ElseIf FindPos(PlayerCurrentRecord, "1") > 0 Then
                BufC = 2
            Else
                BufC = 0
            End If
            ' With all three extra ratings, the four values are averaged. With exactly one of BufI
            ' and BufJ, those three are averaged and BufC is ignored. Otherwise BufC is averaged
            ' in only when it is within 4, backed by 5 or more opportunities, or the player is at
            ' "1". With both BufI and BufJ but no BufC, BufF is kept as it is.
            If BufI > 0 And BufJ > 0 And BufC > 0 Then
                BufF = Int(((BufF) + BufI + BufJ + BufC) / 4 + 0.5)
            ElseIf (BufI > 0 And BufJ = 0) Or (BufI = 0 And BufJ > 0) Then
                BufF = Int(((BufF) + BufI + BufJ) / 3 + 0.5)
            ElseIf BufC > 0 Then
                If Math.Abs(BufF - BufC) <= 4 Then
                    BufF = Int((BufF + BufC) / 2 + 0.5)
                ElseIf Val(txtHXBTopp.Text) >= 5 Then
                    BufF = Int((BufF + BufC) / 2 + 0.5)
                ElseIf FindPos(PlayerCurrentRecord, "1") > 0 Then
                    BufF = Int((BufF + BufC) / 2 + 0.5)
                Else
                    BufC = BufC
                    BufF = BufF
                End If
            End If


            ' The final range is 6..10 for players at "1" and 8..17 for everyone else.
            If FindPos(PlayerCurrentRecord, "1") > 0 Then
                If BufF > 10 Then BufF = 10
                If BufF < 6 Then BufF = 6
            Else
                If BufF > 17 Then BufF = 17
                If BufF < 8 Then BufF = 8
            End If
            cboRun.Text = (BufF).ToString

        End If

        BufF = 1
        ' The baseline comes from the league steal baselines, and 0 falls back to 300.
        BaselineSB = Val(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/BASELINES/STEAL/SIT100").InnerText.Trim, 0, 0))
        If BaselineSB = 0 Then BaselineSB = 300

        ' PlateAppearances here counts singles plus walks on both sides.
        PlateAppearances = Val(txtLeftHits.Text) - Val(txtLeftDoubles.Text) - Val(txtLeftTriples.Text) - Val(txtLeftHomeruns.Text) + Val(txtRightHits.Text) - Val(txtRightDoubles.Text) - Val(txtRightTriples.Text) - Val(txtRightHomeruns.Text) + Val(txtLeftBB.Text) + Val(txtRightBB.Text)

        ' BufB holds the smallest distance from zero found so far, starting at 5,000,000.
        BufB = 5000000

        ' Tries jump values 0..20 and keeps the one whose value of -(SB + CS) * 20000 / (0.6 *
        ' PlateAppearances) + 50y^2 + (BaselineSB - 500)y is closest to zero. Example: 30
        ' attempts, 200 and baseline 300 give -5000 + 50y^2 - 200y. That is -200 at 12 and 850 at
        ' 13, so 12 wins. An exact zero stops the search with 1.
        For y = 0 To 20
            'QUAD EQUATION GENERAL TEST TO GET WHICH ONE IS CLOSEST TO ZERO (0)
            BufA = (-(Val(txtSB.Text) + Val(txtCS.Text)) * 20 * 1000) / (0.6 * PlateAppearances)   '1000 TO CHANGE FROM PER 1000/CHANCES TO PER SITUATION.  ATTEMPTS
            BufA = BufA + (50 * y ^ 2 + (BaselineSB - 500) * (y))
            If Math.Abs(BufA) < Math.Abs(BufB) Then
                If BufA = 0 Then
                    BufF = 1
                    Exit For
                Else
                    BufB = BufA
                    BufF = y
                End If
            End If
        Next y
        ' Scaled by numModSB, rounded, and clamped to 1..20.
        BufF = Int(BufF * numModSB.Value + 0.5)
        If BufF > 20 Then BufF = 20
        If BufF < 1 Then BufF = 1
        cboJump.Text = (BufF).ToString

        ' The steal rating is the success rate on a 20 scale: 24 of 30 gives 16, and no attempts
        ' give 1.
        If (Val(txtSB.Text) + Val(txtCS.Text)) > 0 Then
            BufF = Int((Val(txtSB.Text) * 20 / (Val(txtSB.Text) + Val(txtCS.Text))) + 0.5)
        Else
            BufF = 1
        End If

        BufF = Int(BufF * numModSB.Value + 0.5)
        If BufF > 20 Then BufF = 20
        If BufF < 1 Then BufF = 1
        cboSteal.Text = (BufF).ToString

        'BATTER INJURY RESISTANCE
        If Val(BatSplitC.Attributes.GetNamedItem("IP").InnerText.Trim) > 3 Then
            ' Players with over 3 innings pitched are rated by pitching games. Mostly-starters are
            ' measured against Splits/9 at one point per Splits/40.5: 32 games in 162 gives 3.5,
            ' rounded to +4. Others are measured against 10.25/40.5 of Splits at one point per
            ' Splits/27.
            If Val(txtPGS.Text) / Val(txtPGames.Text) > 0.5 Then
                BufA = (Val(txtPGames.Text) - ((1 / 9) * Splits)) / ((1 / 40.5) * Splits)
            Else
                BufA = (Val(txtPGames.Text) - ((10.25 / 40.5) * Splits)) / ((1 / 27) * Splits)
            End If
        Else
            ' Other players are measured against half of Splits in games, one point per tenth of
            ' Splits. Example: 150 games in 162 gives 4.26, rounded to +4.
            BufA = (Val(txtGames.Text) - ((1 / 2) * Splits)) / (0.09999999999999999 * Splits)
        End If
        BufA = Int(BufA + 0.5)
        If BufA > 5 Then BufA = 5
        If BufA < -5 Then BufA = -5
        If BufA > -1 Then
            cboInjury.Text = "+" & Int(BufA).ToString
        Else
            cboInjury.Text = Int(BufA).ToString
        End If

        ' Puts the original split text back so the form shows the entered stats, not the temporary
        ' rewrites.
        txtLeftHits.Text = temparray(1)
        txtLeftAB.Text = temparray(2)
        txtLeftDoubles.Text = temparray(3)
        txtLeftTriples.Text = temparray(4)
        txtLeftHomeruns.Text = temparray(5)
        txtLeftBB.Text = temparray(6)
        txtLeftSO.Text = temparray(7)
        txtLeftRBI.Text = temparray(8)
        txtRightHits.Text = temparray(11)
        txtRightAB.Text = temparray(12)
        txtRightDoubles.Text = temparray(13)
        txtRightTriples.Text = temparray(14)
        txtRightHomeruns.Text = temparray(15)
        txtRightBB.Text = temparray(16)
        txtRightSO.Text = temparray(17)
        txtRightRBI.Text = temparray(18)
        ' GDP is written back only when a small-sample floor changed it.
        If txtGDP.Text <> temparray(20) Then txtGDP.Text = temparray(20)
        ' For BatterType 1 the right boxes get the "xxx" marker again, so the next run recognizes
        ' the one-split case.
        If BatterType = 1 Then
            txtLeftHits.Text = temparray(1)
            txtLeftAB.Text = temparray(2)
            txtLeftDoubles.Text = temparray(3)
            txtLeftTriples.Text = temparray(4)
            txtLeftHomeruns.Text = temparray(5)
            txtLeftBB.Text = temparray(6)
            txtLeftSO.Text = temparray(7)
            txtLeftRBI.Text = temparray(8)
            txtRightHits.Text = "xxx"
            txtRightAB.Text = "xxx"
            txtRightDoubles.Text = "xxx"
            txtRightTriples.Text = "xxx"
            txtRightHomeruns.Text = "xxx"
            txtRightBB.Text = "xxx"
            txtRightSO.Text = "xxx"
            txtRightRBI.Text = "xxx"
        ElseIf BatterType = 2 Then
            txtLeftHits.Text = temparray(1)
            txtLeftAB.Text = temparray(2)
            txtLeftDoubles.Text = temparray(3)
            txtLeftTriples.Text = temparray(4)
            txtLeftHomeruns.Text = temparray(5)
            txtLeftBB.Text = temparray(6)
            txtLeftSO.Text = temparray(7)
            txtLeftRBI.Text = temparray(8)
            txtRightHits.Text = temparray(11)
            txtRightAB.Text = temparray(12)
            txtRightDoubles.Text = temparray(13)
            txtRightTriples.Text = temparray(14)
            txtRightHomeruns.Text = temparray(15)
            txtRightBB.Text = temparray(16)
            txtRightSO.Text = temparray(17)
            txtRightRBI.Text = temparray(18)
        End If

    End Sub
End Class
