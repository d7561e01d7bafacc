' Builds four pitcher result columns (VsL Fast, VsL Brk, VsR Fast, VsR Brk) from the current
' player's stat text boxes and writes them back to the form and the league XML. GeneratePitcher
' reads two counts from the player's STATSvsLHB node, saves the form, and reads each column's
' grade. For each column it then places the WP, HBP, PB, BB and SO counts, followed by
' ground/fly-scaled counts, GDP, grounder and SF counts, all through Placer. After a Placer call
' the code subtracts the shared field ChangeOutcomeDist from what it still has to place. Slots
' left empty get a filler code, and the player is saved and shown again.
Imports System.Xml

Partial Public Class frmPlayerEditor

    Sub GeneratePitcher()

        Dim i As Int16
        Dim e As XmlElement
        ' Dist is scratch shared by all four columns. Dist(0) holds what is left of 36 after the
        ' event counts. Dist(3) to Dist(6) hold counts that grow with the ground/fly ratio, and
        ' Dist(7) to Dist(9) hold fly-out counts that shrink with it. Dist(1) is reused for each
        ' GDP, grounder and SF count. Dist(2) is never assigned, so it stays 0.
        Dim Dist(9) As Int16
        Dim tS As Integer
        Dim tA As Integer
        ' pS is a Single reused three ways: as the GDP rate, as the SF rate, and in the fill loops
        ' as a Dist index.
        Dim pS As Single
        Dim Pick As Int16
        Dim GFRatioL As String
        Dim GFRatioR As String
        Dim Throws As String
        Dim Footed As String
        ' Each column has 13 Int16 slots. Slot 0 is the grade read from XML. Slots 1 to 12 start
        ' at 0 and are filled by Placer and the fill loops.
        Dim VsLFast(12) As Int16
        Dim VsLBrk(12) As Int16
        Dim VsRFast(12) As Int16
        Dim VsRBrk(12) As Int16

        ' The XPath position is PlayerCurrentRecord as is, and XPath positions start at 1. If the
        ' node does not exist, e is Nothing and reading InnerText throws.
        e = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/PITCH/STATSvsLHB")
        ' tA and tS are taken from the STATSvsLHB text through stuff.TildaParser at positions 78
        ' and 79. When positive, they are the GDP and SF denominators; otherwise the AB total is
        ' used.
        tA = Val(stuff.TildaParser(e.InnerText.Trim, 0, 78))
        tS = Val(stuff.TildaParser(e.InnerText.Trim, 0, 79))

        GFRatioL = ""
        GFRatioR = ""
        Throws = ""
        Footed = ""

        ' Leaves before anything is changed or saved when the two AB boxes sum to zero or less.
        ' This also keeps every later division by that total positive.
        If Val(txtPLeftAB.Text) + Val(txtPRightAB.Text) <= 0 Then Exit Sub
        ' An empty or zero ground/fly ratio is taken as 1, as ShowPlayer shows an unknown one, so
        ' the fly-out counts below never divide by zero.
        If Val(txtGFRatioL.Text) = 0 Then txtGFRatioL.Text = "1"
        If Val(txtGFRatioR.Text) = 0 Then txtGFRatioR.Text = "1"

        ' Runs before the four grade values are read back from xmlBB below.
        SavePlayer(False)

        ' Only slot 0 of each column is taken from the stored vsLHBFast, vsLHBBrk, vsRHBFast and
        ' vsRHBBrk text.
        VsLFast(0) = stuff.TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/PITCH/vsLHBFast").InnerText.Trim, 12, 0)
        VsLBrk(0) = stuff.TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/PITCH/vsLHBBrk").InnerText.Trim, 12, 0)
        VsRFast(0) = stuff.TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/PITCH/vsRHBFast").InnerText.Trim, 12, 0)
        VsRBrk(0) = stuff.TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/PITCH/vsRHBBrk").InnerText.Trim, 12, 0)
        ' Slots 1 to 12 are cleared so each run builds the columns from scratch. The fill loops
        ' below treat 0 as an empty slot.
        For i = 1 To 12
            VsLFast(i) = 0
            VsLBrk(i) = 0
            VsRFast(i) = 0
            VsRBrk(i) = 0
        Next i

        ' Event counts go in first, in the order WP (41), HBP (45), PB (42), BB (44), SO (43).
        ' Each column has its own box for each event, and Val turns an empty box into 0.
        Placer(41, Val(txtWPLeft.Text), "VsL Fast", 0, VsLFast)
        Placer(41, Val(txtWPLeftB.Text), "VsL Brk", 0, VsLBrk)
        Placer(41, Val(txtWPRight.Text), "VsR Fast", 0, VsRFast)
        Placer(41, Val(txtWPRightB.Text), "VsR Brk", 0, VsRBrk)
        Placer(45, Val(txtHBPLeft.Text), "VsL Fast", 0, VsLFast)
        Placer(45, Val(txtHBPLB.Text), "VsL Brk", 0, VsLBrk)
        Placer(45, Val(txtHBPRight.Text), "VsR Fast", 0, VsRFast)
        Placer(45, Val(txtHBPRB.Text), "VsR Brk", 0, VsRBrk)
        Placer(42, Val(txtPBLeft.Text), "VsL Fast", 0, VsLFast)
        Placer(42, Val(txtPBLeftB.Text), "VsL Brk", 0, VsLBrk)
        Placer(42, Val(txtPBRight.Text), "VsR Fast", 0, VsRFast)
        Placer(42, Val(txtPBRightB.Text), "VsR Brk", 0, VsRBrk)
        Placer(44, Val(txtBBLeft.Text), "VsL Fast", 0, VsLFast)
        Placer(44, Val(txtBBLB.Text), "VsL Brk", 0, VsLBrk)
        Placer(44, Val(txtBBRight.Text), "VsR Fast", 0, VsRFast)
        Placer(44, Val(txtBBRB.Text), "VsR Brk", 0, VsRBrk)
        Placer(43, Val(txtSOLeft.Text), "VsL Fast", 0, VsLFast)
        Placer(43, Val(txtSOLB.Text), "VsL Brk", 0, VsLBrk)
        Placer(43, Val(txtSORight.Text), "VsR Fast", 0, VsRFast)
        Placer(43, Val(txtSORB.Text), "VsR Brk", 0, VsRBrk)

        ' What is left of 36 after this column's BB, HBP, SO and WP counts is split into ground
        ' and fly counts; PB is not subtracted. Example: BB 5, HBP 1, SO 8, WP 0 gives Dist(0) =
        ' 22.
        Dist(0) = 36 - Val(txtBBLeft.Text) - Val(txtHBPLeft.Text) - Val(txtSOLeft.Text) - Val(txtWPLeft.Text)
        ' Int(x + 0.5) rounds positive values half up. With Dist(0) = 22 and ratio 1, Dist(3) =
        ' Int(0.825 + 0.5) = 1, Dist(4) and Dist(5) = Int(3.85 + 0.5) = 4, and Dist(6) = Int(2.475
        ' + 0.5) = 2.
        Dist(3) = Int(Dist(0) * Val(txtGFRatioL.Text) * 1.5 / 40 + 0.5)
        Dist(4) = Int(Dist(0) * Val(txtGFRatioL.Text) * 7 / 40 + 0.5)
        Dist(5) = Int(Dist(0) * Val(txtGFRatioL.Text) * 7 / 40 + 0.5)
        Dist(6) = Int(Dist(0) * Val(txtGFRatioL.Text) * 4.5 / 40 + 0.5)
        ' Fly counts divide by the ratio instead. With 22 and ratio 1, Dist(7) = Int(3.3 + 0.5) =
        ' 3, Dist(8) = Int(2.75 + 0.5) = 3 and Dist(9) = Int(3.85 + 0.5) = 4. With ratio 2 they
        ' become 2, 1 and 2.
        Dist(7) = Int(Dist(0) / Val(txtGFRatioL.Text) * 6 / 40 + 0.5)
        Dist(8) = Int(Dist(0) / Val(txtGFRatioL.Text) * 5 / 40 + 0.5)
        Dist(9) = Int(Dist(0) / Val(txtGFRatioL.Text) * 7 / 40 + 0.5)
        ' Ground counts are placed from Dist(6) down to Dist(3) as codes 76, 75, 74, 73, so the
        ' code-76 count goes in before the others.
        For i = 6 To 3 Step -1
            Placer(70 + i, Dist(i), "VsL Fast", 0, VsLFast)
        Next i

        '***** GDP RATIO
        If tA > 0 Then
            ' The GDP count is 3 at the GDPperGDPOpp rate and moves by 1 for each fifth of that
            ' rate above or below it. Example: pS 0.1, txtPGIDP 12 and tA 100 give (0.12 - 0.1) /
            ' 0.02 + 3 = 4, and Int(4.5) = 4. With txtPGIDP 0 it is -2, so nothing is placed.
            pS = GDPperGDPOpp
            Dist(1) = Int(((Val(txtPGIDP.Text) / tA - pS) / (pS / 5) + 3) + 0.5)
        Else
            pS = GDPperGDPOpp
            If Val(txtPLeftAB.Text) + Val(txtPRightAB.Text) > 0 Then
                Dist(1) = Int(((Val(txtPGIDP.Text) / (Val(txtPLeftAB.Text) + Val(txtPRightAB.Text)) - pS) / (pS / 5) + 3) + 0.5)
            Else
                Dist(1) = 3
            End If
        End If
        ' The GDP count is spread over codes 66, 64, 65, 63, each paired with the ground code 76,
        ' 74, 75 or 73 as Placer's fourth argument. After each call the remainder drops by
        ' ChangeOutcomeDist, which is then cleared, and the next code is tried only while some
        ' remains. Example: a count of 4 with ChangeOutcomeDist 3 passes 1 to the code-64 call.
        If Dist(1) > 0 Then
            Placer(66, Dist(1), "VsL Fast", 76, VsLFast)
            Dist(1) -= ChangeOutcomeDist : ChangeOutcomeDist = 0
            If Dist(1) > 0 Then Placer(64, Dist(1), "VsL Fast", 74, VsLFast)
            Dist(1) -= ChangeOutcomeDist : ChangeOutcomeDist = 0
            If Dist(1) > 0 Then Placer(65, Dist(1), "VsL Fast", 75, VsLFast)
            Dist(1) -= ChangeOutcomeDist : ChangeOutcomeDist = 0
            If Dist(1) > 0 Then Placer(63, Dist(1), "VsL Fast", 73, VsLFast)
        End If

        ' The grounder count is a quarter of Dist(0) times the ground/fly ratio. For example, 22 ×
        ' 1 × 0.25 = 5.5, and Int(6.0) = 6. It is spread over 93, 95, 94, 96, paired with 73, 75,
        ' 74, 76, using the same remainder steps as the GDP block.
        Dist(1) = Int(Dist(0) * Val(txtGFRatioL.Text) * 0.25 + 0.5)
        If Dist(1) > 0 Then
            Placer(93, Dist(1), "VsL Fast", 73, VsLFast)
            Dist(1) -= ChangeOutcomeDist : ChangeOutcomeDist = 0
            If Dist(1) > 0 Then Placer(95, Dist(1), "VsL Fast", 75, VsLFast)
            Dist(1) -= ChangeOutcomeDist : ChangeOutcomeDist = 0
            If Dist(1) > 0 Then Placer(94, Dist(1), "VsL Fast", 74, VsLFast)
            Dist(1) -= ChangeOutcomeDist : ChangeOutcomeDist = 0
            If Dist(1) > 0 Then Placer(96, Dist(1), "VsL Fast", 76, VsLFast)
        End If

        ' Fly counts go to codes 97, 98, 99. If ChangeOutcomeDist comes back below the count, the
        ' shortfall is added to the next fly count and this one is set to 0; Dist(9) has no next
        ' count. Example: Dist(7) 3 with ChangeOutcomeDist 1 adds 2 to Dist(8), taking it from 3
        ' to 5.
        For i = 7 To 9
            Placer(90 + i, Dist(i), "VsL Fast", 0, VsLFast)
            If ChangeOutcomeDist < Dist(i) And Dist(i) > 0 And i < 9 And Dist(i) - ChangeOutcomeDist > 0 Then
                Dist(i + 1) += Dist(i) - ChangeOutcomeDist : Dist(i) = 0
            End If
        Next i

        ' The SF count uses the same scale as GDP: 3 at the SFperSFOpp rate, with one step for
        ' each fifth of it. tS is the denominator when positive; otherwise it is the AB total,
        ' which the early exit keeps above 0.
        pS = SFperSFOpp
        If tS > 0 Then
            Dist(1) = Int(((Val(txtSF.Text) / tS - pS) / (pS / 5) + 3) + 0.5)
        Else
            Dist(1) = Int(((Val(txtSF.Text) / (Val(txtPLeftAB.Text) + Val(txtPRightAB.Text)) - pS) / (pS / 5) + 3) + 0.5)
        End If
        ' SF codes 88, 89, 87 are paired with fly codes 98, 99, 97 and use the same
        ' remainder-and-clear steps as the GDP block.
        If Dist(1) > 0 Then
            Placer(88, Dist(1), "VsL Fast", 98, VsLFast)
            Dist(1) -= ChangeOutcomeDist : ChangeOutcomeDist = 0
            If Dist(1) > 0 Then Placer(89, Dist(1), "VsL Fast", 99, VsLFast)
            Dist(1) -= ChangeOutcomeDist : ChangeOutcomeDist = 0
            If Dist(1) > 0 Then Placer(87, Dist(1), "VsL Fast", 97, VsLFast)
        End If


        ' Every slot from 2 to 12 still at 0 gets 80 plus a Dist index. The search tries Dist(6),
        ' Dist(8), Dist(4) and Dist(5) in that order and takes the first that is 0. If none is,
        ' Pick 5 falls to Case Else and pS becomes 2, so the slot gets 82. Slot 1 is never filled
        ' here.
        For i = 2 To 12
            If VsLFast(i) = 0 Then
                Pick = 1
                Do
                    Select Case Pick
                        Case 1 : pS = 6
                        Case 2 : pS = 8
                        Case 3 : pS = 4
                        Case 4 : pS = 5
                        Case 6 : pS = 7
                        Case 7 : pS = 9
                        Case 8 : pS = 3
                        Case Else : pS = 2
                    End Select
                    If Dist(pS) = 0 Then Exit Do
                    Pick += 1
                Loop Until pS = 2
                ' Example: with Dist(6) 2 and Dist(8) zeroed by a carry into Dist(9), the search
                ' stops at Pick 2 and the slot becomes 88.
                VsLFast(i) = 80 + pS
            End If
        Next i

        ' VsL Brk repeats the VsL Fast steps with its own BB, HBP, SO and WP boxes and the left
        ' ratio. Dist(0), Dist(3) to Dist(9) and each Dist(1) are recomputed, so no count carries
        ' over from the previous column.
        Dist(0) = 36 - Val(txtBBLB.Text) - Val(txtHBPLB.Text) - Val(txtSOLB.Text) - Val(txtWPLeftB.Text)
        Dist(3) = Int(Dist(0) * Val(txtGFRatioL.Text) * 1.5 / 40 + 0.5)
        Dist(4) = Int(Dist(0) * Val(txtGFRatioL.Text) * 7 / 40 + 0.5)
        Dist(5) = Int(Dist(0) * Val(txtGFRatioL.Text) * 7 / 40 + 0.5)
        Dist(6) = Int(Dist(0) * Val(txtGFRatioL.Text) * 4.5 / 40 + 0.5)
        Dist(7) = Int(Dist(0) / Val(txtGFRatioL.Text) * 6 / 40 + 0.5)
        Dist(8) = Int(Dist(0) / Val(txtGFRatioL.Text) * 5 / 40 + 0.5)
        Dist(9) = Int(Dist(0) / Val(txtGFRatioL.Text) * 7 / 40 + 0.5)
        For i = 6 To 3 Step -1
            Placer(70 + i, Dist(i), "VsL Brk", 0, VsLBrk)
        Next i

        '***** GDP RATIO
        If tA > 0 Then
            ' GDP and SF counts come from the overall txtPGIDP, txtSF, tA and tS, so every column
            ' gets the same GDP and SF counts; only the target array changes.
            pS = GDPperGDPOpp
            Dist(1) = Int(((Val(txtPGIDP.Text) / tA - pS) / (pS / 5) + 3) + 0.5)
        Else
            pS = GDPperGDPOpp
            Dist(1) = Int(((Val(txtPGIDP.Text) / (Val(txtPLeftAB.Text) + Val(txtPRightAB.Text)) - pS) / (pS / 5) + 3) + 0.5)
        End If
        If Dist(1) > 0 Then
            Placer(66, Dist(1), "VsL Brk", 76, VsLBrk)
            Dist(1) -= ChangeOutcomeDist : ChangeOutcomeDist = 0
            If Dist(1) > 0 Then Placer(64, Dist(1), "VsL Brk", 74, VsLBrk)
            Dist(1) -= ChangeOutcomeDist : ChangeOutcomeDist = 0
            If Dist(1) > 0 Then Placer(65, Dist(1), "VsL Brk", 75, VsLBrk)
            Dist(1) -= ChangeOutcomeDist : ChangeOutcomeDist = 0
            If Dist(1) > 0 Then Placer(63, Dist(1), "VsL Brk", 73, VsLBrk)
        End If

        Dist(1) = Int(Dist(0) * Val(txtGFRatioL.Text) * 0.25 + 0.5)
        If Dist(1) > 0 Then
            Placer(93, Dist(1), "VsL Brk", 73, VsLBrk)
            Dist(1) -= ChangeOutcomeDist : ChangeOutcomeDist = 0
            If Dist(1) > 0 Then Placer(95, Dist(1), "VsL Brk", 75, VsLBrk)
            Dist(1) -= ChangeOutcomeDist : ChangeOutcomeDist = 0
            If Dist(1) > 0 Then Placer(94, Dist(1), "VsL Brk", 74, VsLBrk)
            Dist(1) -= ChangeOutcomeDist : ChangeOutcomeDist = 0
            If Dist(1) > 0 Then Placer(96, Dist(1), "VsL Brk", 76, VsLBrk)
        End If

        For i = 7 To 9
            Placer(90 + i, Dist(i), "VsL Fast", 0, VsLBrk)
            If ChangeOutcomeDist < Dist(i) And Dist(i) > 0 And i < 9 And Dist(i) - ChangeOutcomeDist > 0 Then
                Dist(i + 1) += Dist(i) - ChangeOutcomeDist : Dist(i) = 0
            End If
        Next i

        pS = SFperSFOpp
        If tS > 0 Then
            Dist(1) = Int(((Val(txtSF.Text) / tS - pS) / (pS / 5) + 3) + 0.5)
        Else
            Dist(1) = Int(((Val(txtSF.Text) / (Val(txtPLeftAB.Text) + Val(txtPRightAB.Text)) - pS) / (pS / 5) + 3) + 0.5)
        End If
        If Dist(1) > 0 Then
            Placer(88, Dist(1), "VsL Brk", 98, VsLBrk)
            Dist(1) -= ChangeOutcomeDist : ChangeOutcomeDist = 0
            If Dist(1) > 0 Then Placer(89, Dist(1), "VsL Brk", 99, VsLBrk)
            Dist(1) -= ChangeOutcomeDist : ChangeOutcomeDist = 0
            If Dist(1) > 0 Then Placer(87, Dist(1), "VsL Brk", 97, VsLBrk)
        End If


        ' Same fill order as for VsL Fast, so VsLBrk slots still at 0 become 86, 88, 84, 85 or 82.
        For i = 2 To 12
            If VsLBrk(i) = 0 Then
                Pick = 1
                Do
                    Select Case Pick
                        Case 1
                            pS = 6
                        Case 2
                            pS = 8
                        Case 3
                            pS = 4
                        Case 4
                            pS = 5
                        Case 6
                            pS = 7
                        Case 7
                            pS = 9
                        Case 8
                            pS = 3
                        Case Else
                            pS = 2
                    End Select
                    If Dist(pS) = 0 Then Exit Do
                    Pick += 1
                Loop Until pS = 2
                VsLBrk(i) = 80 + pS
            End If
        Next i

        ' The VsR columns scale by txtGFRatioR instead. Example: Dist(0) 20 and ratio 1.5 give
        ' Dist(4) = Int(5.25 + 0.5) = 5 and Dist(7) = Int(2.0 + 0.5) = 2.
        Dist(0) = 36 - Val(txtBBRight.Text) - Val(txtHBPRight.Text) - Val(txtSORight.Text) - Val(txtWPRight.Text)
        Dist(3) = Int(Dist(0) * Val(txtGFRatioR.Text) * 1.5 / 40 + 0.5)
        Dist(4) = Int(Dist(0) * Val(txtGFRatioR.Text) * 7 / 40 + 0.5)
        Dist(5) = Int(Dist(0) * Val(txtGFRatioR.Text) * 7 / 40 + 0.5)
        Dist(6) = Int(Dist(0) * Val(txtGFRatioR.Text) * 4.5 / 40 + 0.5)
        Dist(7) = Int(Dist(0) / Val(txtGFRatioR.Text) * 6 / 40 + 0.5)
        Dist(8) = Int(Dist(0) / Val(txtGFRatioR.Text) * 5 / 40 + 0.5)
        Dist(9) = Int(Dist(0) / Val(txtGFRatioR.Text) * 7 / 40 + 0.5)
        For i = 6 To 3 Step -1
            Placer(70 + i, Dist(i), "VsR Fast", 0, VsRFast)
        Next i

        '***** GDP RATIO
        If tA > 0 Then
            pS = GDPperGDPOpp
            Dist(1) = Int(((Val(txtPGIDP.Text) / tA - pS) / (pS / 5) + 3) + 0.5)
        Else
            pS = GDPperGDPOpp
            Dist(1) = Int(((Val(txtPGIDP.Text) / (Val(txtPLeftAB.Text) + Val(txtPRightAB.Text)) - pS) / (pS / 5) + 3) + 0.5)
        End If
        If Dist(1) > 0 Then
            Placer(66, Dist(1), "VsR Fast", 76, VsRFast)
            Dist(1) -= ChangeOutcomeDist : ChangeOutcomeDist = 0
            If Dist(1) > 0 Then Placer(64, Dist(1), "VsR Fast", 74, VsRFast)
            Dist(1) -= ChangeOutcomeDist : ChangeOutcomeDist = 0
            If Dist(1) > 0 Then Placer(65, Dist(1), "VsR Fast", 75, VsRFast)
            Dist(1) -= ChangeOutcomeDist : ChangeOutcomeDist = 0
            If Dist(1) > 0 Then Placer(63, Dist(1), "VsR Fast", 73, VsRFast)
        End If

        ' With the right ratio the grounder count changes too: Dist(0) 20 and ratio 1.5 give 7.5,
        ' and Int(8.0) = 8.
        Dist(1) = Int(Dist(0) * Val(txtGFRatioR.Text) * 0.25 + 0.5)
        If Dist(1) > 0 Then
            Placer(93, Dist(1), "VsR Fast", 73, VsRFast)
            Dist(1) -= ChangeOutcomeDist : ChangeOutcomeDist = 0
            If Dist(1) > 0 Then Placer(95, Dist(1), "VsR Fast", 75, VsRFast)
            Dist(1) -= ChangeOutcomeDist : ChangeOutcomeDist = 0
            If Dist(1) > 0 Then Placer(94, Dist(1), "VsR Fast", 74, VsRFast)
            Dist(1) -= ChangeOutcomeDist : ChangeOutcomeDist = 0
            If Dist(1) > 0 Then Placer(96, Dist(1), "VsR Fast", 76, VsRFast)
        End If

        For i = 7 To 9
            Placer(90 + i, Dist(i), "VsR Fast", 0, VsRFast)
            If ChangeOutcomeDist < Dist(i) And Dist(i) > 0 And i < 9 And Dist(i) - ChangeOutcomeDist > 0 Then
                Dist(i + 1) += Dist(i) - ChangeOutcomeDist : Dist(i) = 0
            End If
        Next i

        pS = SFperSFOpp
        If tS > 0 Then
            Dist(1) = Int(((Val(txtSF.Text) / tS - pS) / (pS / 5) + 3) + 0.5)
        Else
            Dist(1) = Int(((Val(txtSF.Text) / (Val(txtPLeftAB.Text) + Val(txtPRightAB.Text)) - pS) / (pS / 5) + 3) + 0.5)
        End If
        If Dist(1) > 0 Then
            Placer(88, Dist(1), "VsR Fast", 98, VsRFast)
            Dist(1) -= ChangeOutcomeDist : ChangeOutcomeDist = 0
            If Dist(1) > 0 Then Placer(89, Dist(1), "VsR Fast", 99, VsRFast)
            Dist(1) -= ChangeOutcomeDist : ChangeOutcomeDist = 0
            If Dist(1) > 0 Then Placer(87, Dist(1), "VsR Fast", 97, VsRFast)
        End If

        ' Same fill order, applied to the VsR Fast slots.
        For i = 2 To 12
            If VsRFast(i) = 0 Then
                Pick = 1
                Do
                    Select Case Pick
                        Case 1 : pS = 6
                        Case 2 : pS = 8
                        Case 3 : pS = 4
                        Case 4 : pS = 5
                        Case 6 : pS = 7
                        Case 7 : pS = 9
                        Case 8 : pS = 3
                        Case Else : pS = 2
                    End Select
                    If Dist(pS) = 0 Then Exit Do
                    Pick += 1
                Loop Until pS = 2
                VsRFast(i) = 80 + pS
            End If
        Next i

        ' VsR Brk is the last column. It is built from the RB boxes and txtWPRightB, again with
        ' txtGFRatioR.
        Dist(0) = 36 - Val(txtBBRB.Text) - Val(txtHBPRB.Text) - Val(txtSORB.Text) - Val(txtWPRightB.Text)
        Dist(3) = Int(Dist(0) * Val(txtGFRatioR.Text) * 1.5 / 40 + 0.5)
        Dist(4) = Int(Dist(0) * Val(txtGFRatioR.Text) * 7 / 40 + 0.5)
        Dist(5) = Int(Dist(0) * Val(txtGFRatioR.Text) * 7 / 40 + 0.5)
        Dist(6) = Int(Dist(0) * Val(txtGFRatioR.Text) * 4.5 / 40 + 0.5)
        Dist(7) = Int(Dist(0) / Val(txtGFRatioR.Text) * 6 / 40 + 0.5)
        Dist(8) = Int(Dist(0) / Val(txtGFRatioR.Text) * 5 / 40 + 0.5)
        Dist(9) = Int(Dist(0) / Val(txtGFRatioR.Text) * 7 / 40 + 0.5)
        For i = 6 To 3 Step -1
            Placer(70 + i, Dist(i), "VsR Brk", 0, VsRBrk)
        Next i

        '***** GDP RATIO
        If tA > 0 Then
            pS = GDPperGDPOpp
            Dist(1) = Int(((Val(txtPGIDP.Text) / tA - pS) / (pS / 5) + 3) + 0.5)
        Else
            pS = GDPperGDPOpp
            Dist(1) = Int(((Val(txtPGIDP.Text) / (Val(txtPLeftAB.Text) + Val(txtPRightAB.Text)) - pS) / (pS / 5) + 3) + 0.5)
        End If
        If Dist(1) > 0 Then
            Placer(66, Dist(1), "VsR Brk", 76, VsRBrk)
            Dist(1) -= ChangeOutcomeDist : ChangeOutcomeDist = 0
            If Dist(1) > 0 Then Placer(64, Dist(1), "VsR Brk", 74, VsRBrk)
            Dist(1) -= ChangeOutcomeDist : ChangeOutcomeDist = 0
            If Dist(1) > 0 Then Placer(65, Dist(1), "VsR Brk", 75, VsRBrk)
            Dist(1) -= ChangeOutcomeDist : ChangeOutcomeDist = 0
            If Dist(1) > 0 Then Placer(63, Dist(1), "VsR Brk", 73, VsRBrk)
        End If

        Dist(1) = Int(Dist(0) * Val(txtGFRatioR.Text) * 0.25 + 0.5)
        If Dist(1) > 0 Then
            Placer(93, Dist(1), "VsR Brk", 73, VsRBrk)
            Dist(1) -= ChangeOutcomeDist : ChangeOutcomeDist = 0
            If Dist(1) > 0 Then Placer(95, Dist(1), "VsR Brk", 75, VsRBrk)
            Dist(1) -= ChangeOutcomeDist : ChangeOutcomeDist = 0
            If Dist(1) > 0 Then Placer(94, Dist(1), "VsR Brk", 74, VsRBrk)
            Dist(1) -= ChangeOutcomeDist : ChangeOutcomeDist = 0
            If Dist(1) > 0 Then Placer(96, Dist(1), "VsR Brk", 76, VsRBrk)
        End If

        For i = 7 To 9
            Placer(90 + i, Dist(i), "VsR Brk", 0, VsRBrk)
            If ChangeOutcomeDist < Dist(i) And Dist(i) > 0 And i < 9 And Dist(i) - ChangeOutcomeDist > 0 Then
                Dist(i + 1) += Dist(i) - ChangeOutcomeDist : Dist(i) = 0
            End If
        Next i

        pS = SFperSFOpp
        If tS > 0 Then
            Dist(1) = Int(((Val(txtSF.Text) / tS - pS) / (pS / 5) + 3) + 0.5)
        Else
            Dist(1) = Int(((Val(txtSF.Text) / (Val(txtPLeftAB.Text) + Val(txtPRightAB.Text)) - pS) / (pS / 5) + 3) + 0.5)
        End If
        If Dist(1) > 0 Then
            Placer(88, Dist(1), "VsR Brk", 98, VsRBrk)
            Dist(1) -= ChangeOutcomeDist : ChangeOutcomeDist = 0
            If Dist(1) > 0 Then Placer(89, Dist(1), "VsR Brk", 99, VsRBrk)
            Dist(1) -= ChangeOutcomeDist : ChangeOutcomeDist = 0
            If Dist(1) > 0 Then Placer(87, Dist(1), "VsR Brk", 97, VsRBrk)
        End If


        ' Same fill order, applied to the VsR Brk slots.
        For i = 2 To 12
            If VsRBrk(i) = 0 Then
                Pick = 1
                Do
                    Select Case Pick
                        Case 1 : pS = 6
                        Case 2 : pS = 8
                        Case 3 : pS = 4
                        Case 4 : pS = 5
                        Case 6 : pS = 7
                        Case 7 : pS = 9
                        Case 8 : pS = 3
                        Case Else : pS = 2
                    End Select
                    If Dist(pS) = 0 Then Exit Do
                    Pick += 1
                Loop Until pS = 2
                VsRBrk(i) = 80 + pS
            End If
        Next i


        '*******************saving 
        txtVsLFastGrade.Text = VsLFast(0)
        ' Slot 1 of each column is not copied to any box. The grade and slots 2 to 12 are written
        ' as text.
        txtVsLFast2.Text = VsLFast(2)
        txtVsLFast3.Text = VsLFast(3)
        txtVsLFast4.Text = VsLFast(4)
        txtVsLFast5.Text = VsLFast(5)
        txtVsLFast6.Text = VsLFast(6)
        txtVsLFast7.Text = VsLFast(7)
        txtVsLFast8.Text = VsLFast(8)
        txtVsLFast9.Text = VsLFast(9)
        txtVsLFast10.Text = VsLFast(10)
        txtVsLFast11.Text = VsLFast(11)
        txtVsLFast12.Text = VsLFast(12)
        txtVsLBrkGrade.Text = VsLBrk(0)
        txtVsLBrk2.Text = VsLBrk(2)
        txtVsLBrk3.Text = VsLBrk(3)
        txtVsLBrk4.Text = VsLBrk(4)
        txtVsLBrk5.Text = VsLBrk(5)
        txtVsLBrk6.Text = VsLBrk(6)
        txtVsLBrk7.Text = VsLBrk(7)
        txtVsLBrk8.Text = VsLBrk(8)
        txtVsLBrk9.Text = VsLBrk(9)
        txtVsLBrk10.Text = VsLBrk(10)
        txtVsLBrk11.Text = VsLBrk(11)
        txtVsLBrk12.Text = VsLBrk(12)

        txtVsRFastGrade.Text = VsRFast(0)
        txtVsRFast2.Text = VsRFast(2)
        txtVsRFast3.Text = VsRFast(3)
        txtVsRFast4.Text = VsRFast(4)
        txtVsRFast5.Text = VsRFast(5)
        txtVsRFast6.Text = VsRFast(6)
        txtVsRFast7.Text = VsRFast(7)
        txtVsRFast8.Text = VsRFast(8)
        txtVsRFast9.Text = VsRFast(9)
        txtVsRFast10.Text = VsRFast(10)
        txtVsRFast11.Text = VsRFast(11)
        txtVsRFast12.Text = VsRFast(12)
        txtVsRBrkGrade.Text = VsRBrk(0)
        txtVsRBrk2.Text = VsRBrk(2)
        txtVsRBrk3.Text = VsRBrk(3)
        txtVsRBrk4.Text = VsRBrk(4)
        txtVsRBrk5.Text = VsRBrk(5)
        txtVsRBrk6.Text = VsRBrk(6)
        txtVsRBrk7.Text = VsRBrk(7)
        txtVsRBrk8.Text = VsRBrk(8)
        txtVsRBrk9.Text = VsRBrk(9)
        txtVsRBrk10.Text = VsRBrk(10)
        txtVsRBrk11.Text = VsRBrk(11)
        txtVsRBrk12.Text = VsRBrk(12)

        ' savePlayer and SavePlayer name the same method, since VB names ignore case. Here it runs
        ' only after every column box is written. ShowPlayer then redisplays the same
        ' PlayerCurrentRecord used for all the XPath reads.
        savePlayer(True)

        ShowPlayer(PlayerCurrentRecord)

    End Sub

End Class
