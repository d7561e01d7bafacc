' Handles three fielding controls and the start of a regular game on the game form. Two mouse
' handlers move a whole group of fielders, infield or outfield, according to which part of the
' button was clicked. They write the shared FielderLane and FielderDepth arrays, then call
' CheckFielders and UpdateFielders for each fielder. The hold button toggles the first baseman
' between a holding spot and a spot based on the hitter's pull rating, which is read from the
' league XML. BeginRegular validates both lineups, prepares and loads the stats file, then sets up
' the date, batters, fatigue panels, play-by-play and command buttons in that order.
Option Explicit On
Imports System.Xml
Partial Public Class frmGame
    Inherits System.Windows.Forms.Form

    'game related

    'current batter/fielder

    'current batter

    'runners

    Private Sub btnPosAll_MouseDown(sender As Object, e As MouseEventArgs) _
        Handles btnPosAll.MouseDown
        'for actual players
        Dim TmpPos As Short
        ' Each infield position from 3 to 6 gets the same move, chosen by which third of the
        ' button was clicked, so one click shifts the whole infield together.
        For Pos As Short = 3 To 6 'for all Infield positions
            ' Lineup slots 11 to 19 hold the fielding positions. When Possession matches the
            ' visitors' name the home team is in the field, so HLineup is searched; otherwise
            ' VLineup is searched. TmpPos ends up equal to Pos once a slot holding it is found.
            For I As Short = 1 To 9 'Get the player's lineup position
                If Possession = lblScoreBoardV.Text Then
                    If HLineup(I + 10) = Pos Then
                        TmpPos = HLineup(I + 10)
                        Exit For
                    End If
                Else
                    If VLineup(I + 10) = Pos Then
                        TmpPos = VLineup(I + 10)
                        Exit For
                    End If
                End If
            Next
            'Get the percentage of X offset of the player's label on the overlay
            If e.X <= sender.Width * 0.33 Then
                ' The left third moves the lane down by one and the right third moves it up by
                ' one. Lanes stay within 1 to 15.
                FielderLane(TmpPos) -= 1
                If FielderLane(TmpPos) < 1 Then
                    FielderLane(TmpPos) = 1
                End If
            ElseIf e.X >= sender.Width * 0.67 Then
                FielderLane(TmpPos) += 1
                If FielderLane(TmpPos) > 15 Then
                    FielderLane(TmpPos) = 15
                End If
                'Get the percentage of Y offset of the player's label on the overlay
            ElseIf e.Y <= sender.Height * 0.33 Then
                ' The first adjustment runs only for outfielders and the second for every fielder,
                ' so an outfielder's depth can move by two before the clamps settle it. For example,
                ' an outfielder at 7 goes to 10, then 11, and is clamped back to 10.
                If TmpPos >= 7 And (FielderDepth(TmpPos) = 7 Or FielderDepth(TmpPos) = 8 Or FielderDepth(TmpPos) = 9) Then
                    FielderDepth(TmpPos) = 10
                ElseIf TmpPos >= 7 Then
                    FielderDepth(TmpPos) += 1
                End If
                ' For infielders the allowed depths step through 1, 2, 5 and 6. Depth 1 becomes 2,
                ' and any of 2 to 4 jumps to 5. Depth 5 becomes 6, and 6 would reach 7 but is
                ' clamped back to 6.
                If TmpPos <= 6 And (FielderDepth(TmpPos) = 2 Or FielderDepth(TmpPos) = 3 Or FielderDepth(TmpPos) = 4) Then
                    FielderDepth(TmpPos) = 5
                Else
                    FielderDepth(TmpPos) += 1
                End If
                If TmpPos >= 7 And FielderDepth(TmpPos) > 10 Then FielderDepth(TmpPos) = 10
                If TmpPos >= 7 And (FielderDepth(TmpPos) = 7 Or FielderDepth(TmpPos) = 8 Or FielderDepth(TmpPos) = 9) Then
                    FielderDepth(TmpPos) = 7
                End If
                If TmpPos <= 6 And FielderDepth(TmpPos) > 6 Then FielderDepth(TmpPos) = 6
                If TmpPos <= 6 And (FielderDepth(TmpPos) = 2 Or FielderDepth(TmpPos) = 3 Or FielderDepth(TmpPos) = 4) Then
                    FielderDepth(TmpPos) = 2
                End If
            ElseIf e.Y >= sender.Height * 0.67 Then
                ' Moving down mirrors moving up. An outfielder goes from 10 to 7 to 6, and an
                ' infielder moves one allowed depth per click.
                If TmpPos >= 7 And (FielderDepth(TmpPos) = 7 Or FielderDepth(TmpPos) = 8 Or FielderDepth(TmpPos) = 9) Then
                    FielderDepth(TmpPos) = 6
                ElseIf TmpPos >= 7 Then
                    FielderDepth(TmpPos) -= 1
                End If
                ' Going down, 6 gives 5, and 5 drops to 4, which is folded to 2. Any of 2 to 4
                ' goes to 1, and 1 would reach 0 but is clamped back to 1.
                If TmpPos <= 6 And (FielderDepth(TmpPos) = 2 Or FielderDepth(TmpPos) = 3 Or FielderDepth(TmpPos) = 4) Then
                    FielderDepth(TmpPos) = 1
                Else
                    FielderDepth(TmpPos) -= 1
                End If
                If TmpPos >= 7 And FielderDepth(TmpPos) < 6 Then FielderDepth(TmpPos) = 6
                If TmpPos >= 7 And (FielderDepth(TmpPos) = 7 Or FielderDepth(TmpPos) = 8 Or FielderDepth(TmpPos) = 9) Then
                    FielderDepth(TmpPos) = 7
                End If
                If TmpPos <= 6 And FielderDepth(TmpPos) < 1 Then FielderDepth(TmpPos) = 1
                If TmpPos <= 6 And (FielderDepth(TmpPos) = 2 Or FielderDepth(TmpPos) = 3 Or FielderDepth(TmpPos) = 4) Then
                    FielderDepth(TmpPos) = 2
                End If
            Else
                ' A click in the centre of the button restores the fielder's default spot with a
                ' pull value of 0.
                ResetFielders(TmpPos, 0)
            End If
            ' CheckFielders and UpdateFielders sit inside the loop, so they run once for each
            ' position moved.
            CheckFielders()
            If Possession = lblScoreBoardV.Text Then UpdateFielders(TmpPos, HLineup) Else UpdateFielders(TmpPos, VLineup)
        Next
    End Sub
    ''' <summary>
    ''' Works like the infield handler, but for outfield positions 7 to 9.
    ''' </summary>
    Private Sub btnPosAllOutfield_MouseDown(sender As Object, e As MouseEventArgs) Handles btnPosAllOutfield.MouseDown
        'for actual players
        Dim TmpPos As Short
        For Pos As Short = 7 To 9 'for all Outfield positions
            For I As Short = 1 To 9 'Get the player's lineup position
                If Possession = lblScoreBoardV.Text Then
                    If HLineup(I + 10) = Pos Then
                        TmpPos = HLineup(I + 10)
                        Exit For
                    End If
                Else
                    If VLineup(I + 10) = Pos Then
                        TmpPos = VLineup(I + 10)
                        Exit For
                    End If
                End If
            Next
            'Get the percentage of X offset of the player's label on the overlay
            If e.X <= sender.Width * 0.33 Then
                FielderLane(TmpPos) -= 1
                If FielderLane(TmpPos) < 1 Then
                    FielderLane(TmpPos) = 1
                End If
            ElseIf e.X >= sender.Width * 0.67 Then
                FielderLane(TmpPos) += 1
                If FielderLane(TmpPos) > 15 Then
                    FielderLane(TmpPos) = 15
                End If
                'Get the percentage of Y offset of the player's label on the overlay
            ElseIf e.Y <= sender.Height * 0.33 Then
                ' For outfielders both adjustments apply, so depth moves by two before clamping.
                ' Depth 6 goes to 7 then 8 and is folded to 7. Any of 7 to 9 jumps to 10 then 11
                ' and is clamped to 10. The steps therefore run 6, 7, 10.
                If TmpPos >= 7 And (FielderDepth(TmpPos) = 7 Or FielderDepth(TmpPos) = 8 Or FielderDepth(TmpPos) = 9) Then
                    FielderDepth(TmpPos) = 10
                Else
                    FielderDepth(TmpPos) += 1
                End If
                If TmpPos <= 6 And (FielderDepth(TmpPos) = 2 Or FielderDepth(TmpPos) = 3 Or FielderDepth(TmpPos) = 4) Then
                    FielderDepth(TmpPos) = 5
                Else
                    FielderDepth(TmpPos) += 1
                End If
                If TmpPos >= 7 And FielderDepth(TmpPos) > 10 Then FielderDepth(TmpPos) = 10
                If TmpPos >= 7 And (FielderDepth(TmpPos) = 7 Or FielderDepth(TmpPos) = 8 Or FielderDepth(TmpPos) = 9) Then
                    FielderDepth(TmpPos) = 7
                End If
                If TmpPos <= 6 And FielderDepth(TmpPos) > 6 Then FielderDepth(TmpPos) = 6
                If TmpPos <= 6 And (FielderDepth(TmpPos) = 2 Or FielderDepth(TmpPos) = 3 Or FielderDepth(TmpPos) = 4) Then
                    FielderDepth(TmpPos) = 2
                End If
            ElseIf e.Y >= sender.Height * 0.67 Then
                ' Going down, 10 drops to 9 then 8 and is folded to 7. Any of 7 to 9 goes to 6
                ' then 5 and is clamped back to 6. The steps therefore run 10, 7, 6.
                If TmpPos >= 7 And (FielderDepth(TmpPos) = 7 Or FielderDepth(TmpPos) = 8 Or FielderDepth(TmpPos) = 9) Then
                    FielderDepth(TmpPos) = 6
                Else
                    FielderDepth(TmpPos) -= 1
                End If
                If TmpPos <= 6 And (FielderDepth(TmpPos) = 2 Or FielderDepth(TmpPos) = 3 Or FielderDepth(TmpPos) = 4) Then
                    FielderDepth(TmpPos) = 1
                Else
                    FielderDepth(TmpPos) -= 1
                End If
                If TmpPos >= 7 And FielderDepth(TmpPos) < 6 Then FielderDepth(TmpPos) = 6
                If TmpPos >= 7 And (FielderDepth(TmpPos) = 7 Or FielderDepth(TmpPos) = 8 Or FielderDepth(TmpPos) = 9) Then
                    FielderDepth(TmpPos) = 7
                End If
                If TmpPos <= 6 And FielderDepth(TmpPos) < 1 Then FielderDepth(TmpPos) = 1
                If TmpPos <= 6 And (FielderDepth(TmpPos) = 2 Or FielderDepth(TmpPos) = 3 Or FielderDepth(TmpPos) = 4) Then
                    FielderDepth(TmpPos) = 2
                End If
            Else
                ResetFielders(TmpPos, 0)
            End If
            CheckFielders()
            If Possession = lblScoreBoardV.Text Then UpdateFielders(TmpPos, HLineup) Else UpdateFielders(TmpPos, VLineup)
        Next
    End Sub

    ''' <summary>
    ''' Toggles a hold on the runner at first base, where a Tag of 0 means released and 1 means
    ''' holding.
    ''' </summary>
    Private Sub btnPosHold_Click(sender As Object, e As EventArgs) Handles btnPosHold.Click
        Dim Pathway As String = "" 'the pitcher's throwing pathway
        Dim Batboy As String = "" 'the hitter's bats
        Dim LPull As Short = 0 'the pitcher's pathway + bats = pull
        Dim PullNum As Short = 0 'the pitcher's pathway + bats = pull

        If btnPosHold.Tag = 0 Then
            ' Turning the hold on needs a runner on first; turning it off does not.
            If Runners(1) = 0 Then Exit Sub
        End If
        'Get the pitcher's throwing, and hitter's bats
        If Pitcher > 0 Then
            Dim XMLHitter As XmlElement
            ' PLAYER[n] is a 1-based XPath index, so Pitcher and Hitter are positions in the
            ' player list.
            XMLHitter = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Pitcher & "]")
            Pathway = XMLHitter.Attributes("throws").InnerText.Trim
        End If
        If Hitter > 0 Then
            Dim XMLHitter As XmlElement
            XMLHitter = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Hitter & "]")
            Batboy = XMLHitter.GetAttribute("bats").Trim
            XMLHitter = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Hitter & "]/HIT")
            ' The hitter's pull rating depends on the pitcher's arm. RPull is used against a
            ' right-handed pitcher and LPull otherwise, including when no pitcher is set and
            ' Pathway stays empty.
            If Pathway = "R" Then
                PullNum = Val(XMLHitter.GetAttribute("RPull"))
            Else
                PullNum = Val(XMLHitter.GetAttribute("LPull"))
            End If
        End If
        'Press/unpress the button
        If btnPosHold.Tag = 0 Then
            btnPosHold.Tag = 1
            ' Holding places the first baseman, position 3, at lane 15 and depth 1.
            FielderLane(3) = 15
            FielderDepth(3) = 1
            picHold.Visible = True
        Else
            btnPosHold.Tag = 0
            ' Releasing returns the first baseman to the spot his pull rating gives.
            ResetFielders(3, PullNum)
            picHold.Visible = False
        End If
        ' The team in the field is chosen the same way as in the mouse handlers.
        If Possession = lblScoreBoardV.Text Then
            UpdateFielders(3, HLineup)
        Else
            UpdateFielders(3, VLineup)
        End If
        DisplayRunners()
    End Sub
    ''' <summary>
    ''' Starts a regular game. A True result from either ValidateLineup call stops the start before
    ''' any file is touched.
    ''' </summary>
    Private Sub BeginRegular()
        If ValidateLineup(lblScoreBoardV.Text.Trim, VLineup, tbLblInfo, True) Then Exit Sub
        If ValidateLineup(lblScoreBoardH.Text.Trim, HLineup, tbLblInfo, True) Then Exit Sub
        CreateStatsFile()
        Dim DateString As Date
        Dim Attempt As Short
        Dim StatsElem As XmlElement
        If TypeOfGame = "SCHEDULE" Then
            ' A scheduled game has its PLAY attribute set to 0, and the league file is saved
            ' before play starts.
            StatsElem = xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & SchedCurrentRecord & "]/GAME[" & SchedCurrentGame & "]")
            StatsElem.SetAttribute("PLAY", "0")
            SaveBBFile(xmlBB, BBFile)
        End If
        ' Tries to load the stats file up to 11 times and shows a message after each failure. An
        ' Attempt of -1 marks success and ends the loop.
        Do
            Attempt += 1
            Try
                xmlStats.Load(StatsFile)
                Attempt = -1
            Catch Errors As Exception
                MsgBox("Unable to load stats file, " & StatsFile)
            End Try
        Loop Until Attempt = -1 Or Attempt > 10


        ' Assigning the text to a Date uses implicit conversion, so GAMEDATE has to hold a date
        ' that the current culture can parse.
        DateString = xmlStats.SelectSingleNode("/STATSDATA/GAMEDATE").InnerText.Trim
        lblDate.Text = DateString.Date.ToShortDateString
        BeginGameSettings()
        HighlightBatter("V", BatterV, Color.GreenYellow)
        HighlightBatter("H", BatterH, Color.MistyRose)

        ' Slot 10 of each lineup is passed as the pitcher for that team's fatigue panel.
        UpdateFatiguePanels(VLineup(10), prgPitcherV, FatigueV, lblVPitLR, lblRatPV, VPitches)
        UpdateFatiguePanels(HLineup(10), prgPitcherH, FatigueH, lblHPitLR, lblRatPH, HPitches)

        DisplayRunners()

        ' Clears the play-by-play and seeds it with the opening line.
        CBS = 2
        rtfPBP.Clear()
        PBP = "Play ball!"

        ' ProgramType picks the button set, and helper and normal play also turn AllowChanges off.
        ' Any other value sets up neither button set.
        If ProgramType = "HELPER" Or ProgramType = "NORMAL" Then
            AllowChanges = False
            CommandButtonsHelper()
        ElseIf ProgramType = "AutoPlay" Or ProgramType = "RunSched" Then
            CommandButtonsAutoPlay()
        End If

    End Sub


End Class
