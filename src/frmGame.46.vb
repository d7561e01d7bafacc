Imports System.Xml.XPath

Partial Public Class frmGame
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Settles a weird play with runners on first and second; only MoveRunners(1) and (2) are set.
    ''' MoveBatter and MoveRunners give bases to advance, with 0 meaning no move. Cases assign only
    ''' some outputs, so the caller must preset MoveBatter, eR, NextBatter and the MoveRunners
    ''' entries.
    ''' </summary>
    Private Sub WeirdPlay110(ByRef MoveBatter As Short, ByRef MoveRunners() As Short, ByRef eR As Boolean, ByRef NextBatter As Boolean, ByRef ShortDescription As String)
        Dim needInjury As Boolean = False
        Dim InjuryType As String = "yes", n As Short
        Dim InjuredPlayer(10) As Short
        Dim VisLineup(20) As Short, HomeLineup(20) As Short

        frmManualDice.titleBar = "Weird Play"
        RollDiceZ(False, False, True, True, True, True)

        ' When Possession matches the visitors' label, VisLineup receives the home lineup. Any
        ' other Possession, including one matching neither label, takes the else branch. Either
        ' way VisLineup is the one FindDefender reads fielders from. The assignments rebind these
        ' locals to the global arrays, so the 20-element arrays from the Dim are dropped.
        If Possession = lblScoreBoardV.Text.Trim Then
            HomeLineup = [Global].VLineup
            VisLineup = [Global].HLineup
        Else
            HomeLineup = [Global].HLineup
            VisLineup = [Global].VLineup
        End If

        ' This runs after RollDiceZ so a typed value overwrites the rolled d20. It never changes
        ' the two d6 that pick the play. Val takes the leading number, so text with none gives 0.
        ' The conversion to Short rounds fractions and throws OverflowException outside -32768 to
        ' 32767.
        If txtProgrammerD20z.Text.Trim <> "" Then
            d20Z = Val(txtProgrammerD20z.Text)
        End If

        ' Two d6 give 2 to 12, all covered below. A sum of 7 comes up 6 times in 36, while 2 and
        ' 12 come up once each. A sum outside 2 to 12 matches no case and leaves every ByRef
        ' output as the caller set it.
        Select Case d6aZ + d6bZ
            Case 2
                'LF drops deep fly ball for error
                Outs += 0
                eR = True
                MoveBatter = 3
                MoveRunners(1) = 3
                MoveRunners(2) = 2
                ShortDescription = "LF drops deep fly ball for 3-base error, e-7"
                ' The row of Fielding is the out count at that moment. A play with no out writes
                ' on the current row, and plays that make outs raise Outs before each credit so
                ' every out gets its own row.
                Fielding(Outs, 10) = 7    '10=Error
                NextBatter = True
            Case 3
                'ball 4 (warmup)
                Balls += 1
                ' With first and second occupied, ball four forces both runners, so each moves one
                ' base.
                If Balls = 4 Then
                    ShortDescription = "Ball four" & vbCrLf
                    'call player
                    Outs += 0
                    MoveBatter = 1
                    MoveRunners(1) = 1
                    MoveRunners(2) = 1
                    NextBatter = True
                    Fielding(Outs, 44) = 1    'WAL=44
                Else
                    Outs += 0
                    ShortDescription = "Ball " & Balls.ToString & vbCrLf & "Passed ball!" & vbCrLf & "Nobody covered home plate and everybody advances 2 bases!"
                    'call player
                    MoveBatter = 0
                    MoveRunners(1) = 2
                    MoveRunners(2) = 2
                    NextBatter = False
                    ' CBS is set to 4 on each outcome in these methods where the same batter stays
                    ' at the plate.
                    CBS = 4    'passed ball
                    Fielding(Outs, 42) = 1    'P=42
                End If
            Case 4
                'Double Play 5-4-3
                Outs += 1
                MoveBatter = 0
                MoveRunners(2) = 0
                ' MoveRunners = 0 only holds a runner in place. The runner put out is also zeroed
                ' in Runners to take him off the base.
                Runners(2) = 0
                Fielding(Outs, 0) = 5    'putout by this fielder
                ShortDescription = "5-unassisted " & vbCrLf
                If Outs < 3 Then
                    Outs += 1
                    MoveRunners(1) = 0
                    Runners(1) = 0
                    Fielding(Outs, 0) = 4    'putout by this fielder
                    Fielding(Outs, 1) = 5    'assisted by this fielder
                    Fielding(Outs, 61) = 1    'UN=61
                    ShortDescription += "5-4 putout " & vbCrLf
                    If Outs < 3 Then
                        Outs += 1
                        Fielding(Outs, 0) = 3    'putout by this fielder
                        Fielding(Outs, 1) = 4    'assisted by this fielder
                        ShortDescription += "4-3 putout " & vbCrLf
                        PBP = "5-4-3 Triple Play!"
                    Else
                        PBP = "5, 5-4 Double Play"
                    End If
                End If
            Case 5
                'Both pitcher and batter ejected after bench-clearing brawl caused by HBP
                Outs += 0
                MoveBatter = 1
                MoveRunners(1) = 1
                MoveRunners(2) = 1
                ShortDescription = "HBP, pitcher and batter ejected for fighting"
                InjuredPlayer(1) = Pitcher
                InjuredPlayer(2) = Hitter
                InjuryType = "ejected"
                needInjury = True
                Fielding(Outs, 45) = 1    'MIS, misc. error and HBP = 45
                PitchersWarned = True    'ensures that pitcher won't be warned if on next time through he is hit by a pitch
            Case 6
                'batter strikes out F2
                If d20Z <= stuff.FindPos(Catcher, "2") Then
                    Outs += 1
                    MoveRunners(1) = 0
                    MoveRunners(2) = 0
                    Fielding(Outs, 0) = 2    'strikeout
                    ShortDescription = "F2"
                Else
                    'foul ball out of play, strike
                    Outs += 0
                    MoveRunners(1) = 0
                    MoveRunners(2) = 0
                    ShortDescription = "Foul ball, out of play"
                    CBS = 4    'foul ball
                    Strikes += 1
                    ' A foul cannot be the third strike, so Strikes stops at 2. For example, a
                    ' 2-strike count stays at 2.
                    If Strikes > 2 Then Strikes = 2
                End If
            Case 7
                'batter strikes out F3
                Dim Defender As Short = FindDefender(3, VisLineup)
                If d20Z <= stuff.FindPos(Defender, "3") Then
                    Outs += 1
                    MoveBatter = 0
                    MoveRunners(1) = 0
                    MoveRunners(2) = 0
                    Fielding(Outs, 0) = 3    'strikeout
                    ShortDescription = "F3"
                Else
                    'foul ball out of play, strike
                    Outs += 0
                    MoveRunners(1) = 0
                    MoveRunners(2) = 0
                    ShortDescription = "Foul ball, out of play"
                    CBS = 4    'foul ball
                    Strikes += 1
                    If Strikes > 2 Then Strikes = 2
                End If
            Case 8
                'batter strikes out F5
                Dim Defender As Short = FindDefender(5, VisLineup)
                If d20Z <= stuff.FindPos(Defender, "5") Then
                    Outs += 1
                    MoveBatter = 0
                    MoveRunners(1) = 0
                    MoveRunners(2) = 0
                    Fielding(Outs, 0) = 5    'strikeout
                    ShortDescription = "F5"
                Else
                    'foul ball out of play, strike
                    Outs += 0
                    MoveRunners(1) = 0
                    MoveRunners(2) = 0
                    ShortDescription = "Foul ball, out of play"
                    CBS = 4    'foul ball
                    Strikes += 1
                    If Strikes > 2 Then Strikes = 2
                End If
            Case 9
                'batter strikes out swinging and injures himself going to 1st
                Outs += 1
                MoveBatter = 0
                MoveRunners(1) = 0
                MoveRunners(2) = 0
                ShortDescription = "Strikeout, batter injured"
                InjuredPlayer(1) = Hitter
                InjuryType = "yes"
                needInjury = True
                Fielding(Outs, 0) = 2    'strikeout
                Fielding(Outs, 43) = 1    'INJ=43
            Case 10
                'SINGLE off pitcher's forearm, pitcher injured
                Outs += 0
                MoveBatter = 1
                MoveRunners(1) = 1
                MoveRunners(2) = 1
                ShortDescription = "SINGLE off pitcher's forearm. Pitcher injured."
                InjuredPlayer(1) = Pitcher
                InjuryType = "yes"
                needInjury = True
                Fielding(Outs, 11) = 1    'HB=11
            Case 11
                'check weather
                If WeatherPrecip = "RAIN" Then
                    ' In the rain branch no description, count or runner move is set, so those
                    ' outputs keep the caller's values.
                    CheckRainDelay("both")
                Else
                    'foul ball out of play, strike
                    Outs += 0
                    ShortDescription = "Foul ball, out of play"
                    CBS = 4    'foul ball
                    Strikes += 1
                    If Strikes > 2 Then Strikes = 2
                End If
            Case 12
                'home plate ump calls ball on foreign substance on the pitch. Ump ejects pitcher for the game and suspends him for 1 more game (to total 10 games)
                Outs += 0
                MoveBatter = 0
                MoveRunners(1) = 0
                MoveRunners(2) = 0
                NextBatter = False
                CBS = 4    'foul ball
                InjuredPlayer(1) = Pitcher
                InjuryType = "suspended10"
                needInjury = True
                ' The pitcher's name is read here, before the Injury calls after the Select.
                ShortDescription = "The home-plate umpire is indicating a foreign substance was on the ball. " & vbCrLf & stuff.ExtractLastName(Pitcher) & " has been ejected (and suspended!)"
        End Select

        ' Injury runs after the Select so the play is settled first. Entries 1 to 10 are scanned
        ' and zeros skipped, but the cases fill only entries 1 and 2. Every listed player gets the
        ' same InjuryType, for example both pitcher and hitter "ejected" on the brawl.
        If needInjury Then
            For n = 1 To 10
                If InjuredPlayer(n) <> 0 Then Injury(InjuredPlayer(n), InjuryType)
            Next
        End If
    End Sub
    ''' <summary>
    ''' Settles a weird play with runners on first and third; only MoveRunners(1) and (3) are set.
    ''' AwardRBI is indexed by base and marks which scoring runners earn an RBI.
    ''' </summary>
    Private Sub WeirdPlay101(ByRef MoveBatter As Short, ByRef MoveRunners() As Short, ByRef eR As Boolean, ByRef NextBatter As Boolean, ByRef ShortDescription As String, ByRef AwardRBI() As Boolean)
        Dim needInjury As Boolean = False
        Dim InjuryType As String = "yes", n As Short
        Dim InjuredPlayer(10) As Short
        Dim VisLineup(20) As Short, HomeLineup(20) As Short

        frmManualDice.titleBar = "Weird Play"
        RollDiceZ(False, False, True, True, True, True)

        If Possession = lblScoreBoardV.Text.Trim Then
            HomeLineup = [Global].VLineup
            VisLineup = [Global].HLineup
        Else
            HomeLineup = [Global].HLineup
            VisLineup = [Global].VLineup
        End If

        If txtProgrammerD20z.Text.Trim <> "" Then
            d20Z = Val(txtProgrammerD20z.Text)
        End If

        Select Case d6aZ + d6bZ
            Case 2
                'CF drops deep fly ball for error
                Outs += 0
                eR = True
                MoveBatter = 3
                MoveRunners(1) = 3
                MoveRunners(3) = 1
                ShortDescription = "CF drops deep fly ball for 3-base error, e-8"
                Fielding(Outs, 10) = 8    '10=Error
                ' The runner from third scores on the error and is credited. The runner from
                ' first, who also scores, is not.
                AwardRBI(3) = True
                AwardRBI(1) = False
                SacFly = True
            Case 3
                'runner on first is picked off
                Outs += 1
                ShortDescription = "Runner on first is picked off"
                'call player
                MoveBatter = 0
                MoveRunners(1) = 0
                Runners(1) = 0
                MoveRunners(3) = 0
                CBS = 4
                NextBatter = False
                Fielding(Outs, 0) = 3    'putout by this fielder
                Fielding(Outs, 1) = 1    'assisted by this fielder
                Fielding(Outs, 24) = 1    'PO=24
            Case 4
                'runners on 1st and 3rd attempt delayed double steal
                Balls += 1
                ' On ball four only the runner on first is forced. The runner on third holds at 0.
                If Balls = 4 Then
                    'Call player
                    MoveBatter = 1
                    MoveRunners(1) = 1
                    MoveRunners(3) = 0
                    ShortDescription = "WALK"
                    NextBatter = True
                    Fielding(Outs, 44) = 1    'WAL=44
                Else
                    Outs += 0
                    MoveBatter = 0
                    MoveRunners(1) = 1
                    MoveRunners(2) = 0
                    MoveRunners(3) = 1
                    CBS = 4
                    NextBatter = False
                    ' This column stores the runner on first's Runners value, not a 1 flag. The
                    ' next line does the same with the runner on third.
                    Fielding(Outs, 32) = Runners(1)    'SB=32
                    Fielding(Outs, 26) = Runners(3)
                    ShortDescription = "Delayed double-steal is successful! " & vbCrLf
                End If
            Case 5
                'Both pitcher and batter ejected after bench-clearing brawl caused by HBP
                Outs += 0
                MoveBatter = 1
                MoveRunners(1) = 1
                MoveRunners(3) = 0
                ShortDescription = "HBP, pitcher and batter ejected for fighting"
                InjuredPlayer(1) = Pitcher
                InjuredPlayer(2) = Hitter
                InjuryType = "ejected"
                needInjury = True
                Fielding(Outs, 45) = 1    'MIS, misc. error and HBP = 45
                PitchersWarned = True    'ensures that pitcher won't be warned if on next time through he is hit by a pitch
            Case 6
                'batter strikes out F2
                If d20Z <= stuff.FindPos(Catcher, "2") Then
                    Outs += 1
                    MoveRunners(1) = 0
                    MoveRunners(3) = 0
                    Fielding(Outs, 0) = 2    'strikeout
                    ShortDescription = "F2"
                Else
                    'foul ball out of play, strike
                    Outs += 0
                    MoveRunners(1) = 0
                    MoveRunners(3) = 0
                    ShortDescription = "Foul ball, out of play"
                    CBS = 4    'foul ball
                    Strikes += 1
                    If Strikes > 2 Then Strikes = 2
                End If
            Case 7
                'batter strikes out F3
                Dim Defender As Short = FindDefender(3, VisLineup)
                If d20Z <= stuff.FindPos(Defender, "3") Then
                    Outs += 1
                    MoveBatter = 0
                    MoveRunners(1) = 0
                    MoveRunners(3) = 0
                    Fielding(Outs, 0) = 3    'strikeout
                    ShortDescription = "F3"
                Else
                    'foul ball out of play, strike
                    Outs += 0
                    MoveRunners(1) = 0
                    MoveRunners(3) = 0
                    ShortDescription = "Foul ball, out of play"
                    CBS = 4    'foul ball
                    Strikes += 1
                    If Strikes > 2 Then Strikes = 2
                End If
            Case 8
                'batter strikes out F5
                Dim Defender As Short = FindDefender(5, VisLineup)
                If d20Z <= stuff.FindPos(Defender, "5") Then
                    Outs += 1
                    MoveBatter = 0
                    MoveRunners(1) = 0
                    MoveRunners(3) = 0
                    Fielding(Outs, 0) = 5    'strikeout
                    ShortDescription = "F5"
                Else
                    'foul ball out of play, strike
                    Outs += 0
                    MoveRunners(1) = 0
                    MoveRunners(3) = 0
                    ShortDescription = "Foul ball, out of play"
                    CBS = 4    'foul ball
                    Strikes += 1
                    If Strikes > 2 Then Strikes = 2
                End If
            Case 9
                'batter strikes out swinging and injures himself going to 1st
                Outs += 1
                MoveBatter = 0
                MoveRunners(1) = 0
                MoveRunners(3) = 0
                ShortDescription = "Strikeout, batter injured"
                InjuredPlayer(1) = Hitter
                InjuryType = "yes"
                needInjury = True
                Fielding(Outs, 0) = 2    'strikeout
                Fielding(Outs, 43) = 1    'INJ=43
            Case 10
                'SINGLE off pitcher's thigh, pitcher injured
                Outs += 0
                MoveBatter = 1
                MoveRunners(1) = 1
                MoveRunners(3) = 1
                ShortDescription = "SINGLE off pitcher's thigh. Pitcher injured."
                InjuredPlayer(1) = Pitcher
                InjuryType = "yes"
                needInjury = True
                Fielding(Outs, 11) = 1    'HB=11
            Case 11
                'check weather
                If WeatherPrecip = "RAIN" Then
                    CheckRainDelay("both")
                Else
                    'foul ball out of play, strike
                    Outs += 0
                    ShortDescription = "Foul ball, out of play"
                    CBS = 4    'foul ball
                    Strikes += 1
                    If Strikes > 2 Then Strikes = 2
                End If
            Case 12
                'Fly ball caught by LF for the out
                Outs += 1
                MoveBatter = 0
                MoveRunners(1) = 0
                MoveRunners(3) = 0
                ShortDescription = "Flyout, LF" & vbCrLf
                Fielding(Outs, 0) = 7

                ' The runner from third is doubled off only while Outs stays under 3. With 2 outs
                ' before the catch, the flyout ends the inning and Runners(3) is kept.
                If Outs < 3 Then
                    Outs += 1
                    Runners(3) = 0
                    ShortDescription += "Runner on 3rd is out at home! Double play!"
                    Fielding(Outs, 0) = 2
                    Fielding(Outs, 1) = 7
                End If
        End Select

        If needInjury Then
            For n = 1 To 10
                If InjuredPlayer(n) <> 0 Then Injury(InjuredPlayer(n), InjuryType)
            Next
        End If
    End Sub
    ''' <summary>
    ''' Settles a weird play with runners on second and third; only MoveRunners(2) and (3) are set.
    ''' </summary>
    Private Sub WeirdPlay011(ByRef MoveBatter As Short, ByRef MoveRunners() As Short, ByRef eR As Boolean, ByRef NextBatter As Boolean, ByRef ShortDescription As String, ByRef AwardRBI() As Boolean)
        Dim needInjury As Boolean = False
        Dim InjuryType As String = "yes", n As Short
        Dim InjuredPlayer(10) As Short
        Dim VisLineup(20) As Short, HomeLineup(20) As Short

        frmManualDice.titleBar = "Weird Play"
        RollDiceZ(False, False, True, True, True, True)

        'Play will be called by player

        If Possession = lblScoreBoardV.Text.Trim Then
            HomeLineup = [Global].VLineup
            VisLineup = [Global].HLineup
        Else
            HomeLineup = [Global].HLineup
            VisLineup = [Global].VLineup
        End If

        If txtProgrammerD20z.Text.Trim <> "" Then
            d20Z = Val(txtProgrammerD20z.Text)
        End If

        Select Case d6aZ + d6bZ
            Case 2
                'RF drops deep fly ball for error
                If Val([Global].xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & [Global].Home & "]/STADIUM/DIMENSIONS[13]").Attributes("height").InnerText.Trim) > 1 Or (Throwing = "L" And Val(stuff.TildaParser([Global].xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Hitter & "]/HIT/vsLPwr").InnerText.Trim, 12, 0)) < -1) Or (Throwing = "R" And Val(stuff.TildaParser([Global].xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Hitter & "]/HIT/vsRPwr").InnerText.Trim, 12, 0)) < -1) Then
                    ' Taken when the wall height is over 1, or the hitter's power against this
                    ' throwing hand is below -1. Val reads non-numeric text as 0, which fails both
                    ' tests. A Throwing other than "L" or "R" leaves only the height test.
                    Outs += 0
                    eR = True
                    MoveBatter = 2
                    MoveRunners(2) = 2
                    MoveRunners(3) = 1
                    ShortDescription = "RF drops deep fly ball for 2-base error, e-9"
                    ' Both runners score on the error, but only the runner from third gets the
                    ' RBI, and SacFly is set.
                    Fielding(Outs, 10) = 9    '10=Error
                    AwardRBI(3) = True
                    AwardRBI(2) = False
                    SacFly = True
                Else
                    ' Reached when height is 1 or less and the power value is -1 or more. For
                    ' example, height 1 with power 0 for a right-hander gives the home run.
                    Outs += 0
                    MoveBatter = 4 : MoveRunners(2) = 2 : MoveRunners(3) = 1
                    ShortDescription = "RF tips ball over the fence. Homerun!"
                    Fielding(Outs, 49) = 1    'HR=49
                End If
            Case 3
                '4-6-5 triple play
                Outs += 1
                MoveBatter = 0
                MoveRunners(2) = 0
                Fielding(Outs, 0) = 4    'putout by this fielder
                ShortDescription = "L-4 " & vbCrLf
                ' As in the other chains, each out after the first needs Outs under 3. Runner on
                ' second is removed on the second out and runner on third on the third.
                If Outs < 3 Then
                    Outs += 1
                    MoveRunners(2) = 0
                    Runners(2) = 0
                    Fielding(Outs, 0) = 6    'putout by this fielder
                    Fielding(Outs, 1) = 4    'assisted by this fielder
                    ShortDescription += "4-6 putout " & vbCrLf
                    If Outs < 3 Then
                        Outs += 1
                        MoveRunners(3) = 0
                        Runners(3) = 0
                        Fielding(Outs, 0) = 5    'putout by this fielder
                        Fielding(Outs, 1) = 6    'assisted by this fielder
                        ShortDescription += "6-5 putout " & vbCrLf
                        ' ShortDescription is replaced by the summary on a double or triple play.
                        ' If the first out ends the inning it keeps only "L-4".
                        PBP = "4, 4-6, 6-5 Triple Play!" : ShortDescription = "4, 4-6, 6-5 Triple Play!"
                    Else
                        PBP = "4, 4-6 Double Play" : ShortDescription = "4, 4-6 Double Play"
                    End If
                End If
            Case 4
                'home plate ump ejects pitcher for arguing the balls and strikes
                Outs += 0
                MoveBatter = 0
                MoveRunners(2) = 0
                MoveRunners(3) = 0
                ShortDescription = "Pitcher ejected for arguing balls and strikes."
                InjuredPlayer(1) = Pitcher
                InjuryType = "ejected"
                needInjury = True
                CBS = 4    'foul ball
                NextBatter = False
            Case 5
                'Both pitcher and batter ejected after bench-clearing brawl caused by HBP
                Outs += 0
                MoveBatter = 1
                MoveRunners(2) = 0
                MoveRunners(3) = 0
                ShortDescription = "HBP, pitcher and batter ejected for fighting"
                InjuredPlayer(1) = Pitcher
                InjuredPlayer(2) = Hitter
                InjuryType = "ejected"
                needInjury = True
                Fielding(Outs, 45) = 1    'MIS, misc. error and HBP = 45
                PitchersWarned = True    'ensures that pitcher won't be warned if on next time through he is hit by a pitch
            Case 6
                'batter strikes out F2
                If d20Z <= stuff.FindPos(Catcher, "2") Then
                    Outs += 1
                    MoveRunners(2) = 0
                    MoveRunners(3) = 0
                    Fielding(Outs, 0) = 2    'strikeout
                    ShortDescription = "F2"
                Else
                    'foul ball out of play, strike
                    Outs += 0
                    MoveRunners(2) = 0
                    MoveRunners(3) = 0
                    ShortDescription = "Foul ball, out of play"
                    CBS = 4    'foul ball
                    Strikes += 1
                    If Strikes > 2 Then Strikes = 2
                End If
            Case 7
                'batter strikes out F3
                Dim Defender As Short = FindDefender(3, VisLineup)
                If d20Z <= stuff.FindPos(Defender, "3") Then
                    Outs += 1
                    MoveBatter = 0
                    MoveRunners(2) = 0
                    MoveRunners(3) = 0
                    Fielding(Outs, 0) = 3    'strikeout
                    ShortDescription = "F3"
                Else
                    'foul ball out of play, strike
                    Outs += 0
                    MoveRunners(2) = 0
                    MoveRunners(3) = 0
                    ShortDescription = "Foul ball, out of play"
                    CBS = 4    'foul ball
                    Strikes += 1
                    If Strikes > 2 Then Strikes = 2
                End If
            Case 8
                'batter strikes out F5
                Dim Defender As Short = FindDefender(5, VisLineup)
                If d20Z <= stuff.FindPos(Defender, "5") Then
                    Outs += 1
                    MoveBatter = 0
                    MoveRunners(2) = 0
                    MoveRunners(3) = 0
                    Fielding(Outs, 0) = 5    'strikeout
                    ShortDescription = "F5"
                Else
                    'foul ball out of play, strike
                    Outs += 0
                    MoveRunners(2) = 0
                    MoveRunners(3) = 0
                    ShortDescription = "Foul ball, out of play"
                    CBS = 4    'foul ball
                    Strikes += 1
                    If Strikes > 2 Then Strikes = 2
                End If
            Case 9
                'batter strikes out swinging and injures himself going to 1st
                Outs += 1
                MoveBatter = 0
                MoveRunners(2) = 0
                MoveRunners(3) = 0
                ShortDescription = "Strikeout, batter injured"
                InjuredPlayer(1) = Hitter
                InjuryType = "yes"
                needInjury = True
                Fielding(Outs, 0) = 2    'strikeout
                Fielding(Outs, 43) = 1    'INJ=43
            Case 10
                'SINGLE off pitcher's hip, pitcher injured
                Outs += 0
                MoveBatter = 1
                MoveRunners(2) = 1
                MoveRunners(3) = 1
                ShortDescription = "SINGLE off pitcher's hip. Pitcher injured."
                InjuredPlayer(1) = Pitcher
                InjuryType = "yes"
                needInjury = True
                Fielding(Outs, 11) = 1    'HB=11
            Case 11
                'check weather
                If WeatherPrecip = "RAIN" Then
                    CheckRainDelay("both")
                Else
                    'foul ball out of play, strike
                    Outs += 0
                    ShortDescription = "Foul ball, out of play"
                    CBS = 4    'foul ball
                    Strikes += 1
                    If Strikes > 2 Then Strikes = 2
                End If
            Case 12
                'ump calls ball because plate appears smaller than normal. Pitcher gets 2-point penalty
                Outs += 0
                'no subs, nothing, just call player to get ball
                ShortDescription = "Pitcher is bothered by small strike zone today. 2-point penalty"
                CBS = 4    'foul ball
                NextBatter = False
                ' Index 1 is charged when the home side has possession, index 2 when the visitors
                ' do. If Possession matches neither label nothing is charged. If both labels
                ' match, both are charged.
                If Possession = lblScoreBoardH.Text.Trim Then WarmupPenalty(1) -= 2
                If Possession = lblScoreBoardV.Text.Trim Then WarmupPenalty(2) -= 2
        End Select

        If needInjury Then
            For n = 1 To 10
                If InjuredPlayer(n) <> 0 Then Injury(InjuredPlayer(n), InjuryType)
            Next
        End If
    End Sub
    ''' <summary>
    ''' Settles a weird play with the bases loaded; every MoveRunners entry is set on most cases.
    ''' </summary>
    Private Sub WeirdPlay111(ByRef MoveBatter As Short, ByRef MoveRunners() As Short, ByRef eR As Boolean, ByRef NextBatter As Boolean, ByRef ShortDescription As String)
        Dim needInjury As Boolean = False
        Dim InjuryType As String = "yes", n As Short
        Dim InjuredPlayer(10) As Short
        Dim VisLineup(20) As Short, HomeLineup(20) As Short

        frmManualDice.titleBar = "Weird Play"
        RollDiceZ(False, False, True, True, True, True)

        'Play will be called by player

        If Possession = lblScoreBoardV.Text.Trim Then
            HomeLineup = [Global].VLineup
            VisLineup = [Global].HLineup
        Else
            HomeLineup = [Global].HLineup
            VisLineup = [Global].VLineup
        End If

        If txtProgrammerD20z.Text.Trim <> "" Then
            d20Z = Val(txtProgrammerD20z.Text)
        End If

        Select Case d6aZ + d6bZ
            Case 2
                'liner caught by ss
                'Batter is out and runners on 2nd and 1st are put out. Unassisted TRIPLE PLAY!
                Outs += 1
                MoveBatter = 0
                Fielding(Outs, 0) = 6    'putout by this fielder
                ShortDescription = "Liner, caught by SS, L-6 " & vbCrLf
                ' Same out chain as above: with 2 outs before the liner only the catch counts, and
                ' the runners keep their MoveRunners values from the caller.
                If Outs < 3 Then
                    Outs += 1
                    MoveRunners(2) = 0
                    Runners(2) = 0
                    Fielding(Outs, 0) = 6    'putout by this fielder
                    ShortDescription += "steps on 2nd " & vbCrLf
                    If Outs < 3 Then
                        Outs += 1
                        MoveRunners(1) = 0
                        Runners(1) = 0
                        Fielding(Outs, 0) = 6    'putout by this fielder
                        ShortDescription += "tags the runner from first " & vbCrLf
                        ' PBP keeps the full step-by-step text before ShortDescription is cut down
                        ' to the summary.
                        PBP = ShortDescription : ShortDescription = "Unassisted triple play!"
                    Else
                        PBP = ShortDescription : ShortDescription = "Double Play"
                    End If
                End If
            Case 3
                'sacrifice fly to LF
                Outs += 1
                ShortDescription = "Deep fly ball hits unknown object and is caught by LF."
                ' When the catch is the third out the scoring line is left off the text, although
                ' MoveRunners(3) is still set to 1.
                If Outs < 3 Then ShortDescription += vbCrLf & "Runner on 3rd scores"
                MoveBatter = 0
                MoveRunners(1) = 0
                MoveRunners(2) = 0
                MoveRunners(3) = 1
                SacFly = True
                Fielding(Outs, 57) = 1    'SF=57
            Case 4
                'ball hits runner on first; runner out, batter gets a single
                Outs += 1
                MoveBatter = 1
                MoveRunners(1) = 0
                ' The runner hit by the ball is out and removed. The batter takes first, so the
                ' runners on second and third are not forced and hold.
                Runners(1) = 0
                MoveRunners(2) = 0
                MoveRunners(3) = 0
                Fielding(Outs, 0) = 4    'putout by this fielder
                Fielding(Outs, 14) = 1    'K=14
                ShortDescription = "Ball hits runner on first. Single. " & vbCrLf
            Case 5
                'ground-rule double
                Outs += 0
                MoveBatter = 2
                MoveRunners(1) = 2
                MoveRunners(2) = 2
                MoveRunners(3) = 1
                ShortDescription = "Ground-rule double, LF"
                Fielding(Outs, 27) = 1    'GR=27
            Case 6
                'batter strikes out F2
                If d20Z <= stuff.FindPos(Catcher, "2") Then
                    Outs += 1
                    MoveRunners(1) = 0
                    MoveRunners(2) = 0
                    MoveRunners(3) = 0
                    Fielding(Outs, 0) = 2    'strikeout
                    ShortDescription = "F2"
                Else
                    'foul ball out of play, strike
                    Outs += 0
                    MoveRunners(1) = 0
                    MoveRunners(2) = 0
                    MoveRunners(3) = 0
                    ShortDescription = "Foul ball, out of play"
                    CBS = 4    'foul ball
                    Strikes += 1
                    If Strikes > 2 Then Strikes = 2
                End If
            Case 7
                'batter strikes out F3
                Dim Defender As Short = FindDefender(3, VisLineup)
                If d20Z <= stuff.FindPos(Defender, "3") Then
                    Outs += 1
                    MoveBatter = 0
                    MoveRunners(1) = 0
                    MoveRunners(2) = 0
                    MoveRunners(3) = 0
                    Fielding(Outs, 0) = 3    'strikeout
                    ShortDescription = "F3"
                Else
                    'foul ball out of play, strike
                    Outs += 0
                    MoveRunners(1) = 0
                    MoveRunners(2) = 0
                    MoveRunners(3) = 0
                    ShortDescription = "Foul ball, out of play"
                    CBS = 4    'foul ball
                    Strikes += 1
                    If Strikes > 2 Then Strikes = 2
                End If
            Case 8
                'batter strikes out F5
                Dim Defender As Short = FindDefender(5, VisLineup)
                If d20Z <= stuff.FindPos(Defender, "5") Then
                    Outs += 1
                    MoveBatter = 0
                    MoveRunners(1) = 0
                    MoveRunners(2) = 0
                    MoveRunners(3) = 0
                    Fielding(Outs, 0) = 5    'strikeout
                    ShortDescription = "F5"
                Else
                    'foul ball out of play, strike
                    Outs += 0
                    MoveRunners(1) = 0
                    MoveRunners(2) = 0
                    MoveRunners(3) = 0
                    ShortDescription = "Foul ball, out of play"
                    CBS = 4    'foul ball
                    Strikes += 1
                    If Strikes > 2 Then Strikes = 2
                End If
            Case 9
                'batter strikes out swinging and injures himself going to 1st
                Outs += 1
                MoveBatter = 0
                MoveRunners(1) = 0
                MoveRunners(2) = 0
                MoveRunners(3) = 0
                ShortDescription = "Strikeout, batter injured"
                InjuredPlayer(1) = Hitter
                InjuryType = "yes"
                needInjury = True
                Fielding(Outs, 0) = 2    'strikeout
                Fielding(Outs, 43) = 1    'INJ=43
            Case 10
                'SINGLE off pitcher's face, pitcher injured
                Outs += 0
                MoveBatter = 1
                MoveRunners(1) = 1
                MoveRunners(2) = 1
                MoveRunners(3) = 1
                ShortDescription = "SINGLE off pitcher's face. Pitcher injured."
                InjuredPlayer(1) = Pitcher
                InjuryType = "yes"
                needInjury = True
                Fielding(Outs, 11) = 1    'HB=11
            Case 11
                'check weather
                If WeatherPrecip = "RAIN" Then
                    CheckRainDelay("both")
                Else
                    'foul ball out of play, strike
                    Outs += 0
                    ShortDescription = "Foul ball, out of play"
                    CBS = 4    'foul ball
                    Strikes += 1
                    If Strikes > 2 Then Strikes = 2
                End If
            Case 12
                'HBP
                Outs += 0
                MoveBatter = 1
                MoveRunners(1) = 1
                MoveRunners(2) = 1
                MoveRunners(3) = 1
                ShortDescription = "HBP, pitcher and batter ejected for fighting"
                InjuredPlayer(1) = Pitcher
                InjuredPlayer(2) = Hitter
                InjuryType = "ejected"
                needInjury = True
                Fielding(Outs, 45) = 1    'MIS, misc. error and HBP = 45
                PitchersWarned = True    'ensures that pitcher won't be warned if on next time through he is hit by a pitch
        End Select

        If needInjury Then
            For n = 1 To 10
                If InjuredPlayer(n) <> 0 Then Injury(InjuredPlayer(n), InjuryType)
            Next
        End If
    End Sub
End Class
