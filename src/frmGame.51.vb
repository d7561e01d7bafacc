' Supplies the game form's play-by-play helpers, the play-log display, season benchmark
' announcements, ball animation and the pause, cancel and continue buttons. The matching helpers
' read form-wide state set elsewhere (ResultNumber, FielderDepth, OPlay, DPitch, Pitcher) and look
' things up in the xmlBB, xmlPBP, xmlStats and xmlUser documents by 1-based XPath index. Finished
' play-by-play lines wait in PBPQ, and tmrPBP writes one per tick into rtfPBP, calling Scoreboard
' once the queue is empty. Ball moves work the same way: PrepareBallTimer queues per-frame steps
' and tmrMoveBall plays them back. btnContinue_Click clears the per-play state before the next
' batter's buttons are built.
Imports System.Xml
Imports BrileNex.Stuff

Partial Public Class frmGame
    Inherits Form

#Region "Variables"
#End Region

#Region "PBP stuff"

    ''' <summary>
    ''' Tells whether the fielder picked by ResultNumber is at the depth a play-by-play entry asks
    ''' for. Depth 0 counts as charging, 1 as in, and any other value as back.
    ''' </summary>
    Private Function PBPInfieldMatch(ByVal infld As String) As Boolean
        Dim fielderNumber As Short
        ' The fielder comes from the units digit, but only for the listed tens digits; for
        ' example, 63 gives fielder 3 and 94 gives fielder 4.
        Select Case ResultNumber
            Case 11, 51, 61, 71, 81, 91 : fielderNumber = 1
            Case 12, 52, 62, 72, 82, 92 : fielderNumber = 2
            Case 13, 23, 33, 53, 63, 73, 83, 93 : fielderNumber = 3
            Case 14, 54, 64, 74, 84, 94 : fielderNumber = 4
            Case 15, 25, 35, 55, 65, 75, 85, 95 : fielderNumber = 5
            Case 16, 56, 66, 76, 86, 96 : fielderNumber = 6
            ' Any other result number matches, so the depth condition never blocks that entry.
            Case Else : Return True 'error
        End Select

        Select Case infld
            Case "Any" : Return True
            Case "Back"
                If fielderNumber = 3 Then
                    ' Fielder 3 at depth 1 counts as back unless fielder 4, 5 or 6 is also at
                    ' depth 1; in that case it counts as in. "In" applies the same test with the
                    ' answers reversed.
                    If FielderDepth(fielderNumber) = 1 And (FielderDepth(4) = 1 Or FielderDepth(5) = 1 Or FielderDepth(6) = 1) Then Return False
                    If FielderDepth(fielderNumber) = 0 Then Return False
                Else
                    If FielderDepth(fielderNumber) = 1 Then Return False
                    If FielderDepth(fielderNumber) = 0 Then Return False
                End If
                Return True
            Case "In"
                If fielderNumber = 3 Then
                    If FielderDepth(fielderNumber) = 1 And (FielderDepth(4) = 1 Or FielderDepth(5) = 1 Or FielderDepth(6) = 1) Then Return True
                    If FielderDepth(fielderNumber) = 0 Then Return True
                Else
                    If FielderDepth(fielderNumber) = 1 Then Return True
                    If FielderDepth(fielderNumber) = 0 Then Return True
                End If
                Return False
            ' "Charging" matches only depth 0, while "In" also accepts depth 0, so a charging
            ' fielder matches both.
            Case "Charging" : If FielderDepth(fielderNumber) = 0 Then Return True Else Return False
        End Select
        ' An infield word not listed above never matches.
        Return False
    End Function

    ''' <summary>
    ''' Matches a play-by-play entry's contact-play condition against the offensive call in OPlay.
    ''' "NA" always matches. "On" and "Off" need the exact call text, and they never match for the
    ''' four situation codes whose last character is "0".
    ''' </summary>
    Private Function PBPContactPlay(ByVal cntct As String, ByVal sit As String) As Boolean
        Select Case cntct
            Case "NA" : Return True
            Case "On"
                Select Case sit
                    Case "000", "100", "010", "110" : Return False
                End Select
                If OPlay = "Contact Play ON" Then Return True Else Return False
            Case "Off"
                Select Case sit
                    Case "000", "100", "010", "110" : Return False
                End Select
                If OPlay = "Contact Play OFF" Then Return True Else Return False
            Case Else : Return False
        End Select
    End Function

    ''' <summary>
    ''' Names the pitch for the play-by-play text. Any DPitch other than "B" gives "fast ball". For
    ''' "B", the pitcher's bb1 or bb2 attribute is chosen at even odds, and the PITCH node for the
    ''' Pitcher index must exist with both attributes.
    ''' </summary>
    Private Function PBPPitchCall() As String
        Dim PitchCall As String = "fast ball" 'default
        Dim ct As Single
        If DPitch = "B" Then
            PitchCall = ""
            If Int(Rnd(1) * 2) = 0 Then
                If xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Pitcher & "]/PITCH").Attributes("bb1").InnerText.Trim Is Nothing Then
                Else
                    PitchCall = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Pitcher & "]/PITCH").Attributes("bb1").InnerText.Trim
                End If
            Else
                If xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Pitcher & "]/PITCH").Attributes("bb2").InnerText.Trim Is Nothing Then
                Else
                    PitchCall = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Pitcher & "]/PITCH").Attributes("bb2").InnerText.Trim
                End If
            End If
            ' A blank or "NONE" attribute falls back to one of six generic names, each with a
            ' chance of one in six from Int(Rnd * 6).
            If PitchCall = "" Or UCase(PitchCall) = "NONE" Then
                ct = Int(Rnd(1) * 6)
                If ct = 0 Then
                    PitchCall = "changeup"
                ElseIf ct = 1 Then
                    PitchCall = "sinker"
                ElseIf ct = 2 Then
                    PitchCall = "slider"
                ElseIf ct = 3 Then
                    PitchCall = "curve"
                ElseIf ct = 4 Then
                    PitchCall = "breaking pitch"
                Else
                    PitchCall = "off-speed pitch"
                End If
            End If
        End If
        Return PitchCall
    End Function

    ''' <summary>
    ''' Replaces a keyword in the play-by-play text with a synonym picked by weight. The first
    ''' KEYWORD in document order whose word occurs in pbp wins, and every occurrence of it is
    ''' replaced. The text is changed through ByRef and also returned.
    ''' </summary>
    Private Function PBPSynonymFinder(ByRef pbp As String)
        Dim x1, x2, x3, x4, x As Integer
        Dim FoundKeyword As String
        Dim GetOut As Integer
        Dim Match(1, 100) As Integer 'keywordnumeric, synonymnumeric, frequencies
        Dim LookingFor As String = ""
        FoundKeyword = ""
        Try
            ' Keywords are tried in order until one matches. When the index runs past the last
            ' KEYWORD, the lookup fails and the Catch ends the loop with GetOut still 0.
            Do
                x3 = x3 + 1
                If InStr(pbp, xmlPBP.SelectSingleNode("/PBP/KEYWORDS/KEYWORD[" & x3 & "]").Attributes("word").InnerText.Trim) Then
                    GetOut = x3
                    Dim n As XmlElement = xmlPBP.SelectSingleNode("/PBP/KEYWORDS/KEYWORD[" & x3 & "]")
                    FoundKeyword = n.Attributes("word").InnerText.Trim
                    ' Every child of the keyword is treated as a SYNONYM at the same position. Its
                    ' frq goes into Match(1, position) and the running total into Match(1, 0), so
                    ' there is room for no more than 100 synonyms.
                    For Each m As XmlElement In n
                        x2 = x2 + 1
                        Match(0, x2) = x2
                        Match(1, x2) = Val(xmlPBP.SelectSingleNode("/PBP/KEYWORDS/KEYWORD[" & x3 & "]/SYNONYM[" & x2 & "]").Attributes("frq").InnerText.Trim)
                        Match(1, 0) = Match(1, 0) + Match(1, x2)
                    Next
                End If
            Loop Until GetOut <> 0
        Catch ex As Exception
            x3 = x3 - 1 'no more keyword so stop trying
        End Try

        'Retrieve a random number and get sum of freq values until it or beyond
        x4 = Int(Rnd(1) * Match(1, 0) + 1)
        ' The cumulative frequency sum picks the first synonym whose total reaches the random
        ' draw. With frq values 2, 5 and 3 (total 10) and a draw of 6, the sums are 2 and then 7,
        ' so synonym 2 is chosen.
        For x = 1 To x2
            x1 = x1 + Match(1, x)
            If x4 <= x1 Then
                LookingFor = Match(0, x)
                Exit For
            End If
        Next
        ' "xyxyx" comes back when no keyword matched or the matching keyword has no children; the
        ' synonym lookup below is then skipped.
        If x2 = 0 Then Return "xyxyx"
        tsLblPBPRecord.Text = tsLblPBPRecord.Text & GetOut.ToString & ":" 'used to gather synonym data with proper frq
        'Locate and Replace synonym with keyword
        LookingFor = xmlPBP.SelectSingleNode("/PBP/KEYWORDS/KEYWORD[" & GetOut & "]/SYNONYM[" & LookingFor & "]").InnerText.Trim
        ' Replace changes every occurrence of the keyword, not only the first.
        pbp = Replace(pbp, FoundKeyword, LookingFor)
        Return pbp
    End Function

#End Region

#Region "control buttons"

    ''' <summary>
    ''' Clearing PauseFlag as well lets a pending pause wait loop in btnPause_Click end, so the
    ''' cancel takes effect.
    ''' </summary>
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        CancelFlag = True
        PauseFlag = False
    End Sub

    Private Sub btnPause_Click(sender As Object, e As EventArgs) Handles btnPause.Click
        If PauseFlag = False Then
            ' The button shows the action the next click will take: "next" while paused, "pause"
            ' while running.
            btnPause.BackgroundImage = System.Drawing.Image.FromFile(Application.StartupPath & "\Pics\Help\Next.png".Replace("\", IO.Path.DirectorySeparatorChar))
            PauseFlag = True
        Else
            btnPause.BackgroundImage = System.Drawing.Image.FromFile(Application.StartupPath & "\Pics\Help\Pause.png".Replace("\", IO.Path.DirectorySeparatorChar))
            PauseFlag = False
        End If
        ' The handler does not return until PauseFlag is False. DoEvents keeps the form working,
        ' so a second pause click or a cancel click can release it.
        Do : Application.DoEvents() : Threading.Thread.Sleep(0) : Loop Until PauseFlag = False
    End Sub

#End Region

    ''' <summary>
    ''' Shows one queued line per tick. It is peeked, not dequeued, until its formatting is done.
    ''' When the queue is empty, the timer stops and the scoreboard is refreshed.
    ''' </summary>
    Private Sub tmrPBP_Tick(sender As Object, e As EventArgs) Handles tmrPBP.Tick
        If PBPQ.Count > 0 Then
            Dim x As Short, TempLast As Integer
            Dim f As Font
            Dim temp As String
            temp = PBPQ.Peek.ToString
            ' InStr counts from 1, so the new line starts at the old length plus 1. SelectionStart
            ' counts from 0, so 1 is taken back off below.
            TempLast = rtfPBP.TextLength + 1
            rtfPBP.AppendText(PBPQ.Peek.ToString & vbCrLf)
            If Val(xmlUser.SelectSingleNode("/USER/SETTINGS/SizePBPHighlight").InnerText.Trim) = 1 Then
                If rtfPBP.TextLength > TempLast Then
                    ' Only the first occurrence of each last name inside the new line is bolded
                    ' and given the team label's colours. Visitors are done first, then the home
                    ' team, and empty names are skipped.
                    For x = 1 To 10 'VLineup 0 is not used; and does 10 not 9 to be sure all players covered ie 8,9,pit
                        If InStr(TempLast, rtfPBP.Text, ExtractLastName(VLineup(x))) > 0 And ExtractLastName(VLineup(x)) <> "" Then
                            rtfPBP.SelectionStart = InStr(TempLast, rtfPBP.Text, ExtractLastName(VLineup(x))) - 1
                            rtfPBP.SelectionLength = Len(ExtractLastName(VLineup(x)))
                            f = rtfPBP.SelectionFont
                            If Val(xmlUser.SelectSingleNode("/USER/SETTINGS/SizePBPHighlight").InnerText.Trim) = 1 Then
                                rtfPBP.SelectionColor = lblVName.ForeColor
                                rtfPBP.SelectionBackColor = lblVName.BackColor
                            End If
                            rtfPBP.SelectionFont = New Font(f.FontFamily, f.Size, FontStyle.Bold)
                        End If
                    Next
                    For x = 1 To 10 'HLineup 0 is not used; and does 10 not 9 to be sure all players covered ie 8,9,pit
                        If InStr(TempLast, rtfPBP.Text, ExtractLastName(HLineup(x))) <> 0 And ExtractLastName(HLineup(x)) <> "" Then
                            rtfPBP.SelectionStart = InStr(TempLast, rtfPBP.Text, ExtractLastName(HLineup(x))) - 1
                            rtfPBP.SelectionLength = Len(ExtractLastName(HLineup(x)))
                            f = rtfPBP.SelectionFont
                            If Val(xmlUser.SelectSingleNode("/USER/SETTINGS/SizePBPHighlight").InnerText.Trim) = 1 Then
                                rtfPBP.SelectionColor = lblHName.ForeColor
                                rtfPBP.SelectionBackColor = lblHName.BackColor
                            End If
                            rtfPBP.SelectionFont = New Font(f.FontFamily, f.Size, FontStyle.Bold)
                        End If
                    Next
                End If
            End If
            ' Puts the caret at the end so ScrollToCaret keeps the latest line in view after the
            ' selection changes made above.
            rtfPBP.SelectionStart = Len(rtfPBP.Text)
            rtfPBP.ScrollToCaret()
            PBPQ.Dequeue()
        Else
            tmrPBP.Enabled = False
            Scoreboard()
        End If
    End Sub

    ''' <summary>
    ''' Builds an announcement for a batter's season milestone in a double, triple, homerun or rbi.
    ''' It returns "" for player 0, for AutoPlay and RunSched, for any other type, and for rbi
    ''' totals that are not milestones. A non-empty result starts with a line break.
    ''' </summary>
    Public Function FindBenchmarks(ByVal x As Short, ByVal typ As String) As String
        Dim TotalHR, TotalRuns As Integer
        TotalHR = 0
        TotalRuns = 0
        Dim Fielding0(), Fielding1(), Fielding2(), Fielding3() As String
        Dim z, TotalRecords As Short
        Dim InProgress As Boolean
        Dim ListOfBenchmarks As String = vbCrLf
        Dim x31(400), x30(400), x11(400) As Integer
        Const Str3 As Integer = 0
        ReDim Fielding0(1000), Fielding1(1000), Fielding2(1000), Fielding3(1000)
        InProgress = False

        'if player data set to play without stats, do not do but force benchmarks and scores
        If x = 0 Or ProgramType = "AutoPlay" Or ProgramType = "RunSched" Then Return ""

        Select Case typ
            Case "double", "triple", "homerun", "rbi"
            Case Else : Return ""
        End Select

        z = 0
        ' Reads the four fielding strings of each PLAYDATA record until a record is missing, which
        ' throws and ends the loop. TotalRecords is the count read.
        Do
            Try
                z = z + 1
                Fielding0(z) = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & z & "]/FIELDING0").InnerText.Trim
                Fielding1(z) = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & z & "]/FIELDING1").InnerText.Trim
                Fielding2(z) = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & z & "]/FIELDING2").InnerText.Trim
                Fielding3(z) = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & z & "]/FIELDING3").InnerText.Trim
            Catch ex As Exception
                z = z - 1
                Exit Do
            End Try
        Loop
        TotalRecords = z

        'Allow DH to bat in non-DH games
        z = 0
        InProgress = False
        If x <> 0 Then
            ' In this game, records where x batted feed Extractor "O" into x11, every record feeds
            ' Extractor "S", and each record listing x as a scorer adds 1 to x31(31).
            For z = 1 To TotalRecords
                If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & z & "]/BATTER").InnerText.Trim) = x Then
                    InProgress = True
                    Extractor("O", "", x, Str3, Fielding0(z), x11)
                    Extractor("O", "", x, Str3, Fielding1(z), x11)
                    Extractor("O", "", x, Str3, Fielding2(z), x11)
                    Extractor("O", "", x, Str3, Fielding3(z), x11)
                End If
                If x = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & z & "]/SCORERS0").InnerText.Trim) Or x = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & z & "]/SCORERS1").InnerText.Trim) Or x = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & z & "]/SCORERS2").InnerText.Trim) Or x = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & z & "]/SCORERS3").InnerText.Trim) Then x31(31) = x31(31) + 1
                Extractor("S", "", x, Str3, Fielding0(z), x11)
                Extractor("S", "", x, Str3, Fielding1(z), x11)
                Extractor("S", "", x, Str3, Fielding2(z), x11)
                Extractor("S", "", x, Str3, Fielding3(z), x11)
            Next
        End If

        ' GetStat fills x31 and x30 with the batter's season lines. The sums below add this game's
        ' x11 counts to x31, so the year total includes the current game.
        GetStat(False, x, x31, x30, "") 'gets the real statline for the batter

        Dim ThisGame As Integer = ThisGame
        Select Case typ
            Case "homerun"
                ' Homeruns are the sum of slots 47–49 and 147–149. The line for the year is always
                ' announced; the line for the game is added only from the second one in the game
                ' onward.
                TotalHR = TotalHR + x11(47) + x11(48) + x11(49) + x11(147) + x11(148) + x11(149) + (x31(47) + x31(48) + x31(49) + x31(147) + x31(148) + x31(149))
                ThisGame = ThisGame + x11(47) + x11(48) + x11(49) + x11(147) + x11(148) + x11(149)
                ListOfBenchmarks = ListOfBenchmarks & "That's " & ExtractLastName(x) & "'s " & NumToWord(TotalHR) & " homerun of the year" & vbCrLf
                If ThisGame > 1 Then
                    ListOfBenchmarks = ListOfBenchmarks & "and " & NumToWord(ThisGame) & " of the game." & vbCrLf
                End If
            Case "double"
                TotalHR = TotalHR + x11(23) + x11(25) + x11(27) + x11(28) + x11(29) + x11(123) + x11(125) + x11(127) + x11(128) + x11(129) + (x31(23) + x31(25) + x31(27) + x31(28) + x31(29) + x31(123) + x31(125) + x31(127) + x31(128) + x31(129))
                ThisGame = ThisGame + (x11(23) + x11(25) + x11(27) + x11(28) + x11(29) + x11(123) + x11(125) + x11(127) + x11(128) + x11(129))
                ' Doubles are announced for the year only at multiples of 10. For example, a total
                ' of 20 gives the year line, and with 2 this game the game line as well; a total
                ' of 21 with 2 this game gives only the game count.
                If TotalHR Mod 10 = 0 Then
                    ListOfBenchmarks = ListOfBenchmarks & "That's " & ExtractLastName(x) & "'s " & NumToWord(TotalHR) & " double of the year" & vbCrLf
                    If ThisGame > 1 Then
                        ListOfBenchmarks = ListOfBenchmarks & "and " & NumToWord(ThisGame) & " of the game." & vbCrLf
                    End If
                ElseIf ThisGame > 1 Then
                    ListOfBenchmarks = ListOfBenchmarks & "That's " & ExtractLastName(x) & "'s " & NumToWord(ThisGame) & " of the game." & vbCrLf
                End If
            Case "triple"
                TotalHR = TotalHR + x11(33) + x11(35) + x11(37) + x11(38) + x11(39) + x11(133) + x11(135) + x11(137) + x11(138) + x11(139) + (x31(33) + x31(35) + x31(37) + x31(38) + x31(39) + x31(133) + x31(135) + x31(137) + x31(138) + x31(139))
                ThisGame = ThisGame + (x11(33) + x11(35) + x11(37) + x11(38) + x11(39) + x11(133) + x11(135) + x11(137) + x11(138) + x11(139))
                ListOfBenchmarks = ListOfBenchmarks & "That's " & ExtractLastName(x) & "'s " & NumToWord(TotalHR) & " triple of the year" & vbCrLf
                If ThisGame > 1 Then
                    ListOfBenchmarks = ListOfBenchmarks & "and " & NumToWord(ThisGame) & " of the game." & vbCrLf
                End If
            Case "rbi"
                TotalRuns = TotalRuns + x11(50) + x11(150) + x31(50) + x31(150)
                ThisGame = ThisGame + x11(50) + x11(150)
                Select Case True
                    ' For rbi, only the first and every tenth (10, 20 and so on) are announced;
                    ' any other total makes the whole result empty.
                    Case TotalRuns = 1, TotalRuns > 0 And TotalRuns Mod 10 = 0
                        ListOfBenchmarks = ListOfBenchmarks & "That's " & ExtractLastName(x) & "'s " & NumToWord(TotalRuns) & " rbi of the year" & vbCrLf
                        If ThisGame > 1 Then
                            ListOfBenchmarks = ListOfBenchmarks & "and " & NumToWord(ThisGame) & " of the game." & vbCrLf
                        End If
                    Case Else
                        Return ""
                End Select
        End Select
        Return ListOfBenchmarks
    End Function

    ''' <summary>
    ''' Clears the per-play offensive and defensive calls, flags and play-by-play buffers before the
    ''' next batter. Emptying OPlay keeps PBPContactPlay from matching the last call again. The
    ''' current log is saved in PBP2 first.
    ''' </summary>
    Private Sub btnContinue_Click(sender As Object, e As EventArgs) Handles btnContinue.Click

        CBS = CBS

        StretchHitCan = False
        Thrower = 0
        RunnerBonus = 0

        SendRunner = 0
        SendRunner123 = 0
        Defender = 0
        DPlay2 = ""
        OPlay = "" 'so they duplicate play call does not work after a batter PBP
        OPlay2 = "" 'same as OPlay
        OPlay3 = "" 'same as OPlay
        OPlay4 = "" 'same as OPlay
        lstResultNumber.Items.Clear()
        SacFly = False

        'Set up PBP strings
        PBP2 = rtfPBP.Text
        PBP = ""
        PBPScoring = ""
        PBPRunning = ""
        PBPInjury = ""
        PBPSpecialFC = "NA" 'RISP or Empty if line 1 of special was matched
        PBPSpecialSBSac = "NA" 'RISP or Empty if line 1 of special was matched
        PBPRunner1Sit = "NA" 'RISP or Empty if line 1 of special was matched
        PBPRunner2Sit = "NA" 'RISP or Empty if line 1 of special was matched
        PBPRunner3Sit = "NA" 'RISP or Empty if line 1 of special was matched
        PBPTypKey = ""
        BallStrikeCall = "" '= OnBase or OffBase
        CommandButtonsHelper() 'puts buttons and players that can be pinched run etc
    End Sub

    ''' <summary>
    ''' Cycles the pitcher label through three stat views for the pitcher who is pitching. It does
    ''' nothing while CBS is 0.
    ''' </summary>
    Private Sub lblPitcherAdjustments_Click(sender As Object, e As EventArgs) Handles lblPitcherAdjustments.Click
        If CBS = 0 Then Exit Sub
        statClick = statClick + 1
        ' statClick steps 0, 1, 2 and back to 0, and the tooltip names the view that is shown.
        If statClick > 2 Then statClick = 0
        ' When Possession equals the visitors' scoreboard text, the home pitcher is shown (lineup
        ' slot 10 with team 2); otherwise the visitors' pitcher (team 1) is shown.
        If Possession = lblScoreBoardV.Text.Trim Then
            sender.Text = FindStatsPitching(2, HLineup(10), statClick)
        Else
            sender.Text = FindStatsPitching(1, VLineup(10), statClick)
        End If
        Select Case statClick
            Case 0 : ToolTip1.SetToolTip(sender, "season stats; ERA IP WHIP")
            Case 1 : ToolTip1.SetToolTip(sender, "in-game stats; IP R H BB SO")
            Case 2 : ToolTip1.SetToolTip(sender, "actual stats; ERA IP WHIP")
        End Select
    End Sub

    ''' <summary>
    ''' Each tick moves picBall one frame along the current segment. A segment uses one entry from
    ''' each of five queues that must stay in step: the frame count, the x and y steps, and the
    ''' final x and y.
    ''' </summary>
    Private Sub tmrMoveBall_Tick(sender As Object, e As EventArgs) Handles tmrMoveBall.Tick
        Dim TempMessage As String = ""
        If BallCtr.Count > 0 Then
            ' A counter of 0 means a new segment is starting, so its frame count is loaded from
            ' BallCtr.
            If ctrBallIncrement = 0 Then
                ctrBallIncrement = BallCtr.Peek()
            End If
            picBall.Left += xBallIncrem.Peek()
            picBall.Top += yBallIncrem.Peek()
            ctrBallIncrement = ctrBallIncrement - 1
            ' On the last frame the ball is set to the exact final position, so any rounding in
            ' the steps does not build up. Then the segment's five queue entries are removed
            ' together.
            If ctrBallIncrement <= 0 Then
                ctrBallIncrement = 0
                picBall.Left = xBallFinal.Peek()
                picBall.Top = yBallFinal.Peek()
                xBallIncrem.Dequeue()
                yBallIncrem.Dequeue()
                xBallFinal.Dequeue()
                yBallFinal.Dequeue()
                BallCtr.Dequeue()
            End If
        Else
            TempMessage = TempMessage & xBallIncrem.Count.ToString & ":" & yBallIncrem.Count.ToString & " ctr: " & ctrBallIncrement.ToString & "> " & picBall.Left.ToString & "," & picBall.Top.ToString & vbCrLf
            ' With nothing queued the timer stops; PrepareBallTimer starts it again.
            tmrMoveBall.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Queues a ball move as three to five equal frames. The count is |Δx|/25 rounded by CInt, or
    ''' |Δy|/25 when that gives 0, and is then clamped. For example, x from 100 to 400 gives 12,
    ''' clamped to 5 frames of 60; a Δx of 40 gives 1.6, rounded to 2, raised to 3.
    ''' </summary>
    Public Sub PrepareBallTimer(ByVal xOld As Single, ByVal yOld As Single, ByVal xNew As Single, ByVal yNew As Single)
        ctrBallIncrement = CInt(Math.Abs((xNew - xOld) / 25)) 'assume locked ratio scaling; return a positive number

        If ctrBallIncrement = 0 Then
            ctrBallIncrement = CInt(Math.Abs((yNew - yOld) / 25))
        End If

        'min of 3 frames to move ball
        If ctrBallIncrement < 3 Then ctrBallIncrement = 3

        'min of 3 max of 5 frames to move ball
        If ctrBallIncrement > 5 Then ctrBallIncrement = 5

        ' The frame count is queued before the steps so that its position matches theirs in the
        ' other queues.
        BallCtr.Enqueue(ctrBallIncrement)

        'if equal don't move so don't enqueue any values
        If ctrBallIncrement = 0 Then
            xBallIncrem.Dequeue()
            yBallIncrem.Dequeue()
            BallCtr.Dequeue()
        Else
            ' The steps are left unrounded; tmrMoveBall sets the exact final position on the last
            ' frame.
            xBallIncrem.Enqueue((xNew - xOld) / ctrBallIncrement) 'integer or real used 
            yBallIncrem.Enqueue((yNew - yOld) / ctrBallIncrement) 'integer or real used 
            ' Resetting the counter makes the next tick load this segment's frame count from
            ' BallCtr.
            ctrBallIncrement = 0
            tmrMoveBall.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The clipboard is cleared first, so copying an empty log leaves it empty instead of keeping
    ''' what it held before.
    ''' </summary>
    Private Sub tbBtnCopyPBP_Click(sender As Object, e As EventArgs) Handles tbBtnCopyPBP.Click
        Clipboard.Clear()
        If rtfPBP.Text <> "" Then Clipboard.SetText(rtfPBP.Text)
    End Sub

    ''' <summary>
    ''' Rates how well pitcher p hits, from 0 to 3. It returns 0 when p is 0 or when stat slot 5 is
    ''' 0, which returns before the ratio below can divide by zero.
    ''' </summary>
    Private Function PitcherIsCompetentHitter(p As Short) As Short
        Dim PitcherStats(80) As Integer 'Stores z stats
        Dim PitcherStats2(80) As Integer 'Stores actual stats
        Dim x11 As Double

        'if no pitcher does not bat so return no match
        If p = 0 Then Return 0

        GetStatActual("All", p, PitcherStats, PitcherStats2, "Hit")

        'if pitcher does not bat return no match
        If PitcherStats(5) = 0 Then Return 0

        'is he a pitcher that hits?
        x11 = (PitcherStats(1) + PitcherStats(8)) / (PitcherStats(5) + PitcherStats(8)) 'avg
        ' The ratio is (slot 1 + slot 8) / (slot 5 + slot 8). Under 0.1 gives 1 if slot 11 is
        ' above 0 and 0 otherwise; under 0.2 gives 2; anything higher gives 3. For example, 10, 2
        ' and 58 give 12/60 = 0.2, which returns 3.
        If x11 < 0.1 Then
            'failed to reach avg
            If PitcherStats(11) > 0 Then
                'however he homered at least once
                Return 1
            End If
            Return 0
            'pitcher at least reached average of 100
        ElseIf x11 < 0.2 Then
            Return 2
        Else
            Return 3
        End If

    End Function

End Class
