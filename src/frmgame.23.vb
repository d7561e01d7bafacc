' Settles one plate appearance and keeps the game's running tallies. FindResult first rewrites
' ResultNumber for foul pitches, bunt and squeeze calls and sent runners. It then hands off to one
' of eight handlers chosen by which bases are occupied, moves the ball graphic and recounts the
' HitsWalksErrorsHBP tallies from the Fielding grid. It raises the pitching side's fatigue when
' its tally changed and ends by calling AdvanceBatter. MarkShadowScorer records a runner who
' scores in the shadow arrays while fewer than three shadow outs exist, and WalkOffWin reports
' whether the home side leads while batting in or past the final scheduled inning.
Partial Public Class frmGame
    Inherits System.Windows.Forms.Form

    'for sacrifice flies and safety squeeze
    'for swinging bunts and other possible situations
    ''' <summary>
    ''' Settles one plate appearance. It adds foul pitches, adjusts bunt and sent-runner results,
    ''' resolves the play for the current base state, moves the ball graphic, updates the tallies
    ''' and pitcher fatigue, then advances the batter.
    ''' </summary>
    Public Sub FindResult()
        Dim i1 As Short
        Dim i2 As Integer
        Dim d As Short
        Dim p1 As Short
        Dim z As Short
        Dim zz As Short
        Dim a As Short
        Dim f As Short
        Dim TeamAB As Short
        Dim MatchupStart As String
        Dim MatchupStartP1 As Short
        Dim MatchupStartP2 As Short
        Dim MatchupWinnerStart As Short
        Dim MatchupStartResult As Short
        Dim Retr As Short
        zz = 0
        z = 0
        f = 0
        Dim AppendText As String = ""
        ' p1 selects the HitsWalksErrorsHBP row and fatigue counter this play can charge: 1 when
        ' Possession matches the visitor scoreboard label, otherwise 2, and TeamAB is always the
        ' other side.
        If Possession = lblScoreBoardV.Text.Trim Then
            p1 = 1
        Else
            p1 = 2
        End If
        If Possession = lblScoreBoardV.Text.Trim Then
            TeamAB = 2
        Else
            TeamAB = 1
        End If
        ' Result numbers of 9 or less are counted as error calls.
        If ResultNumber <= 9 Then
            ErrorCalls = ErrorCalls + 1
        End If
        If AddFoulBalls = True Then
            ' A sum of 7 gives one foul, and sums further from 7 give more, except that 10 and 11
            ' give 7 and 8 and a 12 takes d20 as is; for example d6a 4 and d6b 6 sum to 10, giving
            ' 7 fouls. The lines below add FoulBalls whether or not this block runs.
            Select Case d6a + d6b
                Case 2
                    'd20 represents dice 1 and dice 2, d6a represents dice 3, and d6b represents dice 4.
                    FoulBalls = 6
                Case 3
                    FoulBalls = 5
                Case 4
                    FoulBalls = 4
                Case 5
                    FoulBalls = 3
                Case 6
                    FoulBalls = 2
                Case 7
                    FoulBalls = 1
                Case 8
                    FoulBalls = 2
                Case 9
                    FoulBalls = 3
                Case 10
                    FoulBalls = 7
                Case 11
                    FoulBalls = 8
                Case 12
                    FoulBalls = d20
            End Select
        End If
        PitchesThisPA(2) = PitchesThisPA(2) + FoulBalls
        PitchesThisPA(3) = PitchesThisPA(3) + FoulBalls
        ' When the visitors bat, the fouls go to HPitches, otherwise to VPitches.
        If Possession = lblScoreBoardV.Text.Trim Then
            HPitches(2) = HPitches(2) + FoulBalls
        Else
            VPitches(2) = VPitches(2) + FoulBalls
        End If
        If OPlay = "Sacrifice" Or OPlay = "Squeeze Play" Or OPlay = "Safety Squeeze" Then
            Select Case ResultNumber
                ' A bunt out flags column 36 on the current outs row of Fielding, and
                ' errResultNumber(Defender) replaces the result only when it is nonzero.
                Case 50, 51, 52, 53, 54, 55, 56
                    Fielding(Outs, 36) = 1
                    zz = errResultNumber(Defender)
                    If zz = 0 Then Exit Select
                    ResultNumber = zz
                ' On a squeeze a ball becomes a strike with result 26, otherwise a ball is added;
                ' four balls then give 44 and three strikes give 43, overriding the 26.
                Case 21
                    If OPlay = "Squeeze Play" Then
                        Strikes = Strikes + 1
                        BallStrikeCall = "strike"
                        ResultNumber = 26
                    Else
                        Balls = Balls + 1
                    End If
                    If Balls = 4 Then ResultNumber = 44
                    If Strikes = 3 Then ResultNumber = 43
                ' Every call adds a strike here; the third-strike check comes last, so 43
                ' overrides a squeeze's 26.
                Case 22
                    If OPlay = "Squeeze Play" Then ResultNumber = 26
                    Strikes = Strikes + 1
                    BallStrikeCall = "strike"
                    If Strikes = 3 Then ResultNumber = 43
                ' A squeeze maps 60 to 66 onto 50 to 56 (63 becomes 53) and flags column 36.
                ' Because only the first matching Case runs, these remapped results never reach
                ' the errResultNumber branch.
                Case 60, 61, 62, 63, 64, 65, 66
                    If OPlay = "Squeeze Play" Then
                        Fielding(Outs, 36) = 1
                        ResultNumber = ResultNumber - 10
                    End If
            End Select
        End If
        ' With runners sent, 61 and 63 to 66 drop by ten, while 60 and 62 stay as they are.
        If OPlay = "Send Runners" Then
            Select Case ResultNumber
                Case 61, 63, 64, 65, 66
                    ResultNumber = ResultNumber - 10
            End Select
        End If
        ' f holds the pitching side's four tallies before the play, compared after the recount to
        ' decide on fatigue.
        For i1 = 1 To 4
            f = f + HitsWalksErrorsHBP(p1, i1)
        Next i1
        Dim ResultNumberStart As Short = ResultNumber
        MatchupStart = Matchup
        MatchupStartP1 = MatchupWinner
        MatchupStartP2 = Hitter
        MatchupWinnerStart = Defender
        MatchupStartResult = Pitcher
        ' A nonzero Runners entry marks an occupied base, and exactly one handler runs for each of
        ' the eight occupancy patterns.
        Select Case Runners(1) = 0 And Runners(2) = 0 And Runners(3) = 0
            Case True
                FindResult000()
            Case Else
                If Runners(1) <> 0 And Runners(2) = 0 And Runners(3) = 0 Then
                    FindResult100()
                Else
                    If Runners(1) = 0 And Runners(2) <> 0 And Runners(3) = 0 Then
                        FindResult010()
                    Else
                        If Runners(1) = 0 And Runners(2) = 0 And Runners(3) <> 0 Then
                            FindResult001()
                        Else
                            If Runners(1) <> 0 And Runners(2) <> 0 And Runners(3) = 0 Then
                                FindResult110()
                            Else
                                If Runners(1) <> 0 And Runners(2) = 0 And Runners(3) <> 0 Then
                                    FindResult101()
                                Else
                                    If Runners(1) = 0 And Runners(2) <> 0 And Runners(3) <> 0 Then
                                        FindResult011()
                                    Else
                                        If Runners(1) <> 0 And Runners(2) <> 0 And Runners(3) <> 0 Then
                                            FindResult111()
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
        End Select
        Dim q As String
        Dim a1 As String
        ' No ball graphic is moved when Matchup is "Prk".
        Select Case ResultNumber
            Case 21, 22, 41 To 44
                If Matchup <> "Prk" Then MoveBaseball2(2)
            ' Results 47, 48 and 49 aim at the home stadium's dimension entries 3, 8 and 13. The
            ' distance is the node text plus its height attribute, so text 330 with height 10
            ' gives 340. A missing node makes SelectSingleNode return Nothing and the read throws.
            Case 47
                If Matchup <> "Prk" Then
                    d = 3
                    q = "/LEAGUEDATA/LEAGUE/TEAMDATA[" & Home & "]/STADIUM/DIMENSIONS[" & d & "]"
                    a1 = "/LEAGUEDATA/LEAGUE/TEAMDATA[" & Home & "]/STADIUM/DIMENSIONS[" & d & "]"
                    a = Val(xmlBB.SelectSingleNode(q).InnerText.Trim) + Val(xmlBB.SelectSingleNode(a1).Attributes("height").InnerText.Trim)
                    MoveBaseball(d, a)
                End If
            Case 48
                If Matchup <> "Prk" Then
                    d = 8
                    a1 = "/LEAGUEDATA/LEAGUE/TEAMDATA[" & Home & "]/STADIUM/DIMENSIONS[" & d & "]"
                    q = "/LEAGUEDATA/LEAGUE/TEAMDATA[" & Home & "]/STADIUM/DIMENSIONS[" & d & "]"
                    a = Val(xmlBB.SelectSingleNode(a1).InnerText.Trim) + Val(xmlBB.SelectSingleNode(q).Attributes("height").InnerText.Trim)
                    MoveBaseball(d, a)
                End If
            Case 49
                If Matchup <> "Prk" Then
                    d = 13
                    a1 = "/LEAGUEDATA/LEAGUE/TEAMDATA[" & Home & "]/STADIUM/DIMENSIONS[" & d & "]"
                    q = "/LEAGUEDATA/LEAGUE/TEAMDATA[" & Home & "]/STADIUM/DIMENSIONS[" & d & "]"
                    a = Val(xmlBB.SelectSingleNode(a1).InnerText.Trim) + Val(xmlBB.SelectSingleNode(q).Attributes("height").InnerText.Trim)
                    MoveBaseball(d, a)
                End If
            Case Else
                If Matchup <> "Prk" Then MoveBaseball2(Defender)
        End Select
        ' Every cell of outs rows 0 to 3 and columns 1 to 70 is rescanned on each call, and each
        ' flagged cell adds one to a tally.
        For d = 0 To 3

            For i2 = 1 To 70

                Select Case i2
                    Case 10
                        ' Column 10 counts any nonzero value and charges column 3 of TeamAB, so it
                        ' never changes z for p1.
                        If Fielding(d, i2) <> 0 Then
                            HitsWalksErrorsHBP(TeamAB, 3) = HitsWalksErrorsHBP(TeamAB, 3) + 1
                        End If
                    Case 11 To 19
                        If Fielding(d, i2) = 1 Then
                            HitsWalksErrorsHBP(p1, 1) = HitsWalksErrorsHBP(p1, 1) + 1
                        End If
                    Case 23, 25, 27 To 29
                        If Fielding(d, i2) = 1 Then
                            HitsWalksErrorsHBP(p1, 1) = HitsWalksErrorsHBP(p1, 1) + 1
                        End If
                    Case 33, 35, 37 To 39
                        If Fielding(d, i2) = 1 Then
                            HitsWalksErrorsHBP(p1, 1) = HitsWalksErrorsHBP(p1, 1) + 1
                        End If
                    Case 47 To 49
                        If Fielding(d, i2) = 1 Then
                            HitsWalksErrorsHBP(p1, 1) = HitsWalksErrorsHBP(p1, 1) + 1
                        End If
                    ' Column 44 feeds tally column 2 and column 45 feeds tally column 4; the hit
                    ' columns above need a value of exactly 1.
                    Case 44
                        If Fielding(d, i2) = 1 Then
                            HitsWalksErrorsHBP(p1, 2) = HitsWalksErrorsHBP(p1, 2) + 1
                        End If
                    Case 45
                        If Fielding(d, i2) = 1 Then
                            HitsWalksErrorsHBP(p1, 4) = HitsWalksErrorsHBP(p1, 4) + 1
                        End If
                End Select
            Next
        Next
        For i1 = 1 To 4
            z = z + HitsWalksErrorsHBP(p1, i1)
        Next i1
        ' Fatigue moves only when the pitching side's tally changed: -1 starts it at 1, a positive
        ' value grows by one and 0 is left alone.
        If p1 = 1 Then
            If FatigueH = -1 And z <> f Then
                FatigueH = 1
            ElseIf FatigueH > 0 And z <> f Then
                FatigueH = FatigueH + 1
            End If
        Else
            If FatigueV = -1 And z <> f Then
                FatigueV = 1
            ElseIf FatigueV > 0 And z <> f Then
                FatigueV = FatigueV + 1
            End If
        End If
        Retr = Hitter
        ' The batter advances only after the tallies and fatigue reflect this play.
        AdvanceBatter(False)
    End Sub
    Public Sub MarkShadowScorer(p As Short)
        Dim i As Short

        ' Runs are ignored once three shadow outs exist or when p is 0.
        If ShadowOuts >= 3 Then Exit Sub
        If p = 0 Then Exit Sub

        ' p goes into the first empty slot of the 50; if all are full it is dropped, and a p
        ' already present is added again.
        For i = 1 To 50
            If ShadowScorers(i) = 0 Then
                ShadowScorers(i) = p
                Exit For
            End If
        Next
        ' The scorer leaves every base slot in both shadow runner arrays.
        For i = 1 To 3
            If ShadowRunners(i) = p Then ShadowRunners(i) = 0
            If ShadowRunners2(i) = p Then ShadowRunners2(i) = 0
        Next
    End Sub
    Private Function WalkOffWin(SkorV As Short, SkorH As Short) As Boolean
        ' The result is True only in or past the configured final inning while the home side bats
        ' and leads; with 9 innings, home batting in the 9th and a 4 to 3 score it is True, and a
        ' tie gives False.
        If Inning >= Val(xmlStats.SelectSingleNode("/STATSDATA/GAMEOPTIONS/INNINGS").InnerText.Trim) Then
            If Possession.Trim = lblScoreBoardV.Text.Trim Then
                Return False
            Else
                If SkorH > SkorV Then
                    Return True
                Else
                    Return False
                End If
            End If
        Else
            Return False
        End If
    End Function
End Class
