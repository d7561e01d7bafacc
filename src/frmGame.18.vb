' Sets up each plate appearance for the game form by rolling dice, choosing the batter, pitcher,
' catcher and batting side, placing the fielders and drawing a starting ball-strike count from
' player XML tables. GetCount calls RollDice first, because the count lookup reads the shared d10a
' and d10b fields that RollDice fills. It then sets Hitter and Throwing before calling
' PositionFielders, which reads both. Across all three methods, comparing Possession with the
' visitor scoreboard label decides the sides: when they match the visitor bats and the home lineup
' (HLineup) fields. RollDice also refreshes the dice pictures and their clones unless the program
' runs as AutoPlay or RunSched.
Partial Public Class frmGame
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Leaves Balls, Strikes, AddFoulBalls, PitchesThisPA, origBalls and origStrikes set for the
    ''' new plate appearance, and adds the rolled count to the pitching side's HPitches or VPitches
    ''' tally.
    ''' </summary>
    Public Sub GetCount()
        Dim xmlElement As Xml.XmlElement
        Dim PitcherCountSlider As Integer
        Dim BatterCountSlider As Integer
        BC = ""
        ' RollDice reads this title when it opens the manual dice dialog, so it must be set before
        ' the call.
        frmManualDice.titleBar = "Get Count"
        ' Asks for all five dice, but this method only reads d10a and d10b, as the tens and units
        ' digits of the count roll.
        Call RollDice(True, True, True, True, True)

        AddFoulBalls = False
        FoulBalls = 0
        ' Clears PitchesThisPA(0) through PitchesThisPA(3); indices 1 to 3 are filled again
        ' further down, but only when a count is actually rolled.
        Array.Clear(PitchesThisPA, 0, 4)

        If Possession = lblScoreBoardV.Text Then
            Call InitializeDefense(HLineup)
            Call InitializeOffense(VLineup)
        Else
            Call InitializeDefense(VLineup)
            Call InitializeOffense(HLineup)

        End If
        ' Hitter is the player id at the batting side's current order slot, BatterV or BatterH.
        If Possession.Trim = lblScoreBoardV.Text.Trim Then
            Hitter = VLineup(BatterV)
        Else
            Hitter = HLineup(BatterH)
        End If

        ' Scans order slots 1 to 9 of the fielding lineup for a position code of 2, stored at slot
        ' c+10; the first match becomes Catcher. If no slot holds 2, Catcher keeps its earlier
        ' value. Slot 10 holds the pitcher's id.
        If Possession.Trim = lblScoreBoardV.Text.Trim Then
            For c = 1 To 9
                If HLineup(c + 10) = 2 Then
                    Catcher = HLineup(c)
                    Exit For
                End If
            Next c
            ' The XPath index is positional and 1-based, so a player id is the ordinal of its
            ' PLAYER node. That node and its "throws" attribute must exist, or this chained call
            ' throws.
            Throwing = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & HLineup(10) & "]").Attributes("throws").InnerText.Trim
            Pitcher = HLineup(10)
        Else
            For c = 1 To 9
                If VLineup(c + 10) = 2 Then
                    Catcher = VLineup(c)
                    Exit For
                End If
            Next c
            Throwing = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & VLineup(10) & "]").Attributes("throws").InnerText.Trim
            Pitcher = VLineup(10)
        End If
        ' A pitcher id of 0 leaves the pitcher label as it was.
        If Pitcher <> 0 Then
            Me.lblPitcher.Text = ExtractFirstName(Pitcher) & " " & ExtractLastName(Pitcher)
        End If

        Batting = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Hitter & "]").Attributes("bats").InnerText.Trim
        ' A switch-hitter ("S" or "B") bats from the side opposite the pitcher's arm, so Throwing
        ' "R" gives Batting "L". If Throwing is neither "L" nor "R", Batting stays "S" or "B".
        If Batting = "S" Or Batting = "B" Then
            If Throwing = "R" Then
                Batting = "L"
            End If
            If Throwing = "L" Then
                Batting = "R"
            End If
        End If

        Select Case Batting
            Case "L"
                Batting = Batting
            Case "R"
                Batting = Batting
            Case Else
                Batting = Batting
        End Select

        ' Must follow the Hitter and Throwing assignments above, because PositionFielders reads
        ' both.
        Call PositionFielders()

        'initial XML pull is for pitcher COUNT field
        MatchupInfo(3) = "pit"
        ' When CancelOchoice is set, the roll is skipped and the flag is only cleared. Balls and
        ' Strikes then keep their values from entry, and no pitches are tallied.
        If CancelOchoice = False Then
            xmlElement = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Pitcher & "]/COUNT")
            ' Combines the two d10 digits into one roll from 00 to 99. The COUNT thresholds are
            ' cumulative upper bounds tested in order, and the first one the roll does not exceed
            ' wins. With c0-0=30 and c0-1=45, a roll of 37 passes the first test and matches the
            ' second, giving 0-1. A missing attribute reads as "", which Val turns into 0, so only
            ' a roll of 00 can match it.
            PitcherCountSlider = d10a * 10 + d10b
            If PitcherCountSlider <= CInt(Val(xmlElement.GetAttribute("c0-0"))) Then
                Balls = 0 : Strikes = 0
            ElseIf PitcherCountSlider <= CInt(Val(xmlElement.GetAttribute("c0-1"))) Then
                Balls = 0 : Strikes = 1
            ElseIf PitcherCountSlider <= CInt(Val(xmlElement.GetAttribute("c0-2"))) Then
                Balls = 0 : Strikes = 2
            ElseIf PitcherCountSlider <= CInt(Val(xmlElement.GetAttribute("c1-0"))) Then
                Balls = 1 : Strikes = 0
            ElseIf PitcherCountSlider <= CInt(Val(xmlElement.GetAttribute("c1-1"))) Then
                Balls = 1 : Strikes = 1
            ElseIf PitcherCountSlider <= CInt(Val(xmlElement.GetAttribute("c1-2"))) Then
                Balls = 1 : Strikes = 2
            ElseIf PitcherCountSlider <= CInt(Val(xmlElement.GetAttribute("c2-0"))) Then
                Balls = 2 : Strikes = 0
            ElseIf PitcherCountSlider <= CInt(Val(xmlElement.GetAttribute("c2-1"))) Then
                Balls = 2 : Strikes = 1
            ElseIf PitcherCountSlider <= CInt(Val(xmlElement.GetAttribute("c2-2"))) Then
                Balls = 2 : Strikes = 2
            ElseIf PitcherCountSlider <= CInt(Val(xmlElement.GetAttribute("c3-0"))) Then
                Balls = 3 : Strikes = 0
            ElseIf PitcherCountSlider <= CInt(Val(xmlElement.GetAttribute("c3-1"))) Then
                Balls = 3 : Strikes = 1
            ElseIf PitcherCountSlider <= CInt(Val(xmlElement.GetAttribute("c3-2"))) Then
                Balls = 3 : Strikes = 2
            Else
                ' A roll above all twelve pitcher thresholds falls through to the batter's COUNTB
                ' table. MatchupInfo(3) records which table decided. The same two dice are reused,
                ' so a roll of 95 is looked up again as 95.
                MatchupInfo(3) = "bat"
                xmlElement = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Hitter & "]/COUNTB")
                BatterCountSlider = d10a * 10 + d10b
                ' Works the same way as the pitcher table. If the roll also exceeds every batter
                ' threshold, no branch runs and Balls and Strikes keep whatever they held on
                ' entry.
                If BatterCountSlider <= CInt(Val(xmlElement.GetAttribute("c0-0"))) Then
                    Balls = 0 : Strikes = 0
                ElseIf BatterCountSlider <= CInt(Val(xmlElement.GetAttribute("c0-1"))) Then
                    Balls = 0 : Strikes = 1
                ElseIf BatterCountSlider <= CInt(Val(xmlElement.GetAttribute("c0-2"))) Then
                    ' Every two-strike result sets AddFoulBalls, both in this table and in the
                    ' cpit override below; the pitcher table never sets it.
                    Balls = 0 : Strikes = 2 : AddFoulBalls = True
                ElseIf BatterCountSlider <= CInt(Val(xmlElement.GetAttribute("c1-0"))) Then
                    Balls = 1 : Strikes = 0
                ElseIf BatterCountSlider <= CInt(Val(xmlElement.GetAttribute("c1-1"))) Then
                    Balls = 1 : Strikes = 1
                ElseIf BatterCountSlider <= CInt(Val(xmlElement.GetAttribute("c1-2"))) Then
                    Balls = 1 : Strikes = 2 : AddFoulBalls = True
                ElseIf BatterCountSlider <= CInt(Val(xmlElement.GetAttribute("c2-0"))) Then
                    Balls = 2 : Strikes = 0
                ElseIf BatterCountSlider <= CInt(Val(xmlElement.GetAttribute("c2-1"))) Then
                    Balls = 2 : Strikes = 1
                ElseIf BatterCountSlider <= CInt(Val(xmlElement.GetAttribute("c2-2"))) Then
                    Balls = 2 : Strikes = 2 : AddFoulBalls = True
                ElseIf BatterCountSlider <= CInt(Val(xmlElement.GetAttribute("c3-0"))) Then
                    Balls = 3 : Strikes = 0
                ElseIf BatterCountSlider <= CInt(Val(xmlElement.GetAttribute("c3-1"))) Then
                    Balls = 3 : Strikes = 1
                ElseIf BatterCountSlider <= CInt(Val(xmlElement.GetAttribute("c3-2"))) Then
                    Balls = 3 : Strikes = 2 : AddFoulBalls = True
                End If

                'An indicated count on patience roll 01-04 takes precedence!
                If FindPos(Hitter, "1") > 0 Then
                    ' When FindPos reports a positive result, the batter's "cpit" string, read
                    ' from the same COUNTB element, replaces the table result. An unrecognized or
                    ' empty string gives 0-0.
                    Select Case xmlElement.GetAttribute("cpit").Trim
                        Case "0-0"
                            Balls = 0
                            Strikes = 0
                        Case "0-1"
                            Balls = 0
                            Strikes = 1
                        Case "0-2"
                            Balls = 0
                            Strikes = 2
                            AddFoulBalls = True
                        Case "1-0"
                            Balls = 1
                            Strikes = 0
                        Case "1-1"
                            Balls = 1
                            Strikes = 1
                        Case "1-2"
                            Balls = 1
                            Strikes = 2
                            AddFoulBalls = True
                        Case "2-0"
                            Balls = 2
                            Strikes = 0
                        Case "2-1"
                            Balls = 2
                            Strikes = 1
                        Case "2-2"
                            Balls = 2
                            Strikes = 2
                            AddFoulBalls = True
                        Case "3-0"
                            Balls = 3
                            Strikes = 0
                        Case "3-1"
                            Balls = 3
                            Strikes = 1
                        Case "3-2"
                            Balls = 3
                            Strikes = 2
                            AddFoulBalls = True
                        Case Else
                            Balls = 0
                            Strikes = 0
                    End Select
                End If
            End If

            ' Records the pitches implied by the starting count. A 2-1 start stores 2, 1 and 3 in
            ' slots 1 to 3 and adds 2 balls and 1 strike to the pitching side.
            PitchesThisPA(1) = Balls
            PitchesThisPA(2) = Strikes
            PitchesThisPA(3) = Balls + Strikes
            ' This branch means the visitor bats, so the home pitcher's tallies in HPitches grow.
            If Possession = lblScoreBoardV.Text.Trim Then
                HPitches(1) += Balls
                HPitches(2) += Strikes
            Else
                VPitches(1) += Balls
                VPitches(2) += Strikes
            End If
        Else
            CancelOchoice = False
        End If

        CBS = 4

        ' The programmer panel overrides the count only after the tallies above were recorded, so
        ' PitchesThisPA and the pitch totals still show the rolled count.
        If grpProgrammer.Visible Then
            Balls = numProgrammerBall.Value
            Strikes = numProgrammerStrike.Value
        End If
        ' Keeps the starting count, after any override, separate from Balls and Strikes.
        origBalls = Balls
        origStrikes = Strikes

        ' Announces text such as "1 out" and "2-1 count" on separate lines.
        Me.PBPAnnounceQuick(Outs.ToString & " out" & vbNewLine & Balls.ToString & "-" & Strikes.ToString & " count" & vbNewLine)
    End Sub
    ''' <summary>
    ''' Resets each of the ten fielder slots and then applies the fielding lineup. With
    ''' auto-positioning on, the defaults are shifted by the hitter's tendency against the pitcher's
    ''' arm. It needs Hitter, Throwing, Runners and Possession to be current.
    ''' </summary>
    Public Sub PositionFielders()
        Dim T As Short = 0 'batter type: 0 uknown 1 PULL 2 CENTER 3 OPP
        Dim f As Integer

        If Me.chkAutoPosition.Checked Then

            ' The tendency code comes from the HIT element's LPull or RPull attribute, chosen by
            ' the pitcher's throwing hand. If Throwing is neither "L" nor "R", T stays 0.
            If Throwing = "L" Then
                T = CShort(Val(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Hitter & "]/HIT").Attributes("LPull").InnerText.Trim))
            End If
            If Throwing = "R" Then
                T = CShort(Val(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Hitter & "]/HIT").Attributes("RPull").InnerText.Trim))
            End If

            'pass zero for auto
            For f = 1 To 10
                ' Each fielder is first reset to its default and then reset again using T. When T
                ' is 0 the second call repeats the default placement.
                Call ResetFielders(f, 0)
                Call ResetFielders(f, T)
                'reset hitparks
                If f = 3 And Runners(1) <> 0 And Runners(2) = 0 Then
                    FielderLane(3) = 15
                    FielderDepth(3) = 1
                End If

                ' Uses the same possession test as GetCount: when the visitor bats, the home
                ' lineup is the one fielding.
                If Possession = lblScoreBoardV.Text Then
                    Call UpdateFielders(f, HLineup)
                Else
                    Call UpdateFielders(f, VLineup)
                End If
            Next f

        Else

            ' Manual positioning applies only the default reset and ignores the hitter's tendency.
            For f = 1 To 10
                Call ResetFielders(f, 0)
                'reset hitparks-----1b if runner on first, no second
                If f = 3 And Runners(1) <> 0 And Runners(2) = 0 Then
                    FielderLane(3) = 15
                    FielderDepth(3) = 1
                End If

                If Possession = lblScoreBoardV.Text Then
                    Call UpdateFielders(f, HLineup)
                Else
                    Call UpdateFielders(f, VLineup)
                End If
            Next f

        End If
    End Sub
    ''' <summary>
    ''' Fills the shared dice fields d10a, d10b, d20, d6a and d6b, either from the manual dice
    ''' dialog or from GenRandomInt. In random mode all five are re-rolled whatever the flags say;
    ''' the flags only decide which dice are shown.
    ''' </summary>
    Public Sub RollDice(ByVal showD10a As Boolean, ByVal showD10b As Boolean, ByVal showD20 As Boolean, ByVal showD6a As Boolean, ByVal showD6b As Boolean)
        Dim ManualDiceData As String = ""

        ' The manual dialog is used only when the ManualDiceRoll setting is 1 and at least one die
        ' is requested. With every flag False, random rolls are used even in manual mode.
        If (Val(xmlUser.SelectSingleNode("/USER/SETTINGS/ManualDiceRoll").InnerText.Trim) = 1) And (showD10a Or showD10b Or showD20 Or showD6a Or showD6b) Then

            frmManualDice.showd10a = showD10a
            frmManualDice.showd10b = showD10b
            frmManualDice.showd20 = showD20
            frmManualDice.showd6a = showD6a
            frmManualDice.showd6b = showD6b

            ' The dialog reopens while the note contains a dash, and values are parsed only from a
            ' note without one. Cancelling the first dialog leaves the note empty, so the loop
            ' exits and the dice keep their previous values. Cancelling after a dashed note
            ' reopens the dialog.
            Do
                If frmManualDice.ShowDialog() = DialogResult.OK Then
                    ManualDiceData = frmManualDice.Note
                    If InStr(ManualDiceData, "-") < 1 Then 'prevents dash from messing up read of data
                        ' TildaParser is called with indexes 0 to 4, filling the five dice in that
                        ' order from the dialog's note.
                        d10a = TildaParser(ManualDiceData, 4, 0)
                        d10b = TildaParser(ManualDiceData, 4, 1)
                        d20 = TildaParser(ManualDiceData, 4, 2)
                        d6a = TildaParser(ManualDiceData, 4, 3)
                        d6b = TildaParser(ManualDiceData, 4, 4)
                    End If
                End If
            Loop While InStr(ManualDiceData, "-") >= 1

        Else
            d10a = GenRandomInt(0, 9)
            d10b = GenRandomInt(0, 9)
            d20 = GenRandomInt(1, 20)
            d6a = GenRandomInt(1, 6)
            d6b = GenRandomInt(1, 6)
        End If

        d20 = d20

        ' Automated runs return here with the dice rolled but no pictures, tooltips or clones
        ' updated.
        If ProgramType = "AutoPlay" Or ProgramType = "RunSched" Then Exit Sub

        If UseAutoPlayGraphics = 1 And (ProgramType = "AutoPlay" Or ProgramType = "RunSched") Or (ProgramType <> "AutoPlay") And (ProgramType <> "RunSched") Then
            picD10a.Visible = showD10a
            picD10b.Visible = showD10b
            picD20.Visible = showD20
            picD6a.Visible = showD6a
            picD6b.Visible = showD6b
            ' Keeps the current images so they can be disposed once replaced. Image.FromFile keeps
            ' the file open until the image is disposed.
            Dim oldD10a As Image = picD10a.Image
            Dim oldD10b As Image = picD10b.Image
            Dim oldD20 As Image = picD20.Image
            Dim oldD6a As Image = picD6a.Image
            Dim oldD6b As Image = picD6b.Image

            ToolTip1.SetToolTip(picD10a, d10a.ToString)
            ' The d10 pictures cover 0 to 9, the d20 pictures 1 to 20 and the d6 pictures 1 to 6.
            ' A value outside its range keeps the previous image, which the dispose checks below
            ' then leave alone.
            Select Case d10a
                Case 0
                    picD10a.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d10grn-0.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 1
                    picD10a.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d10grn-1.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 2
                    picD10a.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d10grn-2.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 3
                    picD10a.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d10grn-3.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 4
                    picD10a.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d10grn-4.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 5
                    picD10a.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d10grn-5.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 6
                    picD10a.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d10grn-6.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 7
                    picD10a.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d10grn-7.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 8
                    picD10a.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d10grn-8.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 9
                    picD10a.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d10grn-9.png".Replace("\", IO.Path.DirectorySeparatorChar))
            End Select
            ToolTip1.SetToolTip(picD10b, d10b.ToString)
            Select Case d10b
                Case 0
                    picD10b.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d10wht-0.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 1
                    picD10b.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d10wht-1.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 2
                    picD10b.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d10wht-2.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 3
                    picD10b.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d10wht-3.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 4
                    picD10b.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d10wht-4.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 5
                    picD10b.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d10wht-5.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 6
                    picD10b.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d10wht-6.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 7
                    picD10b.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d10wht-7.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 8
                    picD10b.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d10wht-8.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 9
                    picD10b.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d10wht-9.png".Replace("\", IO.Path.DirectorySeparatorChar))
            End Select
            ToolTip1.SetToolTip(picD20, d20.ToString)
            Select Case d20
                Case 1
                    picD20.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d20blk-01.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 2
                    picD20.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d20blk-02.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 3
                    picD20.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d20blk-03.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 4
                    picD20.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d20blk-04.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 5
                    picD20.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d20blk-05.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 6
                    picD20.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d20blk-06.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 7
                    picD20.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d20blk-07.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 8
                    picD20.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d20blk-08.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 9
                    picD20.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d20blk-09.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 10
                    picD20.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d20blk-10.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 11
                    picD20.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d20blk-11.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 12
                    picD20.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d20blk-12.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 13
                    picD20.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d20blk-13.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 14
                    picD20.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d20blk-14.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 15
                    picD20.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d20blk-15.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 16
                    picD20.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d20blk-16.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 17
                    picD20.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d20blk-17.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 18
                    picD20.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d20blk-18.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 19
                    picD20.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d20blk-19.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 20
                    picD20.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d20blk-20.png".Replace("\", IO.Path.DirectorySeparatorChar))
            End Select
            ToolTip1.SetToolTip(picD6a, d6a.ToString)
            ' Both d6 dice load the same white image files, but each FromFile call makes its own
            ' Image object, so disposing one never affects the other.
            Select Case d6a
                Case 1
                    picD6a.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d6w1.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 2
                    picD6a.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d6w2.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 3
                    picD6a.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d6w3.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 4
                    picD6a.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d6w4.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 5
                    picD6a.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d6w5.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 6
                    picD6a.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d6w6.png".Replace("\", IO.Path.DirectorySeparatorChar))
            End Select
            ToolTip1.SetToolTip(picD6b, d6b.ToString)
            Select Case d6b
                Case 1
                    picD6b.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d6w1.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 2
                    picD6b.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d6w2.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 3
                    picD6b.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d6w3.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 4
                    picD6b.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d6w4.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 5
                    picD6b.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d6w5.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 6
                    picD6b.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d6w6.png".Replace("\", IO.Path.DirectorySeparatorChar))
            End Select

            ' Each clone is given the same Image object as its main picture, not a copy, so both
            ' show the new face.
            picD10aClone.Image = picD10a.Image
            picD10aClone.Visible = showD10a
            ToolTip1.SetToolTip(picD10aClone, d10a.ToString)
            picD10bClone.Image = picD10b.Image
            picD10bClone.Visible = showD10b
            ToolTip1.SetToolTip(picD10bClone, d10b.ToString)
            picD20Clone.Image = picD20.Image
            picD20Clone.Visible = showD20
            ToolTip1.SetToolTip(picD20Clone, d20.ToString)
            picD6aClone.Image = picD6a.Image
            picD6aClone.Visible = showD6a
            ToolTip1.SetToolTip(picD6aClone, d6a.ToString)
            picD6bClone.Image = picD6b.Image
            picD6bClone.Visible = showD6b
            ToolTip1.SetToolTip(picD6bClone, d6b.ToString)
            ' Disposal comes after the clones are reassigned, so no control still shows a disposed
            ' image. An old image that is still the current one, because no case matched, is kept.
            If oldD10a IsNot Nothing AndAlso oldD10a IsNot picD10a.Image Then oldD10a.Dispose()
            If oldD10b IsNot Nothing AndAlso oldD10b IsNot picD10b.Image Then oldD10b.Dispose()
            If oldD20 IsNot Nothing AndAlso oldD20 IsNot picD20.Image Then oldD20.Dispose()
            If oldD6a IsNot Nothing AndAlso oldD6a IsNot picD6a.Image Then oldD6a.Dispose()
            If oldD6b IsNot Nothing AndAlso oldD6b IsNot picD6b.Image Then oldD6b.Dispose()

        End If
    End Sub
End Class
