' Decides the batting team's manager moves in the game simulation: whether to send up a pinch
' hitter and which play to call before a pitch. CoachOPinchHit builds an urge score from the
' inning, the situation score, the runners, the outs and a level taken from the offense's pitch
' record. When that score reaches 20, it asks AutoFindPinchHitter for the bench player with the
' best OBP or SLG and swaps him in. CoachOPlay totals both teams' runs, works out which side bats
' and sets OPlay to "Random Pitch". It then tries the bunt, steal, hit-and-run and send-runners
' decisions in that order. CoachOBunt reads bunt ratings and coach tendencies from the xmlBB
' league document and writes the chosen bunt call into OPlay.
Option Explicit On

Imports System.Windows.Forms
Imports System.Drawing
Imports System.Xml

Partial Public Class frmGame
    Inherits System.Windows.Forms.Form

#Region "Global Game Variables"

    'https://www.tutorialspoint.com/vb.net/vb.net_constants.htm

#End Region

    ''' <summary>
    ''' Runs for the batting team; the surrounding game state (Hitter, Inning, Outs, Runners, Score)
    ''' is read but not changed except for the count, CBS and PitcherChanged.
    ''' </summary>
    Private Sub CoachOPinchHit()
        Dim SitRunners As String
        Dim HomeScore As Short
        Dim VisScore As Short
        Dim i As Short
        Dim CBSRecord(100) As Short
        Dim CurPosBlock(4) As Short
        Dim PotPitchers(100) As Short
        Dim PotVictimP As Short
        Dim bCBSRecIsSet As Boolean
        Dim tmoffense As Short
        Dim tmbench As Short
        Dim areaup As Single
        Dim phsituation As String
        Dim phpick As Short
        Dim currentpitchrecord(3) As Short
        Dim currentpitchthrowing As Short
        Dim sZoffense As String
        Dim currentPitchingName As String
        Dim currentRoster As String
        Dim lineupPitcher As Short

        ' Initialize variables
        sZoffense = ""
        currentRoster = ""
        PotVictimP = 0

        areaup = 0
        phsituation = ""
        phpick = 0
        HomeScore = 0
        VisScore = 0

        ' The runner situation is a three-character string; "000" is treated below as empty bases.
        SitRunners = SituationRunners(Runners)
        currentpitchthrowing = 0
        bCBSRecIsSet = False

        PitcherChanged = False

        '--- Get total number of Pitchers, assign Possession team to Offense ---
        Dim zHinn As Short
        ' Innings left through the ninth, floored at 1: inning 6 gives 3, inning 10 gives -1 and
        ' so becomes 1. This is compared against the CountPitchers totals near the end of the
        ' pitcher branch.
        zHinn = 9 - Inning
        If zHinn < 1 Then zHinn = 1


        ' Sums runs over 50 inning slots per team: row 1 of Score is the visitor, row 2 the home
        ' side.
        For iPlay = 1 To 2
            For j = 1 To 50
                If iPlay = 1 Then
                    VisScore += Score(iPlay, j)
                Else
                    HomeScore += Score(iPlay, j)
                End If
            Next j
        Next iPlay

        ' The offense is whichever side's scoreboard label matches Possession. tmbench 1 or 2
        ' selects the bench that PopulateBench refreshes afterwards.
        If Possession = lblScoreBoardV.Text.Trim Then
            tmoffense = Visitor
            sZoffense = "V"
            tmbench = 1
            ' Slot 10 of that team's starting lineup number in xmlStats is compared with Hitter to
            ' tell whether the batter is that lineup entry.
            lineupPitcher = Val(xmlStats.SelectSingleNode("/STATSDATA/TEAMDATA[1]/STARTINGLINEUPNUMBER[10]").InnerText.Trim)

            ' Looks up rotation entry 11 of the batting team. The player index found for it, i, is
            ' matched against Hitter before a late-inning substitution.
            currentRoster = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & tmoffense & "]/ROTATION/PITCHER[" & 11 & "]").InnerText.Trim
            i = FindPlayerRetro(currentRoster, PlayerList)

            ' Array.Copy copies the whole source, so VBench, VPitches and VBullpen must be no
            ' longer than the local arrays (101, 4 and 101 elements).
            Array.Copy(VBench, CBSRecord, VBench.Length)
            Array.Copy(VPitches, currentpitchrecord, VPitches.Length)
            Array.Copy(VBullpen, PotPitchers, VBullpen.Length)

            currentPitchingName = ExtractThrowing(Pitcher)

        Else

            tmoffense = Home
            sZoffense = "H"
            tmbench = 2
            lineupPitcher = Val(xmlStats.SelectSingleNode("/STATSDATA/TEAMDATA[2]/STARTINGLINEUPNUMBER[10]").InnerText.Trim)

            currentRoster = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & tmoffense & "]/ROTATION/PITCHER[" & 11 & "]").InnerText.Trim
            i = FindPlayerRetro(currentRoster, PlayerList)

            Array.Copy(HBench, CBSRecord, HBench.Length)
            Array.Copy(HPitches, currentpitchrecord, HPitches.Length)
            Array.Copy(HBullpen, PotPitchers, HBullpen.Length)

            currentPitchingName = ExtractThrowing(Pitcher)

        End If
        Dim sitscore2 As Short
        sitscore2 = SituationScore2(sZoffense, VisScore, HomeScore)

        Call CountPitchers(tmoffense, PotPitchers, CurPosBlock)

        ' Compares elements 1 and 2 against element 0 of the pitch record. With element 0 at 100:
        ' a sum of 111 gives level 3, 105 gives 2, 95 gives 1, 85 gives 0 and 80 gives -1.
        Dim cT As Short = currentpitchrecord(1) + currentpitchrecord(2)
        If cT > CShort(currentpitchrecord(0) * 1.1) Then
            currentpitchthrowing = 3
        ElseIf cT > currentpitchrecord(0) Then
            currentpitchthrowing = 2
        ElseIf cT > CShort(currentpitchrecord(0) * 0.9) Then
            currentpitchthrowing = 1
        ElseIf cT > CShort(currentpitchrecord(0) * 0.8) Then
            currentpitchthrowing = 0
        Else
            currentpitchthrowing = -1

        End If


        ' When the first two counts filled by CountPitchers add to zero, no pinch hit is
        ' considered at all.
        If CurPosBlock(1) + CurPosBlock(2) = 0 Then Exit Sub

        'end setup variables
        ' start Try to Hit!
        If Hitter = i And Inning >= 8 And CloserQualify(sZoffense) And currentpitchthrowing < 3 Then
            ' From the eighth on, the batter matching rotation entry 11 stays in if CloserQualify
            ' agrees, unless the pitch-record level is at its top value of 3.
            Exit Sub
        End If

        ' Counts occupied bases, 0 to 3; the count later weighs the leadoff-versus-power choice.
        For ib = 1 To 3
            If Runners(ib) <> 0 Then
                PotVictimP = PotVictimP + 1
            End If
        Next ib
        ' Position "1" is the pitcher, per the comment in CoachOBunt, so this branch decides on
        ' hitting for a pitcher.
        If FindPos(Hitter, "1") > 0 Then
            ' A True result from CheckChangePitcher jumps straight to 20, the threshold that
            ' triggers a pinch hitter.
            bCBSRecIsSet = CheckChangePitcher(False, sZoffense, i, "", 0, VisScore, HomeScore, PotPitchers, currentpitchrecord, tmoffense, tmbench, True)
            If bCBSRecIsSet Then
                areaup = 20
            Else

                ' Starts at the inning number and scales up. For example, the seventh inning with
                ' sitscore2 of -2, runners on and no outs gives 7, then 14, 28 and 56.
                areaup = Inning
                If Hitter <> lineupPitcher And Inning > 5 And PitcherIsCompetentHitter(Hitter) < 2 Then
                    areaup *= 2
                End If

                If sitscore2 < 0 Then areaup *= -sitscore2
                If SitRunners <> "000" Then areaup *= 2
                If Outs = 0 Then areaup *= 2
                ' For the lineup-slot-10 batter, the level multiplies the score directly. A level
                ' of 0 or -1 makes it zero or negative, so no pinch hit follows.
                If Hitter = lineupPitcher Then
                    areaup = areaup * currentpitchthrowing
                Else
                    If CurPosBlock(1) + CurPosBlock(2) >= 3 And Inning >= 7 And currentpitchthrowing < 0 Then
                        currentpitchthrowing = 0
                    End If

                    If currentpitchthrowing > 0 Then areaup = areaup * currentpitchthrowing
                End If
                If Hitter <> lineupPitcher And Inning > 6 Then
                    areaup *= 3
                End If
                If Hitter <> lineupPitcher And Inning > 7 And sitscore2 < 3 Then
                    areaup *= 3
                End If
                If Hitter = i And Inning >= 8 And CloserQualify(sZoffense) And currentpitchthrowing < 3 Then
                    areaup = 0
                End If
                ' With three or fewer counted by CountPitchers, the pitcher's batting grade nudges
                ' the score. Grade 0 adds 2 and grade 3 subtracts 1.
                If areaup > 0 And (CurPosBlock(1) + CurPosBlock(2)) <= 3 Then
                    Select Case PitcherIsCompetentHitter(Hitter)
                        Case 0
                            areaup = areaup + 2
                        Case 1
                            areaup = areaup + 1
                        Case 2
                            areaup = areaup + 0
                        Case 3
                            areaup = areaup + -1
                    End Select
                End If
                ' When more innings remain than that count, the score is zeroed unless the level
                ' is 3.
                If zHinn > CurPosBlock(1) + CurPosBlock(2) And currentpitchthrowing < 3 Then
                    areaup = 0
                End If
                ' These late-inning overrides come after the zeroing above, so with sitscore2 at
                ' or below zero and any count available they still force 20.
                If Inning >= 9 And sitscore2 <= 0 And CurPosBlock(1) + CurPosBlock(2) > 0 Then
                    areaup = 20
                End If
                If Inning >= 8 And sitscore2 <= 0 And (Runners(1) <> 0 Or Runners(2) <> 0 Or Runners(3) <> 0) And CurPosBlock(1) + CurPosBlock(2) > 0 Then
                    areaup = 20
                End If
            End If

        Else
            ' A non-pitcher is only considered when his OPS attribute is below 0.5. Otherwise
            ' areaup stays 0.
            Dim arNode As XmlElement = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Hitter & "]/STATS")
            If Val(arNode.Attributes("OPS").InnerText.Trim) < 0.5 Then
                areaup = Inning

                If sitscore2 < 0 Then areaup *= -sitscore2

                If SitRunners <> "000" Then
                    areaup *= 2
                End If
                If Outs = 0 Then areaup *= 2
                ' No pinch hit for such a batter before the sixth inning. If he also plays
                ' position "2", none before the eighth.
                If Inning < 6 Then
                    areaup = 0
                End If
                If FindPos(Hitter, "2") > 0 And Inning < 8 Then
                    areaup = 0
                End If
            End If
        End If
        'end Try to Hit

        If areaup >= 20 Then
            ' Empty bases always ask for a leadoff type. Otherwise sitscore2 plus runners on base
            ' decides. For example, sitscore2 of -1 with two runners gives 1, and with two outs
            ' that asks for power.
            Select Case SitRunners
                Case "000"
                    phsituation = "leadoff"
                Case Else
                    phpick = sitscore2 + PotVictimP
                    If phpick >= 0 Then
                        If Outs = 0 Or Outs = 1 Then
                            phsituation = "leadoff"
                        Else
                            phsituation = "power"
                        End If
                    Else
                        phsituation = "leadoff"
                    End If
            End Select

            ' phpick is reused: it now holds the chosen player index, or 0 when no bench player
            ' qualified.
            phpick = AutoFindPinchHitter(tmoffense, CBSRecord, phsituation, currentPitchingName)
            AutoBatterChange(sZoffense, phpick)
            PopulateBench(tmbench)
            ' Only a real substitution resets the count and sets CBS to 2.
            If phpick <> 0 Then
                Balls = 0
                Strikes = 0
                CBS = 2
            End If


        End If


    End Sub


    ''' <summary>
    ''' Scans the bench for the highest OBP and the highest SLG. It returns one of them by
    ''' situation, falling back to the other, and returns 0 when none qualifies.
    ''' </summary>
    Private Function AutoFindPinchHitter(ByVal Tm As Short, ByVal Bench() As Short,
                                         ByVal phSituation As String, ByVal PitHand As String) As Short

        ' Find pinch hitter from the data that's available.

        Dim j As Short, m As Short
        Dim arNode As XmlElement
        Dim bestobp As Single
        Dim bestslg As Single
        Dim bestobpName As Short
        Dim bestslgName As Short

        ' Bench is indexed 1 through Dressed, so the array must hold at least Dressed + 1
        ' elements.
        For j = 1 To Dressed ' check obp vs slg of Dressed
            m = Bench(j)
            ' Before the ninth, bench players who play position "2" are skipped, like empty slots
            ' (0).
            If Inning < 9 And FindPos(m, "2") > 0 Then m = 0


            If m = 0 Then GoTo pinchhitterbypass
            arNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & m & "]/STATS")
            ' Best values start at 0 and use strict greater-than, so ties keep the earlier bench
            ' slot and a player with 0 OBP is never picked for it.
            If Val(arNode.Attributes("OBP").InnerText.Trim) > bestobp Then
                bestobp = Val(arNode.Attributes("OBP").InnerText.Trim)
                bestobpName = m
            End If
            If Val(arNode.Attributes("SLG").InnerText.Trim) > bestslg Then
                bestslg = Val(arNode.Attributes("SLG").InnerText.Trim)
                bestslgName = m
            End If

