' Resolves where a batted ball lands, picks the play's result number, and highlights the fielder
' involved on screen. FindPark rolls dice, turns the roll into a lane from 1 to 15 and a depth,
' and matches that spot against each fielder's FielderLane and FielderDepth. It may roll again for
' a catch, then sets the shared Defender and ResultNumber fields and moves the ball graphic.
' ShowFielderPanel reads Defender and the Possession-to-scoreboard comparison to choose which
' team's lineup names the fielder and where the overlay and name panel go. OutOfPositionString
' rewrites a player's position rating text from one position code to another and returns a reduced
' rating through its ByRef argument. Player, stadium and user settings are all read by XPath from
' xmlBB and xmlUser.
Partial Public Class frmGame
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns player p's rating text at posCompare with its position codes rewritten to posToFill,
    ''' and sets dPts to that position's TildaParser(…, 12, 0) value less dPtsPenalty, never below
    ''' 1. Example: posToFill 4, posCompare 6, value 7 and penalty 2 give dPts 5, and every "16"
    ''' becomes "14" and every "26" becomes "24". If the stored value is 0 or not numeric, dPts is
    ''' left untouched and an empty string comes back.
    ''' </summary>
    Private Function OutOfPositionString(ByVal p As Int16, ByVal posToFill As Int16, ByVal posCompare As Int16, ByRef dPts As Int16, ByVal dPtsPenalty As Int16) As String
        Dim compareCode1, compareCode2, fillCode1, fillCode2 As String
        Dim result As String = ""
        ' Codes are the digit 1 or 2 followed by the position number, so posToFill 4 gives "14"
        ' and "24".
        fillCode1 = "1" & posToFill.ToString().Trim()
        compareCode1 = "1" & posCompare.ToString().Trim()
        fillCode2 = "2" & posToFill.ToString().Trim()
        compareCode2 = "2" & posCompare.ToString().Trim()
        ' posCompare 10 skips the XML lookup entirely: dPts is forced to 1 whatever the penalty,
        ' and the result is only the bare "1" code of posToFill.
        If posCompare = 10 Then
            dPts = 1
            result = fillCode1
        Else
            ' Val returns 0 for non-numeric text, so a blank rating falls through with result
            ' still empty. The POS node itself must exist, or InnerText throws.
            If Val(stuff.TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/FIELD/POS[" & posCompare & "]").InnerText.Trim(), 12, 0)) > 0 Then
                dPts = CShort(Val(stuff.TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/FIELD/POS[" & posCompare & "]").InnerText.Trim(), 12, 0)))
                dPts = dPts - dPtsPenalty
                ' The clamp means a penalty larger than the rating still leaves 1 point. For
                ' example, rating 2 with penalty 3 gives 1, not -1.
                If dPts < 1 Then
                    dPts = 1
                End If
                result = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/FIELD/POS[" & posCompare & "]").InnerText.Trim()
                ' Replace works on raw substrings across the whole text, so every occurrence of
                ' the code is swapped, not only whole fields. The 1-code is replaced before the
                ' 2-code.
                result = Replace(result, compareCode1, fillCode1, 1, -1, CompareMethod.Binary)
                result = Replace(result, compareCode2, fillCode2, 1, -1, CompareMethod.Binary)
            End If
        End If
        Return result
    End Function

    ''' <summary>
    ''' Shows where the current Defender stands, but only when the user's DisplayFielder setting is
    ''' 1. Cases 2 to 9 place pnlFielder beside that position's picture, put the fielding player's
    ''' last name in lblFielder, and move picFielderOverlay onto the picture. Defender 1 gets only
    ''' the overlay, and pnlFielder keeps whatever visibility it had. Any other Defender value,
    ''' including 0, changes nothing.
    ''' </summary>
    Private Sub ShowFielderPanel()
        If Val(xmlUser.SelectSingleNode("/USER/SETTINGS/DisplayFielder").InnerText.Trim()) = 1 Then
            Select Case Defender
                Case 1
                    picFielderOverlay.Left = picFielder1.Left
                    picFielderOverlay.Top = picFielder1.Top
                    picFielderOverlay.Visible = True
                    MakeTransparentOverlay(picFielder1, 0, 0, True, True)
                Case 2
                    ' Position 2 is anchored to the stadium image rather than its own picture. For
                    ' example, a stadium of 800 by 600 and a panel of 100 by 40 give Left
                    ' 400+200=600 and Top 600-100=500.
                    pnlFielder.Left = picStadium.Width \ 2 + pnlFielder.Width * 2
                    pnlFielder.Top = CInt(picStadium.Height - pnlFielder.Height * 2.5)
                    ' When Possession matches the visitor scoreboard text, the home lineup names
                    ' the fielder; otherwise the visitor lineup does.
                    If Possession = lblScoreBoardV.Text.Trim() Then
                        lblFielder.Text = stuff.ExtractLastName(FindDefender(2, HLineup))
                    Else
                        lblFielder.Text = stuff.ExtractLastName(FindDefender(2, VLineup))
                    End If
                    pnlFielder.Visible = True
                    picFielderOverlay.Left = picFielder2.Left
                    picFielderOverlay.Top = picFielder2.Top
                    picFielderOverlay.Visible = True
                    MakeTransparentOverlay(picFielder2, 0, 0, True, True)
                Case 3
                    ' Positions 3, 4, 8 and 9 put the panel just below the picture and 1.2 picture
                    ' widths right of its left edge, with CInt rounding the offset. For example,
                    ' Left 100 and Width 25 give 130.
                    pnlFielder.Left = CInt(picFielder3.Left + picFielder3.Width * 1.2)
                    pnlFielder.Top = picFielder3.Top + picFielder3.Height
                    If Possession = lblScoreBoardV.Text.Trim() Then
                        lblFielder.Text = stuff.ExtractLastName(FindDefender(3, HLineup))
                    Else
                        lblFielder.Text = stuff.ExtractLastName(FindDefender(3, VLineup))
                    End If
                    pnlFielder.Visible = True
                    picFielderOverlay.Left = picFielder3.Left
                    picFielderOverlay.Top = picFielder3.Top
                    picFielderOverlay.Visible = True
                    MakeTransparentOverlay(picFielder3, 0, 0, True, True)
                Case 4
                    pnlFielder.Left = CInt(picFielder4.Left + picFielder4.Width * 1.2)
                    pnlFielder.Top = picFielder4.Top + picFielder4.Height
                    If Possession = lblScoreBoardV.Text.Trim() Then
                        lblFielder.Text = stuff.ExtractLastName(FindDefender(4, HLineup))
                    Else
                        lblFielder.Text = stuff.ExtractLastName(FindDefender(4, VLineup))
                    End If
                    pnlFielder.Visible = True
                    picFielderOverlay.Left = picFielder4.Left
                    picFielderOverlay.Top = picFielder4.Top
                    picFielderOverlay.Visible = True
                    MakeTransparentOverlay(picFielder4, 0, 0, True, True)
                Case 5
                    ' Positions 5, 6 and 7 mirror this to the left: the panel's right edge ends
                    ' 1.2 picture widths left of the picture's left edge.
                    pnlFielder.Left = CInt(picFielder5.Left - pnlFielder.Width - picFielder5.Width * 1.2)
                    pnlFielder.Top = picFielder5.Top + picFielder5.Height
                    If Possession = lblScoreBoardV.Text.Trim() Then
                        lblFielder.Text = stuff.ExtractLastName(FindDefender(5, HLineup))
                    Else
                        lblFielder.Text = stuff.ExtractLastName(FindDefender(5, VLineup))
                    End If
                    pnlFielder.Visible = True
                    picFielderOverlay.Left = picFielder5.Left
                    picFielderOverlay.Top = picFielder5.Top
                    picFielderOverlay.Visible = True
                    MakeTransparentOverlay(picFielder5, 0, 0, True, True)
                Case 6
                    pnlFielder.Left = CInt(picFielder6.Left - pnlFielder.Width - picFielder6.Width * 1.2)
                    pnlFielder.Top = picFielder6.Top + picFielder6.Height
                    If Possession = lblScoreBoardV.Text.Trim() Then
                        lblFielder.Text = stuff.ExtractLastName(FindDefender(6, HLineup))
                    Else
                        lblFielder.Text = stuff.ExtractLastName(FindDefender(6, VLineup))
                    End If
                    pnlFielder.Visible = True
                    picFielderOverlay.Left = picFielder6.Left
                    picFielderOverlay.Top = picFielder6.Top
                    picFielderOverlay.Visible = True
                    MakeTransparentOverlay(picFielder6, 0, 0, True, True)
                Case 7
                    pnlFielder.Left = CInt(picFielder7.Left - pnlFielder.Width - picFielder7.Width * 1.2)
                    pnlFielder.Top = picFielder7.Top + picFielder7.Height
                    If Possession = lblScoreBoardV.Text.Trim() Then
                        lblFielder.Text = stuff.ExtractLastName(FindDefender(7, HLineup))
                    Else
                        lblFielder.Text = stuff.ExtractLastName(FindDefender(7, VLineup))
                    End If
                    pnlFielder.Visible = True
                    picFielderOverlay.Left = picFielder7.Left
                    picFielderOverlay.Top = picFielder7.Top
                    picFielderOverlay.Visible = True
                    MakeTransparentOverlay(picFielder7, 0, 0, True, True)
                Case 8
                    pnlFielder.Left = CInt(picFielder8.Left + picFielder8.Width * 1.2)
                    pnlFielder.Top = picFielder8.Top + picFielder8.Height
                    If Possession = lblScoreBoardV.Text.Trim() Then
                        lblFielder.Text = stuff.ExtractLastName(FindDefender(8, HLineup))
                    Else
                        lblFielder.Text = stuff.ExtractLastName(FindDefender(8, VLineup))
                    End If
                    pnlFielder.Visible = True
                    picFielderOverlay.Left = picFielder8.Left
                    picFielderOverlay.Top = picFielder8.Top
                    picFielderOverlay.Visible = True
                    MakeTransparentOverlay(picFielder8, 0, 0, True, True)
                Case 9
                    pnlFielder.Left = CInt(picFielder9.Left + picFielder9.Width * 1.2)
                    pnlFielder.Top = picFielder9.Top + picFielder9.Height
                    If Possession = lblScoreBoardV.Text.Trim() Then
                        lblFielder.Text = stuff.ExtractLastName(FindDefender(9, HLineup))
                    Else
                        lblFielder.Text = stuff.ExtractLastName(FindDefender(9, VLineup))
                    End If
                    pnlFielder.Visible = True
                    picFielderOverlay.Left = picFielder9.Left
                    picFielderOverlay.Top = picFielder9.Top
                    picFielderOverlay.Visible = True
                    MakeTransparentOverlay(picFielder9, 0, 0, True, True)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Decides where MatchupWinner's batted ball lands and sets Defender and ResultNumber. The
    ''' order of steps matters. Lane and depth come from the first roll. Fielders are then matched
    ''' in falling priority: exact spot, one deeper, adjacent lane, one shallower. Fence and shade
    ''' rules apply only when nobody matched. A second roll, which overwrites d20Z, decides whether
    ''' a near fielder catches the ball.
    ''' </summary>
    Public Sub FindPark()
        Dim directFielder As Int16
        Dim safeHit As Boolean
        Dim catchRating, depth As Int16
        Dim overFence As Boolean
        Dim i, lane As Int16
        Dim laneName As String = ""
        safeHit = False
        overFence = False
        Dim nearFielder, powerPoints, runRating, lineupSlot As Int16
        Dim stretchHit As Boolean = False
        runRating = 0
        catchRating = 0
        powerPoints = 0
        My.Forms.frmManualDice.titleBar = "Ballpark"
        ' The ballpark roll supplies d10aZ and d10bZ for the lane and d20Z for the depth. Defender
        ' is cleared so that later steps can treat 0 as no fielder found yet.
        RollDiceZ(True, True, True, False, False, True)
        Defender = 0
        Dim fenceValue As Int16
        ' Two tens dice form a two-digit number that maps onto 15 lanes of uneven width. For
        ' example, 42 is past 39 but within 45, so it gives lane 7.
        Select Case d10aZ * 10 + d10bZ
            Case Is <= 5
                lane = 1
            Case Is <= 11
                lane = 2
            Case Is <= 19
                lane = 3
            Case Is <= 25
                lane = 4
            Case Is <= 31
                lane = 5
            Case Is <= 39
                lane = 6
            Case Is <= 45
                lane = 7
            Case Is <= 53
                lane = 8
            Case Is <= 59
                lane = 9
            Case Is <= 67
                lane = 10
            Case Is <= 73
                lane = 11
            Case Is <= 79
                lane = 12
            Case Is <= 87
                lane = 13
            Case Is <= 93
                lane = 14
            Case Else
                lane = 15
        End Select
        runRating = CShort(Val(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & MatchupWinner & "]/HIT").Attributes("run").InnerText.Trim()))
        ' The batter's pull rating for the Throwing side shifts the lane, which is then clamped to
        ' 1..15. For example, lane 14 with a pull of 3 becomes 15.
        If Throwing = "L" Then
            lane = CShort(lane + Val(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & MatchupWinner & "]/HIT").Attributes("LPull").InnerText.Trim()))
        End If
        If Throwing = "R" Then
            lane = CShort(lane + Val(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & MatchupWinner & "]/HIT").Attributes("RPull").InnerText.Trim()))
        End If
        If lane < 1 Then
            lane = 1
        End If
        If lane > 15 Then
            lane = 15
        End If
        laneName = stuff.GetLaneFromNumber(lane)
        ' A d20 of 11 or more gives depth = roll + power points, plus 1 for wind OUT or minus 1
        ' for wind IN. A player whose POS[1] value is above 0 always uses vsLPwr, whatever
        ' Throwing is.
        If d20Z >= 11 Then
            If Val(stuff.TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & MatchupWinner & "]/FIELD/POS[1]").InnerText.Trim(), 12, 0)) > 0 Then
                powerPoints = CShort(Val(stuff.TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & MatchupWinner & "]/HIT/vsLPwr").InnerText.Trim(), 12, 0)))
            Else
                If Throwing = "L" Then
                    powerPoints = CShort(Val(stuff.TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & MatchupWinner & "]/HIT/vsLPwr").InnerText.Trim(), 12, 0)))
                End If
                If Throwing = "R" Then
                    powerPoints = CShort(Val(stuff.TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & MatchupWinner & "]/HIT/vsRPwr").InnerText.Trim(), 12, 0)))
                End If
            End If
            OPoints = powerPoints
            depth = d20Z + powerPoints
            If WeatherWind = "OUT" Then
                depth = depth + 1
            End If
            If WeatherWind = "IN" Then
                depth = depth - 1
            End If
            ' Depths 7 to 9 collapse to 7, and d20Z is overwritten to match. For example, roll 12
            ' with power -4 gives 8, which then becomes 7.
            If depth = 7 Or depth = 8 Or depth = 9 Then
                d20Z = 7
                depth = d20Z
            End If
        Else
            ' Lower rolls use the d20 directly as depth, with 3 or 4 becoming 2 and 8 or 9
            ' becoming 7, so these rolls never give depth 3, 4, 8 or 9. OPoints is reset to 0
            ' here.
            If d20Z = 3 Or d20Z = 4 Then
                d20Z = 2
            End If
            If d20Z = 8 Or d20Z = 9 Then
                d20Z = 7
            End If
            depth = d20Z
            OPoints = 0
        End If
        ' First pass: a fielder at exactly this lane and depth is the direct fielder. The lowest
        ' matching position from 3 to 9 wins because of Exit For.
        For i = 3 To 9
            If FielderLane(i) = lane AndAlso FielderDepth(i) = depth Then
                directFielder = i
                Defender = i
                Exit For
            End If
        Next
        If directFielder = 0 Then
            ' Second pass: same lane, with the fielder standing one depth deeper than the ball.
            For i = 3 To 9
                If FielderLane(i) = lane AndAlso FielderDepth(i) - depth = 1 Then
                    nearFielder = i
                    Defender = i
                    Exit For
                End If
            Next
        End If
        If directFielder = 0 And nearFielder = 0 Then
            ' Third pass: same depth in a neighbouring lane. There is no Exit For, so the highest
            ' matching position wins. Depths past 10 are marked safe even though a fielder was
            ' found.
            For i = 3 To 9
                If FielderDepth(i) = depth AndAlso (FielderLane(i) - lane = 1 Or lane - FielderLane(i) = 1) Then
                    nearFielder = i
                    Defender = i
                    If depth > 10 Then
                        safeHit = True
                    End If
                End If
            Next
        End If
        If directFielder = 0 And nearFielder = 0 Then
            ' Fourth pass: same lane with the fielder one depth shallower, or a fielder at depth 7
            ' on a ball at depth 10.
            For i = 3 To 9
                If FielderLane(i) = lane AndAlso (depth - FielderDepth(i) = 1 Or (FielderDepth(i) = 7 And depth = 10)) Then
                    nearFielder = i
                    If depth > 10 Then
                        safeHit = True
                    End If
                    Defender = i
                    Exit For
                End If
            Next
        End If
        ' A matched fielder whose FielderDepth is 0 is discarded, and the play continues as if no
        ' one were near.
        If (directFielder <> 0 Or nearFielder <> 0) And Defender <> 0 AndAlso FielderDepth(Defender) = 0 Then
            directFielder = 0
            nearFielder = 0
            Defender = 0
        End If
        ' Unfielded balls in the two edge lanes are safe unless DeadBall is set and the run rating
        ' is below it. For example, DeadBall 4 with run 3 is not safe.
        If directFielder = 0 And nearFielder = 0 AndAlso (lane = 1 Or lane = 15) Then
            If DeadBall > 0 Then
                If runRating >= DeadBall Then
                    safeHit = True
                Else
                    safeHit = False
                End If
            Else
                safeHit = True
            End If
        End If
        If directFielder = 0 And nearFielder = 0 AndAlso depth > 10 Then
            ' The ball is over the fence when depth exceeds the lane's dimension plus its height
            ' minus 1. For example, dimension 15 and height 3 give 17, so depth 18 clears it.
            fenceValue = CShort(Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Home & "]/STADIUM/DIMENSIONS[" & lane & "]").InnerText.Trim()) + (Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Home & "]/STADIUM/DIMENSIONS[" & lane & "]").Attributes("height").InnerText.Trim()) - 1))
            If depth > fenceValue Then
                overFence = True
            End If
        End If
        If directFielder = 0 And nearFielder = 0 And Not overFence AndAlso depth > 10 Then
            fenceValue = CShort(Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Home & "]/STADIUM/DIMENSIONS[" & lane & "]").Attributes("height").InnerText.Trim()) - 1)
            ' For depths inside the fence band (dimension up to dimension plus height minus 1),
            ' shade clears safeHit for the first shade steps. With dimension 15, height 3 and
            ' shade 2, depths 15 and 16 are cleared but 17 is not.
            For i = 0 To CShort(Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Home & "]/STADIUM/DIMENSIONS[" & lane & "]").Attributes("height").InnerText.Trim()) - 1)
                fenceValue = CShort(i + Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Home & "]/STADIUM/DIMENSIONS[" & lane & "]").InnerText.Trim()))
                If depth = i + Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Home & "]/STADIUM/DIMENSIONS[" & lane & "]").InnerText.Trim()) Then
                    If Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Home & "]/STADIUM/DIMENSIONS[" & lane & "]").Attributes("shade").InnerText.Trim()) > i Then
                        safeHit = False
                        stretchHit = False
                        overFence = False
                    End If
                End If
            Next
        End If
        ' The catch target for a near fielder comes from the lineup slot 1 to 9 whose entry at
        ' slot+10 holds this position; that player's rating at the position is read. If no slot
        ' matches, lineupSlot stays 0 and lineup entry 0 is read.
        If nearFielder <> 0 Then
            Defender = nearFielder
            If Possession.Trim() = lblScoreBoardV.Text.Trim() Then
                For i = 1 To 9
                    If HLineup(i + 10) = nearFielder Then
                        lineupSlot = i
                        Exit For
                    End If
                Next
                catchRating = CShort(Val(stuff.TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & HLineup(lineupSlot) & "]/FIELD/POS[" & Defender & "]").InnerText.Trim(), 12, 0)))
            Else
                For i = 1 To 9
                    If VLineup(i + 10) = nearFielder Then
                        lineupSlot = i
                        Exit For
                    End If
                Next
                catchRating = CShort(Val(stuff.TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & VLineup(lineupSlot) & "]/FIELD/POS[" & Defender & "]").InnerText.Trim(), 12, 0)))
            End If
            My.Forms.frmManualDice.titleBar = "Caught?"
            ' A fresh d20 replaces the earlier roll. A roll at or under the catch rating makes the
            ' near fielder the direct fielder.
            RollDiceZ(False, False, True, False, False, False)
            If d20Z <= catchRating Then
                directFielder = Defender
                nearFielder = 0
                safeHit = False
            ElseIf d20Z - catchRating = 1 And depth >= 6 Then
                fenceValue = CShort(Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Home & "]/STADIUM/DIMENSIONS[" & lane & "]").InnerText.Trim()))
                If fenceValue - depth >= 5 And CDbl(stuff.ExtractRun(Hitter)) >= 12 Then
                    directFielder = 0
                    nearFielder = 0
                    stretchHit = True
                Else
                    directFielder = 0
                    nearFielder = 0
                End If
            Else
                directFielder = 0
                nearFielder = 0
            End If
        End If
        ' With no fielder matched, Defender falls back by lane. Depths up to 5 go to positions 5,
        ' 6, 4 or 3, and deeper balls go to 7, 8 or 9. A ball past depth 10 and at or beyond that
        ' fielder's depth is safe.
        If Defender = 0 Then
            If depth <= 5 Then
                Select Case lane
                    Case Is <= 4
                        Defender = 5
                    Case Is <= 8
                        Defender = 6
                    Case Is <= 11
                        Defender = 4
                    Case Else
                        Defender = 3
                End Select
            Else
                Select Case lane
                    Case Is <= 5
                        Defender = 7
                    Case Is <= 10
                        Defender = 8
                    Case Else
                        Defender = 9
                End Select
                If depth >= FielderDepth(Defender) And depth > 10 Then
                    safeHit = True
                End If
            End If
        End If
        ' Over-fence and stretch outcomes override any safe flag set earlier.
        If overFence Or stretchHit Then
            safeHit = False
        End If
        ' Results are chosen in priority order: direct fielder (80 at depth 5 or less, 60 deeper),
        ' stretch 30, safe 20, over fence 40, otherwise 10. Safe hits move Defender 6 to 5 and 4
        ' to 3, and over-fence hits use at least position 7.
        If directFielder <> 0 Then
            If depth <= 5 Then
                ResultNumber = 80
                Defender = directFielder
            Else
                ResultNumber = 60
                Defender = directFielder
            End If
        ElseIf stretchHit Then
            ResultNumber = 30
        ElseIf safeHit Then
            ResultNumber = 20
            If Defender = 6 Then
                Defender = 5
            End If
            If Defender = 4 Then
                Defender = 3
            End If
        ElseIf overFence Then
            ResultNumber = 40
            If Defender < 7 Then
                Defender = 7
            End If
        Else
            ResultNumber = 10
        End If
        MoveBaseball(lane, depth)
        ' The status text is the lane name followed by the depth number, such as the lane's name
        ' then "12".
        sttLblPrk.Text = laneName & depth.ToString()
        ' In HELPER mode the result becomes the list's only item and WaitForDiceMatch is cleared.
        ' Update then repaints the list at once.
        If ProgramType = "HELPER" Then
            lstResultNumber.Items.Clear()
            lstResultNumber.Items.Add(ResultNumber.ToString())
            WaitForDiceMatch = False
            lstResultNumber.Update()
        Else
            lstResultNumber.Items.Clear()
            lstResultNumber.Text = ResultNumber.ToString()
        End If
    End Sub

    Private Sub btnReset_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReset.Click
        ' Hands the click straight to Reset; the button adds no checks of its own.
        Reset()
    End Sub

End Class
