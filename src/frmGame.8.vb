' Refreshes the game form's scoreboard from shared game state: which batter panel shows and with
' what name, colours and stat lines, the pitcher's in-game line, and a panel for each occupied
' base holding computed running and stealing numbers. Player ratings are read from the league XML
' by player number, and display options come from the user XML. DisplayRunners reads globals such
' as Possession, both lineups, Runners, Thrower, Pitcher, Catcher and the fielder placements, so
' these must be set for the current play before it is called. FindDefender maps a fielding
' position to the player holding it so that the thrower's arm rating can be added.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Xml
Imports System.Math

Partial Public Class frmGame
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes only to controls and to PBPStatsBatterSeason, PBPStatsBatterGame and RunnerBonus. The
    ''' batter and runner-name drawing is gated by the graphics test, but the runner numbers and the
    ''' hiding of empty bases run in every mode.
    ''' </summary>
    Sub DisplayRunners()
        'now display this info on the scoreboard
        Dim xmlelem As XmlElement
        ' This is replaced at once by a reference to one of the team lineups, so its own slots are
        ' never read.
        Dim BatterLineup(20) As Short
        Dim RunnerSteal As Short
        Dim tmp As String
        Dim LR As String
        Dim RunnerSpeed As Short
        Dim RunnerHold As Short
        Dim tmp2 As String
        Dim FielderNumber As Short
        Dim PBPStats As String
        PBPStats = ""
        LR = ""
        RunnerSpeed = 0
        tmp = ""
        RunnerHold = 0
        tmp2 = ""
        FielderNumber = 0
        ' Despite its name, BatterLineup ends up holding the fielding side's lineup: when
        ' Possession matches the visitor's scoreboard name, the home lineup is taken. It is used
        ' later to find the thrower, so it must be set even when graphics are off.
        If Possession.Trim = lblScoreBoardV.Text.Trim Then BatterLineup = HLineup Else BatterLineup = VLineup

        ' And binds tighter than Or, so this reads as (graphics on And an auto-play mode) Or
        ' neither auto-play mode. Interactive games always draw, while AutoPlay and RunSched draw
        ' only when UseAutoPlayGraphics is 1. The same test recurs below.
        If UseAutoPlayGraphics = 1 And (ProgramType = "AutoPlay" Or ProgramType = "RunSched") Or ProgramType <> "AutoPlay" And ProgramType <> "RunSched" Then
            If Possession.Trim = lblScoreBoardV.Text.Trim Then
                BatterLineup = HLineup
                ' Slot 10 of the fielding lineup is read as the pitcher. With 0 there, LR stays
                ' empty, so a switch-hitter falls to the right-hand panel.
                If HLineup(10) > 0 Then
                    LR = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & HLineup(10) & "]").Attributes("throws").InnerText.Trim
                End If
                If VLineup(BatterV) <> 0 Then
                    xmlelem = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & VLineup(BatterV) & "]")
                    ' The left panel is used for a left-handed batter, or for a switch-hitter
                    ' ("B") facing a right-throwing pitcher; every other case goes right. Example:
                    ' bats B against a pitcher who throws L gives the right panel.
                    If (xmlelem.GetAttribute("bats").Trim = "L") Or (xmlelem.GetAttribute("bats").Trim = "B" And LR = "R") Then
                        ' A DisplayFirst setting of 1 shows "first last". Any other value,
                        ' including text that Val reads as 0, shows the last name only.
                        If Val(xmlUser.SelectSingleNode("/USER/SETTINGS/DisplayFirst").InnerText.Trim) = 1 Then
                            lblBatterL.Text = xmlelem.GetAttribute("first").Trim & " " & xmlelem.GetAttribute("last").Trim
                        Else
                            lblBatterL.Text = xmlelem.GetAttribute("last").Trim
                        End If
                        pnlBatterL.Visible = True
                        pnlBatterR.Visible = False
                        ' When the batter's slot at BatterV + 10 holds 1, the label takes
                        ' lblRunner1's colours swapped, so it stands apart from the normal runner
                        ' styling.
                        If VLineup(BatterV + 10) = 1 Then
                            lblBatterL.BackColor = lblRunner1.ForeColor
                        Else
                            lblBatterL.BackColor = lblRunner1.BackColor
                        End If
                        If VLineup(BatterV + 10) = 1 Then
                            lblBatterL.ForeColor = lblRunner1.BackColor
                        Else
                            lblBatterL.ForeColor = lblRunner1.ForeColor
                        End If
                        ' The tooltip carries the full name and stat line from ExtractName and
                        ' ExtractStats for the same player number.
                        ToolTip1.SetToolTip(lblBatterL, ExtractName(VLineup(BatterV)) & vbCrLf & " " & ExtractStats(VLineup(BatterV)))
                    Else
                        If Val(xmlUser.SelectSingleNode("/USER/SETTINGS/DisplayFirst").InnerText.Trim) = 1 Then
                            lblBatterR.Text = xmlelem.GetAttribute("first").Trim & " " & xmlelem.GetAttribute("last").Trim
                        Else
                            lblBatterR.Text = xmlelem.GetAttribute("last").Trim
                        End If
                        pnlBatterL.Visible = False
                        pnlBatterR.Visible = True
                        If VLineup(BatterV + 10) = 1 Then
                            lblBatterR.BackColor = lblRunner1.ForeColor
                        Else
                            lblBatterR.BackColor = lblRunner1.BackColor
                        End If
                        If VLineup(BatterV + 10) = 1 Then
                            lblBatterR.ForeColor = lblRunner1.BackColor
                        Else
                            lblBatterR.ForeColor = lblRunner1.ForeColor
                        End If
                        ToolTip1.SetToolTip(lblBatterR, ExtractName(VLineup(BatterV)) & vbCrLf & " " & ExtractStats(VLineup(BatterV)))
                    End If
                Else
                    'no more possible batters so hide batter label
                    pnlBatterL.Visible = False
                    pnlBatterR.Visible = False
                End If

            Else
                BatterLineup = VLineup
                If VLineup(10) > 0 Then
                    LR = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & VLineup(10) & "]").Attributes("throws").InnerText.Trim
                End If
                ' This mirrors the visitor branch above, using HLineup and BatterH, so a change to
                ' one branch needs the same change here.
                If HLineup(BatterH) <> 0 Then
                    xmlelem = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & HLineup(BatterH) & "]")
                    If (xmlelem.GetAttribute("bats").Trim = "L") Or (xmlelem.GetAttribute("bats").Trim = "B" And LR = "R") Then
                        If Val(xmlUser.SelectSingleNode("/USER/SETTINGS/DisplayFirst").InnerText.Trim) = 1 Then
                            lblBatterL.Text = xmlelem.GetAttribute("first").Trim & " " & xmlelem.GetAttribute("last").Trim
                        Else
                            lblBatterL.Text = xmlelem.GetAttribute("last").Trim
                        End If
                        pnlBatterL.Visible = True
                        pnlBatterR.Visible = False
                        If HLineup(BatterH + 10) = 1 Then
                            lblBatterL.BackColor = lblRunner1.ForeColor
                        Else
                            lblBatterL.BackColor = lblRunner1.BackColor
                        End If
                        If HLineup(BatterH + 10) = 1 Then
                            lblBatterL.ForeColor = lblRunner1.BackColor
                        Else
                            lblBatterL.ForeColor = lblRunner1.ForeColor
                        End If
                        ToolTip1.SetToolTip(lblBatterL, ExtractName(HLineup(BatterH)) & vbCrLf & " " & ExtractStats(HLineup(BatterH)))
                    Else
                        If Val(xmlUser.SelectSingleNode("/USER/SETTINGS/DisplayFirst").InnerText.Trim) = 1 Then
                            lblBatterR.Text = xmlelem.GetAttribute("first").Trim & " " & xmlelem.GetAttribute("last").Trim
                        Else
                            lblBatterR.Text = xmlelem.GetAttribute("last").Trim
                        End If
                        pnlBatterL.Visible = False
                        pnlBatterR.Visible = True
                        If HLineup(BatterH + 10) = 1 Then
                            lblBatterR.BackColor = lblRunner1.ForeColor
                        Else
                            lblBatterR.BackColor = lblRunner1.BackColor
                        End If
                        If HLineup(BatterH + 10) = 1 Then
                            lblBatterR.ForeColor = lblRunner1.BackColor
                        Else
                            lblBatterR.ForeColor = lblRunner1.ForeColor
                        End If
                        ToolTip1.SetToolTip(lblBatterR, ExtractName(HLineup(BatterH)) & vbCrLf & " " & ExtractStats(HLineup(BatterH)))
                    End If
                Else
                    'no more possible batters so hide batter label
                    pnlBatterL.Visible = False
                    pnlBatterR.Visible = False
                End If
            End If

            'put PBP stats here
            If Possession = lblScoreBoardV.Text.Trim Then
                ' Team code 1 goes with the visiting lineup and 2 with the home lineup. A third
                ' argument of 0 fills the season field and 1 fills the game field, while statClick
                ' picks the line actually shown.
                PBPStatsBatterSeason = FindStats(1, VLineup(BatterV), 0)
                PBPStatsBatterGame = FindStats(1, VLineup(BatterV), 1)
                PBPStats = FindStats(1, VLineup(BatterV), statClick)
                ' The stat line goes on whichever batter panel the handedness test just made
                ' visible, so this block must follow that test.
                If pnlBatterL.Visible = True Then
                    lblBatterLAdjustments.Text = PBPStats
                    ToolTip1.SetToolTip(lblBatterLAdjustments, "Avg HR RBI")
                Else
                    lblBatterRAdjustments.Text = PBPStats
                    ToolTip1.SetToolTip(lblBatterRAdjustments, "Avg HR RBI")
                End If

            Else
                PBPStatsBatterSeason = FindStats(2, HLineup(BatterH), 0)
                PBPStatsBatterGame = FindStats(2, HLineup(BatterH), 1)
                PBPStats = FindStats(2, HLineup(BatterH), statClick)
                If pnlBatterL.Visible = True Then
                    lblBatterLAdjustments.Text = PBPStats
                    ToolTip1.SetToolTip(lblBatterLAdjustments, "Avg HR RBI")
                Else
                    lblBatterRAdjustments.Text = PBPStats
                    ToolTip1.SetToolTip(lblBatterRAdjustments, "Avg HR RBI")
                End If
            End If

            If Possession = lblScoreBoardV.Text.Trim Then
                ' The pitcher line comes from the fielding side's slot 10, using the team code
                ' opposite to the batter's.
                lblPitcherAdjustments.Text = FindStatsPitching(2, HLineup(10), 1)
            Else
                lblPitcherAdjustments.Text = FindStatsPitching(1, VLineup(10), 1)
            End If
            ToolTip1.SetToolTip(lblPitcherAdjustments, "in-game stats; IP R H BB SO")

            'turn off the batter if the batter is already on base
            If Hitter <> 0 Then
                ' When the current hitter is already listed on a base, both batter panels are
                ' hidden, overriding the choice made above.
                If Runners(1) = Hitter Or Runners(2) = Hitter Or Runners(3) = Hitter Then
                    pnlBatterL.Visible = False
                    pnlBatterR.Visible = False
                End If
            End If
        End If


        'set the runner bonus for speed readings of standing runners
        If OPlay = "Hit & Run" Then RunnerBonus = 5
        ' RunnerBonus is only raised here and never reset, so for other plays it keeps whatever
        ' value it already held.
        If OPlay = "Send Runners" Then RunnerBonus = 5




        If Runners(1) <> 0 Then
            If UseAutoPlayGraphics = 1 And (ProgramType = "AutoPlay" Or ProgramType = "RunSched") Or ProgramType <> "AutoPlay" And ProgramType <> "RunSched" Then
                lblRunner1.Text = ExtractLastName(Runners(1)) 'show runner 1
                ToolTip1.SetToolTip(lblRunner1, ExtractFirstName(Runners(1)) & " " & ExtractLastName(Runners(1)))
            End If

            ' The league XML is indexed by position: PLAYER[n] is the nth PLAYER element. A number
            ' with no such element makes SelectSingleNode return Nothing, and the attribute read
            ' that follows then throws.
            xmlelem = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Runners(1) & "]" & "/HIT")
            RunnerSpeed = Val(xmlelem.GetAttribute("run"))
            tmp = "run " & RunnerSpeed.ToString
            ' Thrower is a position number. FindDefender looks it up in the fielding lineup to get
            ' the player whose arm rating applies.
            FielderNumber = FindDefender(Thrower, BatterLineup) 'the number of the thrower
            ' The arm counts only for throwers above position 6 who were found in the lineup.
            ' Example: run 12, Thrower 8 held by a player with arm 3, runner not the hitter, bonus
            ' 5; the label shows 20 and the tooltip reads "run 12 arm 3 bonus 5".
            If Thrower > 6 And FielderNumber <> 0 Then
                RunnerSpeed = CShort(RunnerSpeed + Val(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & FielderNumber & "]").Attributes("arm").InnerText.Trim))
                tmp = tmp & " arm " & xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & FielderNumber & "]").Attributes("arm").InnerText.Trim
            End If
            ' The bonus is withheld from the runner who is the current hitter.
            If Runners(1) <> Hitter Then
                RunnerSpeed = CShort(RunnerSpeed + RunnerBonus)
                tmp = tmp & " bonus " & RunnerBonus.ToString
            End If
            lblRunnerSpeed1.Text = RunnerSpeed.ToString
            ToolTip1.SetToolTip(lblRunnerSpeed1, tmp)

            ' Val returns a Double, and with Option Strict Off the assignment converts it to
            ' Short. A total outside the Short range would throw an OverflowException here or in
            ' the CShort calls below.
            RunnerSteal = Val(xmlelem.GetAttribute("steal"))
            tmp2 = " steal " & RunnerSteal.ToString & " jump " & xmlelem.GetAttribute("jump") & vbCrLf & Space(5)
            ' The bad-jump note only extends the tooltip text; RunnerSteal itself is not reduced
            ' by it.
            If InStr(OPlay, "Steal") > 0 And GoodJump = False Then tmp2 = tmp2 & " bad jump -10"
            ' The steal number is the runner's steal rating plus the pitcher's hold plus the
            ' catcher's armC, followed by the hold adjustment.
            RunnerSteal = CShort(RunnerSteal + Val(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Pitcher & "]" & "/PITCH").Attributes("hold").InnerText.Trim))
            tmp2 = tmp2 & " pit " & xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Pitcher & "]" & "/PITCH").Attributes("hold").InnerText.Trim
            RunnerSteal = CShort(RunnerSteal + Val(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Catcher & "]").Attributes("armC").InnerText.Trim))
            tmp2 = tmp2 & " arm " & xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Catcher & "]").Attributes("armC").InnerText.Trim
            ' First base gets no hold bonus only when fielder 3 is at depth 1 in lane 15; any
            ' other placement adds 5.
            If FielderDepth(3) = 1 And FielderLane(3) = 15 Then
                RunnerHold = 0
            Else
                RunnerHold = 5
            End If
            tmp2 = tmp2 & " hold " & RunnerHold.ToString
            RunnerSteal = CShort(RunnerSteal + RunnerHold)
            ' This clamp keeps the shown steal number from ever going below 1.
            If RunnerSteal < 1 Then RunnerSteal = 1
            lblRunnerSteal1.Text = RunnerSteal.ToString
            ToolTip1.SetToolTip(lblRunnerSteal1, tmp2)
            'Applies ERROR status to runners to aid in display
            If Possession = lblScoreBoardV.Text.Trim Then lblRunner1Err.BackColor = Color.DimGray Else lblRunner1Err.BackColor = Color.White
            If ErrorRunners(1) <> 0 Then
                lblRunner1Err.BackColor = Color.Red
            End If

            If UseAutoPlayGraphics = 1 And (ProgramType = "AutoPlay" Or ProgramType = "RunSched") Or ProgramType <> "AutoPlay" And ProgramType <> "RunSched" Then
                pnlRunner1.Visible = True
                ' Only the first-base panel is brought to the front.
                pnlRunner1.BringToFront()
            End If
        Else
            ' Hiding an empty base runs in every mode, even when the graphics test would skip
            ' drawing.
            pnlRunner1.Visible = False
        End If

        If Runners(2) <> 0 Then
            If UseAutoPlayGraphics = 1 And (ProgramType = "AutoPlay" Or ProgramType = "RunSched") Or ProgramType <> "AutoPlay" And ProgramType <> "RunSched" Then
                lblRunner2.Text = ExtractLastName(Runners(2)) 'show runner 2
                ToolTip1.SetToolTip(lblRunner2, ExtractFirstName(Runners(2)) & " " & ExtractLastName(Runners(2)))
            End If

            xmlelem = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Runners(2) & "]" & "/HIT")
            RunnerSpeed = Val(xmlelem.GetAttribute("run"))
            tmp = "run " & RunnerSpeed.ToString
            FielderNumber = FindDefender(Thrower, BatterLineup) 'the number of the thrower
            If Thrower > 6 And FielderNumber <> 0 Then
                RunnerSpeed = CShort(RunnerSpeed + Val(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & FielderNumber & "]").Attributes("arm").InnerText.Trim))
                tmp = tmp & " arm " & xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & FielderNumber & "]").Attributes("arm").InnerText.Trim
            End If
            If Runners(2) <> Hitter Then
                RunnerSpeed = CShort(RunnerSpeed + RunnerBonus)
                tmp = tmp & " bonus " & RunnerBonus.ToString
            End If
            lblRunnerSpeed2.Text = RunnerSpeed.ToString
            ToolTip1.SetToolTip(lblRunnerSpeed2, tmp)

            ' This uses the same steal sum as first base, plus a fixed 5-point penalty before the
            ' hold adjustment.
            RunnerSteal = Val(xmlelem.GetAttribute("steal"))
            tmp2 = " steal " & RunnerSteal.ToString & " jump " & xmlelem.GetAttribute("jump") & vbCrLf & Space(5)
            If InStr(OPlay, "Steal") > 0 And GoodJump = False Then tmp2 = tmp2 & " bad jump -10"
            RunnerSteal = CShort(RunnerSteal + Val(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Pitcher & "]" & "/PITCH").Attributes("hold").InnerText.Trim))
            tmp2 = tmp2 & " pit " & xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Pitcher & "]" & "/PITCH").Attributes("hold").InnerText.Trim
            RunnerSteal = CShort(RunnerSteal + Val(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Catcher & "]").Attributes("armC").InnerText.Trim))
            tmp2 = tmp2 & " arm " & xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Catcher & "]").Attributes("armC").InnerText.Trim
            'Note need to adjust for lack of CF over the shortstop
            RunnerSteal = CShort(RunnerSteal - 5)
            tmp2 = tmp2 & " pnlty " & "-" & 5
            ' And binds tighter than Or, so hold is 0 when fielder 4 or fielder 6 stands at depth
            ' 1 in lane 7, 8 or 9, and 5 otherwise. Example: steal 6, pitcher hold 1, armC 2 and
            ' no such fielder gives 6 + 1 + 2 - 5 + 5 = 9.
            If (FielderLane(4) = 7 Or FielderLane(4) = 8 Or FielderLane(4) = 9) And FielderDepth(4) = 1 Or (FielderLane(6) = 7 Or FielderLane(6) = 8 Or FielderLane(6) = 9) And FielderDepth(6) = 1 Then
                RunnerHold = 0
            Else
                RunnerHold = 5
            End If
            tmp2 = tmp2 & " hold " & RunnerHold.ToString
            RunnerSteal = CShort(RunnerSteal + RunnerHold)
            If RunnerSteal < 1 Then RunnerSteal = 1
            lblRunnerSteal2.Text = RunnerSteal.ToString
            ToolTip1.SetToolTip(lblRunnerSteal2, tmp2)
            If Possession = lblScoreBoardV.Text.Trim Then lblRunner2Err.BackColor = Color.DimGray Else lblRunner2Err.BackColor = Color.White
            If ErrorRunners(2) <> 0 Then
                lblRunner2Err.BackColor = Color.Red
            End If

            If UseAutoPlayGraphics = 1 And (ProgramType = "AutoPlay" Or ProgramType = "RunSched") Or ProgramType <> "AutoPlay" And ProgramType <> "RunSched" Then
                pnlRunner2.Visible = True
            End If
        Else
            pnlRunner2.Visible = False
        End If

        If Runners(3) <> 0 Then
            If UseAutoPlayGraphics = 1 And (ProgramType = "AutoPlay" Or ProgramType = "RunSched") Or ProgramType <> "AutoPlay" And ProgramType <> "RunSched" Then
                lblRunner3.Text = ExtractLastName(Runners(3)) 'show runner 3
                ToolTip1.SetToolTip(lblRunner3, ExtractFirstName(Runners(3)) & " " & ExtractLastName(Runners(3)))
            End If

            xmlelem = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Runners(3) & "]" & "/HIT")
            RunnerSpeed = Val(xmlelem.GetAttribute("run"))
            tmp = "run " & RunnerSpeed.ToString
            FielderNumber = FindDefender(Thrower, BatterLineup) 'the number of the thrower
            If Thrower > 6 And FielderNumber <> 0 Then
                RunnerSpeed = CShort(RunnerSpeed + Val(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & FielderNumber & "]").Attributes("arm").InnerText.Trim))
                tmp = tmp & " arm " & xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & FielderNumber & "]").Attributes("arm").InnerText.Trim
            End If
            If Runners(3) <> Hitter Then
                RunnerSpeed = CShort(RunnerSpeed + RunnerBonus)
                tmp = tmp & " bonus " & RunnerBonus.ToString
            End If
            lblRunnerSpeed3.Text = RunnerSpeed.ToString
            ToolTip1.SetToolTip(lblRunnerSpeed3, tmp)

            RunnerSteal = Val(xmlelem.GetAttribute("steal"))
            tmp2 = " steal " & RunnerSteal.ToString & " jump " & xmlelem.GetAttribute("jump") & vbCrLf & Space(5)
            ' InStr returns the match position and Not GoodJump gives -1 or 0. The bitwise And is
            ' therefore nonzero exactly when "Steal" occurs and the jump was bad, which is the
            ' same test used on the other bases.
            If InStr(OPlay, "Steal") And Not GoodJump Then tmp2 = tmp2 & " bad jump -10"
            ' Third base uses no catcher arm; only the pitcher's hold, the 15-point penalty and
            ' the hold adjustment apply.
            RunnerSteal = CShort(RunnerSteal + Val(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Pitcher & "]" & "/PITCH").Attributes("hold").InnerText.Trim))
            tmp2 = tmp2 & " pit " & xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Pitcher & "]" & "/PITCH").Attributes("hold").InnerText.Trim
            'note increased penalty for 3rd base to try to discourage this play; it is HARD to make it
            RunnerSteal = CShort(RunnerSteal - 15)
            tmp2 = tmp2 & " pnlty " & "-" & 15
            ' Hold is 0 only when fielder 5 is at depth 1 in lane 1. Example: steal 8, pitcher
            ' hold 2 and fielder 5 placed elsewhere gives 8 + 2 - 15 + 5 = 0, which is clamped to
            ' 1.
            If FielderDepth(5) = 1 And FielderLane(5) = 1 Then
                RunnerHold = 0
            Else
                RunnerHold = 5
            End If
            tmp2 = tmp2 & " hold " & RunnerHold.ToString
            RunnerSteal = CShort(RunnerSteal + RunnerHold)
            If RunnerSteal < 1 Then RunnerSteal = 1
            lblRunnerSteal3.Text = RunnerSteal.ToString
            ToolTip1.SetToolTip(lblRunnerSteal3, tmp2)
            If Possession = lblScoreBoardV.Text.Trim Then lblRunner3Err.BackColor = Color.DimGray Else lblRunner3Err.BackColor = Color.White
            If ErrorRunners(3) <> 0 Then
                lblRunner3Err.BackColor = Color.Red
            End If

            If UseAutoPlayGraphics = 1 And (ProgramType = "AutoPlay" Or ProgramType = "RunSched") Or ProgramType <> "AutoPlay" And ProgramType <> "RunSched" Then
                pnlRunner3.Visible = True
            End If
        Else
            pnlRunner3.Visible = False
        End If
        ' CBS values 5, 7 and 8 hide both batter panels at the very end, overriding every earlier
        ' visibility choice.
        If CBS = 5 Or CBS = 7 Or CBS = 8 Then
            pnlBatterL.Visible = False
            pnlBatterR.Visible = False
        End If

    End Sub
    ''' <summary>
    ''' Scans slots 11 to 20 of lnup for pos and returns the player in the matching slot 1 to 10.
    ''' The first match wins, so lnup needs at least 21 elements. Example: pos 8 with lnup(13) = 8
    ''' returns lnup(3).
    ''' </summary>
    Private Function FindDefender(ByVal pos As Short, ByVal lnup() As Short) As Short
        'BatterLineup has player numbers;
        'BatterLineup(11 to 20) has defensive position players
        'this takes in assumed position {pos} and returns defender # {RetVal} to aid in reading arms
        'RetVal will return a 0 if the throw position was 0 or 10
        If pos = 0 Or pos = 10 Then Return 0
        Dim x As Short
        For x = 1 To 10
            If lnup(x + 10) = pos Then Return lnup(x)
        Next
        ' A position nobody holds also gives 0, which DisplayRunners treats as no arm adjustment.
        Return 0
    End Function
End Class
