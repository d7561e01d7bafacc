' Refreshes the game form's scoreboard and builds short stat strings for one player during a game.
' Scoreboard reads shared game state and pushes it into labels and pictures: possession, inning,
' count, the Score, Errors and HitsWalksErrorsHBP tables, and lineups. It colours the batter,
' runner, pitcher and fielder labels from team colours stored as Win32 integers in the league XML.
' It also keeps the previous run totals and clears each closer flag once that team's lead is gone.
' MoveBattingIndicator puts each team's lineup arrow on its current batter's row, and FindStats
' scans the play-by-play XML for one player and formats a result chosen by statClick.
Imports System.Xml
Imports System.Math
Imports System.Drawing.Drawing2D
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Windows.Forms

Partial Public Class frmGame
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only the visual parts are gated by the graphics test. Inning scores, totals, closer flags,
    ''' errors and hits are refreshed in every mode, so the totals stay current even when graphics
    ''' are off.
    ''' </summary>
    Public Sub Scoreboard()
        Dim t As Short
        Dim players As Short
        Dim c1, c2 As Integer
        Dim players1, players2 As Short
        ' And binds tighter than Or, so this reads as (flag is 1 and mode is AutoPlay or RunSched)
        ' or any other program type. Interactive modes therefore always redraw.
        If (UseAutoPlayGraphics = 1) And (ProgramType = "AutoPlay" Or ProgramType = "RunSched") Or (ProgramType <> "AutoPlay" And ProgramType <> "RunSched") Then
            ' Possession is matched against the visitor's scoreboard name. Any other value is
            ' treated as the home team batting.
            If Possession.Trim = lblScoreBoardV.Text.Trim Then
                picPosV.Visible = True
                picPosH.Visible = False
                picPosVArrow.Visible = True
                picPosHArrow.Visible = False
            Else
                picPosV.Visible = False
                picPosH.Visible = True
                picPosVArrow.Visible = False
                picPosHArrow.Visible = True
            End If

            lblInning.Text = Inning.ToString().Trim

            ' Only counts 0 to 2 are handled. Any other strike value leaves both strike pictures
            ' as they were.
            If Strikes = 0 Then
                picStrike1.Visible = False
                picStrike2.Visible = False
            End If

            If Strikes = 1 Then
                picStrike1.Visible = True
                picStrike2.Visible = False
            End If

            If Strikes = 2 Then
                picStrike1.Visible = True
                picStrike2.Visible = True
            End If

            ' Balls 0 to 3 are handled. Any other value leaves the three ball pictures unchanged.
            If Balls = 0 Then
                picBall1.Visible = False
                picBall2.Visible = False
                picBall3.Visible = False
            End If

            If Balls = 1 Then
                picBall1.Visible = True
                picBall2.Visible = False
                picBall3.Visible = False
            End If

            If Balls = 2 Then
                picBall1.Visible = True
                picBall2.Visible = True
                picBall3.Visible = False
            End If

            If Balls = 3 Then
                picBall1.Visible = True
                picBall2.Visible = True
                picBall3.Visible = True
            End If

            ' Outs 0 to 3 are handled. Any other value leaves the out pictures unchanged.
            If Outs = 0 Then
                picOut1.Visible = False
                picOut2.Visible = False
                picOut3.Visible = False
            End If

            If Outs = 1 Then
                picOut1.Visible = True
                picOut2.Visible = False
                picOut3.Visible = False
            End If

            If Outs = 2 Then
                picOut1.Visible = True
                picOut2.Visible = True
                picOut3.Visible = False
            End If

            If Outs = 3 Then
                picOut1.Visible = True
                picOut2.Visible = True
                picOut3.Visible = True
            End If

            ' Every inning cell is reset to gold so that only the current inning, recoloured white
            ' in the loop below, stands out.
            lblScoreV1.ForeColor = Color.Gold
            lblScoreV2.ForeColor = Color.Gold
            lblScoreV3.ForeColor = Color.Gold
            lblScoreV4.ForeColor = Color.Gold
            lblScoreV5.ForeColor = Color.Gold
            lblScoreV6.ForeColor = Color.Gold
            lblScoreV7.ForeColor = Color.Gold
            lblScoreV8.ForeColor = Color.Gold
            lblScoreV9.ForeColor = Color.Gold
            lblScoreV0.ForeColor = Color.Gold

            lblScoreH1.ForeColor = Color.Gold
            lblScoreH2.ForeColor = Color.Gold
            lblScoreH3.ForeColor = Color.Gold
            lblScoreH4.ForeColor = Color.Gold
            lblScoreH5.ForeColor = Color.Gold
            lblScoreH6.ForeColor = Color.Gold
            lblScoreH7.ForeColor = Color.Gold
            lblScoreH8.ForeColor = Color.Gold
            lblScoreH9.ForeColor = Color.Gold
            lblScoreH0.ForeColor = Color.Gold

            ShowPitchCount("V")
            ShowPitchCount("H")

            ' Home batting: the batting-side labels take home colours and the pitcher and fielder
            ' take visitor colours. Possession is compared untrimmed here, so a padded value goes
            ' to the Else branch.
            If Possession = lblScoreBoardH.Text.Trim Then
                ' Val parses the stored integer, and non-numeric text gives 0, which FromWin32
                ' turns into black. FromWin32 reads red from the low byte, so 255 gives pure red.
                c2 = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Home & "]/FGKOLOR").InnerText.Trim)
                c1 = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Home & "]/BGKOLOR").InnerText.Trim)
                ' When the lineup slot ten past BatterH holds 1, both batter labels swap to
                ' foreground-colour background and background-colour text. Any other value uses
                ' the normal pairing.
                If HLineup(BatterH + 10) = 1 Then
                    lblBatterL.BackColor = System.Drawing.ColorTranslator.FromWin32(c2)
                Else
                    lblBatterL.BackColor = System.Drawing.ColorTranslator.FromWin32(c1)
                End If

                If HLineup(BatterH + 10) = 1 Then
                    lblBatterL.ForeColor = System.Drawing.ColorTranslator.FromWin32(c1)
                Else
                    lblBatterL.ForeColor = System.Drawing.ColorTranslator.FromWin32(c2)
                End If

                If HLineup(BatterH + 10) = 1 Then
                    lblBatterR.BackColor = System.Drawing.ColorTranslator.FromWin32(c2)
                Else
                    lblBatterR.BackColor = System.Drawing.ColorTranslator.FromWin32(c1)
                End If

                If HLineup(BatterH + 10) = 1 Then
                    lblBatterR.ForeColor = System.Drawing.ColorTranslator.FromWin32(c1)
                Else
                    lblBatterR.ForeColor = System.Drawing.ColorTranslator.FromWin32(c2)
                End If

                ' The home batter's adjustment labels are white on black. The visitor branch below
                ' uses DimGray with white text instead.
                lblBatterRAdjustments.BackColor = Color.White
                lblBatterRAdjustments.ForeColor = Color.Black
                lblBatterLAdjustments.BackColor = Color.White
                lblBatterLAdjustments.ForeColor = Color.Black

                ' Runner labels always use the batting team's normal colours, whatever the lineup
                ' slot holds.
                lblRunner1.BackColor = System.Drawing.ColorTranslator.FromWin32(c1)
                lblRunner1.ForeColor = System.Drawing.ColorTranslator.FromWin32(c2)
                lblRunner2.BackColor = System.Drawing.ColorTranslator.FromWin32(c1)
                lblRunner2.ForeColor = System.Drawing.ColorTranslator.FromWin32(c2)
                lblRunner3.BackColor = System.Drawing.ColorTranslator.FromWin32(c1)
                lblRunner3.ForeColor = System.Drawing.ColorTranslator.FromWin32(c2)
                lblRunnerSpeed1.BackColor = Color.White
                lblRunnerSpeed1.ForeColor = Color.Black
                lblRunnerSpeed2.BackColor = Color.White
                lblRunnerSpeed2.ForeColor = Color.Black
                lblRunnerSpeed3.BackColor = Color.White
                lblRunnerSpeed3.ForeColor = Color.Black

                ' c1 and c2 are reloaded with visitor colours, because the fielding side's pitcher
                ' and fielder labels follow.
                c2 = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Visitor & "]/FGKOLOR").InnerText.Trim)
                c1 = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Visitor & "]/BGKOLOR").InnerText.Trim)
                lblPitcher.BackColor = System.Drawing.ColorTranslator.FromWin32(c1)
                lblPitcher.ForeColor = System.Drawing.ColorTranslator.FromWin32(c2)
                lblPitcherAdjustments.BackColor = Color.DimGray
                lblPitcherAdjustments.ForeColor = Color.White

                lblFielder.BackColor = System.Drawing.ColorTranslator.FromWin32(c1)
                lblFielder.ForeColor = System.Drawing.ColorTranslator.FromWin32(c2)
                lblFielderAdjustments.BackColor = Color.DimGray
                lblFielderAdjustments.ForeColor = Color.White

            Else
                ' Visitor batting: this mirrors the home branch with the team roles swapped.
                c2 = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Visitor & "]/FGKOLOR").InnerText.Trim) 'Visiting fg
                c1 = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Visitor & "]/BGKOLOR").InnerText.Trim) 'Visiting Bg
                If VLineup(BatterV + 10) = 1 Then
                    lblBatterL.BackColor = System.Drawing.ColorTranslator.FromWin32(c2)
                Else
                    lblBatterL.BackColor = System.Drawing.ColorTranslator.FromWin32(c1)
                End If

                If VLineup(BatterV + 10) = 1 Then
                    lblBatterL.ForeColor = System.Drawing.ColorTranslator.FromWin32(c1)
                Else
                    lblBatterL.ForeColor = System.Drawing.ColorTranslator.FromWin32(c2)
                End If

                If VLineup(BatterV + 10) = 1 Then
                    lblBatterR.BackColor = System.Drawing.ColorTranslator.FromWin32(c2)
                Else
                    lblBatterR.BackColor = System.Drawing.ColorTranslator.FromWin32(c1)
                End If

                If VLineup(BatterV + 10) = 1 Then
                    lblBatterR.ForeColor = System.Drawing.ColorTranslator.FromWin32(c1)
                Else
                    lblBatterR.ForeColor = System.Drawing.ColorTranslator.FromWin32(c2)
                End If

                lblBatterRAdjustments.BackColor = Color.DimGray
                lblBatterRAdjustments.ForeColor = Color.White
                lblBatterLAdjustments.BackColor = Color.DimGray
                lblBatterLAdjustments.ForeColor = Color.White

                lblRunner1.BackColor = System.Drawing.ColorTranslator.FromWin32(c1)
                lblRunner1.ForeColor = System.Drawing.ColorTranslator.FromWin32(c2)
                lblRunner2.BackColor = System.Drawing.ColorTranslator.FromWin32(c1)
                lblRunner2.ForeColor = System.Drawing.ColorTranslator.FromWin32(c2)
                lblRunner3.BackColor = System.Drawing.ColorTranslator.FromWin32(c1)
                lblRunner3.ForeColor = System.Drawing.ColorTranslator.FromWin32(c2)
                lblRunnerSpeed1.BackColor = Color.DimGray
                lblRunnerSpeed1.ForeColor = Color.White
                lblRunnerSpeed2.BackColor = Color.DimGray
                lblRunnerSpeed2.ForeColor = Color.White
                lblRunnerSpeed3.BackColor = Color.DimGray
                lblRunnerSpeed3.ForeColor = Color.White

                ' Here c1 holds the foreground and c2 the background, the reverse of the earlier
                ' loads. So the pitcher background set from c2 is still the home background
                ' colour.
                c1 = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Home & "]/FGKOLOR").InnerText.Trim) 'Home Fg
                c2 = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Home & "]/BGKOLOR").InnerText.Trim) 'Home Bg
                lblPitcher.BackColor = System.Drawing.ColorTranslator.FromWin32(c2)
                lblPitcher.ForeColor = System.Drawing.ColorTranslator.FromWin32(c1)
                lblPitcherAdjustments.BackColor = Color.White
                lblPitcherAdjustments.ForeColor = Color.Black

                lblFielder.BackColor = System.Drawing.ColorTranslator.FromWin32(c2)
                lblFielder.ForeColor = System.Drawing.ColorTranslator.FromWin32(c1)
                lblFielderAdjustments.BackColor = Color.White
                lblFielderAdjustments.ForeColor = Color.Black


            End If

        End If

        ' This runs outside the graphics test. If Inning is 0 the loop body never runs and both
        ' totals become 0.
        For t = 1 To Inning
            For players = 1 To 2
                ' Row 1 of Score is the visitor and row 2 is the home team, indexed by inning.
                If players = 1 Then
                    Select Case t
                        Case 1
                            lblScoreV1.Text = Score(players, t).ToString
                            ' The visitor's current-inning cell turns white only while the visitor
                            ' is batting.
                            If (Inning = 1) And Possession.Trim = lblScoreBoardV.Text.Trim Then lblScoreV1.ForeColor = Color.White
                        Case 2
                            lblScoreV2.Text = Score(players, t).ToString
                            If (Inning = 2) And Possession.Trim = lblScoreBoardV.Text.Trim Then lblScoreV2.ForeColor = Color.White
                        Case 3
                            lblScoreV3.Text = Score(players, t).ToString
                            If (Inning = 3) And Possession.Trim = lblScoreBoardV.Text.Trim Then lblScoreV3.ForeColor = Color.White
                        Case 4
                            lblScoreV4.Text = Score(players, t).ToString
                            If (Inning = 4) And Possession.Trim = lblScoreBoardV.Text.Trim Then lblScoreV4.ForeColor = Color.White
                        Case 5
                            lblScoreV5.Text = Score(players, t).ToString
                            If (Inning = 5) And Possession.Trim = lblScoreBoardV.Text.Trim Then lblScoreV5.ForeColor = Color.White
                        Case 6
                            lblScoreV6.Text = Score(players, t).ToString
                            If (Inning = 6) And Possession.Trim = lblScoreBoardV.Text.Trim Then lblScoreV6.ForeColor = Color.White
                        Case 7
                            lblScoreV7.Text = Score(players, t).ToString
                            If (Inning = 7) And Possession.Trim = lblScoreBoardV.Text.Trim Then lblScoreV7.ForeColor = Color.White
                        Case 8
                            lblScoreV8.Text = Score(players, t).ToString
                            If (Inning = 8) And Possession.Trim = lblScoreBoardV.Text.Trim Then lblScoreV8.ForeColor = Color.White
                        Case 9
                            lblScoreV9.Text = Score(players, t).ToString
                            If (Inning = 9) And Possession.Trim = lblScoreBoardV.Text.Trim Then lblScoreV9.ForeColor = Color.White
                        ' Every inning past 9 writes the same cell, and t only increases, so the
                        ' cell ends showing the latest extra inning. For example, with Inning 11
                        ' it shows Score(1, 11), while the running total still adds innings 10 and
                        ' 11.
                        Case Else
                            lblScoreV0.Text = Score(players, t).ToString
                            If (Inning > 9) And Possession.Trim = lblScoreBoardV.Text.Trim Then lblScoreV0.ForeColor = Color.White
                    End Select
                    ' players1 sums the visitor's runs over every inning looped, including those
                    ' hidden by the shared extra-inning cell.
                    players1 += Score(players, t)
                Else
                    Select Case t
                        Case 1
                            lblScoreH1.Text = Score(players, t).ToString
                            ' The home team's current-inning cell is always white. While the
                            ' visitor bats, that same cell is blanked, though its Score value
                            ' still counts toward the home total.
                            If Inning = 1 Then lblScoreH1.ForeColor = Color.White
                            If t = Inning And Possession.Trim = lblScoreBoardV.Text.Trim Then lblScoreH1.Text = ""
                        Case 2
                            lblScoreH2.Text = Score(players, t).ToString
                            If Inning = 2 Then lblScoreH2.ForeColor = Color.White
                            If t = Inning And Possession.Trim = lblScoreBoardV.Text.Trim Then lblScoreH2.Text = ""
                        Case 3
                            lblScoreH3.Text = Score(players, t).ToString
                            If Inning = 3 Then lblScoreH3.ForeColor = Color.White
                            If t = Inning And Possession.Trim = lblScoreBoardV.Text.Trim Then lblScoreH3.Text = ""
                        Case 4
                            lblScoreH4.Text = Score(players, t).ToString
                            If Inning = 4 Then lblScoreH4.ForeColor = Color.White
                            If t = Inning And Possession.Trim = lblScoreBoardV.Text.Trim Then lblScoreH4.Text = ""
                        Case 5
                            lblScoreH5.Text = Score(players, t).ToString
                            If Inning = 5 Then lblScoreH5.ForeColor = Color.White
                            If t = Inning And Possession.Trim = lblScoreBoardV.Text.Trim Then lblScoreH5.Text = ""
                        Case 6
                            lblScoreH6.Text = Score(players, t).ToString
                            If Inning = 6 Then lblScoreH6.ForeColor = Color.White
                            If t = Inning And Possession.Trim = lblScoreBoardV.Text.Trim Then lblScoreH6.Text = ""
                        Case 7
                            lblScoreH7.Text = Score(players, t).ToString
                            If Inning = 7 Then lblScoreH7.ForeColor = Color.White
                            If t = Inning And Possession.Trim = lblScoreBoardV.Text.Trim Then lblScoreH7.Text = ""
                        Case 8
                            lblScoreH8.Text = Score(players, t).ToString
                            If Inning = 8 Then lblScoreH8.ForeColor = Color.White
                            If t = Inning And Possession.Trim = lblScoreBoardV.Text.Trim Then lblScoreH8.Text = ""
                        Case 9
                            lblScoreH9.Text = Score(players, t).ToString
                            If Inning = 9 Then lblScoreH9.ForeColor = Color.White
                            If t = Inning And Possession.Trim = lblScoreBoardV.Text.Trim Then lblScoreH9.Text = ""
                        Case Else
                            lblScoreH0.Text = Score(players, t).ToString
                            ' After inning 9, every extra inning turns the shared home cell white.
                            If Inning > 9 Then lblScoreH0.ForeColor = Color.White
                            If t = Inning And Possession.Trim = lblScoreBoardV.Text.Trim Then lblScoreH0.Text = ""
                    End Select
                    players2 += Score(players, t)
                End If
            Next
        Next

        ' The previous totals are taken from the labels before they are overwritten. Val of an
        ' empty label gives 0 on the first call.
        ScoreOldV = Val(lblScoreVT.Text)
        ScoreOldH = Val(lblScoreHT.Text)
        lblScoreVT.Text = players1.ToString
        lblScoreHT.Text = players2.ToString

        ' The closer flags are only ever cleared here, never set. VCloserQualify drops once home
        ' ties or leads; a 3 to 3 score clears it.
        If VCloserQualify = True Then
            If players2 >= players1 Then VCloserQualify = False
        End If
        ' HCloserQualify drops as soon as the visitor ties or leads.
        If HCloserQualify = True Then
            If players1 >= players2 Then HCloserQualify = False
        End If

        lblErrorsV.Text = Errors(1).ToString
        lblErrorsH.Text = Errors(2).ToString

        ' The first column of HitsWalksErrorsHBP is what the hits labels show.
        lblHitsV.Text = HitsWalksErrorsHBP(1, 1).ToString
        lblHitsH.Text = HitsWalksErrorsHBP(2, 1).ToString

        If (UseAutoPlayGraphics = 1) And (ProgramType = "AutoPlay" Or ProgramType = "RunSched") Or (ProgramType <> "AutoPlay" And ProgramType <> "RunSched") Then
            If Possession.Trim = lblScoreBoardV.Text.Trim Then
                ' Replace applies only to the literal, so the startup path is kept and just the
                ' relative part uses the platform separator. The batting side gets arrow3 and the
                ' fielding side arrow5. Image.FromFile throws if the file is missing and creates a
                ' new Image on every refresh.
                picLineupV.Image = Image.FromFile(Application.StartupPath & "\Pics\arrow3.png".Replace("\", IO.Path.DirectorySeparatorChar))
                picLineupH.Image = Image.FromFile(Application.StartupPath & "\Pics\arrow5.png".Replace("\", IO.Path.DirectorySeparatorChar))
            Else
                picLineupV.Image = Image.FromFile(Application.StartupPath & "\Pics\arrow5.png".Replace("\", IO.Path.DirectorySeparatorChar))
                picLineupH.Image = Image.FromFile(Application.StartupPath & "\Pics\arrow3.png".Replace("\", IO.Path.DirectorySeparatorChar))
            End If

            ' Both teams' arrows move on every refresh, not only the batting side's.
            MoveBattingIndicator("V", BatterV)
            MoveBattingIndicator("H", BatterH)

            ' The status strip shows CBS and ResultNumber as plain numbers.
            sttLblCBS.Text = CBS.ToString()
            sttLblRN.Text = ResultNumber.ToString()
        End If

    End Sub

    ''' <summary>
    ''' The batter number is used unchanged as the TableLayoutPanel row, so the table rows must line
    ''' up with batting order numbers. Any VH other than "V" moves the home arrow.
    ''' </summary>
    Private Sub MoveBattingIndicator(ByVal VH As String, ByVal batter As Short)
        If VH = "V" Then
            tblVisitorNew.SetRow(picLineupV, batter)
        Else
            tblHomeNew.SetRow(picLineupH, batter)
        End If

    End Sub
    ''' <summary>
    ''' Returns "" at once for x = 0 or in AutoPlay or RunSched mode, and also when statClick is not
    ''' 0, 1 or 2. tm is used only by the statClick 0 path.
    ''' </summary>
    Private Function FindStats(ByVal tm As Short, ByVal x As Short, ByVal statClick As Short) As String
        Dim y As Short
        Dim i As Short
        Dim gotthem As Boolean
        Dim n As XmlElement
        Dim junkstring As String
        ' gmbatstat2 gathers Extractor output over the plays. gmbatstat1 gets the scoring count at
        ' index 31 and is then handed to GetStatGm. Both hold indices 0 to 400.
        Dim gmbatstat1(400) As Integer
        Dim gmbatstat2(400) As Integer
        If (x = 0) Or ProgramType = "RunSched" Or ProgramType = "AutoPlay" Then Return ""

        ' These cache each play's four fielding strings by 1-based play index. They have room for
        ' plays 1 to 1000.
        Dim Fielding0(1000) As String
        Dim Fielding1(1000) As String
        Dim Fielding2(1000) As String
        Dim Fielding3(1000) As String

        junkstring = ""

        gotthem = False
        y = 0
        Try
            ' y counts up the XPath index until no PLAYDATA exists, then steps back so y equals
            ' the number of plays read. With 5 plays, y reaches 6, finds Nothing, and ends at 5.
            While y >= 0
                y = y + 1
                n = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & y & "]")
                If n IsNot Nothing Then
                    Fielding0(y) = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & y & "]/FIELDING0").InnerText.Trim()
                    Fielding1(y) = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & y & "]/FIELDING1").InnerText.Trim()
                    Fielding2(y) = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & y & "]/FIELDING2").InnerText.Trim()
                    Fielding3(y) = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & y & "]/FIELDING3").InnerText.Trim()
                Else
                    y = y - 1
                    Exit While
                End If
            End While
        Catch ex As Exception
            ' A missing FIELDING child (InnerText on Nothing) or a 1001st play overflowing the
            ' arrays lands here. Stepping back means i counts only plays whose four strings were
            ' all read; if play 4 lacks FIELDING2, i becomes 3.
            y = y - 1
        End Try
        i = y
        y = 0
        gotthem = False
        If x <> 0 Then
            ' This second pass is outside the Try, so a play missing BATTER or a SCORERS child
            ' throws to the caller.
            For y = 1 To i

                ' The "O" pass runs only on plays where x was the batter, feeding all four
                ' fielding strings into gmbatstat2.
                If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & y & "]/BATTER").InnerText.Trim()) = x Then
                    gotthem = True
                    Extractor("O", "", x, 0, Fielding0(y), gmbatstat2)
                    Extractor("O", "", x, 0, Fielding1(y), gmbatstat2)
                    Extractor("O", "", x, 0, Fielding2(y), gmbatstat2)
                    Extractor("O", "", x, 0, Fielding3(y), gmbatstat2)
                End If
                ' A play counts once toward index 31 if x appears in any of the four scorer slots,
                ' even if x is listed more than once.
                If x = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & y & "]/SCORERS0").InnerText.Trim()) Or
                        x = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & y & "]/SCORERS1").InnerText.Trim()) Or
                        x = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & y & "]/SCORERS2").InnerText.Trim()) Or
                        x = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & y & "]/SCORERS3").InnerText.Trim()) Then
                    gmbatstat1(31) += 1
                End If

                ' The "S" pass runs on every play, not only on x's at-bats, with x passed so
                ' Extractor receives the player number.
                Extractor("S", "", x, 0, Fielding0(y), gmbatstat2)
                Extractor("S", "", x, 0, Fielding1(y), gmbatstat2)
                Extractor("S", "", x, 0, Fielding2(y), gmbatstat2)
                Extractor("S", "", x, 0, Fielding3(y), gmbatstat2)
            Next
        End If

        ' statClick picks the output: 1 builds a spreadsheet-style line from gmbatstat2, 0 builds
        ' a ratio and two totals, and 2 reads season figures from the league XML.
        If statClick = 1 Then
            junkstring = XLSPlayerStatsConstructorGm(x, gmbatstat2)
        ElseIf statClick = 0 Then
            ' GetStatGm receives gmbatstat1 after the scoring count is already at index 31. The
            ' formula below reads both arrays afterwards.
            GetStatGm(tm, x, gmbatstat1)
            ' CDbl forces floating division, so a zero denominator does not throw but gives
            ' infinity or NaN, which formats as text rather than a number. ".000" drops the
            ' leading zero: a sum of 3 over 9 gives ".333".
            junkstring = Format(CDbl(gmbatstat2(11) + gmbatstat2(12) +
                                     gmbatstat2(13) + gmbatstat2(14) + gmbatstat2(15) + gmbatstat2(16) + gmbatstat2(17) +
                                     gmbatstat2(18) + gmbatstat2(19) + gmbatstat2(23) + gmbatstat2(25) +
                                     gmbatstat2(27) + gmbatstat2(28) + gmbatstat2(29) +
                                     gmbatstat2(33) + gmbatstat2(35) + gmbatstat2(37) + gmbatstat2(38) +
                                     gmbatstat2(39) + gmbatstat2(47) + gmbatstat2(48) + gmbatstat2(49) +
                                     gmbatstat1(11) + gmbatstat1(12) + gmbatstat1(13) + gmbatstat1(14) +
                                     gmbatstat1(15) + gmbatstat1(16) + gmbatstat1(17) + gmbatstat1(18) +
                                     gmbatstat1(19) + gmbatstat1(23) +
                                     gmbatstat1(25) + gmbatstat1(27) + gmbatstat1(28) + gmbatstat1(29) +
                                     gmbatstat1(37) + gmbatstat1(38) + gmbatstat1(39) +
                                     gmbatstat1(47) + gmbatstat1(48) + gmbatstat1(49) +
                                     gmbatstat1(111) + gmbatstat1(112) + gmbatstat1(113) +
                                     gmbatstat1(114) + gmbatstat1(115) + gmbatstat1(116) + gmbatstat1(117) +
                                     gmbatstat1(118) + gmbatstat1(119) + gmbatstat1(123) + gmbatstat1(125) +
                                     gmbatstat1(127) + gmbatstat1(128) + gmbatstat1(129) +
                                     gmbatstat1(137) + gmbatstat1(138) + gmbatstat1(139) +
                                     gmbatstat1(147) + gmbatstat1(148) + gmbatstat1(149)) /
                                     CDbl(gmbatstat1(40) - gmbatstat1(44) - gmbatstat1(45) - gmbatstat1(60) -
                                      gmbatstat1(36) + gmbatstat1(140) - gmbatstat1(144) - gmbatstat1(145) -
                                      gmbatstat1(160) - gmbatstat1(136) +
                                      gmbatstat2(40) - gmbatstat2(44) - gmbatstat2(45) - gmbatstat2(60) -
                                      gmbatstat2(36) - gmbatstat2(65)), ".000")
            ' The layout is ratio, two spaces, summed indices 47 to 49 and 147 to 149 of both
            ' arrays, two spaces, summed indices 50 and 150, then a trailing space. For example:
            ' ".333  2  1 ".
            junkstring &= "  "
            junkstring &= (gmbatstat2(47) + gmbatstat2(48) + gmbatstat2(49) + gmbatstat2(147) +
                                          gmbatstat2(148) + gmbatstat2(149) +
                                          gmbatstat1(47) + gmbatstat1(48) + gmbatstat1(49) + gmbatstat1(147) +
                                          gmbatstat1(148) + gmbatstat1(149)).ToString
            junkstring &= "  "
            junkstring &= (gmbatstat2(50) + gmbatstat2(150) + gmbatstat1(50) + gmbatstat1(150)).ToString
            junkstring &= " "
        ElseIf statClick = 2 Then
            ' Player x is the 1-based PLAYER index. GetAttribute returns "" for an absent
            ' attribute, so missing figures leave only separating spaces, while a missing STATS
            ' node throws on n.
            n = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]/STATS")
            junkstring = n.GetAttribute("AVG").Trim
            junkstring &= " " & n.GetAttribute("HR").Trim
            junkstring &= " " & n.GetAttribute("RBI").Trim
        End If
        Return junkstring

    End Function
End Class
