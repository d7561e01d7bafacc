' Chooses offensive calls for computer-managed teams and resolves a pitch on which runners may
' move. CoachOSteal, CoachOHnR and CoachO32SendRunners each take the base state as a
' three-character string whose positions match Runners(1) to Runners(3). They read league
' baselines and coach settings from xmlBB, and return True after writing the chosen play into the
' shared OPlay. Steal then reads OPlay and DPlay to decide whether BallStrike is called, and
' settles walks and strikeouts through FindResult. Otherwise it builds a StealChance from runner,
' pitcher and catcher ratings, clamped to 1..20, before calling StealOdds.
Partial Public Class frmGame
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Decides whether a computer coach calls a steal with a runner on first, on second, on first
    ''' and second, or on first and third. It returns True and records the play in OPlay and
    ''' lblScoring only after two checks: a preliminary gate against the coach's steal proficiency,
    ''' then a dice roll against situation odds.
    ''' </summary>
    Private Function CoachOSteal(SitRunners As String, Tm As Short, VH As String, SkorV As Short, SkorH As Short) As Boolean

        Dim ReturnFlag As Boolean
        CoachOSteal = False

        Dim Odds As Integer
        Dim Proficiency As Short
        Dim oddsText As String
        Dim BaseOdds As Integer
        Dim Modifier As Short
        Dim d6roll As Integer
        Dim DefProf As Integer
        Dim jump As String
        Dim DefProfText As String
        Dim DefProfBaseOdds As Integer

        Proficiency = 0
        Modifier = 0
        ReturnFlag = False
        DefProfText = ""
        DefProfBaseOdds = 0

        oddsText = ""
        BaseOdds = 0

        If SitRunners = "000" Then Return False


        ' StealCall must be False, so once a steal has been called this returns False until
        ' StealCall is cleared. Every pattern with a runner on third is excluded except "101".
        If StealCall = False And SitRunners <> "000" And SitRunners <> "111" And SitRunners <> "001" And SitRunners <> "011" Then

            Select Case SitRunners

                Case "100", "101"

                    'Lead Runner Steal

                    Proficiency = 0

                    ' The jump rating of Runners(1) becomes DefProf for both "100" and "101".
                    ' Proficiency 0 here, against 2 for a runner on second, sets the bar used in
                    ' the odds formula below.
                    jump = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Runners(1) & "]/HIT").Attributes("jump").InnerText.Trim()
                    DefProf = Val(jump)


                Case "010", "110"


                    ' A runner on second gets Proficiency 2, so the same jump rating gives lower
                    ' odds. Jump 12 yields 12-12=0 here, but 12-10=2 for a runner on first.
                    Proficiency = 2
                    jump = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Runners(2) & "]/HIT").Attributes("jump").InnerText.Trim()
                    DefProf = Val(jump)

                Case Else

                    Proficiency = 20
                    DefProf = 0

            End Select

            ' No steal is considered with two strikes. Modifier is the coach's steal proficiency;
            ' Val gives 0 for empty or non-numeric text.
            If Strikes < 2 Then

                Dim StealProf As String = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/COACH/STEAL").Attributes("proficiency").InnerText.Trim()

                Modifier = Val(StealProf)

                ' Each pattern reads its own league baseline (oddsText) and coach adjustment
                ' (DefProfText). It must pass StealOddsPreliminary for index 1 ("100", "101") or 2
                ' ("010", "110") against Modifier; any other pattern leaves ReturnFlag False and
                ' skips the roll.
                Select Case SitRunners
                    Case "100"
                        oddsText = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/BASELINES/STEAL/SIT100").InnerText.Trim()
                        DefProfText = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/COACH/STEAL/SIT100").InnerText.Trim()

                        If StealOddsPreliminary(1) >= Modifier Then
                            ReturnFlag = True
                        End If
                    Case "010"
                        oddsText = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/BASELINES/STEAL/SIT010").InnerText.Trim()

                        DefProfText = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/COACH/STEAL/SIT010").InnerText.Trim()


                        If StealOddsPreliminary(2) >= Modifier Then
                            ReturnFlag = True
                        End If
                    Case "110"
                        oddsText = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/BASELINES/STEAL/SIT110").InnerText.Trim()

                        DefProfText = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/COACH/STEAL/SIT110").InnerText.Trim()


                        If StealOddsPreliminary(2) >= Modifier Then
                            ReturnFlag = True
                        End If
                    Case "101"
                        oddsText = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/BASELINES/STEAL/SIT101").InnerText.Trim()
                        DefProfText = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/COACH/STEAL/SIT101").InnerText.Trim()


                        If StealOddsPreliminary(1) >= Modifier Then
                            ReturnFlag = True
                        End If
                    Case Else
                        ReturnFlag = False

                End Select

                If ReturnFlag Then


                    ' Both texts are parsed at the same SituationScore index, so baseline and
                    ' coach adjustment match one score situation; a missing or non-numeric piece
                    ' becomes 0.
                    BaseOdds = Val(TildaParser(oddsText, 0, SituationScore(VH, SkorV, SkorH)))
                    DefProfBaseOdds = Val(TildaParser(DefProfText, 0, SituationScore(VH, SkorV, SkorH)))

                    ' When SituationScore2 lies beyond ±5, the bar rises by 4 and the weight drops
                    ' to a tenth of BaseOdds. Example: runner on first, jump 12, BaseOdds 50 gives
                    ' 12-(10+4)=-2, times 5, so Odds is -10.
                    If SituationScore2(VH, SkorV, SkorH) > 5 Or SituationScore2(VH, SkorV, SkorH) < -5 Then
                        Proficiency = Proficiency + 4

                        Odds = (DefProf - (10 + Proficiency)) * (BaseOdds * 0.1)

                    ElseIf DefProf > 10 And BaseOdds * 0.17 > 75 Then
                        Odds = (DefProf - (10 + Proficiency)) * 75

                    Else
                        ' Usual case: jump 14 on first with BaseOdds 50 gives (14-10)*8.5=34.
                        Odds = (DefProf - (10 + Proficiency)) * (BaseOdds * 0.17)

                    End If

                    d6roll = RollDiceCoach(3)

                    ' The roll may not exceed the baseline plus the coach adjustment as tenths of
                    ' it plus Odds. With BaseOdds 50, DefProfBaseOdds 2 and Odds 34, the bound is
                    ' 50+10+34=94.
                    If d6roll <= BaseOdds + (BaseOdds * DefProfBaseOdds) * 0.1 + Odds Then
                        ReturnFlag = True
                    Else
                        ReturnFlag = False

                    End If

                End If
            Else

                ReturnFlag = False

            End If

            If ReturnFlag = True Then

                lblScoring.Text = lblScoring.Text

                ' Setting StealCall blocks further steal calls through the check at the top of
                ' this function.
                StealCall = True

                ' OPlay names the chosen play for later code; "100" and "010" share one label.
                Select Case SitRunners

                    Case "100", "010"

                        OPlay = "Lead Runner Steal"
                        lblScoring.Text = OPlay

                    Case "110"

                        OPlay = "Double Steal"
                        lblScoring.Text = OPlay


                    Case "101"

                        OPlay = "Runner on 1st Steal"
                        lblScoring.Text = OPlay


                    Case Else


                        ReturnFlag = False
                End Select


            End If

        End If

        Return ReturnFlag


    End Function

    ''' <summary>
    ''' Decides whether a computer coach calls a hit and run. Only a lone runner on first qualifies,
    ''' with fewer than two outs, fewer than three balls and fewer than two strikes. Every path that
    ''' does not return True falls through to the initial False.
    ''' </summary>
    Private Function CoachOHnR(SitRunners As String, Tm As Short, VH As String, SkorV As Short, SkorH As Short) As Boolean

        Dim Odds As Integer
        Dim JumpSit As Integer
        Dim oddsText As String
        Dim BaseOdds As Integer
        Dim d6roll As Integer
        Dim out0 As Integer
        Dim out0text As String
        Dim out1 As Single

        out0 = 0
        out0text = ""

        CoachOHnR = False

        oddsText = ""
        BaseOdds = 0

        If SitRunners = "100" And Outs < 2 And Balls < 3 And Strikes < 2 Then

            'Consider the Hit and Run

            oddsText = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/BASELINES/HITRUN/SIT100").InnerText.Trim()

            ' The coach's situational adjustment uses the same SituationScore index as the
            ' baseline and is applied below as tenths of BaseOdds.
            Dim modifierText As String = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/COACH/HITRUN/SIT100").InnerText.Trim()

            BaseOdds = Val(TildaParser(oddsText, 0, SituationScore(VH, SkorV, SkorH)))
            Dim phnrSitProficiency As Single = Val(TildaParser(modifierText, 0, SituationScore(VH, SkorV, SkorH)))

            'Determine General H&R Proficiency
            out0 = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/BASELINES/HITRUN").Attributes("out1").InnerText.Trim)
            ' This coach value and the league value read just above into out0 both come from the
            ' "out1" attribute; the pair only enters the one-out formula.
            out0text = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/COACH/HITRUN").Attributes("out1").InnerText.Trim()
            out1 = Val(out0text)

            'Determine the Jump Situation

            Select Case Balls
                ' JumpSit numbers the count as Balls*3+Strikes+1; one ball and one strike gives 5.
                ' Under the entry guard only 1, 2, 4, 5, 7 and 8 occur, and that index selects
                ' both the league and coach count entries.
                Case 0

                    If Strikes = 0 Then JumpSit = 1
                    If Strikes = 1 Then JumpSit = 2
                    If Strikes = 2 Then JumpSit = 3

                Case 1

                    If Strikes = 0 Then JumpSit = 4
                    If Strikes = 1 Then JumpSit = 5
                    If Strikes = 2 Then JumpSit = 6

                Case 2

                    If Strikes = 0 Then JumpSit = 7
                    If Strikes = 1 Then JumpSit = 8
                    If Strikes = 2 Then JumpSit = 9

                Case 3

                    If Strikes = 0 Then JumpSit = 10
                    If Strikes = 1 Then JumpSit = 11
                    If Strikes = 2 Then JumpSit = 12

            End Select

            Dim jumpSituationModifierText As String = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/BASELINES/HITRUN/COUNT").InnerText.Trim()
            Dim hnrSitCount As Integer = Val(TildaParser(jumpSituationModifierText, 0, JumpSit))

            Dim hnrCoachCountText As String = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/COACH/HITRUN/COUNT").InnerText.Trim()

            Dim coachHNRCount As Integer = Val(TildaParser(hnrCoachCountText, 0, JumpSit))


            ' Outs is 0 or 1 here. With no outs, BaseOdds 40 and situational 5 give 40+20=60, and
            ' count entry 10 with coach count 2 gives 1+2=3, so Odds is 180. With one out, the
            ' league and coach out values each add that many tenths of BaseOdds before the same
            ' multiplier.
            Select Case Outs

                Case 0

                    Odds = (BaseOdds + (BaseOdds * phnrSitProficiency * 0.1)) _
                        * ((hnrSitCount * 0.1) + (hnrSitCount * coachHNRCount * 0.1))


                Case 1

                    Odds = (BaseOdds + (BaseOdds * phnrSitProficiency * 0.1) + (BaseOdds * out0 * 0.1) + (BaseOdds * out1 * 0.1)) _
                            * ((hnrSitCount * 0.1) + (hnrSitCount * coachHNRCount * 0.1))


                Case Else


                    Odds = 0

            End Select

            ' The call goes ahead only when the roll is strictly below Odds.
            d6roll = RollDiceCoach(3)

            If d6roll < Odds Then

                'determine the proficiency of the hitter
                Dim hnrProficiency As Integer
                hnrProficiency = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/COACH/HITRUN").Attributes("proficiency").InnerText.Trim())

                'Determine General H&R Runner Proficiency
                Dim runProfic As Integer
                runProfic = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/COACH/HITRUN").Attributes("runnerProficiency").InnerText.Trim())

                Dim runRating As String = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Runners(1) & "]/HIT").Attributes("run").InnerText.Trim()

                ' The runner on first's run rating must reach the coach's runnerProficiency, and
                ' the hitter's first HnR entry must reach the coach's proficiency. Failing either
                ' leaves OPlay untouched and returns False.
                If Val(runRating) >= runProfic AndAlso Val(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Hitter & "]/HIT/HnR").InnerText.Trim, 0, 0)) >= hnrProficiency Then
                    OPlay = "Hit & Run"
                    Return True
                End If
            End If


        End If

    End Function

    ''' <summary>
    ''' Considers sending runners only on a full count; other counts return False without touching
    ''' OPlay.
    ''' </summary>
    Private Function CoachO32SendRunners(SitRunners As String, Tm As Short, VH As String, SkorV As Short, SkorH As Short) As Boolean


        CoachO32SendRunners = False

        'Send Runners Weighted by Count 
        If Balls = 3 And Strikes = 2 Then
            Dim ConditionsPassed As Boolean = False


            ' ExtractRun's rating must reach 10 for the runner on first in "100", or 12 for the
            ' runner on second in "110". Other patterns can qualify only through the two-out rule.
            Select Case SitRunners
                Case "100"
                    If Val(ExtractRun(Runners(1))) >= 10 Then ConditionsPassed = True
                Case "110"
                    If Val(ExtractRun(Runners(2))) >= 12 Then ConditionsPassed = True
                Case Else
                    ConditionsPassed = False
            End Select
            ' Path one needs SituationScore at most 4 plus the speed check. Path two needs two
            ' outs and any pattern with a runner on first (the four strings listed), whatever the
            ' speed or score.
            If (SituationScore(VH, SkorV, SkorH) <= 4) And (ConditionsPassed = True) Then
                OPlay = "Send Runners"
                Return True
            ElseIf (Outs = 2) And (SitRunners = "100" Or SitRunners = "110" Or SitRunners = "111" Or SitRunners = "101") Then
                OPlay = "Send Runners"
                Return True
            Else
                Return False
            End If


        End If

    End Function

    ''' <summary>
    ''' Resolves one pitch with runners possibly moving. It updates the count and sends a walk or
    ''' strikeout to FindResult. Otherwise it builds StealChance for the runner in SendRunner123 and
    ''' passes StealRunner to StealOdds, writing CBS, GoodJump, StealChance and StealChance2 along
    ''' the way.
    ''' </summary>
    Private Sub Steal()
        Dim StealRunner As Short
        Dim myNode As System.Xml.XmlElement
        Dim nTeam As Short
        Dim OrigSitRunners As String
        Dim SitRunners As String
        Dim ReturnFlag As Boolean
        Dim Proficiency As Short

        StealRunner = 0
        OrigSitRunners = SituationRunners(Runners)
        SitRunners = OrigSitRunners
        ReturnFlag = False

        ' The batting team is the visitor when Possession equals the visitor scoreboard label. Its
        ' coach steal proficiency is the auto-steal threshold below.
        If Possession = lblScoreBoardV.Text.Trim Then nTeam = Visitor Else nTeam = Home

        Proficiency = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & nTeam & "]/COACH/STEAL").Attributes("proficiency").InnerText.Trim())

        If SitRunners = "000" Then

            ' With empty bases no runner can move, so CBS becomes 4 and OPlay is cleared.
            CBS = 4

            OPlay = ""

        Else

            Defender = 2

            ' BallStrike is skipped when runners are already going or a pitchout is called. A
            ' pitchout, unless a hit and run is on, is charged as a ball instead.
            If OPlay <> "Hit & Run" And OPlay <> "Send Runners" And DPlay <> "Pitchout" Then
                BallStrike()
            End If

            If OPlay <> "Hit & Run" Then


                If DPlay = "Pitchout" Then

                    Balls = Balls + 1

                    BallStrikeCall = "ball"

                End If

            End If

            ' ReturnFlag becomes True on a walk for the patterns with a runner on first, except
            ' "101" when OPlay is "STEAL HOME". A True flag skips the steal resolution below.
            If Balls = 4 Then

                ResultNumber = 44

                lblScoring.Text = "WALK"

                Select Case SitRunners

                    Case "000"

                    Case "100", "110", "111"

                        ReturnFlag = True


                    Case "010", "001", "011"

                        ReturnFlag = False


                    Case "101"

                        If UCase(OPlay) = "STEAL HOME" Then

                            ReturnFlag = False

                        Else

                            ReturnFlag = True

                        End If


                End Select

                FindResult()


            ElseIf Strikes = 3 Then

                ResultNumber = 43

                lblScoring.Text = "STRIKEOUT"

                FindResult()

            Else


                ' A count ending in neither walk nor strikeout records the pitch call as
                ' ResultNumber and shows it in upper case.
                If BallStrikeCall = "ball" Then

                    ResultNumber = 21


                End If


                If BallStrikeCall = "strike" Then

                    ResultNumber = 22


                End If

                lblScoring.Text = UCase(BallStrikeCall)

            End If

            If Outs < 3 And ReturnFlag = False Then

                ' StealChance2 starts at 0. "110" and "101" set it to 100 or 300, markers that are
                ' later replaced by another runner's steal rating.
                StealChance2 = 0

                Select Case SitRunners

                    Case "100"

                        myNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Runners(1) & "]/HIT")

                        ' A good jump needs d20Z at or below the runner's jump attribute. A
                        ' missing attribute reads as 0, so any positive d20Z then fails.
                        If d20Z <= Val(myNode.GetAttribute("jump")) Then

                            GoodJump = True

                        Else

                            GoodJump = False

                        End If

                        ' StealChance starts at 5, or 0 when fielder 3 is at lane 15 and depth 1.
                        If FielderLane(3) = 15 And FielderDepth(3) = 1 Then
                            StealChance = 0
                        Else
                            StealChance = 5
                        End If
                        StealRunner = 1
                        SendRunner123 = 1

                    Case "010"


                        myNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Runners(2) & "]/HIT")

                        If d20Z <= Val(myNode.GetAttribute("jump")) Then

                            GoodJump = True

                        Else

                            GoodJump = False


                        End If

                        ' The base is 0 when fielder 4 or 6 is at depth 1 in lanes 7 to 9,
                        ' otherwise 5. The following -5 leaves -5 or 0 for a runner on second.
                        If ((FielderLane(4) = 7 Or FielderLane(4) = 8 Or FielderLane(4) = 9) And FielderDepth(4) = 1) Or ((FielderLane(6) = 7 Or FielderLane(6) = 8 Or FielderLane(6) = 9) And FielderDepth(6) = 1) Then
                            StealChance = 0
                        Else
                            StealChance = 5
                        End If
                        StealChance = StealChance - 5
                        StealRunner = 2
                        SendRunner123 = 2

                    Case "101"

                        myNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Runners(1) & "]/HIT")

                        If d20Z <= Val(myNode.GetAttribute("jump")) Then

                            GoodJump = True

                        Else

                            GoodJump = False

                        End If

                        If FielderLane(3) = 15 And FielderDepth(3) = 1 Then
                            StealChance = 0
                        Else
                            StealChance = 5
                        End If

                        ' For "101" the runner on first is sent (SendRunner123 1) while
                        ' StealRunner is 3, and StealChance2 is flagged 300 only when Runners(1)
                        ' is nonzero.
                        If Runners(1) <> 0 Then StealChance2 = 300

                        StealRunner = 3
                        SendRunner123 = 1


                    Case "110"

                        myNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Runners(2) & "]/HIT")

                        If d20Z <= Val(myNode.GetAttribute("jump")) Then

                            GoodJump = True

                        Else

                            GoodJump = False

                        End If

                        If ((FielderLane(4) = 7 Or FielderLane(4) = 8 Or FielderLane(4) = 9) And FielderDepth(4) = 1) Or ((FielderLane(6) = 7 Or FielderLane(6) = 8 Or FielderLane(6) = 9) And FielderDepth(6) = 1) Then
                            StealChance = 0
                        Else
                            StealChance = 5
                        End If
                        StealChance = StealChance - 5

                        ' The 100 flag later becomes the steal rating of the runner on first,
                        ' while the runner on second is the one sent.
                        If Runners(1) <> 0 Then StealChance2 = 100

                        StealRunner = 2
                        SendRunner123 = 2

                    Case "001", "011", "111"

                        myNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Runners(3) & "]/HIT")

                        If d20Z <= Val(myNode.GetAttribute("jump")) Then

                            GoodJump = True

                        Else

                            GoodJump = False

                        End If

                        ' A runner on third starts from 5, or 0 when fielder 5 is at lane 1 and
                        ' depth 1. The -15 then leaves -10 or -15.
                        If FielderLane(5) = 1 And FielderDepth(5) = 1 Then
                            StealChance = 0
                        Else
                            StealChance = 5
                        End If
                        StealChance = StealChance - 15
                        StealRunner = 3
                        SendRunner123 = 3


                End Select

                ' A hit and run or send-runners play never counts as a good jump, so those runners
                ' take the rating-minus-10 path and CBS is forced to 14 later.
                If OPlay = "Hit & Run" Or OPlay = "Send Runners" Then GoodJump = False

                If GoodJump = True Then


                    ' On a good jump CBS is 14. A pitchout cancels the jump, so the runner gets
                    ' the full steal rating only without a pitchout, and the rating minus 10 with
                    ' one.
                    CBS = 14

                    If DPlay = "Pitchout" Then GoodJump = False


                    myNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Runners(SendRunner123) & "]/HIT")


                    '8-14-2011
                    If GoodJump = True Then

                        StealChance = StealChance + Val(myNode.GetAttribute("steal"))

                        PBPAnnounceQuick(BallStrikeCall & vbCrLf)

                    Else


                        StealChance = StealChance + (Val(myNode.GetAttribute("steal")) - 10)

                        PBPAnnounceQuick("pitchout!" & vbCrLf)


                    End If

                Else

                    ' Without a good jump, CBS is 12 unless a pitchout makes it 14, and the
                    ' runner's rating is reduced by 10.
                    CBS = 12

                    'if not good jump but pitchout then 7-5-2011

                    If DPlay = "Pitchout" Then CBS = 14


                    myNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Runners(SendRunner123) & "]/HIT")

                    StealChance = StealChance + (Val(myNode.GetAttribute("steal")) - 10)

                    '7-29-2012
                    If (Possession = lblScoreBoardV.Text.Trim And VCoachFile <> "Human") Or (Possession = lblScoreBoardH.Text.Trim And HCoachFile <> "Human") Then

                        ' Only a computer-managed batting team auto-steals. For the patterns
                        ' without a runner on third, a StealChance at or above the coach
                        ' proficiency sets CBS 14. This check runs before pitcher hold and catcher
                        ' arm are added. Example: base 5 plus rating 8 minus 10 gives 3, so a
                        ' proficiency of 3 or lower triggers it.
                        Select Case SitRunners

                            Case "000"

                            Case "001", "011"

                            Case "100", "101"

                                If StealChance >= Proficiency Then


                                    lstResultNumber.Text = "Steal"
                                    CBS = 14


                                End If

                            Case "010", "110"

                                If StealChance >= Proficiency Then

                                    lstResultNumber.Text = "Steal"

                                    CBS = 14

                                End If

                            Case Else


                        End Select

                    End If

                End If

                ' The markers resolve to real values: 100 becomes the first-base runner's steal
                ' rating, and 300 the third-base runner's steal rating minus 15. The floor of 1
                ' also lifts the default 0.
                If StealChance2 = 100 Then

                    myNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Runners(1) & "]/HIT")
                    StealChance2 = Val(myNode.GetAttribute("steal"))

                ElseIf StealChance2 = 300 Then

                    myNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Runners(3) & "]/HIT")
                    StealChance2 = Val(myNode.GetAttribute("steal"))
                    StealChance2 = StealChance2 - 15

                End If

                If StealChance2 < 1 Then StealChance2 = 1

                If OPlay = "Hit & Run" Or OPlay = "Send Runners" Then CBS = 14

                ' Pitcher hold and catcher armC are added after the auto-steal check, then
                ' StealChance is clamped to 1..20. Example: 5+8-2+1=12 stays, while a total of 25
                ' becomes 20.
                myNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Pitcher & "]/PITCH")
                StealChance = StealChance + Val(myNode.GetAttribute("hold"))


                myNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Catcher & "]")
                StealChance = StealChance + Val(myNode.GetAttribute("armC"))

                If StealChance < 1 Then StealChance = 1

                If StealChance > 20 Then StealChance = 20

                ' StealChance reaches StealOdds through the shared field, and StealOdds' result
                ' replaces StealRunner.
                StealRunner = StealOdds(StealRunner)

            Else

                ' With three outs, or after a walk that set ReturnFlag, CBS becomes 1 and no steal
                ' is resolved.
                CBS = 1
            End If

        End If

    End Sub

End Class
