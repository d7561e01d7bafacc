' Walks the players numbered 1 to PlayerLast in the league XML held in xmlBB and turns their stats
' into league-wide averages for this editor form. FindFldPct does all the work. For each player it
' reads tilde-separated stat strings and attributes through TildaParser, FindTotal and FindPos,
' and adds raw sums, counts and innings-weighted sums into local arrays. It also raises the
' form-level PitchFXTotals counters and the FanGraph flags along the way. After the loop, each
' shown value is a weighted sum divided by its matching weight, and most pitcher-based ratings are
' only filled when some pitcher innings were found.
Imports System.Xml
Imports BrileNex.stuff

Partial Public Class frmPlayerEditor
    Inherits System.Windows.Forms.Form

#Region "Other Subs"

    ''' <summary>
    ''' Needs xmlBB loaded and, for each player index 1 to PlayerLast, every node and attribute read
    ''' below. SelectSingleNode returns Nothing for a missing path, and reading InnerText from it
    ''' then throws NullReferenceException. Accumulators are locals, so each call starts from zero,
    ''' but PitchFXTotals and FanGraph keep whatever earlier calls left in them.
    ''' </summary>
    Private Sub FindFldPct()

        Dim rtn1 As XmlElement
        Dim rtn2 As XmlElement
        Dim strData(80) As String
        Dim strPlayerData As String = ""
        Dim z1 As Int16
        Dim z2 As Int16
        Dim z3 As Int16
        Dim sngCP100 As Single
        ' Innings are divided by this, so a player with 100 IP carries weight 1 and one with 250
        ' IP carries weight 2.5 in every innings-weighted sum.
        Dim IPdefault As Int16 = 100

        ' Index 0 is the total pitcher weight (sum of IP/100). Indexes 1-4 take FindTotal key "44"
        ' and 5-8 take key "43", one slot each for the four pitch nodes. Index 9 takes key "45"
        ' from all four nodes.
        Dim sngSzn(10) As Single
        Dim intA(10) As Integer 'Assists
        Dim intPO(10) As Integer 'PO
        Dim intIF(10) As Integer 'IF
        Dim intE(10) As Integer 'Errors
        Dim sngNP100(1, 10) As Single '[0] = IP per 100, [1] = int realized total for this position
        Dim sngDisc(3) As Single 'Mixtured counting stats
        Dim intFldPct(1, 10) As Integer '[0,n] for n = 1 to 9 holds the total times the player has played the position, [0,10] holds the player's total GP.  [1,n] = number of times the player has been assisted, putout, or E.
        Dim intHit(1) As Integer 'Total hits by L and R
        Dim intHitPA(1) As Integer 'Total hits with PA by L and R
        Dim intClutch(1) As Integer
        Dim sngHold(1) As Single 'Holds running total of pitcher hold data
        Dim sngArm(1) As Single 'Holds running total of catcher arm data
        Dim sSpdSPA(1) As Single 'holds total weighted Position PA for baserunning speeds by the run.  [0] = weighted SPA, [1] = weighted SPS
        Dim sngMatchRaw(3) As Single
        Dim sngPitchPosAvg(15) As Single
        Dim sngPitchCountTime(1) As Single 'holds [0] = total games started, [1] = total pitch count.

        ' Wait cursor and progress text are set before the loop and restored at the end of the
        ' method.
        Me.Cursor = Cursors.WaitCursor

        Me.ProgressBar1.Maximum = PlayerLast
        Me.tbTxtInfo.Text = "Loading player data..."

        ' XPath positions are 1-based, so PLAYER[1] through PLAYER[PlayerLast] covers the whole
        ' player list.
        For z1 = 1 To PlayerLast

            ' DoEvents lets the form repaint the progress bar and text during this long
            ' synchronous scan.
            Application.DoEvents()
            Me.ProgressBar1.Value = z1
            Me.tbTxtInfo.Text = "Loading player data..." + z1.ToString

            rtn1 = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CStr(z1) & "]/PITCH/STATSvsLHB")
            ' Split replaces the declared 81-slot array with one sized by the actual data. The
            ' loop below reads indexes 32 through 61, so the string needs at least 62 fields.
            strData = rtn1.InnerText.Trim.Split("~")

            'Add data to the totals (team would be nice).

            'now by the positions.

            For z2 = 1 To 30
                ' Only nonzero values are counted. Row 0 becomes the number of contributing
                ' players and row 1 their sum, so sum divided by count gives an average over
                ' players who have the value.
                If Val(strData(z2 + 31)) <> 0 Then
                    Me.PitchFXTotals(0, z2) += 1
                    Me.PitchFXTotals(1, z2) += Val(strData(z2 + 31))
                End If

            Next z2

            'added 11/14/18 - build batter data and fix pitcher data

            rtn1 = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CStr(z1) & "]/HIT/STATSvsLHP")
            ' rtn1 and rtn2 now hold the batter's lines against left- and right-handed pitchers.
            ' Some totals below read only rtn1, others add both sides.
            rtn2 = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CStr(z1) & "]/HIT/STATSvsRHP")


            'GDP totals
            intHit(0) += Val(TildaParser(rtn1.InnerText.Trim, 0, 16))
            ' Fields 16 and 18 come from the vs-left line only. Their ratio becomes GDPperGDPOpp
            ' after the loop.
            intHit(1) += Val(TildaParser(rtn1.InnerText.Trim, 0, 18))

            'SPA totals
            If Val(TildaParser(rtn1.InnerText.Trim, 0, 72)) > 0 Then
                ' Counts only players with a positive field 72, so players without it do not drag
                ' the average down. For example, values 27 and 28 plus one zero give 55 / 2 =
                ' 27.5.
                sSpdSPA(0) += 1
                sSpdSPA(1) += Val(TildaParser(rtn1.InnerText.Trim, 0, 72))
            End If

            'PA totals for clutch and GDP
            intHitPA(0) += Val(TildaParser(rtn1.InnerText.Trim, 0, 7)) + Val(TildaParser(rtn2.InnerText.Trim, 0, 7))
            ' Row 0 sums field 7 and row 1 sums field 1, both over the two handedness lines.
            ' ClutchX is later set to their ratio.
            intHitPA(1) += Val(TildaParser(rtn1.InnerText.Trim, 0, 1)) + Val(TildaParser(rtn2.InnerText.Trim, 0, 1))

            'GidXOpp
            intClutch(0) += Val(TildaParser(rtn1.InnerText.Trim, 0, 12))
            ' Fields 12 and 19 of the vs-left line feed SFperSFOpp after the loop.
            intClutch(1) += Val(TildaParser(rtn1.InnerText.Trim, 0, 19))

            'swingpct (HA lvsp+rvsp / (HA lvsp+rvsp + KO lvsp+rvsp)
            sngDisc(0) += _
                Val(TildaParser(rtn1.InnerText.Trim, 0, 5)) + Val(TildaParser(rtn2.InnerText.Trim, 0, 5)) + _
                Val(TildaParser(rtn1.InnerText.Trim, 0, 8)) + Val(TildaParser(rtn2.InnerText.Trim, 0, 8))
            'avgbreak (avgbrk * BBBrk, vsRHBBrk, vslhbbrk + avgFast * BBFast, vsRHBFast, vslhbfast)
            sngDisc(1) += FindTotal("44", xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CStr(z1) & "]/HIT/vsLHP").InnerText.Trim) * _
                (Val(TildaParser(rtn1.InnerText.Trim, 80, 5)) + Val(TildaParser(rtn1.InnerText.Trim, 80, 8))) + _
                FindTotal("44", xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CStr(z1) & "]/HIT/vsRHP").InnerText.Trim) * _
                (Val(TildaParser(rtn2.InnerText.Trim, 80, 5)) + Val(TildaParser(rtn2.InnerText.Trim, 80, 8)))
            'avgFast
            sngDisc(2) += FindTotal("43", xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CStr(z1) & "]/HIT/vsLHP").InnerText.Trim) * _
                (Val(TildaParser(rtn1.InnerText.Trim, 80, 5)) + Val(TildaParser(rtn1.InnerText.Trim, 80, 8))) + _
                FindTotal("43", xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CStr(z1) & "]/HIT/vsRHP").InnerText.Trim) * _
                (Val(TildaParser(rtn2.InnerText.Trim, 80, 5)) + Val(TildaParser(rtn2.InnerText.Trim, 80, 8)))
            'Eye
            sngDisc(3) += FindTotal("45", xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CStr(z1) & "]/HIT/vsLHP").InnerText.Trim) * _
                (Val(TildaParser(rtn1.InnerText.Trim, 80, 5)) + Val(TildaParser(rtn1.InnerText.Trim, 80, 8))) + _
                FindTotal("45", xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CStr(z1) & "]/HIT/vsRHP").InnerText.Trim) * _
                (Val(TildaParser(rtn2.InnerText.Trim, 80, 5)) + Val(TildaParser(rtn2.InnerText.Trim, 80, 8)))


            'positional "batting averages"


            For z2 = 1 To 9
                ' A position is used only when FindPos reports the player at it. The per-position
                ' games then come from STATS[z2], read with TildaParser arguments 10 and 1.
                If FindPos(z1, z2.ToString) > 0 Then
                    sngCP100 = Val(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CStr(z1) & "]/FIELD/STATS[" & CStr(z2) & "]").InnerText.Trim, 10, 1))
                    ' sngCP100 is a Single added into an Integer array, so each player's value is
                    ' converted to a whole number on assignment.
                    intFldPct(0, z2) += sngCP100
                    ' Adds FindTotal of keys "2" through "9" from the player's POS[z2] string,
                    ' each multiplied by that player's games at the position. Dividing by the
                    ' summed games after the loop then gives a games-weighted value per position.
                    For z3 = 2 To 9
                        If sngCP100 > 0 Then
                            intFldPct(1, z2) += FindTotal(z3.ToString, xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CStr(z1) & "]/FIELD/POS[" & CStr(z2) & "]").InnerText.Trim) * sngCP100
                        End If
                    Next z3
                End If
            Next z2

            'Avg hold: note: = hold sec val for put times that players have played that position.  LgP hold in team rat would be total IP played for position * first hold value (P C value of pitcher)
            If FindPos(z1, "1") > 0 Then
                ' Hold uses STATS[1] field 3 as the weight. Hold values 4 at weight 10 and 2 at
                ' weight 30 give (40 + 60) / 40 = 2.5 when displayed.
                sngHold(0) += Val(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CStr(z1) & "]/FIELD/STATS[" & CStr(1) & "]").InnerText.Trim, 0, 3))
                sngHold(1) += Val(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CStr(z1) & "]/PITCH").Attributes("hold").InnerText.Trim) * Val(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CStr(z1) & "]/FIELD/STATS[" & CStr(1) & "]").InnerText.Trim, 0, 3))
            End If

            'Avg arm: 
            If FindPos(z1, "2") > 0 Then
                ' Same weighting as hold, using STATS[2] field 3 as the weight and the armC
                ' attribute of the PLAYER element as the value.
                sngArm(0) += Val(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CStr(z1) & "]/FIELD/STATS[" & CStr(2) & "]").InnerText.Trim, 0, 3))
                sngArm(1) += Val(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CStr(z1) & "]").Attributes("armC").InnerText.Trim) * Val(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CStr(z1) & "]/FIELD/STATS[" & CStr(2) & "]").InnerText.Trim, 0, 3))
            End If

            'field percentages etc.

            For z2 = 1 To 9
                'get total games
                strPlayerData = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CStr(z1) & "]/FIELD/STATS[" & CStr(z2) & "]").InnerText.Trim 'calculations from f to d to old code.
                ' Fields 4 to 7 of STATS[z2] are summed per position for every player, with no
                ' FindPos check. Players never at a position should carry zeros there.
                intA(z2) += Val(TildaParser(strPlayerData, 0, 4))
                intPO(z2) += Val(TildaParser(strPlayerData, 0, 5))
                intIF(z2) += Val(TildaParser(strPlayerData, 0, 6))
                intE(z2) += Val(TildaParser(strPlayerData, 0, 7))

                ' Positions 7, 8 and 9 are also pooled into slot 10, so index 10 becomes one
                ' combined outfield total for the ratios after the loop.
                If z2 >= 7 Then
                    intA(10) += Val(TildaParser(strPlayerData, 0, 4))
                    intPO(10) += Val(TildaParser(strPlayerData, 0, 5))
                    intIF(10) += Val(TildaParser(strPlayerData, 0, 6))
                    intE(10) += Val(TildaParser(strPlayerData, 0, 7))
                End If

            Next z2

            ' Every player adds IP/100 here, again without a FindPos check. Row 1 adds POS[1]
            ' field 0 times the same weight. For example, 200 IP with value 5 and 100 IP with
            ' value 2 give (10 + 2) / 3 = 4.
            sngNP100(0, 1) += 1 * Val(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CStr(z1) & "]/STATS").Attributes("IP").InnerText.Trim) / IPdefault
            sngNP100(1, 1) += Val(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CStr(z1) & "]/FIELD/POS[1]").InnerText.Trim, 0, 0)) * Val(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CStr(z1) & "]/STATS").Attributes("IP").InnerText.Trim) / IPdefault

            'added 12/19/09

            For z2 = 2 To 9

                strPlayerData = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CStr(z1) & "]/FIELD/STATS[" & CStr(z2) & "]").InnerText.Trim
                ' For positions 2 to 9 the weight is STATS[z2] field 1 divided by 100, so 150
                ' becomes 1.5.
                sngCP100 = Val(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CStr(z1) & "]/FIELD/STATS[" & CStr(z2) & "]").InnerText.Trim, 0, 1)) / 100

                sngNP100(0, z2) += sngCP100

                ' Zero-weight players add nothing to row 1. Row 0 already got their zero, so the
                ' weighted mean is unaffected.
                If sngCP100 > 0 Then
                    sngNP100(1, z2) = sngNP100(1, z2) + Val(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CStr(z1) & "]/FIELD/POS[" & CStr(z2) & "]").InnerText.Trim, 0, 0)) * sngCP100
                End If

            Next z2

            'make the fanGraph();

            rtn1 = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CStr(z1) & "]/FIELD/STATS[1]")

            ' Each FanGraph flag only moves from False to True, set by the first player with a
            ' nonzero value in the checked field. Nothing here clears them. Because VB's And
            ' evaluates both sides, TildaParser still runs after a flag is already set.
            If FanGraph(6) = False And Val(TildaParser(rtn1.InnerText.Trim, 0, 19)) <> 0 Then
                FanGraph(6) = True
            End If

            If FanGraph(8) = False And Val(TildaParser(rtn1.InnerText.Trim, 0, 21)) <> 0 Then
                FanGraph(8) = True
            End If

            ' STATS[2] field 15 controls FanGraph(2).
            rtn1 = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CStr(z1) & "]/FIELD/STATS[2]")

            If FanGraph(2) = False And Val(TildaParser(rtn1.InnerText.Trim, 0, 15)) <> 0 Then
                FanGraph(2) = True
            End If

            ' STATS[6] field 18 controls FanGraph(5).
            rtn1 = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CStr(z1) & "]/FIELD/STATS[6]")

            If FanGraph(5) = False And Val(TildaParser(rtn1.InnerText.Trim, 0, 18)) <> 0 Then
                FanGraph(5) = True
            End If

            ' STATS[8] is checked in four fields: 16, 14, 17 and 20 set FanGraph 3, 1, 4 and 7.
            rtn1 = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CStr(z1) & "]/FIELD/STATS[8]")

            If FanGraph(3) = False And Val(TildaParser(rtn1.InnerText.Trim, 0, 16)) <> 0 Then
                FanGraph(3) = True
            End If

            If FanGraph(1) = False And Val(TildaParser(rtn1.InnerText.Trim, 0, 14)) <> 0 Then
                FanGraph(1) = True
            End If

            If FanGraph(4) = False And Val(TildaParser(rtn1.InnerText.Trim, 0, 17)) <> 0 Then
                FanGraph(4) = True
            End If

            If FanGraph(7) = False And Val(TildaParser(rtn1.InnerText.Trim, 0, 20)) <> 0 Then
                FanGraph(7) = True
            End If

            'pitching averages needed for team ratings.

            If FindPos(z1, "1") > 0 Then

                '<STATS IP="0" K="0" HRA="0" HA="0" W="0" L="0" BB="0" HBP="0" F="0" D="0" />

                Dim decIP As Single = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CStr(z1) & "]/STATS").Attributes("IP").InnerText.Trim)
                ' Only players FindPos places at position 1 add to sngSzn(0). This total is the
                ' divisor for every pitcher rating below, so a pitcher with 0 IP adds nothing
                ' anywhere in this block.
                sngSzn(0) += 1 * decIP / IPdefault
                'pitchcountstart to player
                If Val(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CStr(z1) & "]/PITCH").Attributes("pitchCountStart").InnerText.Trim) > 0 Then
                    ' Counts only pitchers with a positive pitchCountStart, and the average is
                    ' their sum over their count. With no such pitcher the pitch-count box is left
                    ' as it was, not cleared.
                    sngPitchCountTime(0) += 1
                    sngPitchCountTime(1) += Val(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CStr(z1) & "]/PITCH").Attributes("pitchCountStart").InnerText.Trim)
                End If

                ' Each of the four pitch split nodes feeds three sums: key "44" into slots 1-4,
                ' key "43" into slots 5-8, and key "45" into slot 9. This is why the displayed
                ' averages divide by four times the total weight.
                rtn1 = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CStr(z1) & "]/PITCH/vsLHBBrk")

                sngSzn(1) += FindTotal("44", rtn1.InnerText.Trim) * decIP / IPdefault
                sngSzn(5) += FindTotal("43", rtn1.InnerText.Trim) * decIP / IPdefault
                ' Slot 9 collects key "45" from the vs-left breaking node here and from the other
                ' three nodes below.
                sngSzn(9) += FindTotal("45", rtn1.InnerText.Trim) * decIP / IPdefault

                rtn1 = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CStr(z1) & "]/PITCH/vsLHBFast")

                sngSzn(2) += FindTotal("44", rtn1.InnerText.Trim) * decIP / IPdefault
                sngSzn(6) += FindTotal("43", rtn1.InnerText.Trim) * decIP / IPdefault
                sngSzn(9) += FindTotal("45", rtn1.InnerText.Trim) * decIP / IPdefault

                rtn2 = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CStr(z1) & "]/PITCH/vsRHBBrk")

                sngSzn(3) += FindTotal("44", rtn2.InnerText.Trim) * decIP / IPdefault
                sngSzn(7) += FindTotal("43", rtn2.InnerText.Trim) * decIP / IPdefault
                sngSzn(9) += FindTotal("45", rtn2.InnerText.Trim) * decIP / IPdefault

                rtn2 = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CStr(z1) & "]/PITCH/vsRHBFast")

                sngSzn(4) += FindTotal("44", rtn2.InnerText.Trim) * decIP / IPdefault
                sngSzn(8) += FindTotal("43", rtn2.InnerText.Trim) * decIP / IPdefault
                sngSzn(9) += FindTotal("45", rtn2.InnerText.Trim) * decIP / IPdefault

                'pitcher pct "total"

                rtn1 = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CStr(z1) & "]/MATCH")

                'pwr = (lPw + rPw) / 2
                sngMatchRaw(0) += (Val(rtn1.Attributes("LPw").InnerText.Trim) + 1 + Val(rtn1.Attributes("RPw").InnerText.Trim) + 1) / 2 * decIP / IPdefault
                'prk = {(lprk - lvsp) + (rprk - rvsp)} / 2 * ip / ipdef
                sngMatchRaw(1) += (Val(rtn1.Attributes("LPrk").InnerText.Trim) - Val(rtn1.Attributes("LvsP").InnerText.Trim) + Val(rtn1.Attributes("RPrk").InnerText.Trim) - Val(rtn1.Attributes("RvsP").InnerText.Trim)) / 2 * decIP / IPdefault
                'pit/20 = {avgbreak + avgfast + gidxopp}
                sngMatchRaw(2) += _
                (Val(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CStr(z1) & "]/PITCH/vsLHBFast").InnerText.Trim, 12, 0)) + _
                 Val(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CStr(z1) & "]/PITCH/vsLHBBrk").InnerText.Trim, 12, 0)) + _
                 Val(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CStr(z1) & "]/PITCH/vsRHBFast").InnerText.Trim, 12, 0)) + _
                 Val(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CStr(z1) & "]/PITCH/vsRHBBrk").InnerText.Trim, 12, 0))) / 4 * decIP / IPdefault

                'vsp = {(lvsp - lrf) + (rvsp - rrf)} / 2 * ip / ipdef

                '****BUG**** IP only applies to pitch count info for pitchers (hitters IP = 0 (scout in game.xml). However, in Pl_DATA.XML, Stats/IP = PA.

                'Also, there are multiple data for multiposition players and the actual IP is not specified in a way by which the data could be determined.
                'ie: IP could be hold * 3 + Primary GP position player + warm up GP position * hold * 2

                sngMatchRaw(3) += (Val(rtn1.Attributes("LvsP").InnerText.Trim) - Val(rtn1.Attributes("LRF").InnerText.Trim) + Val(rtn1.Attributes("RvsP").InnerText.Trim) - Val(rtn1.Attributes("RRF").InnerText.Trim)) / 2 * decIP / IPdefault

                'sngPitchDefAvg() is not used as it needs to be done for all players on the team at the same time since 1 IP player is the default for urate stuff.  Its done player vs player in the pitch screen. It can be done team vs team in league.

                'default avgs
                sngPitchPosAvg(1) += (Val(rtn1.Attributes("LP").InnerText.Trim) - Val(rtn1.Attributes("LPw").InnerText.Trim) + Val(rtn1.Attributes("RP").InnerText.Trim) - Val(rtn1.Attributes("RPw").InnerText.Trim)) / 2 * decIP / IPdefault
                ' Each slot takes the gap between one MATCH attribute pair and the previous pair,
                ' averaged over left and right. The chain is P-Pw, C-P, 1B-C and so on up to
                ' RF-CF. Summing slots 1 through 9 therefore gives ((LRF - LPw) + (RRF - RPw)) /
                ' 2, weighted.
                sngPitchPosAvg(2) += (Val(rtn1.Attributes("LC").InnerText.Trim) - Val(rtn1.Attributes("LP").InnerText.Trim) + Val(rtn1.Attributes("RC").InnerText.Trim) - Val(rtn1.Attributes("RP").InnerText.Trim)) / 2 * decIP / IPdefault
                sngPitchPosAvg(3) += (Val(rtn1.Attributes("L1B").InnerText.Trim) - Val(rtn1.Attributes("LC").InnerText.Trim) + Val(rtn1.Attributes("R1B").InnerText.Trim) - Val(rtn1.Attributes("RC").InnerText.Trim)) / 2 * decIP / IPdefault
                sngPitchPosAvg(4) += (Val(rtn1.Attributes("L2B").InnerText.Trim) - Val(rtn1.Attributes("L1B").InnerText.Trim) + Val(rtn1.Attributes("R2B").InnerText.Trim) - Val(rtn1.Attributes("R1B").InnerText.Trim)) / 2 * decIP / IPdefault
                sngPitchPosAvg(5) += (Val(rtn1.Attributes("L3B").InnerText.Trim) - Val(rtn1.Attributes("L2B").InnerText.Trim) + Val(rtn1.Attributes("R3B").InnerText.Trim) - Val(rtn1.Attributes("R2B").InnerText.Trim)) / 2 * decIP / IPdefault
                sngPitchPosAvg(6) += (Val(rtn1.Attributes("LSS").InnerText.Trim) - Val(rtn1.Attributes("L3B").InnerText.Trim) + Val(rtn1.Attributes("RSS").InnerText.Trim) - Val(rtn1.Attributes("R3B").InnerText.Trim)) / 2 * decIP / IPdefault
                sngPitchPosAvg(7) += (Val(rtn1.Attributes("LLF").InnerText.Trim) - Val(rtn1.Attributes("LSS").InnerText.Trim) + Val(rtn1.Attributes("RLF").InnerText.Trim) - Val(rtn1.Attributes("RSS").InnerText.Trim)) / 2 * decIP / IPdefault
                sngPitchPosAvg(8) += (Val(rtn1.Attributes("LCF").InnerText.Trim) - Val(rtn1.Attributes("LLF").InnerText.Trim) + Val(rtn1.Attributes("RCF").InnerText.Trim) - Val(rtn1.Attributes("RLF").InnerText.Trim)) / 2 * decIP / IPdefault
                sngPitchPosAvg(9) += (Val(rtn1.Attributes("LRF").InnerText.Trim) - Val(rtn1.Attributes("LCF").InnerText.Trim) + Val(rtn1.Attributes("RRF").InnerText.Trim) - Val(rtn1.Attributes("RCF").InnerText.Trim)) / 2 * decIP / IPdefault

            End If
        Next z1

        'now put the results of the above in the lblbatterbb36 etc.

        Me.txtBatterBB36.Text = (sngDisc(1) / sngDisc(0)).ToString
        Me.txtBatterK36.Text = (sngDisc(2) / sngDisc(0)).ToString
        Me.txtBatterHBP36.Text = (sngDisc(3) / sngDisc(0)).ToString

        ' Comparing a Single to Nothing tests it against 0. So the message appears when no pitcher
        ' added any innings, and the team-rating outputs in this branch (including FldPct, DPPct
        ' and ClutchX) are then left unchanged.
        If sngSzn(0) = Nothing Then
            MsgBox("Need to generate pitchers before generating hitters.")
        Else

            ' Each pitcher contributed four weighted terms per key, so dividing by weight times
            ' four gives the innings-weighted average of the four splits. For example, one 200 IP
            ' pitcher with key "44" values 3, 5, 4, 4 gives 32 / 8 = 4.
            Me.txtBBper36.Text = (sngSzn(1) + sngSzn(2) + sngSzn(3) + sngSzn(4)) / (sngSzn(0) * 4)
            Me.txtSOper36.Text = (sngSzn(5) + sngSzn(6) + sngSzn(7) + sngSzn(8)) / (sngSzn(0) * 4)
            Me.txtHBPper36.Text = sngSzn(9) / (sngSzn(0) * 4)

            'Display fields
            Me.txtErr1.Text = intFldPct(1, 1) / intFldPct(0, 1)
            ' VB's / operator returns Double even for Integer operands, so these ratios keep their
            ' fractional part.
            Me.txtErr2.Text = intFldPct(1, 2) / intFldPct(0, 2)
            Me.txtErr3.Text = intFldPct(1, 3) / intFldPct(0, 3)
            Me.txtErr4.Text = intFldPct(1, 4) / intFldPct(0, 4)
            Me.txtErr5.Text = intFldPct(1, 5) / intFldPct(0, 5)
            Me.txtErr6.Text = intFldPct(1, 6) / intFldPct(0, 6)
            Me.txtErr7.Text = intFldPct(1, 7) / intFldPct(0, 7)
            Me.txtErr8.Text = intFldPct(1, 8) / intFldPct(0, 8)
            Me.txtErr9.Text = intFldPct(1, 9) / intFldPct(0, 9)

            ' Every MATCH-based sum was weighted by IP/100, so dividing by the total weight
            ' sngSzn(0) turns it back into an innings-weighted mean.
            Me.txtPitPer20.Text = sngMatchRaw(2) / sngSzn(0)
            Me.txtPwr100.Text = sngMatchRaw(0) / sngSzn(0)
            Me.txtPrk100.Text = sngMatchRaw(1) / sngSzn(0)
            Me.txtVsP100.Text = sngMatchRaw(3) / sngSzn(0)

            ' These nine boxes show the averaged gaps between consecutive MATCH attributes built
            ' inside the pitcher block.
            Me.txtP100.Text = sngPitchPosAvg(1) / sngSzn(0)
            Me.txtC100.Text = sngPitchPosAvg(2) / sngSzn(0)
            Me.txt1B100.Text = sngPitchPosAvg(3) / sngSzn(0)
            Me.txt2B100.Text = sngPitchPosAvg(4) / sngSzn(0)
            Me.txt3B100.Text = sngPitchPosAvg(5) / sngSzn(0)
            Me.txtSS100.Text = sngPitchPosAvg(6) / sngSzn(0)
            Me.txtLF100.Text = sngPitchPosAvg(7) / sngSzn(0)
            Me.txtCF100.Text = sngPitchPosAvg(8) / sngSzn(0)
            Me.txtRF100.Text = sngPitchPosAvg(9) / sngSzn(0)

            ' When no player at the position added weight, the box is cleared instead of dividing
            ' by zero.
            If sngHold(0) > 0 Then
                Me.txtLgPHold.Text = sngHold(1) / sngHold(0)
            Else
                Me.txtLgPHold.Text = ""
            End If

            If sngArm(0) > 0 Then
                Me.txtLgCArm.Text = sngArm(1) / sngArm(0)
            Else
                Me.txtLgCArm.Text = ""
            End If

            ' Position 1 is weighted by IP/100 for every player, while positions 2-9 use the
            ' fields built in the second position loop.
            Me.txtLgAvgPos1.Text = sngNP100(1, 1) / sngNP100(0, 1)
            Me.txtLgAvgPos2.Text = sngNP100(1, 2) / sngNP100(0, 2)
            Me.txtLgAvgPos3.Text = sngNP100(1, 3) / sngNP100(0, 3)
            Me.txtLgAvgPos4.Text = sngNP100(1, 4) / sngNP100(0, 4)
            Me.txtLgAvgPos5.Text = sngNP100(1, 5) / sngNP100(0, 5)
            Me.txtLgAvgPos6.Text = sngNP100(1, 6) / sngNP100(0, 6)
            Me.txtLgAvgPos7.Text = sngNP100(1, 7) / sngNP100(0, 7)
            Me.txtLgAvgPos8.Text = sngNP100(1, 8) / sngNP100(0, 8)
            Me.txtLgAvgPos9.Text = sngNP100(1, 9) / sngNP100(0, 9)

            ' The infield value is a weighted mean of positions 1-6. The weights 2.5, 1, 2, 9, 6
            ' and 8 add up to 28.5, so the result stays on the same scale as the inputs. Val reads
            ' back the strings just written to the boxes.
            Me.txtIFAvgPer20.Text = (Val(Me.txtLgAvgPos1.Text) * 2.5 / 28.5 + Val(Me.txtLgAvgPos2.Text) * 1 / 28.5 + Val(Me.txtLgAvgPos3.Text) * 2 / 28.5 + Val(Me.txtLgAvgPos4.Text) * 9 / 28.5 + Val(Me.txtLgAvgPos5.Text) * 6 / 28.5 + Val(Me.txtLgAvgPos6.Text) * 8 / 28.5)
            ' Outfield weights 6, 7.5 and 6 add up to 19.5, giving a normalized weighted mean of
            ' positions 7-9.
            Me.txtOFAvgPer20.Text = (Val(Me.txtLgAvgPos7.Text) * 6 / 19.5 + Val(Me.txtLgAvgPos8.Text) * 7.5 / 19.5 + Val(Me.txtLgAvgPos9.Text) * 6 / 19.5)

            If sSpdSPA(0) > 0 Then
                ' The "#.0" format shows one decimal, so a sum of 55 over 2 players displays as
                ' 27.5. A dash is shown when no player had a positive value.
                Me.txtLgSprintSpeed.Text = Format(sSpdSPA(1) / sSpdSPA(0), "#.0")
            Else
                Me.txtLgSprintSpeed.Text = "-"
            End If

            If sngPitchCountTime(0) > 0 Then
                ' The average starting pitch count is shown with one decimal. This box is filled
                ' only when at least one pitcher had a positive pitchCountStart.
                Me.txtPitchCountAvg.Text = Format(sngPitchCountTime(1) / sngPitchCountTime(0), "#.0")
            End If

            'rtro
            ClutchX = intHitPA(0) / intHitPA(1)

            'Positional field pcts.. only works for fielders.

            For z1 = 1 To 10
                ' Slot 10 is the pooled outfield. For example, A = 20, PO = 50 and IF = 30 give 30
                ' / 100 = 0.3.
                FldPct(z1) = intIF(z1) / (intA(z1) + intPO(z1) + intIF(z1))
                ' Multiplies by 3/2 and by 36. For example, E = 7 with A + PO = 70 gives 0.1 × 1.5
                ' × 36 = 5.4.
                DPPct(z1) = intE(z1) / (intA(z1) + intPO(z1)) * 3 / 2 * 36
            Next z1

        End If

        'Make gdpper36pa and gdpoppper36pa

        If intHit(1) > 0 Then
            ' This ratio and the SF ratio below run whether or not pitcher innings were found.
            ' When the opportunity total is zero, they fall back to dividing by sngDisc(0).
            GDPperGDPOpp = intHit(0) / intHit(1)
        Else
            GDPperGDPOpp = intHit(0) / sngDisc(0)
        End If

        If intClutch(1) > 0 Then
            ' Uses the same fallback rule as GDPperGDPOpp, with fields 12 and 19 in place of 16
            ' and 18.
            SFperSFOpp = intClutch(0) / intClutch(1)
        Else
            SFperSFOpp = intClutch(0) / sngDisc(0)
        End If

        'reset progress bar

        Me.ProgressBar1.Value = 0
        ' Cursor, progress bar and status text go back to their idle state on both the message and
        ' the normal path.
        Me.Cursor = Cursors.Default
        Me.tbTxtInfo.Clear()

    End Sub


#End Region

End Class