pinchhitterbypass:
        Next j
        ' "leadoff" prefers on-base percentage; every other situation prefers slugging.
        Select Case phSituation
            Case "leadoff"
                AutoFindPinchHitter = bestobpName
                If AutoFindPinchHitter = 0 Then AutoFindPinchHitter = bestslgName
            Case Else
                AutoFindPinchHitter = bestslgName
                If AutoFindPinchHitter = 0 Then AutoFindPinchHitter = bestobpName
        End Select

    End Function

    ''' <summary>
    ''' Each decision below is only tried if the ones before it returned False, so an earlier choice
    ''' wins. OPlay keeps "Random Pitch" when none fires.
    ''' </summary>
    Private Sub CoachOPlay()
        ' pinch hit, pitching changes, bunt, hit&run?='
        Dim SitRunners As String
        Dim Tm As Short
        Dim HomeScore As Short
        Dim VisScore As Short
        Dim VH As String

        HomeScore = 0
        VisScore = 0
        VH = ""
        ' Steps
        SitRunners = SituationRunners(Runners)

        For xxx = 1 To 2
            For j = 1 To 50
                If xxx = 1 Then
                    VisScore += Score(xxx, j)
                Else
                    HomeScore += Score(xxx, j)
                End If
            Next j
        Next xxx

        If Possession = lblScoreBoardV.Text.Trim Then
            Tm = Visitor
            VH = "V"
        Else
            Tm = Home
            VH = "H"
        End If
        OPlay = "Random Pitch"

        'COACH O Wants to PP PH FD SHB SHB/KE Bunt SqB HRS SS HNR Squeeze Hnr 3R
        ' 1) Bunt Situation
        If CoachOBunt(SitRunners, Tm, VH, VisScore, HomeScore) Then Exit Sub
        ' Order matters: bunt, then steal, then hit-and-run, then sending runners.
        If CoachOSteal(SitRunners, Tm, VH, VisScore, HomeScore) Then Exit Sub
        If (CoachOHnR(SitRunners, Tm, VH, VisScore, HomeScore)) Then Exit Sub
        If CoachO32SendRunners(SitRunners, Tm, VH, VisScore, HomeScore) Then Exit Sub

    End Sub

    ''' <summary>
    ''' Returns True and sets OPlay to a bunt type when the batting manager bunts. Pitchers and
    ''' position players follow separate rules.
    ''' </summary>
    Private Function CoachOBunt(ByVal SitRunners As String, ByVal Tm As Short, ByVal VH As String,
                           ByVal SkorV As Short, ByVal SkorH As Short) As Boolean
        Dim EbBunt As Boolean
        Dim HitBunt As Short
        Dim CoachBunt As Short
        Dim SitBunt As String
        Dim SitBuntVal As Integer
        Dim SitBuntAdj As String
        Dim SitBuntAdjVal As Single
        Dim ClBuntVal As Integer
        Dim cutoffvalue As Integer
        Dim ib As Integer


        ' '' COACH O BUNT    Coach O Bunt
        '' CORE TYPE:   DB
        ''COACH O BUNT

        SitBunt = ""
        SitBuntVal = 0
        ib = 0
        HitBunt = 0
        CoachBunt = 0
        SitBuntAdj = ""
        SitBuntAdjVal = 0
        ClBuntVal = 0
        cutoffvalue = 0
        EbBunt = False



        ' With empty bases there is no bunt.
        If SitRunners = "000" Then Return False

        ' A batting pitcher bunts on a dice roll with fewer than two outs and one or two runners;
        ' bases loaded never bunts.
        If FindPos(Hitter, "1") > 0 Then
            'Pitcher
            If Outs >= 2 Then Return False

            Select Case SitRunners
                Case "000" ' Impossible situation?
                    EbBunt = False
                Case "100", "010", "001", "110", "101", "011"
                    EbBunt = True
                    HitBunt = Val(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Hitter & "]/HIT/Bunt").InnerText.Trim, 0, 0))
                    ' The bunt rating minus five per strike, times 50. A rating of 8 with one
                    ' strike gives 150, and the roll must come in under it.
                    cutoffvalue = 50 * (HitBunt - (Strikes * 5))
                    ' 1 in X chance of bunt.
                    ib = RollDiceCoach(3)
                    If ib < cutoffvalue Then
                        EbBunt = True
                    Else
                        EbBunt = False
                    End If

                Case "111"
                    EbBunt = False
            End Select
            ' Skips the position-player rules and goes straight to choosing the bunt type.
            GoTo CoachOBuntExitCalc

        End If
        ' STEP1
        ' Precondition:  Runner De 1b, Base Hit not struck out
        ' is it a non-pitcher with the ability to bunt?


        ' Why are you up there, chucklehead? I DIDN'T ASK YOU TO BUNT!
        EbBunt = False
        ' Step2

        If Not (Strikes >= 2 Or Outs >= 2 Or SitRunners = "000" Or SitRunners = "111") Then
            'Step2
            HitBunt = Val(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Hitter & "]/HIT/Bunt").InnerText.Trim, 0, 0))
            ' Position players need fewer than two strikes, fewer than two outs, one or two
            ' runners, a rating at least the coach's proficiency, and an inning at or past the
            ' coach's bunt inning.
            CoachBunt = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/COACH/BUNT").Attributes("proficiency").InnerText.Trim)

            If HitBunt >= CoachBunt AndAlso Inning >= (Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/COACH/BUNT").Attributes("inning").InnerText.Trim)) Then
                'Step3
                'Step4
                Select Case SitRunners
                    Case "000", "111" ' Impossible situation?
                        EbBunt = False
                    Case "100"
                        SitBunt = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/BASELINES/BUNT/SIT100").InnerText.Trim
                        SitBuntAdj = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/COACH/BUNT/SIT100").InnerText.Trim
                    Case "010"
                        SitBunt = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/BASELINES/BUNT/SIT010").InnerText.Trim
                        SitBuntAdj = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/COACH/BUNT/SIT010").InnerText.Trim

                    Case "001"
                        SitBunt = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/BASELINES/BUNT/SIT001").InnerText.Trim
                        SitBuntAdj = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/COACH/BUNT/SIT001").InnerText.Trim
                    Case "110"
                        SitBunt = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/BASELINES/BUNT/SIT110").InnerText.Trim
                        SitBuntAdj = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/COACH/BUNT/SIT110").InnerText.Trim
                    Case "101"
                        SitBunt = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/BASELINES/BUNT/SIT101").InnerText.Trim
                        SitBuntAdj = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/COACH/BUNT/SIT101").InnerText.Trim
                    Case "011"
                        SitBunt = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/BASELINES/BUNT/SIT011").InnerText.Trim
                        SitBuntAdj = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/COACH/BUNT/SIT011").InnerText.Trim
                End Select
                'Step5

                SitBuntVal = Val(TildaParser(SitBunt, 0, SituationScore(VH, SkorV, SkorH)))
                ' Turns the rating surplus into a bonus. For example, rating 14, proficiency 10
                ' and SitBuntVal 150 gives 4 × 20 = 80. Rating 10, proficiency 8 and SitBuntVal
                ' 300 gives 2 × 30 = 60.
                If HitBunt > 12 And (SitBuntVal * 0.1 < 20) Then
                    HitBunt = (HitBunt - CoachBunt) * 20
                Else
                    HitBunt = (HitBunt - CoachBunt) * (SitBuntVal * 0.1)
                End If
                ' Zero outs uses the situation baselines. One out uses the out1 attributes. Any
                ' other count gives 0, so there is no bunt.
                Select Case Outs
                    Case 0

                        ClBuntVal = Val(TildaParser(SitBunt, 0, SituationScore(VH, SkorV, SkorH)))

                        SitBuntAdjVal = Val(TildaParser(SitBuntAdj, 0, SituationScore(VH, SkorV, SkorH))) * 0.1

                        ClBuntVal = ClBuntVal + (ClBuntVal * SitBuntAdjVal) + HitBunt
                        ' Continuing the first example with a team adjustment of 2 (0.2) in the
                        ' seventh: 150 + 30 + 80 = 260, plus 20 gives 280. Innings before the
                        ' fifth subtract.
                        ClBuntVal += (Inning - 5) * 10 ' for the time
                        'extra inning, make offense more interested in moving runner starting
                        ' inning 6.  +1 out the bases.
                    Case 1
                        ' With one out the runner situation no longer matters; only league and
                        ' team out1 values plus the rating bonus count.
                        ClBuntVal = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/BASELINES/BUNT").Attributes("out1").InnerText.Trim)
                        SitBuntAdjVal = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/COACH/BUNT").Attributes("out1").InnerText.Trim) * 0.1
                        ClBuntVal = ClBuntVal + (ClBuntVal * SitBuntAdjVal) + HitBunt
                    Case Else
                        ClBuntVal = 0
                End Select
                ' A bunt happens when the roll falls below the computed value.
                ib = RollDiceCoach(3)
                If ib < ClBuntVal Then
                    EbBunt = True
                Else
                    EbBunt = False
                End If

                If Outs >= 2 Then
                    EbBunt = False
                End If
            End If

        End If
CoachOBuntExitCalc:

        ' Strings "100", "010" and "110" make a sacrifice, while "001", "011" and "101" make a
        ' squeeze. Any other string cancels the bunt.
        If EbBunt Then
            Select Case SitRunners
                Case "100", "010", "110"
                    OPlay = "Sacrifice"
                Case "001", "011", "101"
                    ' A rating more than 3 above the coach's proficiency earns the full squeeze;
                    ' otherwise a safety squeeze.
                    If (Val(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Hitter & "]/HIT/Bunt").InnerText.Trim, 0, 0))) >
                        Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/COACH/BUNT").Attributes("proficiency").InnerText.Trim) + 3 Then
                        OPlay = "Squeeze Play"
                    Else
                        OPlay = "Safety Squeeze"
                    End If
                Case Else
                    EbBunt = False
            End Select
        End If
        Return EbBunt

    End Function


End Class
