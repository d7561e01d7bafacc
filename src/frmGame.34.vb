' Resolves one play step on the game form. RunPlayHelper takes the chosen result entry (a
' programmer box can override it), picks the batter and fielding lineup from possession, and turns
' the entry into a steal or throw choice or into ResultNumber and Defender. For some bunts against
' a drawn-in fielder it rolls a d20 that can change the result. It then sets the shared CBS value
' and calls StealBase or FindResult before ShowFielderPanel. RunPlayHelper2 sets CBS to 9, then
' resolves a steal or rolls dice for matchup, winner and park, and lets programmer values replace
' the rolled result.
Partial Public Class frmGame
    Inherits System.Windows.Forms.Form

    Public Sub RunPlayHelper()

        Dim DBatter As Short
        Dim FieldingTeam(20) As Short, ProgrammerResultNumber As String
        Dim DFielder As Short, DFielderRating As Short, DBattingAverage As Short


        If ProgramType = "AutoPlay" Or ProgramType = "RunSched" Then

            ProgrammerResultNumber = lstResultNumber.Text.Trim
            ProgrammerResultNumber = ProgrammerResultNumber

        Else

            ProgrammerResultNumber = lstResultNumber.Text.Trim

        End If

        ' An empty selection leaves all game state untouched.
        If ProgrammerResultNumber = "" Then Exit Sub

        ' A non-empty result box replaces the list entry unless the entry is "Throw". A defender
        ' box that Val reads as nonzero replaces Defender, so blank or non-numeric text is
        ' ignored.
        If grpProgrammer.Visible Then
            If txtProgrammerRN.Text.Trim <> "" And ProgrammerResultNumber <> "Throw" Then
                ProgrammerResultNumber = txtProgrammerRN.Text.Trim
            End If
            If Val(txtProgrammerDF.Text) <> 0 Then
                Defender = Val(txtProgrammerDF.Text)
            End If

        End If

        ' CBS starts at 1 here; the branches below may change it to 3, 4 or 14.
        CBS = 1

        ' When the visitors bat, the batter is VLineup at BatterV and the home lineup fields;
        ' otherwise the roles are swapped.
        If Possession.Trim = lblScoreBoardV.Text.Trim Then

            DBatter = VLineup(BatterV)
            FieldingTeam = HLineup

        Else

            DBatter = HLineup(BatterH)
            FieldingTeam = VLineup

        End If

        ' Cleared before every play so an earlier value does not carry over.
        ThrownOutOnStretch = 0

        ' Text entries set OPlay4 or DPlay2 for the steal logic below. Numeric codes set
        ' ResultNumber and usually Defender from each case list. This does not always follow the
        ' last digit: "64" gives Defender 4, but "25" gives 7 and "23" gives 9.
        Select Case ProgrammerResultNumber

            Case "Steal"
                OPlay4 = "Steal"

            Case "Abort"
                OPlay4 = "Abort"
                PBPTypKey = "abort"

            Case "Throw"
                DPlay2 = "Throw"

            Case "Hold Throw"
                DPlay2 = "Hold Throw"

            Case "Throw to 2nd Base"
                DPlay2 = "Throw to 2nd Base"

            Case "Cut Throw and Throw Home"
                DPlay2 = "Cut Throw and Throw Home"

            ' These codes leave Defender as it was.
            Case "21", "22", "41", "42", "43", "44", "45", "46"
                ResultNumber = Val(ProgrammerResultNumber)

            Case "24"
                ResultNumber = Val(ProgrammerResultNumber)
                ' Defender changes only for matchups "P" and "C".
                If Matchup = "P" Then Defender = 1
                If Matchup = "C" Then Defender = 2

            Case "11", "51", "61", "71", "81", "91"
                ResultNumber = Val(ProgrammerResultNumber)
                Defender = 1

            Case "12", "32", "52", "62", "72", "92"
                ResultNumber = Val(ProgrammerResultNumber)
                Defender = 2

            Case "13", "53", "63", "73", "83", "93"

                'Bunt and then foul out (3rd)
                ResultNumber = Val(ProgrammerResultNumber)
                Defender = 3
                DFielder = FindDefender(Defender, FieldingTeam)
                ' Charge-bunt check, run only for matchup "BN", a fielder depth of 0 at position 3
                ' and codes 53, 63 or 73. The batter's bunt rating and the fielder's rating at
                ' position 3 come from the league XML. If d20Z is greater than their difference,
                ' the result becomes 103. For example, with ratings 15 and 4 a roll of 12 gives
                ' 103, while a roll of 11 keeps the coded result.
                If Matchup = "BN" And FielderDepth(Defender) = 0 _
                    And (ProgrammerResultNumber = "53" Or ProgrammerResultNumber = "63" Or ProgrammerResultNumber = "73") Then
                    'ALLOWS FOR OTHER HOLDING POSITIONS: COULD FP
                    DBattingAverage = Val(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & DBatter & "]/HIT/Bunt").InnerText.Trim, 12, 0))
                    DFielderRating = Val(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & DFielder & "]/FIELD/POS[" & Defender & "]").InnerText.Trim, 12, 0))
                    frmManualDice.titleBar = "Charge Bunt"
                    RollDiceZ(False, False, True, False, False, True)

                    If d20Z > DBattingAverage - DFielderRating Then

                        ResultNumber = 103
                        tblScoreboard.SetRow(picMatchWinner, 2)
                    Else

                        tblScoreboard.SetRow(picMatchWinner, 1)

                    End If

                    ' The labels update when graphics are on in AutoPlay or RunSched, or in any
                    ' other program type, because And binds tighter than Or.
                    If UseAutoPlayGraphics = 1 And (ProgramType = "AutoPlay" Or ProgramType = "RunSched") _
                            Or ProgramType <> "AutoPlay" And ProgramType <> "RunSched" Then

                        lblOMatch.Text = Matchup & " " & ExtractLastName(DBatter) & " " & DBattingAverage.ToString
                        lblDMatch.Text = Matchup & " " & ExtractLastName(DFielder) & " " & DFielderRating.ToString

                    End If

                End If

            Case "14", "34", "54", "64", "74", "84", "94"
                ResultNumber = Val(ProgrammerResultNumber)
                Defender = 4

            Case "15", "55", "65", "75", "85", "95"

                'Bunt single
                ResultNumber = Val(ProgrammerResultNumber)
                Defender = 5
                DFielder = FindDefender(Defender, FieldingTeam)
                ' This is the same charge-bunt check for position 5 with codes 55, 65 or 75, and a
                ' roll above the difference gives 105.
                If Matchup = "BN" And FielderDepth(Defender) = 0 _
                    And (ProgrammerResultNumber = "55" Or ProgrammerResultNumber = "65" Or ProgrammerResultNumber = "75") Then
                    'ALLOWS FOR OTHER HOLDING POSITIONS: COULD FP
                    DBattingAverage = Val(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & DBatter & "]/HIT/Bunt").InnerText.Trim, 12, 0))
                    DFielderRating = Val(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & DFielder & "]/FIELD/POS[" & Defender & "]").InnerText.Trim, 12, 0))
                    frmManualDice.titleBar = "Charge Bunt"
                    RollDiceZ(False, False, True, False, False, True)
                    If d20Z > DBattingAverage - DFielderRating Then

                        ResultNumber = 105
                        tblScoreboard.SetRow(picMatchWinner, 2)
                    Else

                        tblScoreboard.SetRow(picMatchWinner, 1)

                    End If

                    If UseAutoPlayGraphics = 1 And (ProgramType = "AutoPlay" Or ProgramType = "RunSched") _
                            Or ProgramType <> "AutoPlay" And ProgramType <> "RunSched" Then

                        lblOMatch.Text = Matchup & " " & ExtractLastName(DBatter) & " " & DBattingAverage.ToString
                        lblDMatch.Text = Matchup & " " & ExtractLastName(DFielder) & " " & DFielderRating.ToString

                    End If

                End If

            Case "16", "36", "56", "66", "76", "86", "96"
                ResultNumber = Val(ProgrammerResultNumber)
                Defender = 6

            Case "17", "25", "27", "35", "37", "47", "57", "67", "77", "87", "97"
                ResultNumber = Val(ProgrammerResultNumber)
                Defender = 7


            Case "18", "28", "38", "48", "58", "68", "78", "88", "98"
                ResultNumber = Val(ProgrammerResultNumber)
                Defender = 8

            Case "19", "23", "29", "33", "39", "49", "59", "69", "79", "89", "99"
                ResultNumber = Val(ProgrammerResultNumber)
                Defender = 9

            Case "82"
                ResultNumber = 82

            ' Defender is kept, and "0" is treated as "5", so ResultNumber becomes 5.
            Case "0", "2", "3", "4", "5", "6", "7", "8", "9"

                If ProgrammerResultNumber = "0" Then ProgrammerResultNumber = "5"
                ResultNumber = Val(ProgrammerResultNumber)
                Defender = Defender

            Case "1", "10", "20", "30", "40", "50", "60", "70", "80", "90"
                Select Case ProgrammerResultNumber
                    Case "1"
                        ResultNumber = Val(ProgrammerResultNumber)
                    Case "10", "20", "30", "40", "50", "60", "70", "80", "90"
                        ResultNumber = Val(ProgrammerResultNumber)
                End Select

                ' CBS 3 marks that no defender is known yet, which later skips the FindResult
                ' call.
                If Defender = 0 Then

                    CBS = 3

                Else

                    CBS = 1

                End If

            ' Unknown entries leave before any steal or result handling, with CBS already set to 1
            ' and ThrownOutOnStretch already cleared.
            Case Else
                Exit Sub

        End Select

        ' A steal with a throw choice sets CBS 4 and calls StealBase only when OPlay contains
        ' "Steal". CBS returns to 1 on results 43 or 44 or on the third out. DPlay2 is cleared so
        ' the next call does not reuse the throw. A steal with no throw choice yet sets CBS 14.
        If OPlay4 = "Steal" Then

            If DPlay2 = "Throw" _
                    Or DPlay2 = "Hold Throw" _
                    Or DPlay2 = "Throw to 2nd Base" _
                    Or DPlay2 = "Cut Throw and Throw Home" Then

                CBS = 4
                If InStr(OPlay, "Steal") > 0 Then StealBase()
                If ResultNumber = 43 Or ResultNumber = 44 Or Outs = 3 Then

                    CBS = 1

                End If
                DPlay2 = ""

            Else

                CBS = 14

            End If


        ElseIf OPlay4 = "Abort" Then

            ' An abort follows the same StealBase and CBS rules as a steal with a throw, and also
            ' shows BALL for 21 or STRIKE for 22.
            CBS = 4

            If InStr(OPlay, "Steal") > 0 Then StealBase()

            If UseAutoPlayGraphics = 1 And (ProgramType = "AutoPlay" Or ProgramType = "RunSched") _
                            Or ProgramType <> "AutoPlay" And ProgramType <> "RunSched" Then

                If ResultNumber = 21 Then lblScoring.Text = "BALL"
                If ResultNumber = 22 Then lblScoring.Text = "STRIKE"

            End If

            If ResultNumber = 43 Or ResultNumber = 44 Or Outs = 3 Then

                CBS = 1

            End If

        Else

            'For just Defender pressed without Matchup/Result Number
            If CBS = 3 Then

                'pass

            Else

                ' Without a result number there is nothing to resolve, so FindResult is skipped
                ' and the fielder panel is not shown.
                If ResultNumber = 0 Then Exit Sub
                CBS = 1
                FindResult()

            End If

        End If

        ' A Thrower that was already set is kept; otherwise the defender throws.
        If Thrower = 0 Then Thrower = Defender 'In an few instances Thrower/Defender is already set from one of the SIDRP subs
        ShowFielderPanel()

    End Sub

    Public Sub RunPlayHelper2()

        ' CBS 9 and an empty park label are set before the roll, so FindPark only fills the label
        ' on a "Prk" matchup.
        CBS = 9
        sttLblPrk.Text = ""

        If OPlay = "Send Runners" Then

            OPlay = OPlay

        End If


        ' Any OPlay containing "Steal" goes to the steal routine and skips the dice, matchup and
        ' winner steps.
        If InStr(OPlay, "Steal") > 0 Then

            frmManualDice.titleBar = "Steal"
            Steal()
            DisplayRunners()

        Else

            frmManualDice.titleBar = "Run Play"
            RollDice(True, True, True, True, True)

            FindMatchup()
            FindWinner()

            If Matchup = "Prk" Then FindPark()

        End If

        ' Overrides are applied after the roll, so programmer values win over the rolled result.
        ' Val of blank text is 0, so a blank box keeps the roll.
        If grpProgrammer.Visible Then

            If Val(txtProgrammerRN.Text) <> 0 Then

                ResultNumber = Val(txtProgrammerRN.Text)

            End If
            If Val(txtProgrammerDF.Text) <> 0 Then

                Defender = Val(txtProgrammerDF.Text)

            End If

        End If

        ' The command buttons are refreshed only outside the AutoPlay and RunSched modes.
        If Not (ProgramType = "AutoPlay" Or ProgramType = "RunSched") Then CommandButtonsHelper()

    End Sub

End Class
