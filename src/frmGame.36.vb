' Resolves one batter-versus-defense matchup on the game form. It builds an offensive rating for
' the batter and a defensive rating for the pitcher or fielder, and picks the winner by comparing
' their difference with the d20 roll. It then reads a result number from the winner's card using
' the two-dice total. Ratings come from the league XML (xmlBB) by player index: field 0 of each
' tilde-delimited card string is the rating, and fields 2 through 12 are the results looked up by
' dice sum. Situational modifiers are added along the way, each with a short and a long
' explanation string for the labels and tooltips. The routine reads form state that must already
' be set (Possession, Matchup, Defender, DPitch, OPitch, OPlay, DPlay, Throwing, d20, d6A, d6B)
' and writes MatchupWinner, MatchupInfo, DPoints, OPoints and either the helper list boxes or
' ResultNumber.
Imports System.IO

Partial Public Class frmGame
    Inherits System.Windows.Forms.Form

    'Winner if opposing player won
    Public Sub FindWinner()
        'First interation Strang Resulting Players into a numeric to get Offensive and Defensive points
        Dim OBall As String = ""
        Dim OCalcsx As String = ""
        ' Each side keeps two text trails: a short one (OBall, PCalcs, DCalcs) for the label and
        ' an "x" version with a word after each modifier for the tooltip, so both must be appended
        ' together when a modifier is added.
        Dim PCalcs As String = ""
        Dim PCalcsx As String = ""
        Dim DCalcs As String = ""
        Dim DCalcsx As String = ""
        Dim BattingRowSplit As String = ""
        ' BattingPlayer and DefensePosition are player indexes into the PLAYER nodes of xmlBB.
        ' DefensePosition stays 0 when the play has no defender, which later makes the batter win
        ' automatically.
        Dim BattingPlayer As Short = 0
        Dim DefensePosition As Short = 0
        Dim Prate As Boolean = False
        Dim Rate As String = ""
        Dim DPosition As String = ""
        Dim OCatch As String = ""
        Dim OAdjustments As String = ""
        Dim OMatch As String = ""
        Dim BPitch As String = ""
        Dim PosCard As String = ""
        Dim FImage As String = ""
        ' Myx is reused: first as the lineup scan index and slot, later as the dice total 2 to 12
        ' in helper mode.
        Dim Myx As Short
        ' Both ratings start from zero on every call because they are built up with additions
        ' below. After this, a nonempty programmer d20 box overrides the roll through Val, so
        ' non-numeric text gives 0.
        DPoints = 0
        OPoints = 0
        ' Only slots 0 and 1 are cleared: slot 0 gets the batter's card row label and slot 1 the
        ' defender's. Plays without a defender leave slot 1 cleared.
        Array.Clear(MatchupInfo, 0, 2)
        'Get from our d20 box if we have something in it
        If txtProgrammerD20z.Text.Trim <> "" Then d20 = Val(txtProgrammerD20z.Text)

        'Get the batter of the team at bat
        If Possession.Trim = lblScoreBoardV.Text.Trim Then
            ' When the visiting team is at bat, the batter comes from the visitor lineup at
            ' BatterV and the visitor coach file is used; otherwise the home lineup and coach file
            ' are used.
            BattingPlayer = VLineup(BatterV)
            OCatch = VCoachFile
        Else
            BattingPlayer = HLineup(BatterH)
            OCatch = HCoachFile
        End If

        'Determine if the player has only one card
        If stuff.FindPos(BattingPlayer, "1") > 0 Then Prate = True
        ' Prate is set only when FindPos returns a positive value for "1" and ExtractCreate2Cards
        ' then returns False. When set, every batter lookup below uses the vs-left columns
        ' regardless of the pitcher's hand.
        If Prate = True Then
            If stuff.ExtractCreate2Cards(BattingPlayer) = True Then Prate = False
        End If

        ' The bats attribute is read by one-based XPath position, so BattingPlayer must be a valid
        ' index or SelectSingleNode returns Nothing and this line throws.
        Batting = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & BattingPlayer & "]").Attributes.ItemOf("bats").InnerText.Trim()

        'If guy bats both then he bats the oppositive of the other team
        If (Batting = "S") Or (Batting = "B") Then
            ' A switch hitter takes the hand opposite the pitcher. If Throwing is neither "R" nor
            ' "L", Batting stays "S" or "B", and none of the L/R pitcher lookups below will match.
            If Throwing = "R" Then Batting = "L"
            If Throwing = "L" Then Batting = "R"
        End If

        'Setup the image
        If (UseAutoPlayGraphics = 1 And (ProgramType = "AutoPlay" Or ProgramType = "RunSched")) Or (ProgramType <> "AutoPlay" And ProgramType <> "RunSched") Then
            'Add the Fielding Guess
            Select Case DPitch
                ' Defense image: red when the two pitch values match, green when they differ. A
                ' match gives the offense the FbBrkBonus further down, so red marks a guess that
                ' helped the batter.
                Case "B"
                    If DPitch = OPitch Then
                        FImage = Application.StartupPath & "\Pics\b-red.png"
                    Else
                        FImage = Application.StartupPath & "\Pics\b-green.png"
                    End If
                Case Else
                    If DPitch = OPitch Then
                        FImage = Application.StartupPath & "\Pics\f-red.png"
                    Else
                        FImage = Application.StartupPath & "\Pics\f-green.png"
                    End If
            End Select
            ' The path is built with backslashes and converted to the platform separator only when
            ' loading. When the file is missing, both pictures are cleared instead of throwing.
            If File.Exists(FImage) = True Then
                picPitchGuessD.Image = Drawing.Image.FromFile(FImage.Replace("\", IO.Path.DirectorySeparatorChar))
                picPitch.Image = Drawing.Image.FromFile(FImage.Replace("\", IO.Path.DirectorySeparatorChar))
            Else
                picPitchGuessD.Image = Nothing
                picPitch.Image = Nothing
            End If

            'Now based on the D guess pick the offensive pitch
            Select Case OPitch
                ' Offense image uses the reverse colours of the defense image, so the two pictures
                ' always show opposite outcomes of the same comparison.
                Case "B"
                    If DPitch = OPitch Then
                        FImage = Application.StartupPath & "\Pics\b-green.png"
                    Else
                        FImage = Application.StartupPath & "\Pics\b-red.png"
                    End If
                Case Else
                    If DPitch = OPitch Then
                        FImage = Application.StartupPath & "\Pics\f-green.png"
                    Else
                        FImage = Application.StartupPath & "\Pics\f-red.png"
                    End If

            End Select
            ' Only the offense picture is updated here; picPitch already got the defense image
            ' above.
            If File.Exists(FImage) = True Then
                picPitchGuessO.Image = Drawing.Image.FromFile(FImage.Replace("\", IO.Path.DirectorySeparatorChar))
            Else
                picPitchGuessO.Image = Nothing
            End If

        End If

        ' The batter's base rating is field 0 of the card row chosen by matchup type and pitcher
        ' hand. The row name is kept in BattingRowSplit for the tooltip and in MatchupInfo(0) for
        ' later use.
        Select Case Matchup
            Case "vsP"
                ' Example: against a right-handed pitcher, a Prate batter still reads vsLHP;
                ' without Prate he reads vsRHP.
                If (Throwing = "L") Or Prate Then 'Did this so if a guy only has one card he will get all versus Ls no matter the bat hand
                    OPoints = Val(stuff.TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & BattingPlayer & "]/HIT/vsLHP").InnerText.Trim, 12, 0))
                    BattingRowSplit = "vsLHP"
                Else
                    OPoints = Val(stuff.TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & BattingPlayer & "]/HIT/vsRHP").InnerText.Trim, 12, 0))
                    BattingRowSplit = "vsRHP"
                End If
                ' For vsP the label already carries the hand (vsLHP or vsRHP), so no L/R suffix is
                ' added, unlike the fielder rows below.
                MatchupInfo(0) = BattingRowSplit

            ' Matchups against an infielder (including pitcher and catcher) use the IF rows;
            ' MatchupInfo(0) gets vsIFL or vsIFR.
            Case "P", "C", "1B", "2B", "3B", "SS"
                If (Throwing = "L") Or Prate Then
                    OPoints = Val(stuff.TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & BattingPlayer & "]/HIT/vsLIF").InnerText.Trim, 12, 0))
                    BattingRowSplit = "vsIF"
                    MatchupInfo(0) = BattingRowSplit & "L"
                Else
                    OPoints = Val(stuff.TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & BattingPlayer & "]/HIT/vsRIF").InnerText.Trim, 12, 0))
                    BattingRowSplit = "vsIF"
                    MatchupInfo(0) = BattingRowSplit & "R"
                End If

            ' Outfield matchups use the OF rows in the same way, giving vsOFL or vsOFR.
            Case "LF", "CF", "RF"
                If (Throwing = "L") Or Prate Then
                    OPoints = Val(stuff.TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & BattingPlayer & "]/HIT/vsLOF").InnerText.Trim, 12, 0))
                    BattingRowSplit = "vsOF"
                    MatchupInfo(0) = BattingRowSplit & "L"
                Else
                    OPoints = Val(stuff.TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & BattingPlayer & "]/HIT/vsROF").InnerText.Trim, 12, 0))
                    BattingRowSplit = "vsOF"
                    MatchupInfo(0) = BattingRowSplit & "R"
                End If

            ' Prk reads no card and leaves OPoints at 0; MatchupWinner is set to the batter up
            ' front because these plays have no defender.
            Case "Prk"
                MatchupWinner = BattingPlayer
                BattingRowSplit = "Prk"
                MatchupInfo(0) = BattingRowSplit

            ' Pwr records the row label, but OPoints ends this case at 0, so only later bonuses
            ' count toward its rating.
            Case "Pwr"
                MatchupWinner = BattingPlayer
                If (Throwing = "L") Or Prate Then
                    OPoints = Val(stuff.TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & BattingPlayer & "]/HIT/vsLPwr").InnerText.Trim, 12, 0))
                    BattingRowSplit = "Pwr"
                    MatchupInfo(0) = BattingRowSplit & "L"
                Else
                    OPoints = Val(stuff.TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & BattingPlayer & "]/HIT/vsRPwr").InnerText.Trim, 12, 0))
                    BattingRowSplit = "Pwr"
                    MatchupInfo(0) = BattingRowSplit & "R"
                End If
                OPoints = 0
            ' HnR and BN read a single row with no hand split and also preset the batter as
            ' winner.
            Case "HnR"
                MatchupWinner = BattingPlayer
                OPoints = Val(stuff.TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & BattingPlayer & "]/HIT/HnR").InnerText.Trim, 12, 0))
                BattingRowSplit = "HnR"
                MatchupInfo(0) = BattingRowSplit
            Case "BN"
                MatchupWinner = BattingPlayer
                OPoints = Val(stuff.TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & BattingPlayer & "]/HIT/Bunt").InnerText.Trim, 12, 0))
                BattingRowSplit = "Bnt"
                MatchupInfo(0) = BattingRowSplit
        End Select
        ' The short and long offense trails are seeded with the base rating so they still show a
        ' value when no bonus applies.
        OBall = OPoints.ToString & " " 'just putting them in again in case no bonus points tabbed in
        OCalcsx = OPoints.ToString & " " & BattingRowSplit & " "

        'Offensive Bonuses
        If Matchup = "1B" And FielderDepth(3) = 0 Then
            ' A first baseman at depth 0 gives the batter +5. The same rule for the third baseman
            ' follows, using FielderDepth(3) and FielderDepth(5) respectively.
            OPoints = OPoints + 5
            OBall = OBall & "+ 5"
            OCalcsx = OCalcsx & "+ 5 IF Charge "
        End If
        If Matchup = "3B" And FielderDepth(5) = 0 Then
            OPoints = OPoints + 5
            OBall = OBall & "+ 5"
            OCalcsx = OCalcsx & "+ 5 IF Charge "
        End If
        ' Late-game clutch rule: inning 7 or later, score gap of 2 or less on the scoreboard
        ' totals, and a nonzero entry in Runners(2) or Runners(3). All three conditions must hold.
        If Inning >= 7 And Math.Abs(Val(lblScoreHT.Text) - Val(lblScoreVT.Text)) <= 2 And (Runners(3) > 0 Or Runners(2) > 0) Then
            ' The clutch value is parsed with Val and added. ExtractClutchHit is called three
            ' times, so it must return the same text on each call for the trails to match the
            ' total.
            OPoints = OPoints + Val(stuff.ExtractClutchHit(Hitter))
            ' Unlike the other modifiers, this line replaces the short trail instead of appending
            ' to it.
            OBall = " " & stuff.ExtractClutchHit(Hitter)
            OCalcsx = OCalcsx & " Clutch " & stuff.ExtractClutchHit(Hitter)
        End If

        'Offensive Situation
        Select Case Matchup
            ' For the special plays the ball-strike and pitch-guess modifiers do not apply. Both
            ' trails are reset to just the current total, dropping earlier bonus notes.
            Case "Prk", "HnR", "Pwr", "BN"
                OPoints = OPoints
                OBall = OPoints.ToString
                OCalcsx = OPoints.ToString

            Case Else
                ' The count adjusts the rating directly. Example: 3 balls and 1 strike gives +2; 0
                ' balls and 2 strikes gives -2.
                OPoints = OPoints + (Balls - Strikes)
                ' A negative number already carries its minus sign, so only non-negative counts
                ' get an explicit "+" in the trails.
                If (Balls - Strikes) < 0 Then
                    OBall = OBall & (Balls - Strikes).ToString & " "
                    OCalcsx = OCalcsx & (Balls - Strikes).ToString & " Ball-Strike "
                Else
                    OBall = OBall & "+" & (Balls - Strikes).ToString & " "
                    OCalcsx = OCalcsx & "+" & (Balls - Strikes).ToString & " Ball-Strike "
                End If
                'Note now we compare the offensive and defensive play. If they do the same then add else take away
                'the offense pick the defensepicture
                If OPlay = "Send Runners" Then
                    ' Sending runners always costs FbBrkBonus, whatever the pitch guess.
                    OPoints = OPoints - FbBrkBonus
                    OBall = OBall & (-FbBrkBonus).ToString & " "
                    OCalcsx = OCalcsx & (-FbBrkBonus).ToString & " Send Runners "
                Else
                    ' Matching pitch values add FbBrkBonus and differing ones subtract it. The
                    ' inner test is the exact opposite of this one, so one of the two branches
                    ' always applies.
                    If DPitch = OPitch Then
                        OPoints = OPoints + FbBrkBonus
                        OBall = OBall & "+" & FbBrkBonus.ToString & " "
                        OCalcsx = OCalcsx & "+" & FbBrkBonus.ToString & " Pitch Guess "
                    Else
                        If DPitch <> OPitch Then
                            OPoints = OPoints - FbBrkBonus
                            OBall = OBall & (-FbBrkBonus).ToString & " "
                            OCalcsx = OCalcsx & (-FbBrkBonus).ToString & " Pitch Guess "
                        End If
                    End If
                End If

        End Select
        ' Screen updates run in interactive modes, and in AutoPlay or RunSched only when
        ' UseAutoPlayGraphics is 1. The same test guards every display block here.
        If (UseAutoPlayGraphics = 1 And (ProgramType = "AutoPlay" Or ProgramType = "RunSched")) Or (ProgramType <> "AutoPlay" And ProgramType <> "RunSched") Then
            ' Shows matchup, batter's last name and offense total before defensive modifiers. An
            ' infield-in bonus added later is not reflected here.
            lblOMatch.Text = Matchup & " " & stuff.ExtractLastName(BattingPlayer) & " " & OPoints.ToString 'Display whos winning the match quickly
            picMatchWinner.Visible = True
        End If


        '***********************************
        'Get the defender
        '*************************************
        If Possession.Trim = lblScoreBoardV.Text.Trim Then
            'Find the lineup spot of the defender
            For Myx = 11 To 20
                ' Slots 11 to 20 of the fielding team's lineup hold the position for lineup spots
                ' 1 to 10. Finding Defender at slot n+10 yields spot n. Example: Defender found at
                ' HLineup(14) makes Myx 4, so the fielder is HLineup(4).
                If HLineup(Myx) = Defender Then
                    ' Exit For stops the loop right after the subtraction, so Myx keeps the
                    ' adjusted spot number instead of being incremented again.
                    Myx = Myx - 10
                    Exit For
                End If
            Next
            Select Case Matchup
                ' Pitcher matchups always use spot 10 and force Defender to 1, whatever the scan
                ' found.
                Case "P", "vsP"
                    DefensePosition = HLineup(10)
                    Defender = 1
                ' DefensePosition stays 0 for these plays, which sends control to the automatic
                ' batter win below.
                Case "Prk", "Pwr", "HnR", "BN"
                    'No defender for these plays
                Case Else
                    DefensePosition = HLineup(Myx)
            End Select
        Else
            ' The visitor-lineup branch mirrors the home-lineup branch above, used when the home
            ' team is at bat.
            For Myx = 11 To 20
                If VLineup(Myx) = Defender Then
                    Myx = Myx - 10
                    Exit For
                End If
            Next
            Select Case Matchup
                Case "P", "vsP"
                    DefensePosition = VLineup(10)
                    Defender = 1
                Case "Prk", "Pwr", "HnR", "BN"
                    'No defender for these plays
                Case Else
                    DefensePosition = VLineup(Myx)
            End Select
        End If

        ' A defender exists only when DefensePosition is nonzero. Otherwise the batter wins
        ' without a roll comparison.
        If DefensePosition <> 0 Then
            Select Case Defender
                Case 1
                    ' A fielding play at the pitcher reads the pitcher's first FIELD node rather
                    ' than a pitching row.
                    If Matchup = "P" Then
                        DPoints = Val(stuff.TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & DefensePosition & "]/FIELD[1]").InnerText.Trim, 12, 0))
                        PCalcs = DPoints.ToString
                        PCalcsx = DPoints.ToString & " Def"
                        MatchupInfo(1) = Matchup
                    Else
                        ' A vsP matchup reads the pitcher's pitching row by pitch type and batter
                        ' hand. Example: a left-handed batter facing a fastball reads vsLHBFast
                        ' and is labelled LFst.
                        Select Case DPitch
                            Case "F"
                                If Batting = "L" Then DPoints = Val(stuff.TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & DefensePosition & "]/PITCH/vsLHBFast").InnerText.Trim, 12, 0))
                                If Batting = "R" Then DPoints = Val(stuff.TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & DefensePosition & "]/PITCH/vsRHBFast").InnerText.Trim, 12, 0))
                                PCalcs = DPoints.ToString
                                PCalcsx = DPoints.ToString & " vs" & Batting & "Fst "
                                MatchupInfo(1) = Batting & "Fst"
                            Case "B"
                                If Batting = "L" Then DPoints = Val(stuff.TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & DefensePosition & "]/PITCH/vsLHBBrk").InnerText.Trim, 12, 0))
                                If Batting = "R" Then DPoints = Val(stuff.TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & DefensePosition & "]/PITCH/vsRHBBrk").InnerText.Trim, 12, 0))
                                PCalcs = DPoints.ToString
                                PCalcsx = DPoints.ToString & " vs" & Batting & "Brk "
                                MatchupInfo(1) = Batting & "Brk"
                        End Select
                        ' Rain applies only when RainPenalty(0) is positive. The amount is taken
                        ' from RainPenalty(Pitcher), and both possession branches subtract the
                        ' same value.
                        If (RainPenalty(0) > 0) Then
                            If Possession = lblScoreBoardH.Text.Trim Then
                                DPoints = DPoints - RainPenalty(Pitcher)
                                PCalcs = PCalcs & "- " & RainPenalty(Pitcher).ToString
                                PCalcsx = PCalcsx & "- " & RainPenalty(Pitcher).ToString & " Rain "
                            End If
                            If Possession = lblScoreBoardV.Text.Trim Then
                                DPoints = DPoints - RainPenalty(Pitcher)
                                PCalcs = PCalcs & "- " & RainPenalty(Pitcher).ToString
                                PCalcsx = PCalcsx & "- " & RainPenalty(Pitcher).ToString & " Rain "
                            End If
                            ' After rain, the pitcher's rating is held at a minimum of 1. Example:
                            ' 3 minus a penalty of 4 gives -1, which is raised to 1.
                            If DPoints < 1 Then
                                DPoints = 1
                                PCalcs = PCalcs & " min 1 "
                                PCalcsx = PCalcsx & " min 1 "
                            End If
                        End If

                        'Get the Warmup Bonus and any Cold penalty
                        If Possession = lblScoreBoardH.Text.Trim Then
                            ' WarmupPenalty(1) applies when the home team bats and
                            ' WarmupPenalty(2) when the visitors bat. It is added to DPoints but
                            ' not written to either trail.
                            DPoints = DPoints + WarmupPenalty(1)
                        End If

                        If Possession = lblScoreBoardV.Text.Trim Then
                            DPoints = DPoints + WarmupPenalty(2)
                        End If

                        ' Cold weather gives the pitcher +1 and appends it to
                        ' lblPitcherAdjustments directly, although that label may be overwritten
                        ' below when the pitcher display is on.
                        If WeatherTemp = "COLD" Then
                            DPoints = DPoints + 1
                            lblPitcherAdjustments.Text = lblPitcherAdjustments.Text & " + 1 "
                            PCalcs = PCalcs & " + 1 "
                            PCalcsx = PCalcsx & " + 1 cold "
                        End If

                        'Get closer (Possession won't change here in this routine)
                        If Possession = lblScoreBoardV.Text.Trim And CloserQualify("H") Or Possession = lblScoreBoardH.Text And CloserQualify("V") Then
                            ' In the condition above, VB's And binds tighter than Or, so it reads
                            ' as (visitors bat And CloserQualify("H")) Or (home bats And
                            ' CloserQualify("V")).
                            DPoints = DPoints + Val(stuff.ExtractCloser(Pitcher))
                            PCalcs = PCalcs & " " & stuff.ExtractCloser(Pitcher)
                            PCalcsx = PCalcsx & " clsr " & stuff.ExtractCloser(Pitcher)
                        End If
                    End If
                ' Every non-pitcher defender reads field 0 of its FIELD/POS row, indexed by the
                ' Defender position number.
                Case Else
                    MatchupInfo(1) = Matchup
                    DPoints = Val(stuff.TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & DefensePosition & "]/FIELD/POS[" & Defender & "]").InnerText.Trim, 12, 0))

                    ' A rating of 0 means the player has no card at that position. Each case tries
                    ' alternative positions in order and stops at the first call that returns a
                    ' non-empty string.
                    If DPoints = 0 Then
                        Select Case Defender
                            Case 3
                                ' The fifth argument differs by fallback (2, 4 or 0), and position
                                ' 10 with 0 is always the last resort in each chain.
                                DPosition = OutOfPositionString(DefensePosition, Defender, 5, DPoints, 2)
                                If DPosition = "" Then DPosition = OutOfPositionString(DefensePosition, Defender, 4, DPoints, 2)
                                If DPosition = "" Then DPosition = OutOfPositionString(DefensePosition, Defender, 6, DPoints, 2)
                                If DPosition = "" Then DPosition = OutOfPositionString(DefensePosition, Defender, 10, DPoints, 0)
                            Case 4
                                'find another second sacker
                                DPosition = OutOfPositionString(DefensePosition, Defender, 6, DPoints, 2)
                                If DPosition = "" Then DPosition = OutOfPositionString(DefensePosition, Defender, 5, DPoints, 4)
                                If DPosition = "" Then DPosition = OutOfPositionString(DefensePosition, Defender, 10, DPoints, 0)
                            Case 5
                                'find a ss and another third sacker
                                DPosition = OutOfPositionString(DefensePosition, Defender, 6, DPoints, 2)
                                If DPosition = "" Then DPosition = OutOfPositionString(DefensePosition, Defender, 4, DPoints, 2)
                                If DPosition = "" Then DPosition = OutOfPositionString(DefensePosition, Defender, 10, DPoints, 0)
                            Case 6
                                'find a ss and another second sacker
                                DPosition = OutOfPositionString(DefensePosition, Defender, 4, DPoints, 2)
                                If DPosition = "" Then DPosition = OutOfPositionString(DefensePosition, Defender, 5, DPoints, 4)
                                If DPosition = "" Then DPosition = OutOfPositionString(DefensePosition, Defender, 10, DPoints, 0)
                            Case 7
                                'OF for of
                                DPosition = OutOfPositionString(DefensePosition, Defender, 9, DPoints, 2)
                                If DPosition = "" Then DPosition = OutOfPositionString(DefensePosition, Defender, 8, DPoints, 2)
                                If DPosition = "" Then DPosition = OutOfPositionString(DefensePosition, Defender, 10, DPoints, 0)
                            Case 8
                                'of for Cf
                                DPosition = OutOfPositionString(DefensePosition, Defender, 9, DPoints, 2)
                                If DPosition = "" Then DPosition = OutOfPositionString(DefensePosition, Defender, 7, DPoints, 2)
                                If DPosition = "" Then DPosition = OutOfPositionString(DefensePosition, Defender, 10, DPoints, 0)
                            Case 9
                                'of for rf
                                DPosition = OutOfPositionString(DefensePosition, Defender, 8, DPoints, 2)
                                If DPosition = "" Then DPosition = OutOfPositionString(DefensePosition, Defender, 7, DPoints, 2)
                                If DPosition = "" Then DPosition = OutOfPositionString(DefensePosition, Defender, 10, DPoints, 0)
                        End Select
                    End If
                    ' The defense trails are seeded only here, so for pitcher matchups DCalcs
                    ' stays empty unless the catcher or fatigue rules add to it.
                    DCalcs = DPoints.ToString
                    DCalcsx = DPoints.ToString & " Def "
                    'Now adjust for depth chart
                    If (Defender = 3 Or Defender = 4 Or Defender = 5 Or Defender = 6) And FielderDepth(Defender) = 1 Then
                        ' An infielder (positions 3 to 6) at depth 1 gives the batter +3. Because
                        ' this runs after the offense label was drawn, only OPoints and the trails
                        ' show it.
                        OPoints = OPoints + 3
                        OBall = OBall & " + 3 "
                        OCalcsx = OCalcsx & " + 3 IF in "
                    End If
            End Select

            ' Same late-game conditions as the clutch hit: the catcher's call-game value is added
            ' to the defense, and the short trail is replaced rather than appended.
            If Inning >= 7 And Math.Abs(Val(lblScoreHT.Text) - Val(lblScoreVT.Text)) <= 2 And (Runners(3) > 0 Or Runners(2) > 0) Then
                DPoints = DPoints + Val(stuff.ExtractCallGame(Catcher))
                DCalcs = " " & stuff.ExtractCallGame(Catcher)
                DCalcsx = DCalcsx & " C-Call Gm " & stuff.ExtractCallGame(Catcher)
            End If

            'Deduct Pitcher fatigue if flagged on
            If Possession = lblScoreBoardV.Text.Trim And FatigueH > 0 Then
                ' Fatigue of the fielding team's pitcher is subtracted from any defender's rating,
                ' not just the pitcher's, and only when the fatigue value is positive.
                DPoints = DPoints - FatigueH
                DCalcs = DCalcs & " -" & FatigueH.ToString
                DCalcsx = DCalcsx & " -" & FatigueH.ToString & " P Fatigue "
                ' The fatigue panel is refreshed for the pitcher in spot 10 of the fielding team,
                ' with the matching progress bar, labels and pitch count.
                UpdateFatiguePanels(HLineup(10), prgPitcherH, FatigueH, lblHPitLR, lblRatPH, HPitches)
            ElseIf Possession = lblScoreBoardH.Text.Trim And FatigueV > 0 Then
                DPoints = DPoints - FatigueV
                DCalcs = DCalcs & " -" & FatigueV.ToString
                DCalcsx = DCalcsx & " -" & FatigueV.ToString & " P Fatigue "
                UpdateFatiguePanels(VLineup(10), prgPitcherV, FatigueV, lblVPitLR, lblRatPV, VPitches)
            End If

            If (UseAutoPlayGraphics = 1 And (ProgramType = "AutoPlay" Or ProgramType = "RunSched")) Or (ProgramType <> "AutoPlay" And ProgramType <> "RunSched") Then
                'Now put out the Defense Matchup
                lblDMatch.Text = Matchup & " " & stuff.ExtractLastName(DefensePosition) & " " & DPoints.ToString 'Display whos winning the match quicklu
            End If

            'Now given the player determine the winner
            If d20 <= OPoints - DPoints Then
                ' The batter wins when d20 is at most OPoints minus DPoints. Example: 12 against 5
                ' gives 7, so rolls 1 to 7 go to the batter and 8 or more to the defense. A
                ' difference of 0 or less gives every roll of 1 or more to the defense.
                tblScoreboard.SetRow(picMatchWinner, 1)
                MatchupWinner = BattingPlayer 'Set the winner of the match up for the AP
            Else
                ' Row 1 of the scoreboard table marks an offense win and row 2 a defense win.
                ' MatchupWinner holds the winning player's index for the result lookup below.
                tblScoreboard.SetRow(picMatchWinner, 2)
                MatchupWinner = DefensePosition
            End If
        Else
            If (UseAutoPlayGraphics = 1 And (ProgramType = "AutoPlay" Or ProgramType = "RunSched")) Or (ProgramType <> "AutoPlay" And ProgramType <> "RunSched") Then
                lblDMatch.Text = Matchup
            End If
            ' With no defender the batter always wins and the offense row is marked.
            tblScoreboard.SetRow(picMatchWinner, 1)
            MatchupWinner = BattingPlayer
        End If

        'Note: AutoPlay will get what it needs at above 
        lblAdjustments.Text = OCalcsx
        ' The offense trail is always shown. The pitcher and fielder trails are shown only when
        ' they have text, so stale text from an earlier matchup can remain on those labels.
        ToolTip1.SetToolTip(lblAdjustments, OCalcsx)
        ' The user settings XML must contain DisplayPitcher (and DisplayPitcherPos when that is
        ' 1), or SelectSingleNode returns Nothing and these lines throw.
        If Val(xmlUser.SelectSingleNode("/USER/SETTINGS/DisplayPitcher").InnerText.Trim) = 1 Then
            If PCalcs.Trim <> "" Then
                lblPitcherAdjustments.Text = PCalcs & " = " & DPoints.ToString
                ToolTip1.SetToolTip(lblPitcherAdjustments, PCalcsx & " = " & DPoints.ToString)
            End If
            If Val(xmlUser.SelectSingleNode("/USER/SETTINGS/DisplayPitcherPos").InnerText.Trim) = 1 Then
                ' Position 1 centres the pitcher panel horizontally at 82% of the stadium
                ' picture's height; otherwise it is placed at the picture's bottom-right corner.
                pnlPitcher.Left = ((picStadium.Width \ 2) - (pnlPitcher.Width \ 2))
                pnlPitcher.Top = (picStadium.Height * 0.82)
            Else
                pnlPitcher.Left = (picStadium.Width - pnlPitcher.Width)
                pnlPitcher.Top = (picStadium.Height - pnlPitcher.Height)
            End If
        End If
        If DCalcs.Trim <> "" Then
            lblFielderAdjustments.Text = DCalcs & " = " & DPoints.ToString
            ToolTip1.SetToolTip(lblFielderAdjustments, DCalcsx & " = " & DPoints.ToString)
        End If

        ' The fielder panel is refreshed after all defensive values are final.
        ShowFielderPanel()
        'Now calculate the defensive value each play makes
        '		  3            	 9
        '   2           4			8
        '  1            5          7
        ' H		6         D                    '
        Select Case stuff.PosToNum(Matchup)
            ' Rate is a fallback result card used when the winning defender has a DPoints of 0. It
            ' has the same 13-field tilde layout as player cards and is chosen by PosToNum of the
            ' matchup.
            Case 1
                ' Fields 0 and 1 are never read here, because the dice index used below runs from
                ' 2 to 12.
                Rate = "0~0~41~41~41~41~9~9~9~41~41~41~41~"
            Case 2
                Rate = "0~0~42~41~41~41~9~9~9~41~41~41~42~"
            Case 3
                Rate = "0~0~23~13~13~13~9~9~9~13~13~13~23~"
            Case 4
                Rate = "0~0~14~14~14~14~9~9~9~14~14~14~14~"
            Case 5
                Rate = "0~0~25~15~15~15~9~9~9~15~15~15~25~"
            Case 6
                Rate = "0~0~16~16~16~16~9~9~9~16~16~16~16~"
            Case 7
                Rate = "0~0~27~17~17~17~9~9~9~17~17~17~27~"
            Case 8
                Rate = "0~0~28~18~18~18~9~9~9~18~18~18~28~"
            Case 9
                Rate = "0~0~29~19~19~19~9~9~9~19~19~19~29~"
        End Select

        'Assign the results number to show on the scoreboard for the outs, hitters, runners and the drift to see if we should advance them and by how much
        'This is a bit counter intuitive since you often wait to see what player hits with that result!
        If ProgramType = "HELPER" Then
            ' Helper mode does not roll. It lists every possible result so the user can match a
            ' physical roll: ListBox1 gets the totals 2 to 12 and lstResultNumber the result at
            ' the same row.
            lstResultNumber.Items.Clear()  'clear my box so the user can't try to use the number if they goof the rate and hitter
            ListBox1.Items.Clear()
            ' Each total appends exactly one entry to both lists so the rows stay aligned. Any
            ' branch that adds nothing for a total would shift every later row.
            For Myx = 2 To 12
                ListBox1.Items.Add(Myx.ToString)
                'If we are using a d20 card go ahead and just show the first value for D points
                If MatchupWinner = DefensePosition Then
                    ' A defense win reads the pitcher's row for vsP, or the fielder's POS row at
                    ' the matchup's position number. Rate is used instead when DPoints is 0.
                    Select Case Matchup
                        Case "vsP"
                            If DPitch = "F" Then
                                If Batting = "L" Then lstResultNumber.Items.Add(stuff.TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & MatchupWinner & "]/PITCH/vsLHBFast").InnerText.Trim, 12, Myx))
                                If Batting = "R" Then lstResultNumber.Items.Add(stuff.TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & MatchupWinner & "]/PITCH/vsRHBFast").InnerText.Trim, 12, Myx))
                            ElseIf DPitch = "B" Then
                                If Batting = "L" Then lstResultNumber.Items.Add(stuff.TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & MatchupWinner & "]/PITCH/vsLHBBrk").InnerText.Trim, 12, Myx))
                                If Batting = "R" Then lstResultNumber.Items.Add(stuff.TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & MatchupWinner & "]/PITCH/vsRHBBrk").InnerText.Trim, 12, Myx))
                            End If
                        ' DPoints here is the fully adjusted defense total, not the raw card
                        ' rating.
                        Case Else
                            If DPoints = 0 Then
                                lstResultNumber.Items.Add(stuff.TildaParser(Rate, 12, Myx))
                            Else
                                lstResultNumber.Items.Add(stuff.TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & MatchupWinner & "]/FIELD/POS[" & stuff.PosToNum(Matchup) & "]").InnerText.Trim, 12, Myx))
                            End If
                    End Select
                Else
                    ' A batter win reads the same card row that produced OPoints, chosen with the
                    ' same hand and Prate rule.
                    Select Case Matchup
                        Case "vsP"
                            If (Throwing = "L") Or Prate Then
                                lstResultNumber.Items.Add(stuff.TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & MatchupWinner & "]/HIT/vsLHP").InnerText.Trim, 12, Myx))
                            Else
                                lstResultNumber.Items.Add(stuff.TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & MatchupWinner & "]/HIT/vsRHP").InnerText.Trim, 12, Myx))
                            End If
                        Case "P", "C", "1B", "2B", "3B", "SS"
                            If (Throwing = "L") Or Prate Then
                                lstResultNumber.Items.Add(stuff.TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & MatchupWinner & "]/HIT/vsLIF").InnerText.Trim, 12, Myx))
                            Else
                                lstResultNumber.Items.Add(stuff.TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & MatchupWinner & "]/HIT/vsRIF").InnerText.Trim, 12, Myx))
                            End If
                        Case "LF", "CF", "RF"
                            If (Throwing = "L") Or Prate Then
                                lstResultNumber.Items.Add(stuff.TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & MatchupWinner & "]/HIT/vsLOF").InnerText.Trim, 12, Myx))
                            Else
                                lstResultNumber.Items.Add(stuff.TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & MatchupWinner & "]/HIT/vsROF").InnerText.Trim, 12, Myx))
                            End If
                        Case "Pwr"
                            If (Throwing = "L") Or Prate Then
                                lstResultNumber.Items.Add(stuff.TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & MatchupWinner & "]/HIT/vsLPwr").InnerText.Trim, 12, Myx))
                            Else
                                lstResultNumber.Items.Add(stuff.TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & MatchupWinner & "]/HIT/vsRPwr").InnerText.Trim, 12, Myx))
                            End If
                        Case "HnR"
                            lstResultNumber.Items.Add(stuff.TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & MatchupWinner & "]/HIT/HnR").InnerText.Trim, 12, Myx))
                        Case "BN"
                            lstResultNumber.Items.Add(stuff.TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & MatchupWinner & "]/HIT/Bunt").InnerText.Trim, 12, Myx))
                    End Select
                End If
            Next

            'Make sure nothing stupid by AI results
            If DPlay = "Intentional Walk" Then
                ' An intentional walk replaces the list with the single result 44 and clears the
                ' totals, so no dice match is awaited.
                lstResultNumber.Items.Clear()
                lstResultNumber.Items.Add("44")
                WaitForDiceMatch = False
                ListBox1.Items.Clear()
            End If
            ' A pitchout does the same with the single result 21.
            If DPlay = "Pitchout" Then
                lstResultNumber.Items.Clear()
                lstResultNumber.Items.Add("21")
                WaitForDiceMatch = False
                ListBox1.Items.Clear()
            End If

            ' Update forces both list boxes to repaint immediately rather than waiting for the
            ' message loop.
            lstResultNumber.Update()
            ListBox1.Update()
            ' WaitForDiceMatch ends True only when the totals list is filled, which means False
            ' after an intentional walk or pitchout.
            If ListBox1.Items.Count > 0 Then WaitForDiceMatch = True Else WaitForDiceMatch = False
        Else
            ' Outside helper mode the result comes straight from the rolled total d6A + d6B, which
            ' selects fields 2 through 12 of the winner's card.
            If MatchupWinner = DefensePosition Then
                Select Case Matchup
                    ' For vsP, a DPitch other than "F" or "B", or a Batting hand other than "L" or
                    ' "R", leaves ResultNumber unchanged from before the call.
                    Case "vsP"
                        If DPitch = "F" Then
                            If Batting = "L" Then ResultNumber = Val(stuff.TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & MatchupWinner & "]/PITCH/vsLHBFast").InnerText.Trim, 12, (d6A + d6B)))
                            If Batting = "R" Then ResultNumber = Val(stuff.TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & MatchupWinner & "]/PITCH/vsRHBFast").InnerText.Trim, 12, (d6A + d6B)))
                        ElseIf DPitch = "B" Then
                            If Batting = "L" Then ResultNumber = Val(stuff.TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & MatchupWinner & "]/PITCH/vsLHBBrk").InnerText.Trim, 12, (d6A + d6B)))
                            If Batting = "R" Then ResultNumber = Val(stuff.TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & MatchupWinner & "]/PITCH/vsRHBBrk").InnerText.Trim, 12, (d6A + d6B)))
                        End If
                    Case Else
                        ' The Rate fallback is used when the adjusted defense total is 0, as in
                        ' helper mode.
                        If DPoints = 0 Then
                            ResultNumber = Val(stuff.TildaParser(Rate, 12, (d6A + d6B)))
                        Else
                            ResultNumber = Val(stuff.TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & MatchupWinner & "]/FIELD/POS[" & stuff.PosToNum(Matchup) & "]").InnerText.Trim, 12, (d6A + d6B)))
                        End If
                        ' For second base and shortstop the card string is read into PosCard, and
                        ' ResultNumber is left as it was.
                        If Matchup = "2B" Or Matchup = "SS" Then
                            PosCard = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & MatchupWinner & "]/FIELD/POS[" & stuff.PosToNum(Matchup) & "]").InnerText.Trim
                            If ResultNumber = 34 Or ResultNumber = 36 Then ResultNumber = ResultNumber
                        End If
                End Select
            Else
                ' A batter win uses the same row selection as the OPoints lookup above.
                Select Case Matchup
                    Case "vsP"
                        If (Throwing = "L") Or Prate Then
                            ResultNumber = Val(stuff.TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & MatchupWinner & "]/HIT/vsLHP").InnerText.Trim, 12, (d6A + d6B)))
                        Else
                            ResultNumber = Val(stuff.TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & MatchupWinner & "]/HIT/vsRHP").InnerText.Trim, 12, (d6A + d6B)))
                        End If
                    Case "P", "C", "1B", "2B", "3B", "SS"
                        If (Throwing = "L") Or Prate Then
                            ResultNumber = Val(stuff.TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & MatchupWinner & "]/HIT/vsLIF").InnerText.Trim, 12, (d6A + d6B)))
                        Else
                            ResultNumber = Val(stuff.TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & MatchupWinner & "]/HIT/vsRIF").InnerText.Trim, 12, (d6A + d6B)))
                        End If
                    Case "LF", "CF", "RF"
                        If (Throwing = "L") Or Prate Then
                            ResultNumber = Val(stuff.TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & MatchupWinner & "]/HIT/vsLOF").InnerText.Trim, 12, (d6A + d6B)))
                        Else
                            ResultNumber = Val(stuff.TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & MatchupWinner & "]/HIT/vsROF").InnerText.Trim, 12, (d6A + d6B)))
                        End If
                    Case "Pwr"
                        If (Throwing = "L") Or Prate Then
                            ResultNumber = Val(stuff.TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & MatchupWinner & "]/HIT/vsLPwr").InnerText.Trim, 12, (d6A + d6B)))
                        Else
                            ResultNumber = Val(stuff.TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & MatchupWinner & "]/HIT/vsRPwr").InnerText.Trim, 12, (d6A + d6B)))
                        End If
                    Case "HnR"
                        ResultNumber = Val(stuff.TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & MatchupWinner & "]/HIT/HnR").InnerText.Trim, 12, (d6A + d6B)))
                    Case "BN"
                        ResultNumber = Val(stuff.TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & MatchupWinner & "]/HIT/Bunt").InnerText.Trim, 12, (d6A + d6B)))
                End Select
            End If

            'Make sure nothing stupid by AI results
            If DPlay = "Intentional Walk" Then
                ' The defense's play choice overrides the dice result. The intentional walk also
                ' sets the play-by-play key.
                PBPTypKey = "intentional walk"
                ResultNumber = Val("44")
            End If
            If DPlay = "Pitchout" Then
                ResultNumber = Val("21")
            End If

            ' NORMAL mode empties both list boxes before the result is written, so only the new
            ' number shows.
            If ProgramType = "NORMAL" Then
                lstResultNumber.Items.Clear()
                lstResultNumber.Text = ""
                ListBox1.Items.Clear()
            End If
            ' Setting Text shows the result number in the list box without rebuilding its items in
            ' the other modes.
            lstResultNumber.Text = ResultNumber.ToString 'This will put the number into the lbox without reset the whole shtick
        End If
    End Sub

End Class
