' Builds pitcher stat text for the game form and scores runner advancement odds, reading plays and
' league data from the shared xmlStats and xmlBB documents. FindStatsPitching reads a pitcher's
' stats in one of three ways: it walks the PLAYDATA records and passes fielding strings to
' Extractor to fill a counter array, it parses a saved '~'-separated stat line through GetStatGm,
' or it reads stored attributes. It then formats the result as a space-separated string.
' StealOdds, StealOddsPreliminary and RunOdds add up player ratings for the form's current
' Runners, Pitcher, Catcher and Thrower, then adjust by base and by FielderDepth and FielderLane,
' so those fields must describe the current play before the call.
Imports System.Xml
Partial Public Class frmGame
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns a line for pitcher x of team tm. With statClick 1 it formats counts built from this
    ''' game's plays; with 0 it gives ERA, innings, two summed counts and a per-inning rate from the
    ''' stored stat line; with 2 it gives ERA, IP and a per-inning rate from the player's STATS
    ''' attributes. Any other value returns an empty string.
    ''' </summary>
    Private Function FindStatsPitching(tm As Int16, x As Int16, statClick As Int16) As String ' mainstay for stats
        Dim temp As String
        Dim Temp1() As String, Temp2() As String, temp3() As String, temp4() As String
        Dim i As Int16, y As Int16
        Dim curr_score As Boolean
        Dim thePlay As XmlElement
        ' Both arrays span indices 0 to 400: pitchers is filled by Extractor and the scorer
        ' tallies, statsz by GetStatGm.
        Dim statsz(400) As Integer
        Dim pitchers(400) As Integer

        ' An x of 0, or a scheduled or automatic run, skips the stat text entirely.
        If x = 0 Or ProgramType = "RunSchedule" Or ProgramType = "AutoPlay" Then
            Return ""
        End If


        Temp = ""

        ' Plays are stored from index 1, so at most 1000 fit; index 1001 throws, and the Catch
        ' below then stops reading with i at 1000.
        ReDim Temp1(1000), Temp2(1000), temp3(1000), temp4(1000)  '-whatever that size may be
        y = StatsLastRecord
        curr_score = False

        Dim compareTo As String
        Dim NewPitcher As Int16
        Dim A As Single

        compareTo = ""

        ' The pitcher's own team name from the scoreboard is compared with each play's POSSESSION,
        ' so plays where that team batted are skipped.
        If tm = 1 Then
            compareTo = lblScoreBoardV.Text.Trim
        Else
            compareTo = lblScoreBoardH.Text.Trim
        End If


        'assign plays to actual play array
        i = 0
        ' Reads the four FIELDING strings of each PLAYDATA record in order until a record or one
        ' of its fields is missing, leaving i as the count of fully read plays.
        Do While True
            Try
                i = i + 1
                thePlay = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" + CStr(i) + "]")
                If thePlay IsNot Nothing Then
                    Temp1(i) = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" + CStr(i) + "]/FIELDING0").InnerText.Trim
                    Temp2(i) = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" + CStr(i) + "]/FIELDING1").InnerText.Trim
                    temp3(i) = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" + CStr(i) + "]/FIELDING2").InnerText.Trim
                    temp4(i) = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" + CStr(i) + "]/FIELDING3").InnerText.Trim
                Else
                    i = i - 1
                    Exit Do     ' we hit the last element that contains valid data
                End If
            Catch ex As Exception
                i = i - 1
                Exit Do
            End Try
        Loop
        y = i

        i = 0
        curr_score = False
        '***************************************************
        If x <> 0 Then '---this version supports passing a pitcher index
            For i = 1 To y

                If compareTo <> xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" + CStr(i) + "]/POSSESSION").InnerText.Trim Then

                    NewPitcher = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" + CStr(i) + "]/PITCHER").InnerText.Trim)

                    ' All four fielding strings of a play pitched by x are accumulated into
                    ' pitchers through Extractor.
                    If (x <> 0) And (x = NewPitcher) Then
                        Extractor("P", "", x, 0, Temp1(i), pitchers)
                        Extractor("P", "", x, 0, Temp2(i), pitchers)
                        Extractor("P", "", x, 0, temp3(i), pitchers)
                        Extractor("P", "", x, 0, temp4(i), pitchers)
                    End If


                    ' The scorer slots are checked whoever pitched the play. Each of the four
                    ' PITCHERSCORERS values equal to x adds 1 to pitchers(62), and also 1 to
                    ' pitchers(63) when the matching ERRORSCORERS is 0. For example, two slots
                    ' naming x, one with error value 1, give 62 += 2 and 63 += 1.
                    If x <> 0 Then
                        If x = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" + CStr(i) + "]/PITCHERSCORERS0").InnerText.Trim) Then
                            pitchers(62) = pitchers(62) + 1
                            If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" + CStr(i) + "]/ERRORSCORERS0").InnerText.Trim) = 0 Then
                                pitchers(63) = pitchers(63) + 1
                            End If
                        End If
                        If x = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" + CStr(i) + "]/PITCHERSCORERS1").InnerText.Trim) Then
                            pitchers(62) = pitchers(62) + 1
                            If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" + CStr(i) + "]/ERRORSCORERS1").InnerText.Trim) = 0 Then
                                pitchers(63) = pitchers(63) + 1
                            End If
                        End If
                        If x = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" + CStr(i) + "]/PITCHERSCORERS2").InnerText.Trim) Then
                            pitchers(62) = pitchers(62) + 1
                            If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" + CStr(i) + "]/ERRORSCORERS2").InnerText.Trim) = 0 Then
                                pitchers(63) = pitchers(63) + 1
                            End If
                        End If
                        If x = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" + CStr(i) + "]/PITCHERSCORERS3").InnerText.Trim) Then
                            pitchers(62) = pitchers(62) + 1
                            If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" + CStr(i) + "]/ERRORSCORERS3").InnerText.Trim) = 0 Then
                                pitchers(63) = pitchers(63) + 1
                            End If
                        End If
                    End If '------------------------------
                End If         'compareTo <> xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" + CStr(i) + "]/POSSESSION").InnerText.Trim
            Next i

            ' The tally Extractor left in slot 0 is moved to slot 70 before slots 0 to 10 are
            ' cleared.
            pitchers(70) = pitchers(0)
            For i = 0 To 10
                pitchers(i) = 0
            Next
        End If
        '*****************************************************
        If statClick = 1 Then '----------------Pitcher Season
            temp = XLSPitcherStatsConstructorGm(x, pitchers)
        ElseIf statClick = 0 Then '------------------- Pitcher Career Totals
            'gets stats from the stat xml data - not name xml
            GetStatGm(tm, x, statsz)
            ' Slot 70 counts thirds of an inning, so statsz(70)/3 is innings: 4 in slot 63 over 27
            ' thirds gives 4 / 9 * 9 = 4.00, and zero thirds prints 0.00 instead of dividing.
            temp = temp + (Format(If(statsz(70) = 0, 0, (statsz(63) / (statsz(70) / 3)) * 9), "0.00"))
            ' Whole innings plus leftover thirds: 20 in slot 70 prints 6.2.
            temp = temp + " " + CStr(statsz(70) \ 3) + "." + CStr(statsz(70) Mod 3)
            ' Slots in the 200s and 300s are paired, so each printed count adds a 2xx slot to its
            ' matching 3xx slot.
            temp = temp + " " + CStr(statsz(244) + statsz(344))
            temp = temp + " " + CStr(statsz(243) + statsz(343))
            ' A sums a fixed set of 2xx and 3xx slots, plus 244 and 344 below, and is then divided
            ' by innings; for example, a sum of 10 over 15 thirds gives 10 / 5 = 2.00, and zero
            ' thirds gives 0.
            A = CSng(statsz(211) + statsz(212) + statsz(213) + statsz(214) + statsz(215) + statsz(216) + statsz(217) + statsz(218) + statsz(219) + statsz(223) + statsz(225) + statsz(227) + statsz(228) + statsz(229) + statsz(233) + statsz(235) + statsz(237) + statsz(238) + statsz(239) + statsz(247) + statsz(248) + statsz(249) _
                     + statsz(311) + statsz(312) + statsz(313) + statsz(314) + statsz(315) + statsz(316) + statsz(317) + statsz(318) + statsz(319) + statsz(323) + statsz(325) + statsz(327) + statsz(328) + statsz(329) + statsz(333) + statsz(335) + statsz(337) + statsz(338) + statsz(339) + statsz(347) + statsz(348) + statsz(349))

            A = A + (statsz(244) + statsz(344))

            A = If(statsz(70) = 0, 0, CSng(A / (statsz(70) / 3)))
            temp = temp + " " + Format(A, "0.00")
        ElseIf statClick = 2 Then '------------------ Pitcher Game
            ' Here x indexes the league player list directly, and the stored ERA and IP text is
            ' printed unchanged.
            thePlay = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" + CStr(x) + "]/STATS")
            temp = thePlay.GetAttribute("ERA").Trim
            temp = temp + " " + thePlay.GetAttribute("IP").Trim
            A = Val(thePlay.GetAttribute("HA").Trim)
            A = A + Val(thePlay.GetAttribute("BBA").Trim)


            ' HA plus BBA is divided by the numeric IP; for example, 12 over 6 prints 2.00.
            A = A / Val(thePlay.GetAttribute("IP").Trim)

            temp = temp + " " + Format(A, "0.00")
        End If


        Return temp

    End Function
    ''' <summary>
    ''' Fills Statz from index 0 with the '~'-terminated numbers of the player FindPlayer100Game
    ''' maps p to within team tm; a result of 0 leaves Statz untouched.
    ''' </summary>
    Public Sub GetStatGm(tm As Int16, p As Int16, Statz() As Integer)
        Dim Temp As String
        Dim ctr As Integer
        Dim strLen As Integer
        Dim n As Integer
        Dim a As Integer
        Dim G As Integer

        Temp = ""
        n = FindPlayer100Game(tm, p)
        If n = 0 Then
            Exit Sub
        End If

        Temp = xmlStats.SelectSingleNode("/STATSDATA/TEAMDATA[" + tm.ToString + "]/PLAYERS[" + CStr(n) + "]").Attributes("stats").InnerText.Trim
        strLen = Len(Temp)

        Const pointer As Integer = 0 '<----------- when we switch to reading stats from the stats file
        'ctr increases the char length of stats
        ctr = 0
        'G increases the number of stats
        G = -1

        ' ctr is the position just before the current field and a scans ahead; at each '~' the
        ' text between them is stored and the scan restarts. With "5~12~" this stores 5 then 12,
        ' and any text after the last '~' is dropped.
        Do
            Try
                a = a + 1
                If (ctr + a) > Len(Temp) Then
                    Exit Do
                End If
                If Mid(Temp, ctr + a, 1) = "~" Then
                    G = G + 1
                    Statz(G) = Mid(Temp, ctr + 1, a - 1)
                    ctr = ctr + a
                    a = 0
                End If
            Catch ex As Exception
                ' A field that fails conversion to Integer, or an index past Statz's bounds, ends
                ' parsing here, keeping the fields already stored.
                a = -1
            End Try

        Loop Until (G = 400) Or (a = -1)
        G = G - pointer

    End Sub
    ''' <summary>
    ''' Scores a steal by the runner on base x (1 to 3) as runner steal plus pitcher hold plus
    ''' catcher armC, minus 10 without GoodJump, then shifted by base and fielder positioning and
    ''' floored at 1. No runner, or an x of 0, returns 0.
    ''' </summary>
    Public Function StealOdds(x As Int16) As Int16

        Dim Temp As Int16
        Temp = 0

        If x = 0 Or Runners(x) = 0 Then
            Return 0
        End If

        Temp = CShort(Val(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" + CStr(Runners(x)) + "]/HIT").Attributes("steal").InnerText.Trim()))
        Temp = CShort(Temp + Val(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" + CStr(Pitcher) + "]/PITCH").Attributes("hold").InnerText.Trim()))
        Temp = CShort(Temp + Val(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" + CStr(Catcher) + "]").Attributes("armC").InnerText.Trim()))


        If GoodJump = False Then
            Temp = Temp - 10
        End If

        Select Case x

            Case 1 'only one to 3rd
                If FielderDepth(3) = 1 And FielderLane(3) = 15 Then '.NORMAL
                    Temp = Temp + 0 'default
                Else
                    Temp = Temp + 5
                End If
            Case 2 'one to home
                Temp = Temp - 5         'favor the runner
                ' And binds tighter than Or, so this holds when fielder 4 or fielder 6 is in lane
                ' 7, 8 or 9 at depth 1; the net change is then -5, otherwise 0.
                If ((FielderLane(4) = 7) Or (FielderLane(4) = 8) Or (FielderLane(4) = 9)) And (FielderDepth(4) = 1) Or ((FielderLane(6) = 7) Or (FielderLane(6) = 8) Or (FielderLane(6) = 9)) And (FielderDepth(6) = 1) Then '.I.F.
                    Temp = Temp + 0 'default
                Else
                    Temp = Temp + 5
                End If
            Case 3
                ' The net change is -15 with fielder 5 at depth 1 in lane 1, and -10 otherwise.
                Temp = Temp - 15         'favor the runner
                If (FielderDepth(5) = 1) And (FielderLane(5) = 1) Then '.NORMAL
                    Temp = Temp + 0 'default
                Else
                    Temp = Temp + 5
                End If
        End Select

        ' Example: 20 steal, 5 hold and -10 armC with no good jump give 5; base 3 at that
        ' positioning takes it to -10, so 1 is returned.
        If Temp < 1 Then
            Temp = 1
        End If
        Return Temp

    End Function
    ''' <summary>
    ''' Uses the same sum, including the catcher's armC, and the same base adjustments as StealOdds,
    ''' but skips the GoodJump deduction, so it never returns less than StealOdds for the same
    ''' state.
    ''' </summary>
    Public Function StealOddsPreliminary(x As Int16) As Int16 '--------v1.2.
        '---version that doesn't care about the catcher's throw

        Dim Temp As Int16
        Temp = 0

        If x = 0 Or Runners(x) = 0 Then
            Return 0
        End If

        Temp = CShort(Val(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" + CStr(Runners(x)) + "]/HIT").Attributes("steal").InnerText.Trim()))
        Temp = CShort(Temp + Val(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" + CStr(Pitcher) + "]/PITCH").Attributes("hold").InnerText.Trim()))
        Temp = CShort(Temp + Val(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" + CStr(Catcher) + "]").Attributes("armC").InnerText.Trim()))


        Select Case x

            Case 1 'only one to 3rd
                If FielderDepth(3) = 1 And FielderLane(3) = 15 Then '.NORMAL
                    Temp = Temp + 0 'default
                Else
                    Temp = Temp + 5
                End If
            Case 2 'one to home
                Temp = Temp - 5         'favor the runner
                If ((FielderLane(4) = 7) Or (FielderLane(4) = 8) Or (FielderLane(4) = 9)) And (FielderDepth(4) = 1) Or ((FielderLane(6) = 7) Or (FielderLane(6) = 8) Or (FielderLane(6) = 9)) And (FielderDepth(6) = 1) Then '.I.F.
                    Temp = Temp + 0 'default
                Else
                    Temp = Temp + 5
                End If
            Case 3
                Temp = Temp - 15         'favor the runner
                If (FielderDepth(5) = 1) And (FielderLane(5) = 1) Then '.NORMAL
                    Temp = Temp + 0 'default
                Else
                    Temp = Temp + 5
                End If
        End Select

        If Temp < 1 Then
            Temp = 1
        End If
        Return Temp

    End Function
    ''' <summary>
    ''' Scores an advance by the runner on base x as the runner's run rating, plus the arm of the
    ''' player FindDefender gives for Thrower and DLnup when Thrower is 7 to 9, plus RunnerBonus
    ''' when the runner is not the Hitter. No runner returns 1 rather than 0, and the result has no
    ''' floor.
    ''' </summary>
    Public Function RunOdds(x As Int16, DLnup() As Int16) As Int16

        Dim Temp1 As Int16
        Dim thePlayer As XmlElement
        Dim tmpBatter As Int16

        Temp1 = 0

        If x = 0 Or Runners(x) = 0 Then
            Return 1
        End If

        thePlayer = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" + CStr(Runners(x)) + "]/HIT")
        Temp1 = Val(thePlayer.GetAttribute("run"))
        tmpBatter = FindDefender(Thrower, DLnup)

        If (Thrower > 6) And (x <> 0) And (Thrower <= 9) Then
            Temp1 = CShort(Temp1 + Val(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" + CStr(tmpBatter) + "]").Attributes("arm").InnerText.Trim()))
        End If

        ' For example, run 12, arm -4 from thrower 8 and a RunnerBonus of 3 for a runner other
        ' than Hitter give 11.
        If (Runners(x) <> Hitter) Then
            Temp1 = Temp1 + RunnerBonus
        End If

        Return Temp1

    End Function
End Class
