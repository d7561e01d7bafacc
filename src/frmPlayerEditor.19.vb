' Checks, searches and saves player records held in the shared XML document xmlBB, using PLAYER
' elements addressed by 1-based XPath position from PlayerCurrentRecord up to PlayerLast. Both
' search handlers move PlayerCurrentRecord to the first player that meets their test and pass it
' to ShowPlayer. The non-pitcher search wraps to record 1 when nothing matches. The mistake search
' reads ratings through FindPos, ExtractRun and ExtractArm and tilde-separated element texts
' through TildaParser, and collects failure labels in sWho for txtOutput. The save handler copies
' the modifier controls into MasterModifiers, writes them as one attribute on PLAYERDATA and saves
' through stuff.SaveBBFile.
Partial Public Class frmPlayerEditor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Stops at the first player from PlayerCurrentRecord onward that breaks a rule, and leaves
    ''' PlayerCurrentRecord on that player. When no player breaks a rule, PlayerCurrentRecord stays
    ''' where the scan began, so that same player is shown again.
    ''' </summary>
    Private Sub btnFindMistakes_Click(sender As System.Object, e As System.EventArgs) Handles btnFindMistakes.Click
        'PlayerLast contains the last record
        'Start at PlayerCurrentRecord

        Dim i0 As Short
        Dim i1 As Short
        Dim sTeamAL As String = ""
        ' Once set it is never cleared, so checks after the first failure in a player only add
        ' labels; the exits further down then end the scan at that player.
        Dim iMistake As Boolean = False
        Dim sWho As String = ""

        Dim SpecialPosPlayer As Boolean = False
        ' Value is set to the record number on each pass, so the bar shows how far the scan has
        ' reached toward PlayerLast.
        ProgressBar1.Maximum = PlayerLast

        For i0 = PlayerCurrentRecord To PlayerLast
            ' Lets the form repaint the progress bar and handle input during a long scan.
            Application.DoEvents()
            ' Cleared for each player so only the stopping player's labels reach txtOutput.
            sWho = ""
            SpecialPosPlayer = False

            ProgressBar1.Value = i0
            ' i0 is used directly as the 1-based XPath position, matching the record numbers
            ' passed to ShowPlayer.
            Dim testXE As Xml.XmlElement = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & i0 & "]")


            ' Val gives 0 for an empty or non-numeric rating, so a missing Run fails here; e.g.
            ' Run 5 fails, 6 and 17 pass, 18 fails.
            If Val(ExtractRun(i0)) < 6 Or Val(ExtractRun(i0)) > 17 Then
                iMistake = True
                sWho = sWho & "Run"
            End If
            sTeamAL = ""

            ' The MLB team code decides the expected league: TeamInitials entries 1 to 40 count as
            ' AL and 41 to 80 as NL.
            For i1 = 1 To 40
                If testXE.GetAttribute("MLB").Trim = TeamInitials(i1) Then
                    sTeamAL = "AL"
                    Exit For
                End If
            Next
            ' This loop runs even after an AL match, so a code found in both ranges ends up as NL.
            For i1 = 41 To 80
                If testXE.GetAttribute("MLB").Trim = TeamInitials(i1) Then
                    sTeamAL = "NL"
                    Exit For
                End If
            Next

            'League
            Select Case sTeamAL
                Case "AL"
                    If testXE.GetAttribute("league").Trim <> "AL" Then
                        iMistake = True
                        sWho = sWho & "League"
                    End If
                Case "NL"
                    If testXE.GetAttribute("league").Trim <> "NL" Then
                        iMistake = True
                        sWho = sWho & "League"
                    End If
                ' A team code in neither range leaves sTeamAL empty and always counts as a league
                ' mistake, whatever the league attribute holds.
                Case Else
                    iMistake = True
                    sWho = sWho & "League"
            End Select


            'first take care of the special player
            If FindPos(i0, "1") = 0 And FindPos(i0, "2") = 0 And FindPos(i0, "3") = 0 And FindPos(i0, "4") = 0 And _
            FindPos(i0, "5") = 0 And FindPos(i0, "6") = 0 And FindPos(i0, "7") = 0 And FindPos(i0, "8") = 0 And FindPos(i0, "9") = 0 Then
                'player did not field at a position
                'should be Arm 5
                If Val(ExtractArm(i0)) <> 5 Then
                    iMistake = True
                    sWho = sWho & "should be +5 Arm...player did not field a position"
                End If
                ' Marks the player so the narrow Arm rule for players with no value at 2, 7, 8 or
                ' 9 skips them below.
                SpecialPosPlayer = True
            End If


            ' Run, league and special-arm failures end the scan here, before any stats-threshold
            ' check, so such a player is reported with only these labels.
            If iMistake Then
                PlayerCurrentRecord = i0
                Exit For

            ElseIf FindPos(i0, "1") = 0 Then

                testXE = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & (i0) & "]/STATS")
                ' Batter checks apply only when at-bats or games reach BatterMin or BatterGmsMin;
                ' e.g. with BatterMin 100 and BatterGmsMin 20, 90 AB in 25 games is checked, 90 AB
                ' in 15 games is skipped.
                If Val(testXE.GetAttribute("AB").Trim) >= BatterMin Or Val(testXE.GetAttribute("G").Trim) >= BatterGmsMin Then

                    ' Every FindPos value must stay at or below 8, or at or below 7 for position
                    ' 1.
                    If FindPos(i0, "1") > 7 Or FindPos(i0, "2") > 8 Or FindPos(i0, "3") > 8 Or FindPos(i0, "4") > 8 Or _
                    FindPos(i0, "5") > 8 Or FindPos(i0, "6") > 8 Or FindPos(i0, "7") > 8 Or FindPos(i0, "8") > 8 Or FindPos(i0, "9") > 8 Then
                        iMistake = True
                        sWho = sWho & "Def>8"
                    End If

                    If Val(ExtractArm(i0)) < -3 Then
                        iMistake = True
                        sWho = sWho & "Arm"
                    End If

                    ' A player who is not the special case and has no value at 2, 7, 8 or 9 must
                    ' have Arm between -1 and 1; e.g. Arm 2 or -2 fails.
                    If Not SpecialPosPlayer And FindPos(i0, "2") = 0 And FindPos(i0, "7") = 0 And FindPos(i0, "8") = 0 And FindPos(i0, "9") = 0 _
                    AndAlso (Val(ExtractArm(i0)) > 1 Or Val(ExtractArm(i0)) < -1) Then
                        iMistake = True
                        sWho = sWho & "Arm"
                    End If

                    ' Past the threshold, Run must be 8 to 17, tighter than the floor of 6 applied
                    ' to everyone above.
                    If Val(ExtractRun(i0)) > 17 Or Val(ExtractRun(i0)) < 8 Then
                        iMistake = True
                        sWho = sWho & "Run"
                    End If

                    ' For each tilde field, index 1 may be 0, but a zero at index 0 or 2 to 12
                    ' adds that element's label.
                    For i1 = 0 To 12

                        testXE = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & (i0) & "]/HIT/vsLIF")
                        If Val(TildaParser(testXE.InnerText.Trim, 12, i1)) = 0 And i1 <> 1 Then
                            iMistake = True
                            sWho = sWho & "vsIFL"
                        End If
                        testXE = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & (i0) & "]/HIT/vsRIF")
                        If Val(TildaParser(testXE.InnerText.Trim, 12, i1)) = 0 And i1 <> 1 Then
                            iMistake = True
                            sWho = sWho & "vsIFR"
                        End If
                        testXE = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & (i0) & "]/HIT/vsLOF")
                        If Val(TildaParser(testXE.InnerText.Trim, 12, i1)) = 0 And i1 <> 1 Then
                            iMistake = True
                            sWho = sWho & "vsOFL"
                        End If
                        testXE = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & (i0) & "]/HIT/vsROF")
                        If Val(TildaParser(testXE.InnerText.Trim, 12, i1)) = 0 And i1 <> 1 Then
                            iMistake = True
                            sWho = sWho & "vsOFR"
                        End If
                        testXE = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & (i0) & "]/HIT/HnR")
                        If Val(TildaParser(testXE.InnerText.Trim, 12, i1)) = 0 And i1 <> 1 Then
                            iMistake = True
                            sWho = sWho & "H&R"
                        End If
                        testXE = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & (i0) & "]/HIT/Bunt")
                        If Val(TildaParser(testXE.InnerText.Trim, 12, i1)) = 0 And i1 <> 1 Then
                            iMistake = True
                            sWho = sWho & "Bunt"
                        End If

                        ' Fielding rows are read only for positions with a non-zero FindPos, using
                        ' FIELD/POS[n] where n is the position number.
                        If FindPos(i0, "2") <> 0 Then
                            If FindPos(i0, "1") <> 0 Then
                                iMistake = True
                                sWho = sWho & "NON-PITCHER"
                            End If
                            testXE = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & (i0) & "]/FIELD/POS[2]")
                            If Val(TildaParser(testXE.InnerText.Trim, 12, i1)) = 0 And i1 <> 1 Then
                                iMistake = True
                                sWho = sWho & "Def 2"
                            End If
                        End If
                        If FindPos(i0, "3") <> 0 Then
                            If FindPos(i0, "1") <> 0 Then
                                iMistake = True
                                sWho = sWho & "NON-PITCHER"
                            End If
                            testXE = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & (i0) & "]/FIELD/POS[3]")
                            If Val(TildaParser(testXE.InnerText.Trim, 12, i1)) = 0 And i1 <> 1 Then
                                iMistake = True
                                sWho = sWho & "Def 3"
                            End If
                        End If
                        If FindPos(i0, "4") <> 0 Then
                            If FindPos(i0, "1") <> 0 Then
                                iMistake = True
                                sWho = sWho & "NON-PITCHER"
                            End If
                            testXE = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & (i0) & "]/FIELD/POS[4]")
                            If Val(TildaParser(testXE.InnerText.Trim, 12, i1)) = 0 And i1 <> 1 Then
                                iMistake = True
                                sWho = sWho & "Def 4"
                            End If
                        End If
                        If FindPos(i0, "5") <> 0 Then
                            If FindPos(i0, "1") <> 0 Then
                                iMistake = True
                                sWho = sWho & "NON-PITCHER"
                            End If
                            testXE = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & (i0) & "]/FIELD/POS[5]")
                            If Val(TildaParser(testXE.InnerText.Trim, 12, i1)) = 0 And i1 <> 1 Then
                                iMistake = True
                                sWho = sWho & "Def 5"
                            End If
                        End If
                        If FindPos(i0, "6") <> 0 Then
                            If FindPos(i0, "1") <> 0 Then
                                iMistake = True
                                sWho = sWho & "NON-PITCHER"
                            End If
                            testXE = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & (i0) & "]/FIELD/POS[6]")
                            If Val(TildaParser(testXE.InnerText.Trim, 12, i1)) = 0 And i1 <> 1 Then
                                iMistake = True
                                sWho = sWho & "Def 6"
                            End If
                        End If
                        If FindPos(i0, "7") <> 0 Then
                            If FindPos(i0, "1") <> 0 Then
                                iMistake = True
                                sWho = sWho & "NON-PITCHER"
                            End If
                            testXE = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & (i0) & "]/FIELD/POS[7]")
                            If Val(TildaParser(testXE.InnerText.Trim, 12, i1)) = 0 And i1 <> 1 Then
                                iMistake = True
                                sWho = sWho & "Def 7"
                            End If
                        End If
                        If FindPos(i0, "8") <> 0 Then
                            If FindPos(i0, "1") <> 0 Then
                                iMistake = True
                                sWho = sWho & "NON-PITCHER"
                            End If
                            testXE = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & (i0) & "]/FIELD/POS[8]")
                            If Val(TildaParser(testXE.InnerText.Trim, 12, i1)) = 0 And i1 <> 1 Then
                                iMistake = True
                                sWho = sWho & "Def 8"
                            End If
                        End If
                        If FindPos(i0, "9") <> 0 Then
                            If FindPos(i0, "1") <> 0 Then
                                iMistake = True
                                sWho = sWho & "NON-PITCHER"
                            End If
                            testXE = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & (i0) & "]/FIELD/POS[9]")
                            If Val(TildaParser(testXE.InnerText.Trim, 12, i1)) = 0 And i1 <> 1 Then
                                iMistake = True
                                sWho = sWho & "Def 9"
                            End If
                        End If

                        ' Leaves the index loop after the first failing index, once all of that
                        ' index's labels are added; the check after the If/Else then ends the
                        ' player scan.
                        If iMistake Then
                            PlayerCurrentRecord = i0
                            Exit For
                        End If
                    Next
                End If

            Else

                testXE = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & (i0) & "]/STATS")
                ' Pitcher checks apply when any of IP, GS or G reaches its minimum; a pitcher
                ' below all three is skipped without checks.
                If Val(testXE.GetAttribute("IP").Trim) >= PitcherMin Or Val(testXE.GetAttribute("GS").Trim) >= PitcherGSMin Or _
                Val(testXE.GetAttribute("G").Trim) >= PitcherGmsMin Then

                    ' In this check and the four pitching-limit checks below, sWho is appended
                    ' to, so every failing one is listed, and the per-index labels follow them.
                    If FindPos(i0, "2") <> 0 And FindPos(i0, "3") <> 0 And FindPos(i0, "4") <> 0 And _
                    FindPos(i0, "5") <> 0 And FindPos(i0, "6") <> 0 And FindPos(i0, "7") <> 0 And FindPos(i0, "8") <> 0 And FindPos(i0, "9") <> 0 Then
                        ' This fires only when every position 2 through 9 has a non-zero FindPos
                        ' value; a pitcher listed at some but not all of them passes.
                        iMistake = True
                        sWho = sWho & "P & Pos"
                    End If
                    testXE = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & i0 & "]/PITCH")

                    ' Limits are relief endurance 15, start endurance 35, relief pitch count 60
                    ' and start pitch count 150; a value equal to a limit passes, and a missing
                    ' attribute reads as 0 and passes.
                    If Val(testXE.GetAttribute("enduranceRelief")) > 15 Then
                        iMistake = True
                        sWho = sWho & "P eRel"
                    End If
                    If Val(testXE.GetAttribute("enduranceStart")) > 35 Then
                        iMistake = True
                        sWho = sWho & "P eStrt"
                    End If

                    If Val(testXE.GetAttribute("pitchCountRelief")) > 60 Then
                        iMistake = True
                        sWho = sWho & "P pRel"
                    End If
                    If Val(testXE.GetAttribute("pitchCountStart")) > 150 Then
                        iMistake = True
                        sWho = sWho & "P pStrt"
                    End If

                    ' Unlike the batter loop, this one does not exit on the first failing index,
                    ' so all 13 indexes run and a label can repeat once per failing index.
                    For i1 = 0 To 12

                        testXE = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & (i0) & "]/PITCH/vsLHBFast")
                        If Val(TildaParser(testXE.InnerText.Trim, 12, i1)) = 0 And i1 <> 1 Then
                            iMistake = True
                            sWho = sWho & "vsLHB Fast"
                        End If
                        testXE = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & (i0) & "]/PITCH/vsLHBBrk")
                        If Val(TildaParser(testXE.InnerText.Trim, 12, i1)) = 0 And i1 <> 1 Then
                            iMistake = True
                            sWho = sWho & "vsLHB Brk"
                        End If

                        testXE = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & (i0) & "]/PITCH/vsRHBFast")
                        If Val(TildaParser(testXE.InnerText.Trim, 12, i1)) = 0 And i1 <> 1 Then
                            iMistake = True
                            sWho = sWho & "vsRHB Fast"
                        End If
                        testXE = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & (i0) & "]/PITCH/vsRHBBrk")
                        If Val(TildaParser(testXE.InnerText.Trim, 12, i1)) = 0 And i1 <> 1 Then
                            iMistake = True
                            sWho = sWho & "vsRHB Brk"
                        End If

                        If FindPos(i0, "1") = 0 And i1 <> 1 Then iMistake = True : sWho = sWho & "Def 1"

                        ' The Run and Arm tests do not depend on i1, so a pitcher with Run above 8
                        ' or Arm other than 0 gets that label 13 times.
                        If Val(ExtractRun(i0)) > 8 Then iMistake = True : sWho = sWho & "Run"

                        If Val(ExtractArm(i0)) <> 0 Then iMistake = True : sWho = sWho & "Arm"
                    Next

                    If iMistake Then
                        PlayerCurrentRecord = i0
                        Exit For
                    End If
                End If
            End If
            ' Needed because the batter branch's Exit For leaves only the inner index loop.
            If iMistake Then Exit For
        Next

        PlayerCurrentRecord = PlayerCurrentRecord
        ' PlayerCurrentRecord changes only when a mistake is found, so this wraps to 1 only when
        ' the scan started past PlayerLast.
        If PlayerCurrentRecord > PlayerLast Then PlayerCurrentRecord = 1

        ShowPlayer(PlayerCurrentRecord)
        If iMistake = False Then
            MsgBox("No mistakes found")
        Else
            txtOutput.Text = sWho
            ' i0 is the failing record here, because every exit that sets iMistake happens at that
            ' record.
            MsgBox("Mistake found " & ExtractLastName(i0))
        End If
    End Sub

    ''' <summary>
    ''' Copies the modifier controls into fixed MasterModifiers slots (1 to 6, 10 to 14, 20 to 22
    ''' and 30), leaving every other slot as it was. It then writes slots 0 through 40 to the
    ''' modifiers attribute of PLAYERDATA and saves the document to BBFile.
    ''' </summary>
    Private Sub btnSaveMods_Click(sender As System.Object, e As System.EventArgs) Handles btnSaveMods.Click
        Dim iIndex As Short
        Dim xe As Xml.XmlElement = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA")
        Dim sModifiers As String = ""

        MasterModifiers(1) = numModBB.Value
        MasterModifiers(2) = numModSO.Value
        MasterModifiers(3) = numModWP.Value
        MasterModifiers(4) = numModBK.Value
        MasterModifiers(5) = numModPB.Value
        MasterModifiers(6) = numMod00Cnt.Value

        MasterModifiers(10) = numModDO.Value
        MasterModifiers(11) = numModTR.Value
        MasterModifiers(12) = numModHR.Value
        MasterModifiers(13) = numModHB.Value
        MasterModifiers(14) = numModSI.Value

        MasterModifiers(20) = numModErr.Value
        MasterModifiers(21) = numModGIDP.Value
        MasterModifiers(22) = numModSF.Value

        MasterModifiers(30) = numModSB.Value

        ' Writes 41 values, each followed by a tilde, so the string ends with "~"; e.g. slots 0 to
        ' 2 holding 0, 3 and 1 start it as "0~3~1~".
        For iIndex = 0 To 40
            sModifiers = sModifiers & MasterModifiers(iIndex).ToString & "~"
        Next

        xe.SetAttribute("modifiers", sModifiers)
        ' The whole xmlBB document is saved, so other pending edits to it are written along with
        ' the modifiers.
        stuff.SaveBBFile(xmlBB, BBFile)
    End Sub

    ''' <summary>
    ''' Stops at the first player, from PlayerCurrentRecord on, whose pitching total is non-zero and
    ''' whose hitting total exceeds it or whose fielding total exceeds 30, and shows that player.
    ''' </summary>
    Private Sub btnFindNonP_Click(sender As System.Object, e As System.EventArgs) Handles btnFindNonP.Click
        'start at the PlayerCurrentRecord
        PlayerCurrentRecord = PlayerCurrentRecord

        Dim iIndex As Integer
        Dim iIndex1 As Integer
        Dim xe As Xml.XmlElement
        Dim xe1 As Xml.XmlElement

        Dim iTotal1 As Integer, iTotal2 As Integer, iTotal3 As Integer

        For iIndex = PlayerCurrentRecord To PlayerLast

            xe = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & (iIndex) & "]/HIT/STATSvsLHP")
            xe1 = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & iIndex & "]/HIT/STATSvsRHP")

            ' iTotal1 adds the TildaParser value at index 5, first argument 0, from the hitting
            ' splits against left- and right-handed pitchers.
            iTotal1 = Val(TildaParser(xe.InnerText.Trim, 0, 5)) + Val(TildaParser(xe1.InnerText.Trim, 0, 5))

            xe = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & iIndex & "]/PITCH/STATSvsLHB")
            xe1 = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & iIndex & "]/PITCH/STATSvsRHB")

            iTotal2 = Val(TildaParser(xe.InnerText.Trim, 0, 5)) + Val(TildaParser(xe1.InnerText.Trim, 0, 5))
            ' Adding FindPos for position 1 lets a player with a position-1 value count as having
            ' pitching data even with zero pitching splits.
            iTotal2 = iTotal2 + FindPos(iIndex, 1)

            iTotal3 = 0
            ' Sums index 3 of FIELD/STATS for positions 2 through 9; position 1 is left out of the
            ' fielding total.
            For iIndex1 = 2 To 9
                xe = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & (iIndex) & "]/FIELD/STATS[" & iIndex1 & "]")
                iTotal3 = iTotal3 + Val(TildaParser(xe.InnerText.Trim, 0, 3))
            Next

            ' E.g. hitting 40 + 25 = 65 against pitching 20 + 30 plus 5 from FindPos = 55 stops
            ' here, since 65 > 55. With iTotal2 = 0 the player is skipped, however much they hit
            ' or field.
            If iTotal2 <> 0 And (iTotal1 > iTotal2 Or iTotal3 > 30) Then
                PlayerCurrentRecord = iIndex
                Exit For
            End If
        Next

        ' A full loop leaves iIndex at PlayerLast + 1, so a scan with no match wraps to record 1;
        ' a match exits with iIndex at or below PlayerLast.
        If iIndex > PlayerLast Then PlayerCurrentRecord = 1

        ShowPlayer(PlayerCurrentRecord)

    End Sub

End Class
