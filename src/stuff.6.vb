' Builds a one-page HTML box score for the game held in the module-level xmlStats document and
' reports progress on the supplied bar and label. It first copies each play's four fielding
' strings into arrays and counts the plays. It then scans every play again to work out who batted
' in each lineup slot and who pitched for each side. Those results feed, in order, a line score, a
' hitting table per team and a pitching table per team. Per-team tables are built in boxText(1)
' and boxText(2) and then placed side by side inside boxText(0), which becomes the returned page.
Option Strict Off
Option Explicit On

Imports System.IO

Partial Module stuff

    ''' <summary>
    ''' Returns the finished HTML page, or an empty string after a message box when GameStatsFile
    ''' does not exist. The file name is used only for that check; all game data is read from
    ''' xmlStats.
    ''' </summary>
    Public Function DisplayGameMiniBox(GameStatsFile As String, pb As ToolStripProgressBar, lbl As ToolStripTextBox) As String
        ' boxText(0) collects the whole page; boxText(1) and boxText(2) hold the visitor and home
        ' tables, rebuilt for the hitting section and again for the pitching section.
        Dim boxText(2) As String
        ' Row 0 holds labels for the extra stat lines under each hitting table; rows 1 and 2 are
        ' passed to the constructor calls and read back at the end of the hitting section.
        Dim bbt(2, 10) As String
        Dim LineupCheck As Boolean = False
        Dim xp As String = ""
        Dim Inning As String = ""
        ' teamStats1 is indexed by player number and then stat slot. teamStats2 holds running
        ' totals per team. teamStats3 is scratch space for one team or one pitcher. teamStats4 is
        ' a one-dimensional copy of a teamStats2 row, built for the totals calls.
        Dim teamStats3(400), teamStats1(PlayerLast, 400), teamStats2(2, 400), teamStats4(400) As Integer
        Dim lno As Short = 0
        Dim Scores(50) As Short
        Dim Fielding1(1000), Fielding2(1000), fielding3(1000), fielding4(1000) As String
        ' lineup(team, slot, k) is the k-th distinct player seen in batting slot 1 to 9. Entry k =
        ' 1 is the starter, and a value of 0 marks an unused entry.
        Dim lineup(2, 9, 25) As Short
        ' player(team, k) is the k-th pitcher in order of appearance. The pitcher scan below
        ' overwrites entry 1, which is first seeded from STARTINGLINEUPNUMBER[10].
        Dim player(2, 25) As Short    'Pitchers Listed By Team
        Dim arr(1) As Short
        Dim arr45(1) As Integer
        Dim LineupCNT, LineupEntryCNT, LineupTeamIndex, ArrayNumber, ArrayNumber4, EntryCNT As Short
        Dim Won, Lost, caughtstealing As Integer

        boxText(0) = ""
        boxText(1) = ""
        boxText(2) = ""

        If System.IO.File.Exists(GameStatsFile) = False Then
            MsgBox("Open a game stat file, first.")
            Return boxText(0)
        End If

        ' visitTeams and homeTeams are compared with each play's POSSESSION text to decide which
        ' side is batting.
        Dim vteam As Short = Val(xmlStats.SelectSingleNode("/STATSDATA/VISITTEAM").InnerText.Trim)
        Dim vInit As String = xmlStats.SelectSingleNode("/STATSDATA/VISITINITIALS").InnerText.Trim
        Dim visitTeams As String = xmlStats.SelectSingleNode("/STATSDATA/VISITTEAMS").InnerText.Trim
        Dim hteam As Short = Val(xmlStats.SelectSingleNode("/STATSDATA/HOMETEAM").InnerText.Trim)
        Dim hInit As String = xmlStats.SelectSingleNode("/STATSDATA/HOMEINITIALS").InnerText.Trim
        Dim homeTeams As String = xmlStats.SelectSingleNode("/STATSDATA/HOMETEAMS").InnerText.Trim

        Dim gametitle As String

        gametitle = vInit & hInit
        Dressed = Val(xmlStats.SelectSingleNode("/STATSDATA/GAMEOPTIONS/DRESSED").InnerText.Trim)

        ' The bar moves through steps 1 to 7 as the sections below finish and is reset to 0 at the
        ' end.
        pb.Maximum = 8
        pb.Value = 1
        lbl.Text = "Finding score..."
        ' FindScore fills arr45 with the visitor's total (index 0) and the home total (index 1).
        ' These are used only in the page title and the heading.
        Call FindScore(arr45)
        Dim vtitle2 As String = "<HTML>" & vbCrLf & "<TITLE>" & vInit & " " & arr45(0).ToString.Trim & " at " & hInit _
                            & " " & arr45(1).ToString.Trim & "</TITLE>" & vbCrLf _
                            & "<HEAD><link rel=""stylesheet"" title=""RENMEFEN BB StyleSheet"" type=""text/css"" " _
                            & "href=""BBStyleSheetStats.CSS"">" & vbCrLf & "</HEAD>" & vbCrLf & "<BODY>"
        Dim vClose As String = "</BODY>" & vbCrLf & "</HTML>" & vbCrLf

        boxText(0) = boxText(0) & "<H4 ALIGN=""left"">" & vInit & " " & arr45(0).ToString.Trim & " at " & hInit _
                      & " " & arr45(1).ToString.Trim & "</H4>" & vbCrLf

        If xmlStats.SelectSingleNode("/STATSDATA/GAMEDATE") IsNot Nothing Then
            boxText(0) = boxText(0) & "<h6>" & xmlStats.SelectSingleNode("/STATSDATA/GAMEDATE").InnerText.Trim & "</h6>" & vbCrLf
        End If
        ' Only entries 2 to 8 get labels. Any rows 1, 9 or 10 that are printed therefore show just
        ' the team text.
        bbt(0, 2) = "2B: "
        bbt(0, 3) = "3B: "
        bbt(0, 4) = "HR: "
        bbt(0, 5) = "SB: "
        bbt(0, 6) = "CS: "
        bbt(0, 7) = "SH: "
        bbt(0, 8) = "SF: "

        pb.Value = 2
        lbl.Text = "Extracting game data..."
        Dim LastPlay As Short = 0
        ' Plays are read in order until a lookup fails. SelectSingleNode yields Nothing for a
        ' missing PLAYDATA or FIELDING node, so reading InnerText throws, and the Catch undoes the
        ' last increment. For example, with 3 plays the fourth pass throws and LastPlay ends at 3.
        ' Any exception ends the loop, including an index past 1000 in the Fielding arrays, so at
        ' most 1000 plays are read.
        Do
            Try
                LastPlay += 1
                Fielding1(LastPlay) = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & LastPlay & "]/FIELDING0").InnerText.Trim
                Fielding2(LastPlay) = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & LastPlay & "]/FIELDING1").InnerText.Trim
                fielding3(LastPlay) = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & LastPlay & "]/FIELDING2").InnerText.Trim
                fielding4(LastPlay) = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & LastPlay & "]/FIELDING3").InnerText.Trim

            Catch ex As Exception
                LastPlay -= 1
                Exit Do
            End Try
        Loop

        ' line1 keeps the play count because LastPlay is reused below as a general loop counter.
        Dim line1 As Short = LastPlay

        pb.Value = 3
        lbl.Text = "Identifying players..."
        ' Entry 1 of each slot is seeded from the starting lineup. Every play is then scanned to
        ' add substitutes.
        For LineupTeamIndex = 1 To 2
            For LineupEntryCNT = 1 To 9
                lineup(LineupTeamIndex, LineupEntryCNT, 1) = Val(xmlStats.SelectSingleNode("/STATSDATA/TEAMDATA[" _
                                                        & LineupTeamIndex & "]/STARTINGLINEUPNUMBER[" &
                                                        LineupEntryCNT & "]").InnerText.Trim)
            Next
            player(LineupTeamIndex, 1) = Val(xmlStats.SelectSingleNode("/STATSDATA/TEAMDATA[" & LineupTeamIndex _
                                                                        & "]/STARTINGLINEUPNUMBER[10]").InnerText.Trim)

            ' For each slot, the player on every play is added to the first empty entry unless
            ' already listed. For example, starter 12 and then pinch hitter 27 give entries 12 and
            ' 27. A player number of 0 matches an empty entry in the first search, so it is never
            ' stored. Players past the 25th distinct one are dropped.
            For LineupEntryCNT = 1 To 9
                For LastPlay = 1 To line1
                    ' Team 1 reads the visitor lineup (VLINEUP) and team 2 reads the home lineup
                    ' (HLINEUP); the two branches are otherwise identical.
                    If LineupTeamIndex = 1 Then
                        ArrayNumber = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & LastPlay & "]/VLINEUP[" _
                                            & LineupEntryCNT & "]").InnerText.Trim)
                        LineupCheck = False

                        For LineupCNT = 1 To 25
                            If lineup(LineupTeamIndex, LineupEntryCNT, LineupCNT) = ArrayNumber Then
                                LineupCheck = True
                                Exit For
                            End If
                        Next LineupCNT

                        If LineupCheck = False Then
                            For LineupCNT = 1 To 25
                                If lineup(LineupTeamIndex, LineupEntryCNT, LineupCNT) = 0 Then
                                    lineup(LineupTeamIndex, LineupEntryCNT, LineupCNT) = ArrayNumber
                                    Exit For
                                End If
                            Next LineupCNT
                        End If
                    Else
                        ArrayNumber = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & LastPlay & "]/HLINEUP[" _
                                            & LineupEntryCNT & "]").InnerText.Trim)
                        LineupCheck = False

                        For LineupCNT = 1 To 25
                            If lineup(LineupTeamIndex, LineupEntryCNT, LineupCNT) = ArrayNumber Then
                                LineupCheck = True
                                Exit For
                            End If
                        Next LineupCNT

                        If LineupCheck = False Then
                            For LineupCNT = 1 To 25
                                If lineup(LineupTeamIndex, LineupEntryCNT, LineupCNT) = 0 Then
                                    lineup(LineupTeamIndex, LineupEntryCNT, LineupCNT) = ArrayNumber
                                    Exit For
                                End If
                            Next LineupCNT
                        End If
                    End If
                Next LastPlay
            Next LineupEntryCNT
        Next LineupTeamIndex

        pb.Value = 4
        lbl.Text = "Identifying pitchers..."
        ' A team's pitchers are taken from plays where the other side has possession. A new entry
        ' starts whenever the pitcher differs from the one before. For example, pitchers 5, 5, 9,
        ' 9 give entries 5 and 9. A sequence of 5, 9, 5 gives three entries, with 5 listed twice.
        For LineupTeamIndex = 1 To 2
            ArrayNumber = 0
            EntryCNT = 0

            If LineupTeamIndex = 1 Then
                Inning = xmlStats.SelectSingleNode("/STATSDATA/VISITTEAMS").InnerText.Trim
            Else
                Inning = xmlStats.SelectSingleNode("/STATSDATA/HOMETEAMS").InnerText.Trim
            End If

            For LastPlay = 1 To line1
                ' And evaluates both lookups on every play, so both the POSSESSION and PITCHER
                ' nodes must exist for all plays.
                If Inning <> xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & LastPlay & "]/POSSESSION").InnerText.Trim _
                   And ArrayNumber <> Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & LastPlay &
                       "]/PITCHER").InnerText.Trim) Then
                    EntryCNT += 1

                    ArrayNumber = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & LastPlay & "]/PITCHER").InnerText.Trim)

                    ' Entries past 25 are counted but not stored.
                    If EntryCNT <= 25 Then player(LineupTeamIndex, EntryCNT) = ArrayNumber
                End If
            Next LastPlay
        Next LineupTeamIndex

        pb.Value = 5
        lbl.Text = "Constructing scoreboard..."

        boxText(0) += "<TABLE width='95%'>" & vbCrLf
        boxText(0) += " <tr>" & vbCrLf
        EntryCNT = 0
        boxText(0) += Th(" ", 2)   'This is an adjustor
        ' One inning column is written for each non-blank field (positions 1 to 50) of the
        ' visitor's SCORE/VIS text as returned by TildaParser. EntryCNT counts these columns, and
        ' both team rows later print that many cells.
        For LineupEntryCNT = 1 To 50
            If TildaParser(xmlStats.SelectSingleNode("/STATSDATA/SCORE/VIS").InnerText.Trim, 50, LineupEntryCNT).Trim <> "" Then
                EntryCNT += 1
                boxText(0) += Th(LineupEntryCNT.ToString)
            End If
        Next LineupEntryCNT
        boxText(0) += Th("R") & Th("H") & Th("E") & vbCrLf

        boxText(0) += "</tr>" & vbCrLf

        ' For each team, slots 0 to 70 are cleared and then filled only from plays where that team
        ' has possession.
        For LineupTeamIndex = 1 To 2
            For LastPlay = 0 To 70
                teamStats3(LastPlay) = 0
            Next

            If LineupTeamIndex = 1 Then
                Inning = visitTeams
            Else
                Inning = homeTeams
            End If

            For LastPlay = 1 To line1
                If Inning = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & LastPlay & "]/POSSESSION").InnerText.Trim Then
                    Extractor("T", "", ArrayNumber, 0, Fielding1(LastPlay), teamStats3)
                    Extractor("T", "", ArrayNumber, 0, Fielding2(LastPlay), teamStats3)
                    Extractor("T", "", ArrayNumber, 0, fielding3(LastPlay), teamStats3)
                    Extractor("T", "", ArrayNumber, 0, fielding4(LastPlay), teamStats3)

                    ' Each non-zero scorer field adds one run to slot 31. For example, SCORERS0 =
                    ' 12 and SCORERS1 = 7 with the others 0 adds 2.
                    If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & LastPlay & "]/SCORERS0").InnerText.Trim) <> 0 Then
                        teamStats3(31) += 1
                    End If

                    If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & LastPlay & "]/SCORERS1").InnerText.Trim) <> 0 Then
                        teamStats3(31) += 1
                    End If

                    If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & LastPlay & "]/SCORERS2").InnerText.Trim) <> 0 Then
                        teamStats3(31) += 1
                    End If

                    If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & LastPlay & "]/SCORERS3").InnerText.Trim) <> 0 Then
                        teamStats3(31) += 1
                    End If
                End If
            Next LastPlay

            If LineupTeamIndex = 1 Then
                boxText(0) += "<tr>" & vbCrLf
                boxText(0) += ThLeft(visitTeams)
                For LineupEntryCNT = 1 To EntryCNT
                    boxText(0) += Td(TildaParser(xmlStats.SelectSingleNode("/STATSDATA/SCORE/VIS").InnerText.Trim, 50, LineupEntryCNT))
                Next

                boxText(0) += Td(teamStats3(31).ToString)
                ' The H cell is the sum of these 22 slots of teamStats3.
                boxText(0) += Td((teamStats3(11) + teamStats3(12) + teamStats3(13) + teamStats3(14) + teamStats3(15) _
                    + teamStats3(16) + teamStats3(17) + teamStats3(18) + teamStats3(19) _
                    + teamStats3(23) + teamStats3(25) + teamStats3(27) + teamStats3(28) + teamStats3(29) _
                    + teamStats3(33) + teamStats3(35) + teamStats3(37) + teamStats3(38) _
                    + teamStats3(39) + teamStats3(47) + teamStats3(48) + teamStats3(49)).ToString)

                ' Slot 10, gathered while the visitor bats, is shown as the home team's E cell.
                ' The visitor's own E cell is written at the start of the next iteration.
                arr(1) = teamStats3(10)
            Else
                ' Slot 10 from the home team's turn at bat becomes the visitor's E cell, which
                ' also closes the visitor row.
                boxText(0) += Td(teamStats3(10).ToString) & "</tr>" & vbCrLf

                boxText(0) += "<tr>" & vbCrLf
                boxText(0) += ThLeft(homeTeams)
                For LineupEntryCNT = 1 To EntryCNT
                    boxText(0) += Td(TildaParser(xmlStats.SelectSingleNode("/STATSDATA/SCORE/HOM").InnerText.Trim, 50, LineupEntryCNT))
                Next
                boxText(0) += Td(teamStats3(31).ToString)

                boxText(0) += Td((teamStats3(11) + teamStats3(12) + teamStats3(13) + teamStats3(14) + teamStats3(15) _
                    + teamStats3(16) + teamStats3(17) + teamStats3(18) + teamStats3(19) _
                    + teamStats3(23) + teamStats3(25) + teamStats3(27) + teamStats3(28) + teamStats3(29) _
                    + teamStats3(33) + teamStats3(35) + teamStats3(37) + teamStats3(38) _
                    + teamStats3(39) + teamStats3(47) + teamStats3(48) + teamStats3(49)).ToString)


                boxText(0) += Td(arr(1).ToString)
                boxText(0) += "</tr>" & vbCrLf
            End If
        Next LineupTeamIndex
        boxText(0) += " </tr>" & vbCrLf
        boxText(0) += "</table>" & vbCrLf & vbCrLf

        pb.Value = 6
        lbl.Text = "Constructing hitting record..."
        boxText(0) += "<table width='95%'>" & vbCrLf

        For LineupTeamIndex = 1 To 2
            boxText(LineupTeamIndex) = "  <tr valign=""top"">" & vbCrLf
            boxText(LineupTeamIndex) = "  <table width='99%'>" & vbCrLf
            boxText(LineupTeamIndex) += "   <tr>" & vbCrLf
            For LastPlay = 0 To 400
                teamStats2(LineupTeamIndex, LastPlay) = 0
            Next
            If LineupTeamIndex = 1 Then
                boxText(LineupTeamIndex) += ThLeft(visitTeams)
            Else
                boxText(LineupTeamIndex) += ThLeft(homeTeams)
            End If
            ' Hitting tables have nine columns after the name column, matching what the per-player
            ' constructor writes.
            boxText(LineupTeamIndex) += Th("Pos") & Th("AB") & Th("R") & Th("H") & Th("RBI") & Th("BB") & Th("SO") & Th("Avg")
            boxText(LineupTeamIndex) += Th("E") & "   </tr>" & vbCrLf
        Next
        ' A single pass over all plays fills teamStats1 for players on both teams, keyed by player
        ' number. Every number read from the XML must therefore lie between 0 and PlayerLast.
        For LastPlay = 1 To line1
            ArrayNumber = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & LastPlay & "]/BATTER").InnerText.Trim)

            Extractor2("O", xp, ArrayNumber, 0, Fielding1(LastPlay), teamStats1)
            Extractor2("O", xp, ArrayNumber, 0, Fielding2(LastPlay), teamStats1)
            Extractor2("O", xp, ArrayNumber, 0, fielding3(LastPlay), teamStats1)
            Extractor2("O", xp, ArrayNumber, 0, fielding4(LastPlay), teamStats1)

            ' Each non-zero scorer field adds a run to that player's slot 31.
            If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & LastPlay & "]/SCORERS0").InnerText.Trim) <> 0 Then
                teamStats1(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & LastPlay & "]/SCORERS0").InnerText.Trim) _
                        , 31) +=
                       1
            End If

            If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & LastPlay & "]/SCORERS1").InnerText.Trim) <> 0 Then
                teamStats1(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & LastPlay & "]/SCORERS1").InnerText.Trim) _
                        , 31) +=
                       1
            End If

            If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & LastPlay & "]/SCORERS2").InnerText.Trim) <> 0 Then
                teamStats1(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & LastPlay & "]/SCORERS2").InnerText.Trim) _
                        , 31) +=
                        1
            End If

            If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & LastPlay & "]/SCORERS3").InnerText.Trim) <> 0 Then
                teamStats1(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & LastPlay & "]/SCORERS3").InnerText.Trim) _
                        , 31) +=
                        1
            End If


            Extractor2("S", "", ArrayNumber, 0, Fielding1(LastPlay), teamStats1)
            Extractor2("S", "", ArrayNumber, 0, Fielding2(LastPlay), teamStats1)
            Extractor2("S", "", ArrayNumber, 0, fielding3(LastPlay), teamStats1)
            Extractor2("S", "", ArrayNumber, 0, fielding4(LastPlay), teamStats1)

            ' Each of the nine DEFENSE entries marks its player as having fielded (slot 51). It
            ' then credits fielding stats with the position number 1 to 9 passed to Extractor2.
            For LineupEntryCNT = 1 To 9
                teamStats1(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & LastPlay & "]/DEFENSE" &
                    LineupEntryCNT).InnerText.Trim), 51) = 1

                Extractor2("D", "", Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & LastPlay & "]/DEFENSE" _
                                            & LineupEntryCNT).InnerText.Trim), LineupEntryCNT, Fielding1(LastPlay),
                                   teamStats1)
                Extractor2("D", "", Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & LastPlay & "]/DEFENSE" _
                                            & LineupEntryCNT).InnerText.Trim), LineupEntryCNT, Fielding2(LastPlay),
                                   teamStats1)
                Extractor2("D", "", Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & LastPlay & "]/DEFENSE" _
                                            & LineupEntryCNT).InnerText.Trim), LineupEntryCNT, fielding3(LastPlay),
                                   teamStats1)
                Extractor2("D", "", Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & LastPlay & "]/DEFENSE" _
                                            & LineupEntryCNT).InnerText.Trim), LineupEntryCNT, fielding4(LastPlay),
                                   teamStats1)
            Next LineupEntryCNT

            If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & LastPlay & "]/VLINEUP[" & LineupEntryCNT & "]").Attributes("pos").InnerText.Trim) = 10 Then
                teamStats1(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & LastPlay & "]/VLINEUP[" _
                    & LineupEntryCNT & "]").InnerText.Trim), 20) = 1
            End If

            If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & LastPlay & "]/VLINEUP[" & LineupEntryCNT & "]").Attributes("pos").InnerText.Trim) = 11 Then
                teamStats1(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & LastPlay & "]/VLINEUP[" _
                    & LineupEntryCNT & "]").InnerText.Trim), 21) = 1
            End If

            If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & LastPlay & "]/VLINEUP[" & LineupEntryCNT & "]").Attributes("pos").InnerText.Trim) = 12 Then
                teamStats1(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & LastPlay & "]/VLINEUP[" _
                    & LineupEntryCNT & "]").InnerText.Trim), 22) = 1
            End If

            If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & LastPlay & "]/HLINEUP[" & LineupEntryCNT & "]").Attributes("pos").InnerText.Trim) = 10 Then
                teamStats1(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & LastPlay & "]/HLINEUP[" _
                    & LineupEntryCNT & "]").InnerText.Trim), 20) = 1
            End If

            If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & LastPlay & "]/HLINEUP[" & LineupEntryCNT & "]").Attributes("pos").InnerText.Trim) = 11 Then
                teamStats1(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & LastPlay & "]/HLINEUP[" _
                    & LineupEntryCNT & "]").InnerText.Trim), 21) = 1
            End If

            If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & LastPlay & "]/HLINEUP[" & LineupEntryCNT & "]").Attributes("pos").InnerText.Trim) = 12 Then
                teamStats1(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & LastPlay & "]/HLINEUP[" _
                    & LineupEntryCNT & "]").InnerText.Trim), 22) = 1
            End If
        Next LastPlay

        ' Rows are written slot by slot, and within a slot in order of appearance, so substitutes
        ' follow the player they replaced. Each player's stats are also added to the team's totals
        ' in teamStats2.
        For LineupTeamIndex = 1 To 2
            For LineupEntryCNT = 1 To 9
                For LineupCNT = 1 To 25
                    ArrayNumber = 0
                    ArrayNumber = lineup(LineupTeamIndex, LineupEntryCNT, LineupCNT)

                    If ArrayNumber <> 0 Then
                        boxText(LineupTeamIndex) += "<tr>" & vbCrLf
                        For LastPlay = 0 To 400
                            teamStats2(LineupTeamIndex, LastPlay) += teamStats1(ArrayNumber, LastPlay)
                        Next
                        boxText(LineupTeamIndex) += XLSPlayerStatsConstructorMini2(LineupTeamIndex, LineupCNT, ArrayNumber, bbt, teamStats1)
                        boxText(LineupTeamIndex) += "</tr>" & vbCrLf
                    End If
                Next LineupCNT
            Next LineupEntryCNT
        Next LineupTeamIndex

        ' The totals row passes -1 as the player number and the team's summed stats in teamStats4.
        ' It is followed by one line for each non-empty bbt entry.
        For LineupTeamIndex = 1 To 2
            boxText(LineupTeamIndex) += "<tr>" & vbCrLf
            For LastPlay = 0 To 400
                teamStats4(LastPlay) = teamStats2(LineupTeamIndex, LastPlay)
            Next

            boxText(LineupTeamIndex) += XLSPlayerStatsConstructorMini(LineupTeamIndex, LineupCNT, -1, bbt, teamStats4)
            boxText(LineupTeamIndex) += "</tr>" & vbCrLf

            For LineupEntryCNT = 1 To 10
                If bbt(LineupTeamIndex, LineupEntryCNT) <> "" Then
                    boxText(LineupTeamIndex) += "<tr>" & vbCrLf
                    ' Each extra line joins the label from row 0 with the team's text for the same
                    ' entry.
                    boxText(LineupTeamIndex) += TdLeft(bbt(0, LineupEntryCNT) & bbt(LineupTeamIndex, LineupEntryCNT), 11, , "extra")
                    boxText(LineupTeamIndex) += "</tr>" & vbCrLf
                End If
            Next
            boxText(LineupTeamIndex) += "</table>" & vbCrLf
        Next LineupTeamIndex

        ' The two hitting tables go side by side as two cells of a single row in the outer table.
        boxText(0) = boxText(0) & "<tr valign=""top""><td valign=""top"" class='highlightgray'>" & boxText(1) & "</td><td valign=""top"" class='highlightgray'>" & boxText(2) & "</td></tr>" & vbCrLf
        boxText(0) = boxText(0) & "</table>" & vbCrLf

        pb.Value = 7
        lbl.Text = "Constructing pitching record..."

        ' Won, caughtstealing and Lost are filled by FindWLS only when the CBS setting is 99.
        ' Otherwise they stay 0 when passed to the pitcher rows.
        If Val(xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/CBS").InnerText.Trim) = 99 Then
            Call FindWLS(pb, lbl, Won, caughtstealing, Lost, line1, Fielding1, Fielding2, fielding3, fielding4)
        End If

        boxText(0) += "<table width='95%'>" & vbCrLf
        ' teamStats2 is cleared so that it can now hold pitching totals.
        For LineupTeamIndex = 1 To 2
            boxText(LineupTeamIndex) = "  <table width='99%'>" & vbCrLf
            boxText(LineupTeamIndex) += "   <tr>" & vbCrLf
            For LastPlay = 0 To 400
                teamStats2(LineupTeamIndex, LastPlay) = 0
            Next
            If LineupTeamIndex = 1 Then
                boxText(LineupTeamIndex) += Th(visitTeams, 2)
            Else
                boxText(LineupTeamIndex) += Th(homeTeams, 2)
            End If
            boxText(LineupTeamIndex) += Th("IP") & Th("H") & Th("R") & Th("ER") & Th("BB") & Th("SO") & Th("HR") _
                                        & Th("ERA")
            boxText(LineupTeamIndex) += Th("E") & "</tr>" & vbCrLf
        Next
        ' Only pitcher entries 1 to 20 are printed. The loop over slots is outside the loop over
        ' teams, so both tables gain rows in the same order.
        For LineupEntryCNT = 1 To 20
            For LineupTeamIndex = 1 To 2
                If LineupTeamIndex = 1 Then
                    Inning = visitTeams
                Else
                    Inning = homeTeams
                End If
                For LastPlay = 0 To 70
                    teamStats3(LastPlay) = 0
                Next
                LastPlay = 0
                ArrayNumber = 0
                ' A zero here means the team has no pitcher in this slot. teamStats3 then stays
                ' cleared.
                ArrayNumber = player(LineupTeamIndex, LineupEntryCNT)

                If ArrayNumber <> 0 Then
                    For LastPlay = 1 To line1
                        ' Only plays where the other side bats count, and pitching stats go
                        ' through Extractor only on plays where this player is the pitcher.
                        If Inning <>
                        xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & LastPlay & "]/POSSESSION").InnerText.Trim Then
                            If ArrayNumber <> 0 And ArrayNumber =
                            Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & LastPlay & "]/PITCHER").InnerText.Trim) Then
                                Extractor("P", xp, ArrayNumber, 0, Fielding1(LastPlay), teamStats3)
                                Extractor("P", xp, ArrayNumber, 0, Fielding2(LastPlay), teamStats3)
                                Extractor("P", xp, ArrayNumber, 0, fielding3(LastPlay), teamStats3)
                                Extractor("P", xp, ArrayNumber, 0, fielding4(LastPlay), teamStats3)
                            End If

                            If ArrayNumber <> 0 Then
                                ' Slot 62 counts runs charged to this pitcher. Slot 63 counts
                                ' those whose matching ERRORSCORERS entry is 0. For example,
                                ' PITCHERSCORERS0 = 9 with ERRORSCORERS0 = 0 and PITCHERSCORERS1 =
                                ' 9 with ERRORSCORERS1 = 4 add 2 to slot 62 and 1 to slot 63.
                                If ArrayNumber = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & LastPlay & "]/PITCHERSCORERS0").InnerText.Trim) Then
                                    teamStats3(62) += 1
                                    If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & LastPlay & "]/ERRORSCORERS0").InnerText.Trim) = 0 Then teamStats3(63) += 1
                                End If

                                If ArrayNumber = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & LastPlay & "]/PITCHERSCORERS1").InnerText.Trim) Then
                                    teamStats3(62) += 1
                                    If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & LastPlay & "]/ERRORSCORERS1").InnerText.Trim) = 0 Then teamStats3(63) += 1
                                End If

                                If ArrayNumber = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & LastPlay & "]/PITCHERSCORERS2").InnerText.Trim) Then
                                    teamStats3(62) += 1
                                    If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & LastPlay & "]/ERRORSCORERS2").InnerText.Trim) = 0 Then teamStats3(63) += 1
                                End If

                                If ArrayNumber = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & LastPlay & "]/PITCHERSCORERS3").InnerText.Trim) Then
                                    teamStats3(62) += 1
                                    If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & LastPlay & "]/ERRORSCORERS3").InnerText.Trim) = 0 Then teamStats3(63) += 1
                                End If
                            End If
                        End If
                    Next LastPlay

                    ' Slot 0 from the pitching pass is kept in slot 70, because slots 0 to 10 are
                    ' cleared before the fielding pass below.
                    teamStats3(70) = teamStats3(0)

                    For LastPlay = 0 To 10
                        teamStats3(LastPlay) = 0
                    Next LastPlay

                    For LastPlay = 1 To line1
                        ' ArrayNumber4 is reset for each play, so fielding is credited only on
                        ' plays where the pitcher is listed at DEFENSE1, and then with position 1.
                        ArrayNumber4 = 0

                        If Inning <>
                            xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & LastPlay & "]/POSSESSION").InnerText.Trim Then
                            If ArrayNumber = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & LastPlay & "]/DEFENSE1").InnerText.Trim) Then
                                teamStats3(51) = 1
                                ArrayNumber4 = 1
                            End If
                            If ArrayNumber4 <> 0 Then
                                Extractor("D", "", ArrayNumber, ArrayNumber4, Fielding1(LastPlay), teamStats3)
                                Extractor("D", "", ArrayNumber, ArrayNumber4, Fielding2(LastPlay), teamStats3)
                                Extractor("D", "", ArrayNumber, ArrayNumber4, fielding3(LastPlay), teamStats3)
                                Extractor("D", "", ArrayNumber, ArrayNumber4, fielding4(LastPlay), teamStats3)
                            End If
                        End If
                    Next
                End If
                ' Each pitcher's stats, or zeros for an empty slot, are added to the team's
                ' pitching totals.
                For LastPlay = 0 To 400
                    teamStats2(LineupTeamIndex, LastPlay) += teamStats3(LastPlay)
                Next

                ' Slot k produces output when either team has a k-th pitcher. Each side opens
                ' and closes its own row.
                If player(1, LineupEntryCNT) <> 0 Or player(2, LineupEntryCNT) <> 0 Then
                    boxText(LineupTeamIndex) += "<tr>" & vbCrLf
                    ' When only the other team has a pitcher in this slot, this side still writes
                    ' an empty row. That keeps the two tables aligned row for row.
                    If ArrayNumber <> 0 Then boxText(LineupTeamIndex) += XLSPitcherStatsConstructorMini(LineupTeamIndex, ArrayNumber, Won, caughtstealing, Lost, bbt, teamStats3)
                    boxText(LineupTeamIndex) += "</tr>" & vbCrLf
                End If

            Next LineupTeamIndex
        Next LineupEntryCNT

        For LineupTeamIndex = 1 To 2
            boxText(LineupTeamIndex) += "<tr>" & vbCrLf
            For LastPlay = 0 To 400
                teamStats4(LastPlay) = teamStats2(LineupTeamIndex, LastPlay)
            Next
            ' The totals row passes -1 as the player number together with the team's summed
            ' pitching stats.
            boxText(LineupTeamIndex) += XLSPitcherStatsConstructorMini(LineupTeamIndex, -1, Won, caughtstealing, Lost, bbt, teamStats4)
            boxText(LineupTeamIndex) += "</tr>" & vbCrLf

            boxText(LineupTeamIndex) += "</table>" & vbCrLf
        Next LineupTeamIndex

        ' The two pitching tables are placed side by side in the third outer table.
        boxText(0) = boxText(0) & "<td valign='top' class='highlightgray'>" & boxText(1) & "</td><td valign='top' class='highlightgray'>" & boxText(2) & "</td>" & vbCrLf
        boxText(0) = boxText(0) & "</table>" & vbCrLf
        'End of pitching update
        pb.Value = 0
        lbl.Text = ""
        ' The title, head and body opening built at the start are wrapped around the collected
        ' body, followed by the closing tags.
        boxText(0) = vtitle2 & vbCrLf & boxText(0) & vbCrLf & vClose & vbCrLf
        Return boxText(0)

    End Function

End Module
