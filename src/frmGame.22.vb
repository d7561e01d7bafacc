' Resolves parts of a plate appearance for the game form: a steal of home, the hit-and-run setup,
' the next pitch's letter, the ball-or-strike call and a fielder's error result. Each routine
' reads player ratings from the league XML document xmlBB by player number. They work on
' form-level state shared across the partial class, such as Runners, FielderLane/FielderDepth,
' Balls, Strikes, CBS and OPlay. Dice values (d20, d6a, d6b, d10aZ, d10bZ) are read after
' RollDiceZ or RollDice sets them, so a routine that uses them without rolling depends on an
' earlier roll. HitAndRun's placement of fielder 5 at lane 1, depth 1 is the same placement that
' StealHome tests.
Imports System.Xml
Partial Public Class frmGame
    Inherits System.Windows.Forms.Form

#Region "Variables"

#End Region

#Region "Offense Defense Program Calculations"
    ''' <summary>
    ''' When third base is empty, sets CBS to 4 and clears OPlay. At three outs, sets CBS to 1.
    ''' Otherwise it builds StealChance3 on a 1 to 20 scale from the runner's jump and steal
    ''' ratings, fielder 5's placement and the pitcher's hold.
    ''' </summary>
    Private Sub StealHome()

        frmManualDice.titleBar = "Steal Home"

        ' The roll comes before the runner check, so it happens even when the steal is then
        ' cancelled.
        RollDiceZ(False, False, True, False, False, True)

        'This section performs the calculations for the offense and/or defense

        If Runners(3) = 0 Then
            CBS = 4
            OPlay = ""
        Else

            ' Runners holds player numbers, used directly as the 1-based XPath position inside
            ' PLAYERDATA.
            Dim xHit As Xml.XmlElement = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Runners(3) & "]/HIT")

            If Outs < 3 Then
                If Runners(3) = 0 Then
                Else
                    ' A d20 at or under the runner's jump rating counts as a good jump; with jump
                    ' 8, rolls 1 through 8 succeed.
                    If d20 <= Val(xHit.GetAttribute("jump")) Then
                        GoodJump = True
                    Else
                        GoodJump = False
                    End If
                    ' Fielder 5 at lane 1, depth 1, the placement HitAndRun makes with a runner on
                    ' 2nd, starts the chance at 0 instead of 5.
                    If FielderLane(5) = 1 And FielderDepth(5) = 1 Then  'Come home, will be less likely to be tagged also if I can ever figure that one out
                        StealChance3 = 0
                    Else
                        StealChance3 = 5
                    End If
                End If
                ' The base drops by 15 before ratings are added, so the steal and hold ratings
                ' must lift it back into range.
                StealChance3 = StealChance3 - 15


                ' A pitchout cancels the good jump, so the runner then takes the same 10-point
                ' penalty as a bad jump.
                If GoodJump = True Then     'With A good jump the steal chance go up a lot, but with a pitch out it is made useless
                    If DPlay = "Pitchout" Then
                        GoodJump = False
                    End If
                    If GoodJump = True Then
                        StealChance3 += Val(xHit.GetAttribute("steal"))
                    Else
                        StealChance3 += Val(xHit.GetAttribute("steal")) - 10
                    End If
                Else
                    StealChance3 += Val(xHit.GetAttribute("steal")) - 10
                End If
                ' xHit is reused for the pitcher's PITCH element; Pitcher is also a player number.
                xHit = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Pitcher & "]/PITCH")
                StealChance3 += Val(xHit.GetAttribute("hold"))

                If DPlay2 = "Cut Throw and Throw Home" Then
                    StealChance3 = StealChance3 - 5
                End If

                If DPlay = "Throw to 2nd Base" Then
                    StealChance = StealChance + 0
                End If


                ' Example: fielder 5 not drawn in gives 5 - 15 = -10; a good jump with steal 18
                ' gives 8; hold 2 gives 10, which passes the 1 to 20 clamp unchanged.
                If StealChance3 < 1 Then
                    StealChance3 = 1
                ElseIf StealChance3 > 20 Then
                    StealChance3 = 20
                End If

            Else
                ' With three outs no steal figure is computed.
                CBS = 1
            End If
        End If

    End Sub

    ''' <summary>
    ''' Sets up a hit-and-run when a runner is on 1st: foul balls stop being added and one fielder
    ''' is moved to cover. Without a runner on 1st the play is cancelled.
    ''' </summary>
    Private Sub HitAndRun()

        ' And binds tighter than Or, and each "= 0 = False" compares the Boolean result with
        ' False. All four terms need a runner on 1st and together cover every 2nd/3rd combination,
        ' so the test passes exactly when Runners(1) is nonzero.
        If Runners(1) = 0 = False And Runners(2) = 0 = True And Runners(3) = 0 = True Or Runners(1) = 0 = False And Runners(2) = 0 = False And Runners(3) = 0 = True Or Runners(1) = 0 = False And Runners(2) = 0 = True And Runners(3) = 0 = False Or Runners(1) = 0 = False And Runners(2) = 0 = False And Runners(3) = 0 = False Then
            AddFoulBalls = False

            ' With 2nd open, fielder 6 moves to lane 8, depth 1 when Batting is "L", and fielder 4
            ' for any other value. With 2nd occupied, fielder 5 goes to lane 1, depth 1 instead.
            If Not Runners(1) = 0 And Runners(2) = 0 Then
                If Batting = "L" Then
                    FielderLane(6) = 8
                    FielderDepth(6) = 1
                Else
                    FielderLane(4) = 8
                    FielderDepth(4) = 1
                End If
            ElseIf Not Runners(2) = 0 Then
                FielderLane(5) = 1
                FielderDepth(5) = 1
            End If
        Else
            CBS = 4
            OPlay = ""
        End If
    End Sub

    ''' <summary>
    ''' Returns "F" or "B" from the pitcher's ratings against the batter's side, optionally shifted
    ''' by the count. It rolls nothing itself and reads d20, d6a and d6b as last set.
    ''' </summary>
    Function PitchSelector(ByVal OD As String) As String
        'This function makes the determination as to what the next pitch will be

        Dim vsHand As Short
        Dim PitchDiff As Short
        Dim CountInfluence As Short

        'First we need to find our pitchers and hitters stats and determine the vsHand differences
        If Batting = "L" Then
            ' The same TildaParser arguments (12, 0) are used for all four ratings. vsHand keeps
            ' the Fast value and PitchDiff the Brk value for the batter's side.
            vsHand = Val(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Pitcher & "]/PITCH/vsLHBFast").InnerText.Trim, 12, 0))
            PitchDiff = Val(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Pitcher & "]/PITCH/vsLHBBrk").InnerText.Trim, 12, 0))
        Else
            vsHand = Val(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Pitcher & "]/PITCH/vsRHBFast").InnerText.Trim, 12, 0))
            PitchDiff = Val(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Pitcher & "]/PITCH/vsRHBBrk").InnerText.Trim, 12, 0))
        End If

        ' With the setting at 1, a 3-1 count adds 2 and a 0-2 count subtracts 2. A higher PitchV
        ' raises the chance of "F" in both branches below.
        If Val(xmlUser.SelectSingleNode("/USER/SETTINGS/UseBallStrikeInfluence").InnerText.Trim) = 1 Then
            CountInfluence = Balls - Strikes
        Else
            CountInfluence = 0
        End If

        Dim PitchV As Short
        ' For OD = "D" the result is a d20 test. Fast 6, Brk 4 and a 3-1 count give 6 - 4 + 10 + 2
        ' = 14, so rolls 1 to 14 return "F".
        If OD = "D" Then
            PitchV = vsHand - PitchDiff + 10 + CountInfluence
            If d20 <= PitchV Then
                Return "F"
            Else
                Return "B"
            End If
        Else

            PitchV = (vsHand - PitchDiff) + CountInfluence

            ' Any other OD uses the 2d6 sum. Each step down in PitchV removes two of the 36 sums'
            ' outcomes from "F": 28 at 5 or more, 26 at 4, 24 at 3, and so on down to 10 at -4.
            ' Case Else takes -5 and below, with 8.
            Select Case PitchV
                Case Is >= 5
                    If d6a + d6b <= 8 Or d6a + d6b = 11 Then
                        Return "F"
                    Else
                        Return "B"
                    End If
                Case 4
                    If d6a + d6b <= 8 Then
                        Return "F"
                    Else
                        Return "B"
                    End If
                Case 3
                    If d6a + d6b <= 7 Or d6a + d6b >= 11 Then
                        Return "F"
                    Else
                        Return "B"
                    End If
                Case 2
                    If d6a + d6b <= 7 Or d6a + d6b = 12 Then
                        Return "F"
                    Else
                        Return "B"
                    End If
                Case 1
                    If d6a + d6b <= 6 Or d6a + d6b = 8 Then
                        Return "F"
                    Else
                        Return "B"
                    End If
                Case 0
                    If d6a + d6b <= 6 Or d6a + d6b >= 11 Then
                        Return "F"
                    Else
                        Return "B"
                    End If
                Case -1
                    If d6a + d6b <= 6 Or d6a + d6b = 12 Then
                        Return "F"
                    Else
                        Return "B"
                    End If
                Case -2
                    If d6a + d6b <= 5 Or d6a + d6b = 10 Or d6a + d6b = 12 Then
                        Return "F"
                    Else
                        Return "B"
                    End If
                Case -3
                    If d6a + d6b <= 5 Or d6a + d6b = 11 Then
                        Return "F"
                    Else
                        Return "B"
                    End If
                Case -4
                    If d6a + d6b <= 5 Then
                        Return "F"
                    Else
                        Return "B"
                    End If
                Case Else
                    If d6a + d6b <= 4 Or d6a + d6b = 11 Then
                        Return "F"
                    Else
                        Return "B"
                    End If
            End Select
        End If
    End Function

    ''' <summary>
    ''' Adds one ball or one strike and records it in BallStrikeCall. A hit-and-run forces a strike
    ''' without rolling. A checked programmer radio button sets the count in place of the dice.
    ''' </summary>
    Sub BallStrike()
        Dim xmlDice As XmlElement

        If OPlay = "Hit & Run" Then
            Strikes = Strikes + 1
            lblOffDef.Text &= "...strike"
            BallStrikeCall = "strike"
            Exit Sub
        End If

        ' This path does not append to lblOffDef, unlike the dice path.
        If grpProgrammer.Visible = True And (rdoProgrammerBall.Checked = True Or rdoProgrammerStrike.Checked = True) Then
            If rdoProgrammerBall.Checked = True Then
                Balls = Balls + 1
                BallStrikeCall = "ball"
            End If
            If rdoProgrammerStrike.Checked = True Then
                Strikes = Strikes + 1
                BallStrikeCall = "strike"
            End If
        Else
            frmManualDice.titleBar = "Ball-Strike"
            ' Steal plays roll with the third RollDiceZ flag set, the same flag StealHome passes.
            If OPlay = "Lead Runner Steal" Or OPlay = "Double Steal" Or OPlay = "Runner on 1st Steal" Or OPlay = "Steal Home" Then
                RollDiceZ(True, True, True, False, False, True)
            Else
                RollDiceZ(True, True, False, False, False, True)
            End If

            xmlDice = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Pitcher & "]/COUNT")

            ' The two d10 digits form one number, e.g. 4 and 7 give 47. Case tests run in order
            ' and the first threshold at or above the roll wins, so the twelve attributes act as
            ' rising cut-offs. A threshold lower than an earlier one can never be reached. With
            ' c0-0 = 10 and c0-1 = 20, a roll of 15 lands in the second case and is a strike.
            Select Case CInt(d10aZ * 10 + d10bZ)
                Case <= Val(xmlDice.GetAttribute("c0-0"))
                    Strikes = Strikes + 1
                    lblOffDef.Text &= "...strike"
                    BallStrikeCall = "strike"
                Case <= Val(xmlDice.GetAttribute("c0-1"))
                    Strikes = Strikes + 1
                    lblOffDef.Text &= "...strike"
                    BallStrikeCall = "strike"
                Case <= Val(xmlDice.GetAttribute("c0-2"))
                    Strikes = Strikes + 1
                    lblOffDef.Text &= "...strike"
                    BallStrikeCall = "strike"
                    'Count of 1
                Case <= Val(xmlDice.GetAttribute("c1-0"))
                    Balls = Balls + 1
                    lblOffDef.Text &= "...ball"
                    BallStrikeCall = "ball"
                Case <= Val(xmlDice.GetAttribute("c1-1"))
                    Strikes = Strikes + 1
                    lblOffDef.Text &= "...strike"
                    BallStrikeCall = "strike"
                Case <= Val(xmlDice.GetAttribute("c1-2"))
                    Strikes = Strikes + 1
                    lblOffDef.Text &= "...strike"
                    BallStrikeCall = "strike"
                    'Count of 2
                Case <= Val(xmlDice.GetAttribute("c2-0"))
                    Balls = Balls + 1
                    lblOffDef.Text &= "...ball"
                    BallStrikeCall = "ball"
                Case <= Val(xmlDice.GetAttribute("c2-1"))
                    Balls = Balls + 1
                    lblOffDef.Text &= "...ball"
                    BallStrikeCall = "ball"
                Case <= Val(xmlDice.GetAttribute("c2-2"))
                    Strikes = Strikes + 1
                    lblOffDef.Text &= "...strike"
                    BallStrikeCall = "strike"
                    'Count of 3
                Case <= Val(xmlDice.GetAttribute("c3-0"))
                    Balls = Balls + 1
                    lblOffDef.Text &= "...ball"
                    BallStrikeCall = "ball"
                Case <= Val(xmlDice.GetAttribute("c3-1"))
                    Balls = Balls + 1
                    lblOffDef.Text &= "...ball"
                    BallStrikeCall = "ball"
                Case <= Val(xmlDice.GetAttribute("c3-2"))
                    Balls = Balls + 1
                    lblOffDef.Text &= "...ball"
                    BallStrikeCall = "ball"
                ' A roll above every pitcher threshold is looked up again, with the same number,
                ' in the hitter's COUNTB table. If it also exceeds every COUNTB threshold, only a
                ' hitter listed at position 1 gets a strike there.
                Case Else
                    xmlDice = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Hitter & "]/COUNTB")
                    Select Case CInt(d10aZ * 10 + d10bZ)
                        Case <= Val(xmlDice.GetAttribute("c0-0"))
                            Strikes = Strikes + 1
                            lblOffDef.Text &= "...strike"
                            BallStrikeCall = "strike"
                        Case <= Val(xmlDice.GetAttribute("c0-1"))
                            Strikes = Strikes + 1
                            lblOffDef.Text &= "...strike"
                            BallStrikeCall = "strike"
                        Case <= Val(xmlDice.GetAttribute("c0-2"))
                            Strikes = Strikes + 1
                            lblOffDef.Text &= "...strike"
                            BallStrikeCall = "strike"
                            'Count of 1
                        Case <= Val(xmlDice.GetAttribute("c1-0"))
                            Balls = Balls + 1
                            lblOffDef.Text &= "...ball"
                            BallStrikeCall = "ball"
                        Case <= Val(xmlDice.GetAttribute("c1-1"))
                            Strikes = Strikes + 1
                            lblOffDef.Text &= "...strike"
                            BallStrikeCall = "strike"
                        Case <= Val(xmlDice.GetAttribute("c1-2"))
                            Strikes = Strikes + 1
                            lblOffDef.Text &= "...strike"
                            BallStrikeCall = "strike"
                            'Count of 2
                        Case <= Val(xmlDice.GetAttribute("c2-0"))
                            Balls = Balls + 1
                            lblOffDef.Text &= "...ball"
                            BallStrikeCall = "ball"
                        Case <= Val(xmlDice.GetAttribute("c2-1"))
                            Balls = Balls + 1
                            lblOffDef.Text &= "...ball"
                            BallStrikeCall = "ball"
                        Case <= Val(xmlDice.GetAttribute("c2-2"))
                            Strikes = Strikes + 1
                            lblOffDef.Text &= "...strike"
                            BallStrikeCall = "strike"
                            'Count of 3
                        Case <= Val(xmlDice.GetAttribute("c3-0"))
                            Balls = Balls + 1
                            lblOffDef.Text &= "...ball"
                            BallStrikeCall = "ball"
                        Case <= Val(xmlDice.GetAttribute("c3-1"))
                            Balls = Balls + 1
                            lblOffDef.Text &= "...ball"
                            BallStrikeCall = "ball"
                        Case <= Val(xmlDice.GetAttribute("c3-2"))
                            Balls = Balls + 1
                            lblOffDef.Text &= "...ball"
                            BallStrikeCall = "ball"
                        Case Else
                            ' This runs only when the roll exceeds every COUNTB threshold, so when
                            ' FindPos(Hitter, "1") is positive that pitch counts as one strike.
                            If FindPos(Hitter, "1") > 0 Then
                                Strikes = Strikes + 1
                                lblOffDef.Text &= "...strike"
                                BallStrikeCall = "strike"
                            End If
                    End Select
            End Select
            Balls = Balls
            Strikes = Strikes
        End If
    End Sub

    ''' <summary>
    ''' Finds the player at position d on the side chosen by Possession and reads that player's
    ''' FIELD/POS[d] entry at the 2d6 sum. The value is returned only when it is 2 through 9,
    ''' otherwise 0.
    ''' </summary>
    Private Function errResultNumber(ByVal d As Short) As Short
        Dim tResult As Short
        Dim x As Short
        Dim tPOS As Short
        Dim Lineup(20) As Short

        ' This roll sets d6a and d6b, whose sum is passed to TildaParser below.
        RollDice(False, False, False, True, True)

        ' The chosen array replaces Lineup, so the search below runs over HLineup or VLineup
        ' itself.
        If Possession = lblScoreBoardV.Text.Trim Then
            Lineup = HLineup
        Else
            Lineup = VLineup
        End If

        ' Entries 11 to 20 hold positions paired with the player numbers in 1 to 10. With d = 6
        ' and Lineup(14) = 6, the player is Lineup(4).
        For x = 1 To 10
            If Lineup(x + 10) = d Then
                tPOS = Lineup(x)
                Exit For
            End If
        Next

        ' With no matching position tPOS stays 0, and with d = 0 no lookup is made; either way
        ' tResult stays 0.
        If tPOS <> 0 And d <> 0 Then
            tResult = Val(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & tPOS & "]/FIELD/POS[" & d & "]").InnerText.Trim, 12, d6a + d6b))
        End If

        ' Values outside 2 to 9, including 0 from an empty lookup, all become 0.
        Select Case tResult
            Case 2 To 9
                Return tResult
            Case Else
                Return 0
        End Select
    End Function
#End Region

End Class
