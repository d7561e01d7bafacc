' Rolls and displays game-day weather, checks rain delays during play, fills each side's bench and
' bullpen lists, and places fielders on a lane/depth grid. CheckWeather reads the home stadium's
' monthly figures from xmlBB and rolls dice for wind, temperature and precipitation, in that
' order. It then sets WeatherWind, WeatherTemp, WeatherPrecip and GameTimeTemp, which
' CheckRainDelay reads later. CheckRainDelay calls CheckRainDelayEndGame once the accumulated
' RainPenalty(0) exceeds 8. ResetFielders writes FielderLane and FielderDepth, and CheckFielders
' calls it to separate fielders who land on the same spot.
Imports System.Xml
Partial Public Class frmGame
    Inherits System.Windows.Forms.Form

    Public Sub CheckWeather()
        ' Loop 3 times to generate wind, temp and precip
        Dim x, ctr, mnth As Short
        Dim rw As XmlElement
        ' The month is clamped to 4..10 below, so MONTH[] is only ever looked up at those
        ' positions; for example, March uses MONTH[4] and November uses MONTH[10].
        mnth = Val(GameDate.Month.ToString)
        x = 0

        If mnth < 4 Then mnth = 4
        If mnth > 10 Then mnth = 10
        ' StType selects the rule set applied after the rolls: 0 keeps rolled weather, 1
        ' neutralises any extreme result, and 2 always forces neutral weather.
        Dim stCity As Short = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Home & "]/STADIUM/WEATHER").Attributes("StType").InnerText.Trim)
        rw = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Home & "]/STADIUM/WEATHER/MONTH[" & mnth & "]")
        Dim THi As Short = Val(CalculateTempHi(rw.GetAttribute("THi"), rw.GetAttribute("TLo"), stCity))
        Dim TLo As Short = Val(CalculateTempLo(rw.GetAttribute("THi"), rw.GetAttribute("TLo"), stCity))
        Dim WindIn As Short = Val(CalculateWindIn(rw.GetAttribute("Wind"), stCity))
        Dim WindOut As Short = Val(CalculateWindOut(rw.GetAttribute("Wind"), stCity))

        Dim Rain As Short = Val(CalculateRain(rw.GetAttribute("Rain"), stCity))

        ' Order matters because the precipitation step (ctr 3) reads WeatherTemp, which the
        ' temperature step (ctr 2) has just set.
        For ctr = 1 To 3
            Select Case ctr
                Case 1
                    frmManualDice.titleBar = "Weather...Wind"
                Case 2
                    frmManualDice.titleBar = "Weather...Temp"
                Case 3
                    frmManualDice.titleBar = "Weather...Precip"
            End Select
            Call RollDice(True, True, False, False, False)
            ' Two ten-sided dice form the percentile roll; for example, d10a = 3 and d10b = 7
            ' gives 37.
            x = d10a * 10 + d10b
            ' While the programmer panel is visible, the rolled value is replaced by one typed in,
            ' so results can be forced.
            If grpProgrammer.Visible = True Then
                Dim z As Integer
                If ctr = 1 Then z = InputBox("d100 Roll WIND")
                If ctr = 2 Then z = InputBox("d100 Roll TEMP")
                If ctr = 3 Then z = InputBox("d100 Roll PRECIP")
                x = z
            End If
            Select Case ctr
                Case 1 'Wind
                    WeatherWind = "NONE"
                    ' OUT is tested after IN, so a roll meeting both thresholds becomes OUT. For
                    ' example, with WindIn 20 and WindOut 85, a 15 gives IN, a 37 gives NONE and a
                    ' 90 gives OUT.
                    If x <= WindIn And WindIn > 0 Then WeatherWind = "IN"
                    If x >= WindOut Then WeatherWind = "OUT"
                    If WindIn = 0 And WindOut = 0 Then WeatherWind = "NONE"

                Case 2 'Temp
                    WeatherTemp = "NONE"
                    ' When DayNight is 1, the roll drops by 10 before the COLD test, which widens
                    ' the COLD range.
                    If DayNight = 1 And TLo > 0 Then x = x - 10
                    If x <= TLo And TLo > 0 Then WeatherTemp = "COLD"
                    ' A missing high threshold is treated as 100, so HOT then needs a roll of at
                    ' least 100.
                    If THi = 0 Then THi = 100
                    If x >= THi Then WeatherTemp = "HOT"
                    If THi = 0 And TLo = 0 Then WeatherTemp = "NONE"

                Case 3 'Precip
                    WeatherPrecip = "NONE"
                    If x <= Rain And Rain > 0 Then WeatherPrecip = "RAIN"
                    ' SNOW is rain rolled on a COLD day, which relies on the temperature step
                    ' running earlier in this loop.
                    If WeatherTemp = "COLD" And WeatherPrecip = "RAIN" Then WeatherPrecip = "SNOW"
                    If Rain = 0 Then WeatherPrecip = "NONE"
            End Select
        Next ctr

        ' APBA Recommended Houston Rule: no wind, 72 degrees, clear
        Select Case stCity
            Case 0 'No rules

            Case 1 'Official APBA rules
                ' Under rule set 1, any extreme result resets all three conditions to neutral with
                ' 72 degrees.
                If WeatherTemp = "HOT" Or WeatherTemp = "COLD" Or WeatherPrecip = "RAIN" Or WeatherPrecip = "SNOW" Then
                    WeatherWind = "NONE"
                    WeatherTemp = "NONE"
                    GameTimeTemp = "72"
                    WeatherPrecip = "NONE"
                End If
                ' Otherwise the temperature becomes 71 offset by GenRandomInt(-2, 2). Either way
                ' GameTimeTemp is filled, so the generation block below is skipped for this rule
                ' set.
                If GameTimeTemp <> "72" Then GameTimeTemp = 71 + GenRandomInt(-2, 2)

            Case 2 'APBA recommended "Houston" rules
                WeatherWind = "NONE"
                WeatherTemp = "NONE"
                GameTimeTemp = "72"
                WeatherPrecip = "NONE"
        End Select

        ' A temperature is generated only when GameTimeTemp is still empty, so a value set by the
        ' rule sets above is kept.
        If GameTimeTemp = "" Then
            rw = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Home & "]/STADIUM/WEATHER/MONTH[" & mnth & "]")
            Select Case WeatherTemp
                Case "HOT"
                    ' Extreme results move away from the thresholds: HOT starts at 90 and goes up,
                    ' COLD starts at 40 and goes down.
                    GameTimeTemp = 90 + GenRandomInt(0, 15)
                Case "COLD"
                    GameTimeTemp = 40 - GenRandomInt(0, 15)
                Case Else
                    If DayNight = 1 Then
                        ' Otherwise the month's THi or TLo is jittered by GenRandomInt(-10, 10);
                        ' the THi-based value is capped at 89 and the TLo-based value is floored
                        ' at 33.
                        GameTimeTemp = Int(Val(rw.GetAttribute("THi")) + GenRandomInt(-10, 10))
                        If Val(GameTimeTemp) > 89 Then GameTimeTemp = 89
                    Else
                        GameTimeTemp = Int(Val(rw.GetAttribute("TLo")) + GenRandomInt(-10, 10))
                        If Val(GameTimeTemp) < 33 Then GameTimeTemp = 33
                    End If

            End Select
        End If

        ' The .Replace applies only to the string literal, not to StartupPath, and turns its
        ' backslashes into the platform's separator.
        picWeatherWind.Image = Image.FromFile(Application.StartupPath & "\Pics\Weather\WindNone.png".Replace("\", IO.Path.DirectorySeparatorChar))
        If WeatherWind = "IN" Then picWeatherWind.Image = Image.FromFile(Application.StartupPath & "\Pics\Weather\WindIn.png".Replace("\", IO.Path.DirectorySeparatorChar))
        If WeatherWind = "OUT" Then picWeatherWind.Image = Image.FromFile(Application.StartupPath & "\Pics\Weather\WindOut.png".Replace("\", IO.Path.DirectorySeparatorChar))

        picWeatherTemp.Image = Image.FromFile(Application.StartupPath & "\Pics\Weather\mild.png".Replace("\", IO.Path.DirectorySeparatorChar))
        If WeatherTemp = "COLD" Then picWeatherTemp.Image = Image.FromFile(Application.StartupPath & "\Pics\Weather\freezing.png".Replace("\", IO.Path.DirectorySeparatorChar))
        If WeatherTemp = "HOT" Then picWeatherTemp.Image = Image.FromFile(Application.StartupPath & "\Pics\Weather\hot01.png".Replace("\", IO.Path.DirectorySeparatorChar))

        If DayNight = 1 Then
            ' The precipitation picture depends on DayNight and is then overridden for SNOW or
            ' RAIN.
            picWeatherRain.Image = Image.FromFile(Application.StartupPath & "\Pics\Weather\32.png".Replace("\", IO.Path.DirectorySeparatorChar))
        Else
            picWeatherRain.Image = Image.FromFile(Application.StartupPath & "\Pics\Weather\31.png".Replace("\", IO.Path.DirectorySeparatorChar))
        End If
        If WeatherPrecip = "SNOW" Then picWeatherRain.Image = Image.FromFile(Application.StartupPath & "\Pics\Weather\16.png".Replace("\", IO.Path.DirectorySeparatorChar))
        If WeatherPrecip = "RAIN" Then picWeatherRain.Image = Image.FromFile(Application.StartupPath & "\Pics\Weather\11.png".Replace("\", IO.Path.DirectorySeparatorChar))

        ToolTip1.SetToolTip(Me.picWeatherWind, "Wind: " & WeatherWind)
        ToolTip1.SetToolTip(Me.picWeatherTemp, "Temp: " & GameTimeTemp & KarW("D"))
        ToolTip1.SetToolTip(Me.picWeatherRain, "Precip: " & WeatherPrecip)

        '~~~ PBP
        PBP = GameDate.Month.ToString & "/" & GameDate.Day.ToString & "/" & GameDate.Year.ToString & ", " &
            lblScoreBoardH.Text & vbCrLf & "  Weather: "
        ' The weather sentence appended here continues the play-by-play header that gives the date
        ' and the scoreboard label text.
        Select Case WeatherWind
            Case "NONE"
                PBP = PBP & "Calm, "
            Case "IN"
                PBP = PBP & "Wind blowing in, "
            Case "OUT"
                PBP = PBP & "Wind blowing out, "
        End Select
        PBP = PBP & GameTimeTemp & KarW("D") & ", "
        Select Case WeatherPrecip
            Case "NONE"
                PBP = PBP & "No sign of precipitation. "
            Case "RAIN"
                PBP = PBP & "Good chance of rain. "
            Case "SNOW"
                PBP = PBP & "Good chance of snow. "
        End Select

    End Sub

    ''' <summary>
    ''' typ "" rolls fresh dice, "both" forces a delay with d10b set to 10, and any other value
    ''' reuses the dice already rolled.
    ''' </summary>
    Private Sub CheckRainDelay(typ As String)
        ' Only if weather is rain
        If WeatherPrecip <> "RAIN" Then Exit Sub
        Dim z As Boolean = False
        If typ = "" Then frmManualDice.titleBar = "Check Rain Delay"
        If typ = "" Then Call RollDice(True, True, False, False, False)
        ' A delay happens on a first die of 2 or less.
        Select Case d10a
            Case Is <= 2
                z = True
            Case Else
                z = False
        End Select
        If typ = "both" Then
            z = True
            d10b = 10
        End If
        If z = False Then Exit Sub
        If AllowChanges = False Then
            If z = True Then
                ' When UseWeatherOuts is 0, the accumulated penalty is reset to 0 each time;
                ' otherwise d10b is added to it. For example, with UseWeatherOuts on, typ "both"
                ' adds 10, which exceeds 8 and triggers the end-game check.
                If Val(xmlUser.SelectSingleNode("/USER/SETTINGS/UseWeatherOuts").InnerText.Trim) = 0 Then
                    RainPenalty(0) = 0 'Reset, no meaning
                Else
                    RainPenalty(0) = RainPenalty(0) + d10b
                End If
                ' Past 8 accumulated points, the game may be ended depending on the inning and
                ' score.
                If RainPenalty(0) > 8 Then
                    Select Case CheckRainDelayEndGame(typ)
                        Case 0 'No comment
                            RainPenalty(0) = RainPenalty(0)
                        Case 1 'Long delay, game called
                            PBP = "It is raining very hard, and the umpires have called the game after a long delay.  "
                            RainPenalty(0) = 100
                            GameEnd = "True"
                        Case 2 'Long delay, game suspended
                            PBP = "It is raining very hard, and the umpires have suspended the game after a long delay.  "
                            GameEnd = "Suspended"
                        Case 3 'Long delay, game cancelled
                            PBP = "It is raining very hard, and the umpires have cancelled the game after a long delay. "
                            GameEnd = "Cancelled"
                    End Select
                Else
                    ' A second die of 0 or 9 gives a 30-minute delay. Any other value gives d10b
                    ' times 15 minutes; for example, d10b = 4 gives "60 minute rain delay", and
                    ' the forced "both" case gives 150.
                    Select Case d10b
                        Case 0, 9
                            If Val(xmlUser.SelectSingleNode("/USER/SETTINGS/UseWeatherOuts").InnerText.Trim) = 0 Then
                                PBP = "30-minute rain delay"
                                RainPenalty(0) = 2
                            Else
                                Select Case CheckRainDelayEndGame(typ)
                                    Case 0
                                        PBP = "30-minute rain delay"
                                        RainPenalty(0) = RainPenalty(0)
                                    Case 1 'Long delay, game called
                                        PBP = "It is raining very hard, and the umpires have called the game after a long delay.  "
                                        RainPenalty(0) = 100
                                        GameEnd = "True"
                                    Case 2 'Long delay, game suspended
                                        PBP = "It is raining very hard, and the umpires have suspended the game after a long delay.  "
                                        GameEnd = "Suspended"
                                    Case 3 'Long delay, game cancelled
                                        PBP = "It is raining very hard, and the umpires have cancelled the game after a long delay.  "
                                        GameEnd = "Cancelled"
                                End Select
                            End If
                        Case Else
                            PBP = d10b * 15 & " minute rain delay.  "
                            PBP = PBP & "Both pitchers will have their grades reduced.  "
                            RainPenalty(0) = RainPenalty(0)
                    End Select
                End If
            End If
            ' Slot 10 of each lineup holds the current pitcher. Each pitcher with a nonzero
            ' VPitches(3) or HPitches(3) count gets the accumulated penalty added, and the
            ' dropdowns are then refreshed.
            RainPitchers(1) = VLineup(10)
            RainPitchers(2) = HLineup(10)
            If VPitches(3) > 0 Then
                RainPenalty(VLineup(10)) = RainPenalty(VLineup(10)) + RainPenalty(0)
            End If
            If HPitches(3) > 0 Then
                RainPenalty(HLineup(10)) = RainPenalty(HLineup(10)) + RainPenalty(0)
            End If
            DropDownPositions(VLineup(10), "V", 10, 1)
            DropDownPositions(HLineup(10), "H", 10, 1)

        End If
    End Sub
    ''' <summary>
    ''' Returns 1 when the game has reached the fifth inning and is not tied. Otherwise, if
    ''' RainPenalty(0) exceeds 8, it returns 3 before the fifth inning and 2 from the fifth on; in
    ''' all other cases it returns 0. For example, inning 6 at 3-2 gives 1, inning 6 at 2-2 with a
    ''' penalty of 10 gives 2, and inning 3 with a penalty of 10 gives 3.
    ''' </summary>
    Private Function CheckRainDelayEndGame(typ As String) As Short
        'x values:  1 Long delay, game called
        '           2 Long delay, game suspended
        Dim ctr, ctr2, HomeScore, VisitorScore As Short
        ' Totals are summed over innings 1 through Inning, with row 1 of Score added to HomeScore
        ' and row 2 to VisitorScore.
        For ctr = 1 To Inning
            For ctr2 = 1 To 2
                If ctr2 = 1 Then
                    HomeScore = HomeScore + Score(ctr2, ctr)
                Else
                    VisitorScore = VisitorScore + Score(ctr2, ctr)
                End If
            Next ctr2
        Next ctr
        ' Game must be five innings or later
        If Inning >= 5 And (HomeScore > VisitorScore Or VisitorScore > HomeScore) Then
            CheckRainDelayEndGame = 1
            Exit Function
        End If

        If RainPenalty(0) > 8 Then
            If Inning <= 4 Then
                CheckRainDelayEndGame = 3
            Else
                CheckRainDelayEndGame = 2
            End If
            Exit Function
        End If
        Return 0
    End Function
    ''' <summary>
    ''' x is 1 for the visiting side and any other value for the home side. Each dressed roster
    ''' player who is not in lineup slots 1..10 and whose stats status is "N" goes to the bench or
    ''' the bullpen, according to FindPos.
    ''' </summary>
    Private Sub PopulateBench(x As Short)
        'Uses global variables
        Dim flag As Boolean
        Dim ctr, ctr2 As Short
        Dim posArr(20) As Short
        Dim Bench(Dressed) As Short
        Dim Bullpen(Dressed) As Short
        Dim lb1, lb2, lbpen, lbpen2 As ListBox
        Dim dd As XmlElement
        Dim pick As Short
        Dim out As String = ""
        Dim role As String = ""
        Dim Bench_Ctr, BullPen_Ctr As Short

        If x = 1 Then
            lb1 = lstBenchV
            lbpen = lstBullpenV
            ' Arrays are reference types, so Bench and Bullpen refer to the side's own arrays. The
            ' Array.Clear calls below empty slots 1..Dressed of those arrays directly.
            posArr = VLineup
            Bench = VBench
            Bullpen = VBullpen
            lb2 = lstBenchVStats
            lbpen2 = lstBullpenVStats
        Else
            lb1 = lstBenchH
            lbpen = lstBullpenH
            posArr = HLineup
            Bench = HBench
            Bullpen = HBullpen
            lb2 = lstBenchHStats
            lbpen2 = lstBullpenHStats
        End If
        Array.Clear(Bench, 1, Dressed)
        Array.Clear(Bullpen, 1, Dressed)
        lb1.Items.Clear()
        lb2.Items.Clear()
        lbpen.Items.Clear()
        lbpen2.Items.Clear()

        For ctr = 1 To Dressed
            pick = Rosters(x, ctr)
            If pick <> 0 Then
                flag = False
                ' Players already in lineup slots 1..10 are left off both lists.
                For ctr2 = 1 To 10
                    If pick = posArr(ctr2) Then flag = True : Exit For
                Next ctr2
                If flag = True Then GoTo skippy
                ' Stats rows are looked up by roster slot (ctr), while the league player data
                ' below is looked up by player number (pick).
                dd = xmlStats.SelectSingleNode("/STATSDATA/TEAMDATA[" & x & "]/PLAYERS[" & ctr & "]")
                If dd Is Nothing Then GoTo skippy
                If dd.Attributes("status").InnerText.Trim <> "N" Then GoTo skippy
                ' A player goes to the bench when FindPos(pick, "1") returns 0 and to the bullpen
                ' otherwise.
                If FindPos(pick, "1") = 0 Then
                    Bench_Ctr = Bench_Ctr + 1
                    Bench(Bench_Ctr) = pick
                    lb1.Items.Add(ExtractName(pick))
                    out = ExtractLastName(pick) & " " & ExtractStats(pick)
                    lb2.Items.Add(out)
                Else
                    BullPen_Ctr = BullPen_Ctr + 1
                    Bullpen(BullPen_Ctr) = pick
                    dd = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & pick & "]/STATS")
                    Dim gs As Short = Val(dd.GetAttribute("GS").Trim)
                    Dim G As Short = Val(dd.GetAttribute("G").Trim)
                    ' A player is labelled SP when games started exceed other games. For example,
                    ' G 30 and GS 20 gives SP (20 > 10), while G 30 and GS 15 gives RP (15 is not
                    ' greater than 15).
                    If Val(dd.GetAttribute("GS").Trim) > Val(dd.GetAttribute("G").Trim) - Val(dd.GetAttribute("GS").Trim) Then
                        role = "SP"
                    Else
                        role = "RP"
                    End If
                    lbpen.Items.Add(role & "  " & ExtractName(pick))
                    out = ExtractLastName(pick) & " " & ExtractStats(pick)
                    lbpen2.Items.Add(out)
                End If
            End If
skippy:
        Next ctr

        If x = 1 Then
            VBench = Bench
            VBullpen = Bullpen
        Else
            HBench = Bench
            HBullpen = Bullpen
        End If

    End Sub
    ''' <summary>
    ''' x is a fielder number from 3 (catcher) to 9 (CF). Each position has a default lane and
    ''' depth; lnShift moves the lane, and the result is clamped to 1..15. For example, SS lane 3
    ''' with a shift of -4 becomes 1. An x outside 3..9 leaves tg and dp at 0.
    ''' </summary>
    Public Sub ResetFielders(x As Short, lnShift As Short)
        ' given: fielder #, lane shift
        Dim tg As Short
        Dim dp As Short
        Select Case x
            Case 3 ' Catcher
                'Look at base runners, as catchers don't "Cover"
                If Runners(1) <> 0 And Runners(2) = 0 And btnPosHold.Tag = 1 Then
                    tg = 15
                    dp = 1
                    picHold.Visible = True
                Else
                    tg = 13 : dp = 2
                    picHold.Visible = False
                End If
            Case 4 ' 1B
                tg = 10 : dp = 2
            Case 5 ' 2B
                tg = 3 : dp = 2
            Case 6 ' 3B
                tg = 6 : dp = 2
            Case 7 ' SS
                tg = 3 : dp = 7
            Case 8 ' LF
                tg = 8 : dp = 7
            Case 9 ' CF
                tg = 13 : dp = 7
        End Select
        tg = tg + lnShift
        If tg < 1 Then tg = 1
        If tg > 15 Then tg = 15
        FielderLane(x) = tg
        FielderDepth(x) = dp

    End Sub
    ''' <summary>
    ''' When two of fielders 3..9 share both depth and lane, the one found in the inner loop is
    ''' reset to its default spot with no lane shift.
    ''' </summary>
    Private Sub CheckFielders()
        'If we have a guy in field coordination on top of another guy in field coordination, correct it
        For ctr As Short = 3 To 9
            For ctr2 As Short = 3 To 9
                If FielderDepth(ctr) = FielderDepth(ctr2) And FielderLane(ctr) = FielderLane(ctr2) And ctr <> ctr2 Then
                    ResetFielders(ctr2, 0)
                End If
            Next ctr2
        Next ctr
    End Sub
End Class
