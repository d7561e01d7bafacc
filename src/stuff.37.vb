' Reads one saved game's play-by-play XML into per-player stat arrays for the league loaded in
' xmlBB. Both routines load the file into xmlStats and stop if its league name differs from the
' league's. They then read the four FIELDING strings of every PLAYDATA element before the main
' pass. Each play's strings go through Extractor2, which fills a Bat table of per-player counters
' indexed by code, and chosen counter ranges are turned into stats. ExtractGameStreaks advances
' streaks held in the caller's array, so the order in which games are passed decides the streaks;
' ExtractGameSituational adds counts split by base state and pitcher hand.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Module stuff
    ''' <summary>
    ''' Sets this-game flags in column 1 for each player who appears, then advances the current
    ''' streak in column 2 and raises the longest in column 0. Players absent from this game keep
    ''' their streaks untouched, so a missed game neither extends nor breaks them. Example: current
    ''' 3, longest 5; three games with a hit give current 4, 5, 6, and only the third raises longest
    ''' to 6.
    ''' </summary>
    Public Sub ExtractGameStreaks(ByVal GameStatsFile As String, ByRef pStats(,,) As Integer)
        '--------------------------------------------------------------------------------
        ' ExtractGameStreaks
        ' Purpose:  Extracts game play data for streaks to pStats array.
        ' Passed:   pStats( pix, stat, 0 = longest streak |1 = this game |2 = current streak )
        ' Calls:    Extractor2
        ' Written On:  9/29/2001
        '--------------------------------------------------------------------------------

        Dim i, j, k As Short
        ' Found is sized to PlayerLast so any player index read from the file can be flagged; only
        ' flagged players are updated later.
        Dim Found() As Boolean
        ReDim Found(PlayerLast)

        Dim z As Integer
        Dim sBatter As Short
        ' Bat is not cleared between plays here, so it sums the whole game's counters, which is
        ' what a once-per-game flag needs.
        Dim Bat(PlayerLast, 400) As Integer

        Dim TempName As Short = 0
        Dim X(50) As Short
        Dim Pos0(1000) As String
        Dim Pos1(1000) As String
        Dim Pos2(1000) As String
        Dim Pos3(1000) As String

        ' The file must exist before xmlStats.Load, otherwise the routine shows a message and
        ' returns with pStats unchanged.
        If Not System.IO.File.Exists(GameStatsFile) = True Then MsgBox("Open a game stat file, first.") : Exit Sub
        xmlStats.Load(GameStatsFile)

        'check is league played was correct if not then end
        If xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE").Attributes("name").InnerText.Trim <> xmlStats.SelectSingleNode("/STATSDATA/LEAGUENAME").InnerText.Trim Then MsgBox("This game was not played with league " & xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE").Attributes("name").InnerText.Trim & " teams.") : Exit Sub

        ' LOAD FIELDING POSITIONS INTO ARRAYS

        Dim LastPlaydata As Short
        Dim t As Exception

        ' XPath positions are 1-based, so i starts at 1. The loop ends when a missing PLAYDATA
        ' makes SelectSingleNode return Nothing and .InnerText throws; the catch steps i back to
        ' the last complete play. An index past 1000 also throws and ends the loop the same way,
        ' so at most 1000 plays are read.
        i = 0
        Do
            Try
                i = i + 1

                Pos0(i) = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i & "]/FIELDING0").InnerText.Trim
                Pos1(i) = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i & "]/FIELDING1").InnerText.Trim
                Pos2(i) = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i & "]/FIELDING2").InnerText.Trim
                Pos3(i) = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i & "]/FIELDING3").InnerText.Trim
            Catch t
                i = i - 1
                Exit Do
            End Try

        Loop
        LastPlaydata = i

        For i = 1 To LastPlaydata
            System.Windows.Forms.Application.DoEvents()

            ' Val turns the batter text into a player index; Option Strict Off lets its Double
            ' narrow to Short implicitly.
            sBatter = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i & "]/BATTER").InnerText.Trim)

            ' One call per fielding string; all four add into the same Bat table.
            Call Extractor2("O", "", sBatter, 0, Pos0(i), Bat)
            Call Extractor2("O", "", sBatter, 0, Pos1(i), Bat)
            Call Extractor2("O", "", sBatter, 0, Pos2(i), Bat)
            Call Extractor2("O", "", sBatter, 0, Pos3(i), Bat)

            ' Stat 0 flags an appearance. The batter, the pitcher and all nine slots of both
            ' lineups are marked, so a player who never batted still counts as appearing.
            pStats(sBatter, 0, 1) = 1
            Found(sBatter) = True

            z = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i & "]/PITCHER").InnerText.Trim)
            pStats(z, 0, 1) = 1
            Found(z) = True
            For j = 1 To 9

                pStats(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i & "]/VLINEUP[" & j & "]").InnerText.Trim), 0, 1) = 1
                Found(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i & "]/VLINEUP[" & j & "]").InnerText.Trim)) = True

                pStats(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i & "]/HLINEUP[" & j & "]").InnerText.Trim), 0, 1) = 1
                Found(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i & "]/HLINEUP[" & j & "]").InnerText.Trim)) = True

            Next

        Next

        For i = 1 To PlayerLast
            If Found(i) Then

                ' Flags 1 to 10 are cleared and re-derived from Bat, while stat 0 keeps the 1 set
                ' above. Stat 1 is set if any counter in 11-19, in 23-29 except 24 and 26, in
                ' 33-39 except 34 and 36, or in 47-49 is at least 1. Each later block runs only if
                ' nothing earlier matched. Example: Bat(i,25)=1 with 11-19 all zero sets stat 1 in
                ' the second block.
                For k = 1 To 10
                    pStats(i, k, 1) = 0
                Next k

                ' 1/28/02 - Corrected tests which had b-1 instead of b
                For k = 11 To 19 ' 1Bh
                    If Bat(i, k) >= 1 Then pStats(i, 1, 1) = 1 : Exit For
                Next k
                If pStats(i, 1, 1) = 0 Then
                    For k = 23 To 29
                        If Not k = 24 And Not k = 26 Then
                            If Bat(i, k) >= 1 Then pStats(i, 1, 1) = 1 : Exit For
                        End If
                    Next k
                End If
                If pStats(i, 1, 1) = 0 Then
                    For k = 33 To 39
                        If Not k = 34 And Not k = 36 Then
                            If Bat(i, k) >= 1 Then pStats(i, 1, 1) = 1 : Exit For
                        End If
                    Next k
                End If
                If pStats(i, 1, 1) = 0 Then
                    For k = 47 To 49 ' Four Bagger
                        If Bat(i, k) >= 1 Then pStats(i, 1, 1) = 1 : Exit For
                    Next k
                End If

                ' Stats 2, 3 and 4 each test one of those ranges on its own, so a counter at 27
                ' sets both stat 1 and stat 2. The = 0 guards always pass because the flags were
                ' just cleared.
                If pStats(i, 2, 1) = 0 Then
                    For k = 23 To 29
                        If Not k = 24 And Not k = 26 Then
                            If Bat(i, k) >= 1 Then pStats(i, 2, 1) = 1 : Exit For
                        End If
                    Next k
                End If

                If pStats(i, 3, 1) = 0 Then
                    For k = 33 To 39
                        If Not k = 34 And Not k = 36 Then
                            If Bat(i, k) >= 1 Then pStats(i, 3, 1) = 1 : Exit For
                        End If
                    Next k
                End If

                If pStats(i, 4, 1) = 0 Then
                    For k = 47 To 49 ' Four Bagger
                        If Bat(i, k) >= 1 Then pStats(i, 4, 1) = 1 : Exit For
                    Next k
                End If

                ' 1/28/02
                If pStats(i, 5, 1) = 0 Then 'HR
                    ' Stats 5, 6 and 7 each copy one counter: 50, 44 and 43.
                    If Bat(i, 50) >= 1 Then pStats(i, 5, 1) = 1
                End If

                If pStats(i, 6, 1) = 0 Then 'Safes SINGLES
                    If Bat(i, 44) >= 1 Then pStats(i, 6, 1) = 1
                End If

                If pStats(i, 7, 1) = 0 Then 'Outs
                    If Bat(i, 43) >= 1 Then pStats(i, 7, 1) = 1
                End If
                ' Stat 8 is derived from flags 1 and 6, so it must come after both are set.
                If pStats(i, 8, 1) = 0 Then 'CORR -- base on on sngle or hit by pitch
                    If pStats(i, 1, 1) = 1 Or pStats(i, 6, 1) = 1 Then pStats(i, 8, 1) = 1
                End If
                ' Streak update over stats 0 to 10. Stats 9 and 10 are cleared above and never set
                ' here, so their current streak returns to 0 for every player found in the game.
                For k = 0 To 10 'CORR - 11 TO 10
                    If pStats(i, k, 1) = 1 Then
                        pStats(i, k, 2) += 1
                        ' The longest streak only grows; it is raised once the current run passes
                        ' it.
                        If pStats(i, k, 2) > pStats(i, k, 0) Then
                            pStats(i, k, 0) = pStats(i, k, 2)
                        End If
                    Else
                        pStats(i, k, 2) = 0
                    End If
                Next k
            End If
        Next i


        For i = 1 To PlayerLast
        Next

    End Sub

    ''' <summary>
    ''' Adds per-play counts for every batter in a game into pStats, split by the runners on base
    ''' when the play began and by the pitcher's throwing hand. Counts add onto whatever the
    ''' caller's array already holds, so totals come from calling it once per game. A game is
    ''' skipped unless Tm marks the visiting or the home team; when it passes, batters of both teams
    ''' are counted.
    ''' </summary>
    Public Sub ExtractGameSituational(ByVal GameStatsFile As String, ByRef pStats(,,,) As Integer, ByVal Tm() As Boolean)
        '--------------------------------------------------------------------------------
        ' ExtractGameSituational
        ' Purpose:  Extracts game play data by runners on base and pitcher's hand to pStats array.
        ' Passed:   pStats( pix, base state 0 - 7, stat, 1 = vs Left |2 = vs Right )
        '           Tm - teams to extract
        ' Calls:    Extractor2
        '--------------------------------------------------------------------------------

        Dim HomeTeam As Integer
        Dim i, j As Short
        Dim LastPlaydata As Short
        Dim Pitcher As Integer
        Dim Found() As Boolean
        ReDim Found(PlayerLast)

        Dim sBatter As Short
        ' Only counter indexes up to 70 fit; the highest read below is 60.
        Dim Bat(PlayerLast, 70) As Integer

        Dim TempName As Short = 0
        Dim Runners(3) As Integer
        Dim BaseState As Integer
        Dim RunnerKey As String
        Dim X(50) As Short
        Dim Pos0(1000) As String
        Dim Pos1(1000) As String
        Dim Pos2(1000) As String
        Dim Pos3(1000) As String

        RunnerKey = ""
        BaseState = 0
        Pitcher = 0
        Dim Throws As String = ""
        Dim Hand As Integer = 0

        If Not System.IO.File.Exists(GameStatsFile) Then MsgBox("Open a game stat file, first.") : Exit Sub
        xmlStats.Load(GameStatsFile)

        Dim VisitTeam As Integer
        Dim ex As Exception
        ' On a read failure the error is shown and both team numbers stay 0, so Tm(0) then decides
        ' whether the game is processed.
        Try
            VisitTeam = Val(xmlStats.SelectSingleNode("/STATSDATA/VISITTEAM").InnerText.Trim)
            HomeTeam = Val(xmlStats.SelectSingleNode("/STATSDATA/HOMETEAM").InnerText.Trim)
        Catch ex
            MsgBox(ex.ToString)
        End Try

        ' only the selected teams
        If Not Tm(VisitTeam) And Not Tm(HomeTeam) Then Exit Sub

        'check is league played was correct if not then end
        If xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE").Attributes("name").InnerText.Trim <> xmlStats.SelectSingleNode("/STATSDATA/LEAGUENAME").InnerText.Trim Then MsgBox("This game was not played with league " & xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE").Attributes("name").InnerText.Trim & " teams.") : Exit Sub

        ' LOAD FIELDING POSITIONS INTO ARRAYS

        Dim t As Exception

        ' Same play-loading loop as in ExtractGameStreaks, with the same 1000-play limit.
        i = 0
        Do
            Try
                i = i + 1

                Pos0(i) = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i & "]/FIELDING0").InnerText.Trim
                Pos1(i) = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i & "]/FIELDING1").InnerText.Trim
                Pos2(i) = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i & "]/FIELDING2").InnerText.Trim
                Pos3(i) = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i & "]/FIELDING3").InnerText.Trim
            Catch t
                i = i - 1
                Exit Do
            End Try

        Loop
        LastPlaydata = i

        For i = 1 To LastPlaydata
            System.Windows.Forms.Application.DoEvents()

            sBatter = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i & "]/BATTER").InnerText.Trim)

            ' Clearing here keeps each play's counters separate; without it, earlier plays would
            ' be counted again on every later play.
            Array.Clear(Bat, 0, Bat.Length)
            Call Extractor2("O", "", sBatter, 0, Pos0(i), Bat)
            Call Extractor2("O", "", sBatter, 0, Pos1(i), Bat)
            Call Extractor2("O", "", sBatter, 0, Pos2(i), Bat)
            Call Extractor2("O", "", sBatter, 0, Pos3(i), Bat)

            Found(sBatter) = True

            ' runners on base at start of play
            Array.Clear(Runners, 0, 4)
            ' A nonzero BEGINRUNNERS value means that base was occupied.
            If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i & "]/BEGINRUNNERS1").InnerText.Trim) <> 0 Then Runners(1) = 1
            If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i & "]/BEGINRUNNERS2").InnerText.Trim) <> 0 Then Runners(2) = 1
            If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i & "]/BEGINRUNNERS3").InnerText.Trim) <> 0 Then Runners(3) = 1

            ' The key lists first, second and third in that order; since each flag is 0 or 1, all
            ' eight keys are matched. Example: runners on first and third give "101" and BaseState
            ' 5.
            RunnerKey = Runners(1).ToString.Trim & Runners(2).ToString.Trim & Runners(3).ToString.Trim
            Select Case RunnerKey
                Case "000"
                    BaseState = 0
                Case "100"
                    BaseState = 1
                Case "010"
                    BaseState = 2
                Case "001"
                    BaseState = 3
                Case "110"
                    BaseState = 4
                Case "101"
                    BaseState = 5
                Case "011"
                    BaseState = 6
                Case "111"
                    BaseState = 7
            End Select

            ' pitcher's throwing hand
            Pitcher = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i & "]/PITCHER").InnerText.Trim)
            ' PLAYER[n] is a 1-based XPath position, so the pitcher number is used as the player's
            ' position in PLAYERDATA. "L" gives Hand 1; any other value, blank included, gives 2,
            ' so index 0 of the last dimension is never written.
            Throws = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Pitcher & "]").Attributes("throws").InnerText.Trim
            If Throws = "L" Then
                Hand = 1
            Else
                Hand = 2
            End If

            ' Stat columns map to Bat counters: 0 from 40, 1 to 4 from the same ranges the streak
            ' routine uses, 5 from 44, 6 from 43, 7 from 45, 8 from 50, 9 from 36 and 10 from 60.
            If Bat(sBatter, 40) >= 1 Then
                pStats(sBatter, BaseState, 0, Hand) += 1
            End If

            ' Exit For limits each range stat to one count per play, even if several counters in
            ' the range are set.
            For j = 11 To 19 ' 1Bh
                If Bat(sBatter, j) >= 1 Then pStats(sBatter, BaseState, 1, Hand) += 1 : Exit For
            Next j

            For j = 23 To 29
                If Not j = 24 And Not j = 26 Then
                    If Bat(sBatter, j) >= 1 Then pStats(sBatter, BaseState, 2, Hand) += 1 : Exit For
                End If
            Next j

            For j = 33 To 39
                If Not j = 34 And Not j = 36 Then
                    If Bat(sBatter, j) >= 1 Then pStats(sBatter, BaseState, 3, Hand) += 1 : Exit For
                End If
            Next j

            For j = 47 To 49 ' Four Bagger
                If Bat(sBatter, j) >= 1 Then pStats(sBatter, BaseState, 4, Hand) += 1 : Exit For
            Next j

            If Bat(sBatter, 44) >= 1 Then 'Safes SINGLES
                pStats(sBatter, BaseState, 5, Hand) += 1
            End If

            If Bat(sBatter, 43) >= 1 Then 'Outs
                pStats(sBatter, BaseState, 6, Hand) += 1
            End If

            If Bat(sBatter, 45) >= 1 Then
                pStats(sBatter, BaseState, 7, Hand) += 1
            End If

            If Bat(sBatter, 50) >= 1 Then 'HR
                pStats(sBatter, BaseState, 8, Hand) += 1
            End If

            If Bat(sBatter, 36) >= 1 Then
                pStats(sBatter, BaseState, 9, Hand) += 1
            End If

            If Bat(sBatter, 60) >= 1 Then
                pStats(sBatter, BaseState, 10, Hand) += 1
            End If
        Next

    End Sub

End Module
