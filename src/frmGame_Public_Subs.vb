' Builds the play-by-play narration line for the game form from the description templates held in
' xmlPBP. PBPGenerator tests every DESCRIPTION node against the play and game state kept in form
' fields: play type, runner situation, outs, defender, thrower, matchup winner and the fielders
' recorded in FieldingOld. It then picks one matching template at random, weighted by its frq
' attribute. The chosen template's xxx tokens are filled with team, player, count, score, inning
' and weather text, and PBPSynonymFinder runs until no xxx remains. FieldingOld is cleared by each
' call, and when no template can be used the function returns PBPorig or an empty string.
Imports System.Xml

Partial Public Class frmGame
    Inherits System.Windows.Forms.Form

#Region "GLOBAL VARIABLES"

    'Pitch Variables

    'Weather
    'PBP variables

#End Region

#Region "PBP"
    ''' <summary>
    ''' Returns the filled template followed by vbCrLf, or the fallback text with no line break;
    ''' template rn attributes are compared with the ResultNumber field.
    ''' </summary>
    Public Function PBPGenerator(ByVal PBPorig As String, ByVal typ As String, ByVal rn As String) As String
        'takes original pbp string, converts into final line.
        Dim PBPGeneratorFinal As String = PBP
        Dim value As Integer
        ' The status label starts at "0>0" so every fallback return leaves it there; only a
        ' successful pick overwrites it with the chosen description index.
        tsLblPBPRecord.Text = "0>0"
        Dim found(1, 100) As Integer
        Dim ScorePlay As String = ""
        Dim ScoreNoScore As String = ""

        Dim found_current As Boolean
        Dim MatchupVSituation As String = ""
        Dim MatchupHSituation As String = ""
        Dim PBPMatchup As String = ""
        Dim RandomPick As Integer
        Dim temp As Integer
        Dim InningText As String = ""
        Dim count As Integer
        Dim DescriptionElement As XmlElement
        Dim i As Integer
        Dim WaitCount As Integer
        Dim CurrentVScore As Short
        Dim CurrentHScore As Short
        Dim RunnersMatchedOld As Integer
        Dim FieldingNew(3, 10) As Short
        Dim s(3) As String
        Dim r(3) As String
        Dim NodeList As XmlNode
        Dim RunnerLCV As String
        Dim RunnersMatchedNew As Integer

        'SB or SAC
        Dim SBSac As String = ""
        Dim LeadThree As Short
        Dim DefenderJ As Integer
        Dim DefenderI As Integer
        Dim DefenderL As Integer
        Dim DefenderK As Integer


        CurrentVScore = 0
        CurrentHScore = 0

        ' Totals the per-inning score rows, row 1 for the visitors and row 2 for home, over
        ' innings 1 to 50; these totals fill xxxNewVisitorScore and xxxNewHomeScore, while the old
        ' scores come from ScoreOldV and ScoreOldH.
        For WaitCount = 1 To 2
            For i = 1 To 50
                If WaitCount = 1 Then
                    CurrentVScore = CurrentVScore + Score(WaitCount, i)

                Else
                    CurrentHScore = CurrentHScore + Score(WaitCount, i)
                End If
            Next i
        Next WaitCount

        WaitCount = 0
        i = 0
        Select Case PBPTypKey
            Case "stolen base", "double steal", "runner 1 steal", "lead runner steal", "steal home", "stolen base + error-1", "stolen base + error-2", "double steal + error-1", "double steal + error-2", "runner 1 steal + error-1", "runner 1 steal + error-2"
                SBSac = "SB"
            Case "squeeze play", "safety squeeze", "sacrifice", "abort"
                SBSac = "SAC"
        End Select

        ' VB's And binds tighter than Or, so this reads as (schedule game with zero PBPDelay) or
        ' (autoplay with zero PBPDelayAutoPlay) or a RunSched run; in each of these cases no
        ' template work is done and the original text comes back.
        If (TypeOfGame = "SCHEDULE") And Val(xmlUser.SelectSingleNode("/USER/SETTINGS/PBPDelay").InnerText.Trim) = 0 Or
            (TypeOfGame = "AutoPlay") And Val(xmlUser.SelectSingleNode("/USER/SETTINGS/PBPDelayAutoPlay").InnerText.Trim) = 0 Or
            ProgramType = "RunSched" Then
            Return PBPorig
        End If

        ' Resolves the win attribute: templates marked Hitter apply when the hitter won the
        ' matchup, Defender otherwise, and NA matches either.
        If Hitter = MatchupWinner Then
            PBPMatchup = "Hitter"
        Else
            PBPMatchup = "Defender"
        End If

        CBS = CBS

        ' RunnerLCV is compared with each template's sit attribute and also passed to
        ' PBPContactPlay, so both checks see the same pre-play runner situation.
        RunnerLCV = stuff.SituationRunners(RunnersOld)
        NodeList = xmlPBP.SelectSingleNode("/PBP/DESCRIPTIONS")
        'Determine which descriptions match which specific cases.
        For WaitCount = 1 To NodeList.ChildNodes.Count
            found_current = False
            ' XPath positions are 1-based, so WaitCount runs from 1, and the same index is later
            ' stored in found and reused to fetch the chosen template's text.
            DescriptionElement = xmlPBP.SelectSingleNode("/PBP/DESCRIPTIONS/DESCRIPTION[" & CStr(WaitCount) & "]")
            If DescriptionElement.Attributes("typ").InnerText.Trim = typ Then
                If DescriptionElement.Attributes("sit").InnerText.Trim = RunnerLCV Or DescriptionElement.Attributes("sit").InnerText.Trim = "Any" Then
                    ' Val turns words such as "Any", "none", "NA" or "<2" into 0, so a wildcard
                    ' also matches numerically when the compared value is 0. Precedence makes the
                    ' outs test read as: equal, or Any, or (<2 and OutsOld under 2). For example,
                    ' outs="<2" matches OutsOld 0 or 1.
                    If (Val(DescriptionElement.Attributes("rn").InnerText.Trim) = ResultNumber Or DescriptionElement.Attributes("rn").InnerText.Trim = "none") AndAlso
                            (Val(DescriptionElement.Attributes("outs").InnerText.Trim) = OutsOld Or DescriptionElement.Attributes("outs").InnerText.Trim = "Any" Or DescriptionElement.Attributes("outs").InnerText.Trim = "<2" And OutsOld < 2) AndAlso
                            (Val(DescriptionElement.Attributes("def").InnerText.Trim) = Defender Or DescriptionElement.Attributes("def").InnerText.Trim = "NA") AndAlso
                            (DescriptionElement.Attributes("win").InnerText.Trim = PBPMatchup Or DescriptionElement.Attributes("win").InnerText.Trim = "NA") AndAlso
                            (Val(DescriptionElement.Attributes("thr").InnerText.Trim) = Thrower Or DescriptionElement.Attributes("thr").InnerText.Trim = "NA") Then
                        ' The infield and contact checks run only after the attribute tests pass;
                        ' a False from either leaves found_current False for this template.
                        If PBPInfieldMatch(DescriptionElement.Attributes("inf").InnerText.Trim) = True Then
                            If PBPContactPlay(DescriptionElement.Attributes("con").InnerText.Trim, RunnerLCV) = True Then
                                ' Each run1 to run3 attribute must equal the matching
                                ' PBPRunnerNSit value or be NA. The spc attribute has no wildcard
                                ' and must equal PBPSpecialSBSac, ignoring case.
                                If (DescriptionElement.Attributes("run3").InnerText.Trim = PBPRunner3Sit Or DescriptionElement.Attributes("run3").InnerText.Trim = "NA") AndAlso (DescriptionElement.Attributes("run2").InnerText.Trim = PBPRunner2Sit Or DescriptionElement.Attributes("run2").InnerText.Trim = "NA") AndAlso
                                        (DescriptionElement.Attributes("run1").InnerText.Trim = PBPRunner1Sit Or DescriptionElement.Attributes("run1").InnerText.Trim = "NA") AndAlso (UCase(DescriptionElement.Attributes("spc").InnerText.Trim) = UCase(PBPSpecialSBSac)) Then
                                    found_current = True

                                    'Determines if outs match
                                End If
                            End If
                        End If
                    End If
                End If
            End If

            'Needs to see if the description matches info from the current and previous situations and roles such as fielding positions and runner codes.
            RunnersMatchedNew = 0
            ' When an out was made on the play, a template that matched so far must also name the
            ' same fielders as FieldingOld. Each non-NA out1, out2 or out3 attribute is a
            ' tilde-separated list parsed into one row of FieldingNew, and RunnersMatchedNew
            ' counts how many were given.
            If found_current And Outs <> OutsOld Then
                If DescriptionElement.GetAttribute("out1").Trim = "NA" Then
                Else
                    RunnersMatchedNew += 1
                    ' Indices run from 0 to the value stuff.TildaCount returns; a row holds 11
                    ' entries (0 to 10), so a count above 10 would index past FieldingNew's
                    ' bounds.
                    For DefenderJ = 0 To stuff.TildaCount(DescriptionElement.GetAttribute("out1").Trim, "~"c)
                        FieldingNew(1, DefenderJ) = CShort(Val(stuff.TildaParser(DescriptionElement.GetAttribute("out1").Trim, 0, CShort(DefenderJ))))
                    Next DefenderJ
                End If
                If DescriptionElement.GetAttribute("out2").Trim = "NA" Then
                Else
                    RunnersMatchedNew += 1
                    For DefenderK = 0 To stuff.TildaCount(DescriptionElement.GetAttribute("out2").Trim, "~"c)
                        FieldingNew(2, DefenderK) = CShort(Val(stuff.TildaParser(DescriptionElement.GetAttribute("out2").Trim, 0, CShort(DefenderK))))
                    Next DefenderK
                End If
                If DescriptionElement.GetAttribute("out3").Trim = "NA" Then
                Else
                    RunnersMatchedNew += 1
                    For DefenderL = 0 To stuff.TildaCount(DescriptionElement.GetAttribute("out3").Trim, "~"c)
                        FieldingNew(3, DefenderL) = CShort(Val(stuff.TildaParser(DescriptionElement.GetAttribute("out3").Trim, 0, CShort(DefenderL))))
                    Next DefenderL
                End If

                ' s and r are reset per template because the loops below append to them;
                ' Array.Clear sets them to Nothing, which string concatenation treats as empty and
                ' which the Is Nothing test below relies on.
                Array.Clear(s, 0, 4)
                Array.Clear(r, 0, 4)
                RunnersMatchedOld = 0
                'Create string for old runners and new runners and then compare them.
                For DefenderI = 1 To 3
                    ' Each FieldingNew row becomes eleven values with trailing tildes, so a row
                    ' holding 6 and 3 gives "6~3~0~0~0~0~0~0~0~0~0~". FieldingOld rows whose first
                    ' value is non-zero are packed into r from index 1 upward, skipping empty
                    ' rows, so an old out held only in row 2 is compared with s(1).
                    For DefenderJ = 0 To 10
                        s(DefenderI) = s(DefenderI) + FieldingNew(DefenderI, DefenderJ).ToString & "~"
                        If FieldingOld(DefenderI, 0) <> 0 Then
                            If DefenderJ = 0 Then
                                RunnersMatchedOld += 1
                            End If
                            r(RunnersMatchedOld) = r(RunnersMatchedOld) + FieldingOld(DefenderI, DefenderJ).ToString & "~"
                        End If
                    Next DefenderJ
                Next DefenderI


                ' Slots of r with no old out are padded with eleven "0~" pieces, the same text an
                ' all-zero FieldingNew row produces, so unused rows compare equal.
                For DefenderI = 1 To 3
                    If r(DefenderI) Is Nothing Then
                        For DefenderJ = 0 To 10
                            r(DefenderI) = r(DefenderI) & "0~"
                        Next DefenderJ
                    End If
                Next DefenderI

                ' If any out attribute was given, all three rows must match exactly or the
                ' template is dropped; a template whose out attributes are all NA is kept whatever
                ' FieldingOld holds. For example, with FieldingOld row 1 holding 6, 4 and 3, a
                ' template whose out1 parses to 6, 4, 3 is kept, while one parsing to 4, 3 fails
                ' at row 1.
                If RunnersMatchedNew > 0 Then
                    For i = 1 To 3
                        If s(i) = r(i) Then
                            found_current = True
                        Else
                            found_current = False
                            Exit For
                        End If
                    Next i
                Else
                    found_current = True

                End If
            End If
            ' found stores matches in slots 1 to 100, so a 101st match would exceed the array;
            ' found(1, 0) accumulates the total frq weight for the draw. A non-numeric frq reads
            ' as 0, so that template is counted but can never be drawn.
            If found_current = True Then
                count += 1
                found(0, count) = WaitCount
                found(1, count) = Val(DescriptionElement.Attributes("frq").InnerText.Trim)
                found(1, 0) += found(1, count)
            End If
            ' FieldingNew is cleared before the next template because parsing overwrites only as
            ' many entries as each list holds, and leftovers would skew the next comparison.
            For DefenderI = 0 To 3
                For DefenderJ = 0 To 10
                    FieldingNew(DefenderI, DefenderJ) = Nothing
                Next DefenderJ
            Next DefenderI
        Next WaitCount

        ' FieldingOld is form state consumed by this call; after clearing, the caller must fill it
        ' again before the next play is described.
        Array.Clear(FieldingOld, 0, FieldingOld.Length)
        'if no possible decriptions, return empty string
        If CBS = 6 And DPlay <> "Pitchout" Then
            ' With CBS at 6 and a play other than a pitchout, the fallback becomes empty, so the
            ' no-match and failure paths below return nothing instead of the original text.
            PBPorig = ""
        End If

        ' This also catches matches whose weights all read as 0, which would leave the draw with
        ' an empty range.
        If count = 0 OrElse found(1, 0) = 0 Then Return PBPorig

        ' Rnd gives a value in [0, 1), so RandomPick is a whole number from 1 to the total weight.
        ' With weights 3, 1 and 6 (total 10), a pick of 4 passes the running total 3 and stops at
        ' 4, choosing the second template, which wins for exactly one of the ten values.
        RandomPick = CInt(Int(Rnd(1) * found(1, 0) + 1))
        ' VB evaluates the For upper bound once at entry, so reusing count as the loop variable
        ' still visits every stored match.
        For count = 1 To count

            temp += found(1, count)

            If RandomPick <= temp Then
                value = found(0, count)
                Exit For
            End If
        Next count

        ' PBPCurrent and the status label record the chosen template's 1-based position in
        ' DESCRIPTIONS.
        PBPCurrent = value
        tsLblPBPRecord.Text = value.ToString & ">"
        PBPGeneratorFinal = xmlPBP.SelectSingleNode("/PBP/DESCRIPTIONS/DESCRIPTION[" & CStr(value) & "]").InnerText.Trim

        ' FindBenchmarks output is appended before token replacement, so any xxx tokens it
        ' contains are filled by the same steps.
        PBPGeneratorFinal += FindBenchmarks(Hitter, typ)

        ' Possession is compared with the home scoreboard label: when home bats, home is the
        ' offense for xxxOffTeam, the visitors field, and the inning half is the bottom.
        If Possession = Me.lblScoreBoardH.Text.Trim Then
            ScorePlay = lblScoreBoardH.Text.Trim
            ScoreNoScore = lblScoreBoardV.Text.Trim
            LeadThree = 2
        Else
            ScorePlay = lblScoreBoardV.Text.Trim
            ScoreNoScore = lblScoreBoardH.Text.Trim
            LeadThree = 1
        End If
        'Update PBP with Innings
        Select Case Inning
            ' Innings 1 to 3 take st, nd and rd; every other number takes th.
            Case 1
                InningText = Inning.ToString & "st"
            Case 2
                InningText = Inning.ToString & "nd"
            Case 3
                InningText = Inning.ToString & "rd"
            Case Else
                InningText = Inning.ToString & "th"
        End Select

        'Update Pbp with player names
        If InStr(PBPGeneratorFinal, "xxxdefenderIF") > 0 Then
            ' Lineup slots 11 to 20 hold the values compared with Defender, and the player's entry
            ' sits ten slots lower. The first match is used; if none matches, the token stays for
            ' the synonym pass. When home bats the visitors' lineup supplies the fielder.
            If Possession = Me.lblScoreBoardH.Text.Trim Then
                For i = 11 To 20
                    If VLineup(i) = Defender Then
                        PBPGeneratorFinal = Replace(PBPGeneratorFinal, "xxxdefenderIF", stuff.ExtractLastName(VLineup(i - 10)))
                        Exit For
                    End If
                Next i
            Else
                For i = 11 To 20
                    If HLineup(i) = Defender Then
                        PBPGeneratorFinal = Replace(PBPGeneratorFinal, "xxxdefenderIF", stuff.ExtractLastName(HLineup(i - 10)))
                        Exit For
                    End If
                Next i
            End If

        End If

        ' xxxdefenderOF resolves through the same Defender lookup as xxxdefenderIF, so both yield
        ' the same name.
        If InStr(PBPGeneratorFinal, "xxxdefenderOF") > 0 Then
            If Possession = Me.lblScoreBoardH.Text.Trim Then
                For i = 11 To 20
                    If VLineup(i) = Defender Then
                        PBPGeneratorFinal = Replace(PBPGeneratorFinal, "xxxdefenderOF", stuff.ExtractLastName(VLineup(i - 10)))
                        Exit For
                    End If
                Next i
            Else
                For i = 11 To 20
                    If HLineup(i) = Defender Then
                        PBPGeneratorFinal = Replace(PBPGeneratorFinal, "xxxdefenderOF", stuff.ExtractLastName(HLineup(i - 10)))
                        Exit For
                    End If
                Next i
            End If

        End If

        ' The same lineup scan, keyed on Thrower instead of Defender.
        If InStr(PBPGeneratorFinal, "xxxThrower") > 0 Then
            If Possession = Me.lblScoreBoardH.Text.Trim Then
                For i = 11 To 20
                    If VLineup(i) = Thrower Then
                        PBPGeneratorFinal = Replace(PBPGeneratorFinal, "xxxThrower", stuff.ExtractLastName(VLineup(i - 10)))
                        Exit For
                    End If
                Next i
            Else
                For i = 11 To 20
                    If HLineup(i) = Thrower Then
                        PBPGeneratorFinal = Replace(PBPGeneratorFinal, "xxxThrower", stuff.ExtractLastName(HLineup(i - 10)))
                        Exit For
                    End If
                Next i
            End If

        End If

        ' The cutoff token becomes xxxSS when Batting is "L" and xxx2B otherwise; this must run
        ' before the fielder tokens are filled below so the new token also gets a name.
        If Batting = "L" Then
            PBPGeneratorFinal = Replace(PBPGeneratorFinal, "xxxcutoffby2BSS", "xxxSS")
        Else
            PBPGeneratorFinal = Replace(PBPGeneratorFinal, "xxxcutoffby2BSS", "xxx2B")
        End If
        PBPGeneratorFinal = Replace(PBPGeneratorFinal, "xxxBallStrike", BallStrikeCall)
        PBPGeneratorFinal = Replace(PBPGeneratorFinal, "xxxBallCount", "ball " & Balls.ToString)
        PBPGeneratorFinal = Replace(PBPGeneratorFinal, "xxxStrikeCount", "strike " & Strikes.ToString)
        PBPGeneratorFinal = Replace(PBPGeneratorFinal, "xxxOffTeam", ScorePlay)
        PBPGeneratorFinal = Replace(PBPGeneratorFinal, "xxxDefTeam", ScoreNoScore)
        PBPGeneratorFinal = Replace(PBPGeneratorFinal, "xxxMatchupV", MatchupVSituation)
        PBPGeneratorFinal = Replace(PBPGeneratorFinal, "xxxMatchupH", MatchupHSituation)
        PBPGeneratorFinal = Replace(PBPGeneratorFinal, "xxxHitter", stuff.ExtractLastName(Hitter))
        ' xxxCount uses origBalls and origStrikes, the count before the play, while xxxBallCount
        ' and xxxStrikeCount use the current Balls and Strikes; origBalls 3 and origStrikes 2 give
        ' "3-2 count". Likewise xxxOuts is the old out count and xxxNewOuts the new one.
        PBPGeneratorFinal = Replace(PBPGeneratorFinal, "xxxCount", origBalls.ToString & "-" & origStrikes.ToString & " count")
        PBPGeneratorFinal = Replace(PBPGeneratorFinal, "xxxOuts", OutsOld.ToString & " out")
        PBPGeneratorFinal = Replace(PBPGeneratorFinal, "xxxNewOuts", Outs.ToString & " out")
        PBPGeneratorFinal = Replace(PBPGeneratorFinal, "xxxInning", InningText)
        PBPGeneratorFinal = Replace(PBPGeneratorFinal, "xxxVisitorScore", ScoreOldV.ToString)
        PBPGeneratorFinal = Replace(PBPGeneratorFinal, "xxxHomeScore", ScoreOldH.ToString)
        PBPGeneratorFinal = Replace(PBPGeneratorFinal, "xxxNewVisitorScore", CurrentVScore.ToString)
        PBPGeneratorFinal = Replace(PBPGeneratorFinal, "xxxNewHomeScore", CurrentHScore.ToString)
        PBPGeneratorFinal = Replace(PBPGeneratorFinal, "xxxVisitorTeam", lblScoreBoardV.Text.Trim)
        PBPGeneratorFinal = Replace(PBPGeneratorFinal, "xxxHomeTeam", lblScoreBoardH.Text.Trim)
        ' Left and right swap when Batting is "L"; the resulting xxxsliced and xxxpulled still
        ' start with xxx and are left for the synonym pass.
        If Batting = "L" Then
            PBPGeneratorFinal = Replace(PBPGeneratorFinal, "xxxPulledLeft", "xxxsliced")
            PBPGeneratorFinal = Replace(PBPGeneratorFinal, "xxxPulledRight", "xxxpulled")
        Else
            PBPGeneratorFinal = Replace(PBPGeneratorFinal, "xxxPulledLeft", "xxxpulled")
            PBPGeneratorFinal = Replace(PBPGeneratorFinal, "xxxPulledRight", "xxxsliced")
        End If
        ' Runner names come from RunnersOld, the bases as they stood before the play.
        PBPGeneratorFinal = Replace(PBPGeneratorFinal, "xxxRunner1", stuff.ExtractLastName(RunnersOld(1)))
        PBPGeneratorFinal = Replace(PBPGeneratorFinal, "xxxRunner2", stuff.ExtractLastName(RunnersOld(2)))
        PBPGeneratorFinal = Replace(PBPGeneratorFinal, "xxxRunner3", stuff.ExtractLastName(RunnersOld(3)))

        ' FindDefender receives a position number, 1 for xxxPitcher through 9 for xxxRF, and the
        ' fielding team's lineup, which is the visitors' when home bats.
        If Possession = Me.lblScoreBoardH.Text.Trim Then
            PBPGeneratorFinal = Replace(PBPGeneratorFinal, "xxxtopbottom", "bottom")
            PBPGeneratorFinal = Replace(PBPGeneratorFinal, "xxxPitcher", stuff.ExtractLastName(FindDefender(1, VLineup)))
            PBPGeneratorFinal = Replace(PBPGeneratorFinal, "xxxCa", stuff.ExtractLastName(FindDefender(2, VLineup)))
            PBPGeneratorFinal = Replace(PBPGeneratorFinal, "xxx1B", stuff.ExtractLastName(FindDefender(3, VLineup)))
            PBPGeneratorFinal = Replace(PBPGeneratorFinal, "xxx2B", stuff.ExtractLastName(FindDefender(4, VLineup)))
            PBPGeneratorFinal = Replace(PBPGeneratorFinal, "xxx3B", stuff.ExtractLastName(FindDefender(5, VLineup)))
            PBPGeneratorFinal = Replace(PBPGeneratorFinal, "xxxSS", stuff.ExtractLastName(FindDefender(6, VLineup)))
            PBPGeneratorFinal = Replace(PBPGeneratorFinal, "xxxLF", stuff.ExtractLastName(FindDefender(7, VLineup)))
            PBPGeneratorFinal = Replace(PBPGeneratorFinal, "xxxCF", stuff.ExtractLastName(FindDefender(8, VLineup)))
            PBPGeneratorFinal = Replace(PBPGeneratorFinal, "xxxRF", stuff.ExtractLastName(FindDefender(9, VLineup)))
        Else
            PBPGeneratorFinal = Replace(PBPGeneratorFinal, "xxxtopbottom", "top")
            PBPGeneratorFinal = Replace(PBPGeneratorFinal, "xxxPitcher", stuff.ExtractLastName(FindDefender(1, HLineup)))
            PBPGeneratorFinal = Replace(PBPGeneratorFinal, "xxxCa", stuff.ExtractLastName(FindDefender(2, HLineup)))
            PBPGeneratorFinal = Replace(PBPGeneratorFinal, "xxx1B", stuff.ExtractLastName(FindDefender(3, HLineup)))
            PBPGeneratorFinal = Replace(PBPGeneratorFinal, "xxx2B", stuff.ExtractLastName(FindDefender(4, HLineup)))
            PBPGeneratorFinal = Replace(PBPGeneratorFinal, "xxx3B", stuff.ExtractLastName(FindDefender(5, HLineup)))
            PBPGeneratorFinal = Replace(PBPGeneratorFinal, "xxxSS", stuff.ExtractLastName(FindDefender(6, HLineup)))
            PBPGeneratorFinal = Replace(PBPGeneratorFinal, "xxxLF", stuff.ExtractLastName(FindDefender(7, HLineup)))
            PBPGeneratorFinal = Replace(PBPGeneratorFinal, "xxxCF", stuff.ExtractLastName(FindDefender(8, HLineup)))
            PBPGeneratorFinal = Replace(PBPGeneratorFinal, "xxxRF", stuff.ExtractLastName(FindDefender(9, HLineup)))
        End If

        ' PBPPitchCall is called only when the template contains xxxpitch.
        If InStr(PBPGeneratorFinal, "xxxpitch") > 0 Then
            PBPGeneratorFinal = Replace(PBPGeneratorFinal, "xxxpitch", PBPPitchCall())
        End If
        PBPGeneratorFinal = Replace(PBPGeneratorFinal, "xxxFindStatsGame", PBPStatsBatterGame)
        PBPGeneratorFinal = Replace(PBPGeneratorFinal, "xxxFindStatsSeason", PBPStatsBatterSeason)
        ' The text depends on the StType of the current team's stadium: 0 uses the game's daynight
        ' flag (D gives sun, else lights); 1 gives lights when temperature, precipitation and wind
        ' are all NONE and otherwise uses the flag; 2 always gives lights. Any other StType leaves
        ' the token for the synonym pass.
        If InStr(PBPGeneratorFinal, "xxxStadiumLights") > 0 Then
            Select Case Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CStr(TeamCurrentRecord) & "]/STADIUM/WEATHER").Attributes("StType").InnerText.Trim)
                Case 0
                    If xmlStats.SelectSingleNode("/STATSDATA/GAMEDATE").Attributes("daynight").InnerText.Trim = "D" Then
                        PBPGeneratorFinal = Replace(PBPGeneratorFinal, "xxxStadiumLights", "sun")
                    Else
                        PBPGeneratorFinal = Replace(PBPGeneratorFinal, "xxxStadiumLights", "lights")
                    End If
                Case 1
                    If WeatherTemp = "NONE" And WeatherPrecip = "NONE" And WeatherWind = "NONE" Then
                        PBPGeneratorFinal = Replace(PBPGeneratorFinal, "xxxStadiumLights", "lights")
                    Else
                        If xmlStats.SelectSingleNode("/STATSDATA/GAMEDATE").Attributes("daynight").InnerText.Trim = "D" Then
                            PBPGeneratorFinal = Replace(PBPGeneratorFinal, "xxxStadiumLights", "sun")
                        Else
                            PBPGeneratorFinal = Replace(PBPGeneratorFinal, "xxxStadiumLights", "lights")
                        End If
                    End If
                Case 2
                    PBPGeneratorFinal = Replace(PBPGeneratorFinal, "xxxStadiumLights", "lights")
            End Select
        End If
        PBPGeneratorFinal = PBPGeneratorFinal
        'Final loop through string for replacing synonyms and removing xxx
        WaitCount = 0

        ' The loop depends on PBPSynonymFinder changing the string it is given; "xyxyx" signals
        ' that it could not. After 21 passes with tokens still present the original text is
        ' returned, so an unresolvable template cannot loop forever.
        While (InStr(PBPGeneratorFinal, "xxx") > 0)
            WaitCount += 1
            PBPSynonymFinder(PBPGeneratorFinal)
            If PBPGeneratorFinal = "xyxyx" Then Return PBPorig
            If WaitCount > 20 Then Return PBPorig
        End While
        ' Only this path appends vbCrLf, so fallback results never end with a line break.
        Return PBPGeneratorFinal & vbCrLf
    End Function

#End Region

End Class
