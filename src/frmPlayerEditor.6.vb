' Fills and clears the player editor's statistics boxes from the league XML held in xmlBB. Each
' Show routine finds a PLAYER element by its 1-based position p with an XPath query, pulls
' numbered fields out of node text through TildaParser, and writes them to text boxes. Along the
' way it works out ERA, batting average, slugging, on-base, OPS, extra-base-taken percentage and
' BB/K. ShowStatsLeagueAverages reads the pitcher split boxes that ShowStatsPitcher fills, so it
' should run after it for the same player. ShowStatsPitcher is the only routine here that writes
' back into the XML, where it stores the ERA it computes.
Option Strict Off
Option Explicit On

Imports System.Xml

Partial Public Class frmPlayerEditor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Blanks the player-specific boxes so one player's numbers don't carry over to the next. The
    ''' boxes filled by ShowLeagueStats (txtLgLeague, txtLgGms, txtLgXBTPct and the rest) and the
    ''' cboBB1/cboBB2 combos are not touched and keep their values.
    ''' </summary>
    Public Sub ClearStats()

        txtOutput.Clear()
        txtGames.Clear()
        txtLeftAB.Clear()
        txtLeftHits.Clear()
        txtLeftDoubles.Clear()
        txtLeftTriples.Clear()
        txtLeftHomeruns.Clear()
        txtLeftRBI.Clear()
        txtLeftBB.Clear()
        txtLeftSO.Clear()
        txtRightAB.Clear()
        txtRightHits.Clear()
        txtRightDoubles.Clear()
        txtRightTriples.Clear()
        txtRightHomeruns.Clear()
        txtRightRBI.Clear()
        txtRightBB.Clear()
        txtRightSO.Clear()
        txtRuns.Clear()
        txtIBB.Clear()

        txtHBP.Clear()
        txtSH.Clear()
        txtSF.Clear()
        txtSB.Clear()
        txtCS.Clear()
        txtGDP.Clear()
        txtHoldsRunners.Clear()

        ' The position combo is reset to the placeholder text "Pos" rather than emptied.
        cboPosition.Text = "Pos"
        txtFieldingGames.Clear()
        txtFieldingPO.Clear()
        txtFieldingA.Clear()
        txtFieldingE.Clear()
        txtFieldingDP.Clear()
        txtFieldingWP.Clear()
        txtFieldingBK.Clear()
        txtFieldingInnings.Clear()
        txtFieldingCatcherBlocks.Clear()

        txtFastball.Clear()
        txtBreakingball.Clear()

        txtIP.Clear()
        txtGS.Clear()
        txtLgERA.Clear()
        txtLGSlugPct.Clear()
        txtLgOBP.Clear()
        txtLGBA.Clear()
        txtLgHRPct.Clear()
        txtLgOBP.Clear()
        txtBBLeft.Clear()
        txtBBRight.Clear()
        txtSOLeft.Clear()
        txtSORight.Clear()
        txtSILeft.Clear()
        txtSIRight.Clear()
        txtSILeftIF.Clear()
        txtSIRightIF.Clear()
        txtDOLeft.Clear()
        txtDORight.Clear()
        txtTRLeft.Clear()
        txtTRRight.Clear()
        txtHRLeft.Clear()
        txtHRRight.Clear()
        txtHBPLeft.Clear()
        txtHBPRight.Clear()

        txtBBLB.Clear()
        txtBBRB.Clear()
        txtSOLB.Clear()
        txtSORB.Clear()
        txtHBPLB.Clear()
        txtHBPRB.Clear()

        txtGames.Clear()
        txtGS.Clear()
        txtIP.Clear()
        txtFastball.Clear()
        txtBreakingball.Clear()

        txtLeftAB.Clear()
        txtLeftHits.Clear()
        txtLeftDoubles.Clear()
        txtLeftTriples.Clear()
        txtLeftHomeruns.Clear()
        txtLeftRBI.Clear()
        txtLeftBB.Clear()
        txtLeftSO.Clear()
        txtRightAB.Clear()
        txtRightHits.Clear()
        txtRightDoubles.Clear()
        txtRightTriples.Clear()
        txtRightHomeruns.Clear()
        txtRightRBI.Clear()
        txtRightBB.Clear()
        txtRightSO.Clear()
        txtRuns.Clear()
        txtIBB.Clear()

        txtSB.Clear()
        txtCS.Clear()
        txtGDP.Clear()
        txtHBP.Clear()
        txtSH.Clear()
        txtSF.Clear()

        txtPLeftAB.Clear()
        txtPLeftHits.Clear()
        txtPLeftDoubles.Clear()
        txtPLeftTriples.Clear()
        txtPLeftHomeruns.Clear()
        txtPLeftRBI.Clear()
        txtPLeftBB.Clear()
        txtPLeftSO.Clear()
        txtPRightAB.Clear()
        txtPRightHits.Clear()
        txtPRightDoubles.Clear()
        txtPRightTriples.Clear()
        txtPRightHomeruns.Clear()
        txtPRightRBI.Clear()
        txtPRightBB.Clear()
        txtPRightSO.Clear()

        txtPERA.Clear()
        txtPIBB.Clear()
        txtPHBP.Clear()
        txtPWins.Clear()
        txtPLosses.Clear()
        txtPSaves.Clear()
        txtPWP.Clear()
        txtPBK.Clear()

        txtPGames.Clear()
        txtPGS.Clear()
        txtIP.Clear()
        txtAge.Clear()
        txtPSHO.Clear()
        txtPCG.Clear()

        txtPLeftAB.Clear()
        txtPLeftHits.Clear()
        txtPLeftDoubles.Clear()
        txtPLeftTriples.Clear()
        txtPLeftHomeruns.Clear()
        txtPLeftRBI.Clear()
        txtPLeftBB.Clear()
        txtPLeftSO.Clear()
        txtPRightAB.Clear()
        txtPRightHits.Clear()
        txtPRightDoubles.Clear()
        txtPRightTriples.Clear()
        txtPRightHomeruns.Clear()
        txtPRightRBI.Clear()
        txtPRightBB.Clear()
        txtPRightSO.Clear()
        txtPERA.Clear()

        txtPIBB.Clear()
        txtPHBP.Clear()

        txtPWP.Clear()
        txtPBK.Clear()

        txtPWins.Clear()
        txtPLosses.Clear()
        txtPSaves.Clear()

        txtLgPnP.Clear()
        txtLGBA.Clear()
        txtLGSlugPct.Clear()
        txtLgERA.Clear()
        txtLgHRPct.Clear()
        txtLgOBP.Clear()
        txtLGBBK.Clear()

        txtFastball.Clear()
        txtBreakingball.Clear()

        txtHoldsRunners.Clear()

        txtPRuns.Clear()
        txtPEarnedRuns.Clear()
        txtCSB.Clear()
        txtCCS.Clear()

        txtFielded.Clear()
        txtFieldedBallsHit.Clear()
        txtFieldedHits.Clear()
        txtRange.Clear()

        txtBA.Clear()
        txtSlg.Clear()
        txtOBP.Clear()
        txtOBPS.Clear()
        txtHXBTopp.Clear()
        txtHXBT.Clear()
        txtXBTPct.Clear()
        txtSprintSpeed.Clear()
        txtFanGraphUBR.Clear()
        txtFanGraphSPD.Clear()
        txtGDOpportunities.Clear()
        txtSFOpportunities.Clear()
        txtSIP.Clear()
        txtPPB.Clear()
        txtPGIDP.Clear()
        txtPGDOpportunities.Clear()
        txtBBKL.Clear()
        txtBBKR.Clear()

    End Sub

    ''' <summary>
    ''' Loads one pitcher's line from PLAYER[p]. Split hitting figures come from the
    ''' PITCH/STATSvsLHB and STATSvsRHB nodes. Every other pitching total, including wins, earned
    ''' runs and pitch ratings, is read from the vs-left node alone.
    ''' </summary>
    Public Sub ShowStatsPitcher(p As Int16)

        Dim StatsNode As XmlElement, StatsPlayerNode As XmlElement, FieldStatsNode As XmlElement
        Dim IPX As Single, PitchNode As XmlElement, vsLHNode As XmlElement, vsRHNode As XmlElement
        Dim X As String = ""

        ' XPath positions start at 1, so a zero or negative p would match nothing. Any later
        ' .Attributes or .InnerText on the resulting Nothing would throw.
        If p < 1 Then Exit Sub

        ' Each lookup below must find its node. A player with no PITCH, STATSvsRHB or FIELD/STATS
        ' element makes the first access to that variable throw.
        StatsPlayerNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CStr(p) & "]")
        StatsNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CStr(p) & "]/STATS")
        vsLHNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CStr(p) & "]/PITCH/STATSvsLHB")
        vsRHNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CStr(p) & "]/PITCH/STATSvsRHB")
        PitchNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CStr(p) & "]/PITCH")
        FieldStatsNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CStr(p) & "]/FIELD/STATS[1]")
        'setup technical stats
        txtAge.Text = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CStr(p) & "]").Attributes("age").InnerText.Trim
        txtPGames.Text = StatsNode.Attributes("G").InnerText.Trim
        txtPGS.Text = StatsNode.Attributes("GS").InnerText.Trim
        txtIP.Text = StatsNode.Attributes("IP").InnerText.Trim
        ' txtSIP, txtPCG and txtPSHO are the only fields here read with a second TildaParser
        ' argument of 80 instead of 0.
        txtSIP.Text = TildaParser(vsLHNode.InnerText.Trim, 80, 27)
        ' Innings are stored in thirds after the dot. For "45.1", Int(Val) gives 45, then the last
        ' character "1" adds 1/3, so IPX = 45.333. Only the final digit is read, so this relies on
        ' a single digit after the dot.
        IPX = Int(Val(StatsNode.Attributes("IP").InnerText.Trim))
        If InStr(StatsNode.Attributes("IP").InnerText.Trim, ".") > 0 Then IPX = IPX + (Val(Strings.Right(StatsNode.Attributes("IP").InnerText.Trim, 1)) / 3)
        txtPCG.Text = TildaParser(vsLHNode.InnerText.Trim, 80, 28)
        txtPSHO.Text = TildaParser(vsLHNode.InnerText, 80, 29)
        txtHoldsRunners.Text = PitchNode.Attributes("hold").InnerText.Trim

        'get left hitters stats
        txtPLeftAB.Text = TildaParser(vsLHNode.InnerText.Trim, 0, 5)
        ' Field indices match the hitter routine: 5 at-bats, 1 hits, 2 doubles, 3 triples, 4 home
        ' runs, 7 RBI, 8 walks, 9 strikeouts.
        txtPLeftHits.Text = TildaParser(vsLHNode.InnerText.Trim, 0, 1)
        txtPLeftDoubles.Text = TildaParser(vsLHNode.InnerText.Trim, 0, 2)
        txtPLeftTriples.Text = TildaParser(vsLHNode.InnerText.Trim, 0, 3)
        txtPLeftHomeruns.Text = TildaParser(vsLHNode.InnerText.Trim, 0, 4)
        txtPLeftRBI.Text = TildaParser(vsLHNode.InnerText.Trim, 0, 7)
        txtPLeftBB.Text = TildaParser(vsLHNode.InnerText.Trim, 0, 8)
        txtPLeftSO.Text = TildaParser(vsLHNode.InnerText.Trim, 0, 9)

        'get right hitters stats

        txtPRightAB.Text = TildaParser(vsRHNode.InnerText.Trim, 0, 5)
        ' Same indices as the left-hand block, read from the vs-right node.
        txtPRightHits.Text = TildaParser(vsRHNode.InnerText.Trim, 0, 1)
        txtPRightDoubles.Text = TildaParser(vsRHNode.InnerText.Trim, 0, 2)
        txtPRightTriples.Text = TildaParser(vsRHNode.InnerText.Trim, 0, 3)
        txtPRightHomeruns.Text = TildaParser(vsRHNode.InnerText.Trim, 0, 4)
        txtPRightRBI.Text = TildaParser(vsRHNode.InnerText.Trim, 0, 7)
        txtPRightBB.Text = TildaParser(vsRHNode.InnerText.Trim, 0, 8)
        txtPRightSO.Text = TildaParser(vsRHNode.InnerText.Trim, 0, 9)

        ' ERA is earned runs (field 12) per nine innings. With 15 earned runs over IPX 45.333, 15
        ' / 45.333 * 9 = 2.978, shown as "2.98". With zero innings the box shows "-" and no ERA is
        ' stored.
        If IPX > 0 Then
            txtPERA.Text = Format(Val(TildaParser(vsLHNode.InnerText.Trim, 0, 12)) / IPX * 9, "0.00")
            ' Writes the formatted ERA back onto the STATS element. This changes the in-memory
            ' document, not just the display.
            StatsNode.SetAttribute("ERA", txtPERA.Text.Trim)
        Else
            txtPERA.Text = "-"
        End If
        txtPIBB.Text = TildaParser(vsLHNode.InnerText.Trim, 0, 11)
        txtPHBP.Text = TildaParser(vsLHNode.InnerText.Trim, 0, 10)
        txtPWP.Text = TildaParser(vsLHNode.InnerText.Trim, 0, 13)
        txtPBK.Text = TildaParser(vsLHNode.InnerText.Trim, 0, 14)
        ' Passed balls come from the first FIELD/STATS element, not from the pitching splits.
        txtPPB.Text = TildaParser(FieldStatsNode.InnerText.Trim, 0, 8)

        txtPGIDP.Text = TildaParser(vsLHNode.InnerText.Trim, 0, 18)
        txtPGDOpportunities.Text = TildaParser(vsLHNode.InnerText.Trim, 0, 78)

        txtPWins.Text = TildaParser(vsLHNode.InnerText.Trim, 0, 21)
        txtPLosses.Text = TildaParser(vsLHNode.InnerText.Trim, 0, 22)
        txtPSaves.Text = TildaParser(vsLHNode.InnerText.Trim, 0, 23)
        txtFastball.Text = TildaParser(vsLHNode.InnerText.Trim, 0, 24)
        txtBreakingball.Text = TildaParser(vsLHNode.InnerText.Trim, 0, 25)

        txtPRuns.Text = TildaParser(vsLHNode.InnerText.Trim, 0, 6)
        ' Field 12 is the same value used as the ERA numerator above, so this box and txtPERA stay
        ' consistent.
        txtPEarnedRuns.Text = TildaParser(vsLHNode.InnerText.Trim, 0, 12)

        X = PitchNode.GetAttribute("bb1").Trim

        cboBB1.Text = "None"
        cboBB2.Text = "None"
        ' The final combo text comes from the bb1 and bb2 attributes. GetAttribute returns an
        ' empty string for an absent attribute, and that empty string replaces the "None" preset.
        cboBB1.Text = PitchNode.GetAttribute("bb1").Trim
        cboBB2.Text = PitchNode.GetAttribute("bb2").Trim

    End Sub

    ''' <summary>
    ''' Loads a position player's hitting from HIT/STATSvsLHP and STATSvsRHP. p has no declared
    ''' type, so under Option Strict Off it is an Object, and it is concatenated straight into the
    ''' XPath.
    ''' </summary>
    Public Sub ShowStatsPlayer(p)
        Dim StatsNodeL As XmlElement, StatsNodeR As XmlElement

        If p < 1 Then Exit Sub

        StatsNodeL = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/HIT/STATSvsLHP")
        StatsNodeR = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/HIT/STATSvsRHP")
        txtAge.Text = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]").Attributes("age").InnerText.Trim
        ' Games come from field 15 of the vs-left node. GS is blanked because games started only
        ' applies to the pitcher view.
        txtGames.Text = TildaParser(StatsNodeL.InnerText.Trim, 0, 15)
        txtGS.Text = ""
        txtLeftAB.Text = TildaParser(StatsNodeL.InnerText.Trim, 0, 5)
        txtLeftHits.Text = TildaParser(StatsNodeL.InnerText.Trim, 0, 1)
        txtLeftDoubles.Text = TildaParser(StatsNodeL.InnerText.Trim, 0, 2)
        txtLeftTriples.Text = TildaParser(StatsNodeL.InnerText.Trim, 0, 3)
        txtLeftHomeruns.Text = TildaParser(StatsNodeL.InnerText.Trim, 0, 4)
        txtLeftRBI.Text = TildaParser(StatsNodeL.InnerText.Trim, 0, 7)
        txtLeftBB.Text = TildaParser(StatsNodeL.InnerText.Trim, 0, 8)
        txtLeftSO.Text = TildaParser(StatsNodeL.InnerText.Trim, 0, 9)

        txtRightAB.Text = TildaParser(StatsNodeR.InnerText.Trim, 0, 5)
        txtRightHits.Text = TildaParser(StatsNodeR.InnerText.Trim, 0, 1)
        txtRightDoubles.Text = TildaParser(StatsNodeR.InnerText.Trim, 0, 2)
        txtRightTriples.Text = TildaParser(StatsNodeR.InnerText.Trim, 0, 3)
        txtRightHomeruns.Text = TildaParser(StatsNodeR.InnerText.Trim, 0, 4)
        txtRightRBI.Text = TildaParser(StatsNodeR.InnerText.Trim, 0, 7)
        txtRightBB.Text = TildaParser(StatsNodeR.InnerText.Trim, 0, 8)
        txtRightSO.Text = TildaParser(StatsNodeR.InnerText.Trim, 0, 9)

        ' Runs, IBB, HBP, sacrifices, steals, GDP, opportunities and the speed figures are all
        ' taken from the vs-left node only, with no right-hand counterpart added.
        txtRuns.Text = TildaParser(StatsNodeL.InnerText.Trim, 0, 6)
        txtIBB.Text = TildaParser(StatsNodeL.InnerText.Trim, 0, 17)
        txtHBP.Text = TildaParser(StatsNodeL.InnerText.Trim, 0, 10)
        txtSH.Text = TildaParser(StatsNodeL.InnerText.Trim, 0, 11)
        txtSF.Text = TildaParser(StatsNodeL.InnerText.Trim, 0, 12)

        txtSB.Text = TildaParser(StatsNodeL.InnerText.Trim, 0, 13)
        txtCS.Text = TildaParser(StatsNodeL.InnerText.Trim, 0, 14)
        txtGDP.Text = TildaParser(StatsNodeL.InnerText.Trim, 0, 16)

        txtFanGraphUBR.Text = TildaParser(StatsNodeL.InnerText.Trim, 0, 70)
        txtFanGraphSPD.Text = TildaParser(StatsNodeL.InnerText.Trim, 0, 71)

        txtGDOpportunities.Text = TildaParser(StatsNodeL.InnerText.Trim, 0, 18)
        txtSFOpportunities.Text = TildaParser(StatsNodeL.InnerText.Trim, 0, 19)

        ' Average is hits over at-bats summed across both splits. For 30+45 hits in 100+150
        ' at-bats, 75/250 gives ".300". The ".000" format drops the leading zero.
        If (Val(TildaParser(StatsNodeL.InnerText.Trim, 0, 5)) + Val(TildaParser(StatsNodeR.InnerText.Trim, 0, 5))) > 0 Then
            txtBA.Text = Format((Val(TildaParser(StatsNodeL.InnerText.Trim, 0, 1)) + Val(TildaParser(StatsNodeR.InnerText.Trim, 0, 1))) / (Val(TildaParser(StatsNodeL.InnerText.Trim, 0, 5)) + Val(TildaParser(StatsNodeR.InnerText.Trim, 0, 5))), ".000")
        Else
            txtBA.Text = "-"
        End If

        ' Total bases are counted as hits plus one extra per double, two per triple and three per
        ' home run. For 75 hits, 15 doubles, 2 triples and 10 homers, 75+15+4+30 = 124, and
        ' 124/250 = ".496". Unlike the average, this division has no zero-at-bat branch.
        txtSlg.Text = Format((Val(TildaParser(StatsNodeL.InnerText.Trim, 0, 1)) + Val(TildaParser(StatsNodeR.InnerText.Trim, 0, 1)) + Val(TildaParser(StatsNodeL.InnerText.Trim, 0, 2)) + Val(TildaParser(StatsNodeR.InnerText.Trim, 0, 2)) + (Val(TildaParser(StatsNodeL.InnerText.Trim, 0, 3)) * 2) + (Val(TildaParser(StatsNodeR.InnerText.Trim, 0, 3)) * 2) + (Val(TildaParser(StatsNodeL.InnerText.Trim, 0, 4)) * 3) + Val(TildaParser(StatsNodeR.InnerText.Trim, 0, 4) * 3)) / (Val(TildaParser(StatsNodeL.InnerText.Trim, 0, 5)) + Val(TildaParser(StatsNodeR.InnerText.Trim, 0, 5))), ".000")

        ' On-base is (hits + walks + HBP) / (at-bats + walks + HBP + sacrifice flies). HBP (field
        ' 10) and SF (field 12) are read from the vs-left node only. For 75 hits, 25 walks, 5 HBP
        ' and 5 SF in 250 at-bats, 105/285 gives ".368".
        txtOBP.Text = Format((Val(TildaParser(StatsNodeL.InnerText.Trim, 0, 1)) + Val(TildaParser(StatsNodeR.InnerText.Trim, 0, 1)) + Val(TildaParser(StatsNodeL.InnerText.Trim, 0, 10)) + Val(TildaParser(StatsNodeL.InnerText.Trim, 0, 8)) + Val(TildaParser(StatsNodeR.InnerText.Trim, 0, 8))) / (Val(TildaParser(StatsNodeL.InnerText.Trim, 0, 5)) + Val(TildaParser(StatsNodeR.InnerText.Trim, 0, 5)) + Val(TildaParser(StatsNodeL.InnerText.Trim, 0, 8)) + Val(TildaParser(StatsNodeR.InnerText.Trim, 0, 8)) + Val(TildaParser(StatsNodeL.InnerText.Trim, 0, 10)) + Val(TildaParser(StatsNodeL.InnerText.Trim, 0, 12))), ".000")

        ' OPS adds the already rounded text of the two boxes, so .368 + .496 shows as ".864". Any
        ' change to their formats changes this sum.
        txtOBPS.Text = Format(Val(txtOBP.Text) + Val(txtSlg.Text), ".000")

        txtHXBTopp.Text = TildaParser(StatsNodeL.InnerText.Trim, 0, 68)
        txtHXBT.Text = TildaParser(StatsNodeL.InnerText.Trim, 0, 69)
        ' Extra bases taken as a percentage of opportunities, for example 12 taken in 40 chances
        ' gives "30.0". With no opportunities the box shows "-".
        If Val(txtHXBTopp.Text) > 0 Then
            txtXBTPct.Text = Format(Val(txtHXBT.Text) / Val(txtHXBTopp.Text) * 100, "0.0")
        Else
            txtXBTPct.Text = "-"
        End If
        txtSprintSpeed.Text = TildaParser(StatsNodeL.InnerText.Trim, 0, 72)


    End Sub

    ''' <summary>
    ''' BB/K is computed from the pitcher split boxes, not from the XML. ShowStatsPitcher must have
    ''' filled them for the same player first. The league figures come from fields 42 to 48 of the
    ''' player's HIT/STATSLg node.
    ''' </summary>
    Public Sub ShowStatsLeagueAverages(ByVal p As Int16)
        Dim StatsNode As XmlElement

        StatsNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/HIT/STATSLg")

        ' With 40 walks and 80 strikeouts against left-handed hitters, 40/80 shows as "0.50". Each
        ' side is computed on its own.
        txtBBKL.Text = Format(Val(txtPLeftBB.Text) / Val(txtPLeftSO.Text), "0.00")
        txtBBKR.Text = Format(Val(txtPRightBB.Text) / Val(txtPRightSO.Text), "0.00")

        txtLGBA.Text = TildaParser(StatsNode.InnerText.Trim, 0, 42) 'lg ba
        txtLgERA.Text = TildaParser(StatsNode.InnerText.Trim, 0, 43) 'lg era
        txtLGSlugPct.Text = TildaParser(StatsNode.InnerText.Trim, 0, 44) 'lg slg
        txtLGBBK.Text = TildaParser(StatsNode.InnerText.Trim, 0, 45) 'BB/K
        txtLgPnP.Text = TildaParser(StatsNode.InnerText.Trim, 0, 46) ' pitches per plate appearance
        txtLgHRPct.Text = TildaParser(StatsNode.InnerText.Trim, 0, 47) 'home run percent
        txtLgOBP.Text = TildaParser(StatsNode.InnerText.Trim, 0, 48) ' on base percentage
    End Sub
    ''' <summary>
    ''' Fills the league panel from the same HIT/STATSLg node as ShowStatsLeagueAverages, using
    ''' fields 0 to 19, plus the player's league attribute. Unlike the Show routines above, it has
    ''' no p &lt; 1 guard.
    ''' </summary>
    Private Sub ShowLeagueStats(ByVal p As Int16)
        Dim StatsNodeLB As XmlElement, StatsNode As XmlElement

        StatsNodeLB = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/HIT/STATSLg")

        txtLgLeague.Text = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]").Attributes("league").InnerText.Trim
        txtLgGms.Text = TildaParser(StatsNodeLB.InnerText.Trim, 0, 0)
        txtLgGmsPerSeason.Text = TildaParser(StatsNodeLB.InnerText.Trim, 0, 1)
        txtLgERAs.Text = TildaParser(StatsNodeLB.InnerText.Trim, 0, 2)
        txtLgAB.Text = TildaParser(StatsNodeLB.InnerText.Trim, 0, 3)
        txtLgHits.Text = TildaParser(StatsNodeLB.InnerText.Trim, 0, 4)
        txtLgDoubles.Text = TildaParser(StatsNodeLB.InnerText.Trim, 0, 5)
        txtLgTriples.Text = TildaParser(StatsNodeLB.InnerText.Trim, 0, 6)
        txtLgHomeruns.Text = TildaParser(StatsNodeLB.InnerText.Trim, 0, 7)
        txtLgRBI.Text = TildaParser(StatsNodeLB.InnerText.Trim, 0, 8)
        txtLgRuns.Text = TildaParser(StatsNodeLB.InnerText.Trim, 0, 9)
        txtLgBB.Text = TildaParser(StatsNodeLB.InnerText.Trim, 0, 10)
        txtLgIBB.Text = TildaParser(StatsNodeLB.InnerText.Trim, 0, 11)
        txtLgK.Text = TildaParser(StatsNodeLB.InnerText.Trim, 0, 12)
        txtLgHBP.Text = TildaParser(StatsNodeLB.InnerText.Trim, 0, 13)
        txtLgSH.Text = TildaParser(StatsNodeLB.InnerText.Trim, 0, 14)
        txtLgSF.Text = TildaParser(StatsNodeLB.InnerText.Trim, 0, 15)
        txtLgSB.Text = TildaParser(StatsNodeLB.InnerText.Trim, 0, 16)
        txtLgCS.Text = TildaParser(StatsNodeLB.InnerText.Trim, 0, 17)
        txtLgGDP.Text = TildaParser(StatsNodeLB.InnerText.Trim, 0, 18)
        txtLgInnings.Text = TildaParser(StatsNodeLB.InnerText.Trim, 0, 19)

        ' This node is shared by the whole league, not stored per player, so it gives the same
        ' value whichever p is passed.
        StatsNode = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/BASELINES/RUN")
        ' The numeric result is converted to text implicitly under Option Strict Off. A tot of 415
        ' displays as 41.5.
        txtLgXBTPct.Text = Val(StatsNode.GetAttribute("tot")) / 10
    End Sub

End Class
