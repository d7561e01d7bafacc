' Builds a one-page HTML box score for a single game and returns it as a string. The source is the
' module-level xmlStats game document, with team colours, logos and names taken from the xmlBB
' league document. The steps run in order: cache each play's four fielding strings, record who
' filled each batting slot and who pitched, and tally per-play counts through Extractor/Extractor2
' into arrays indexed by stat slot. Those arrays are then rendered with the Th/Td helpers into a
' line-score table, a hitting table pair and a pitching table pair. PlayerStats(0) accumulates the
' page, while PlayerStats(1) and PlayerStats(2) are per-team buffers reused for each table pair.
' Option Strict Off lets Val results and numbers convert implicitly to Short, Integer and String
' throughout.
Option Strict Off
Option Explicit On
Imports System.IO
Partial Module stuff
    ''' <summary>
    ''' Reports progress through pb and lbl at each stage and clears both before returning. It
    ''' returns an empty string, after showing a message box, when GameStatsFile does not exist.
    ''' </summary>
    Public Function DisplayGameMiniBox2(ByVal GameStatsFile As String, ByVal pb As ToolStripProgressBar, ByVal lbl As ToolStripTextBox) As String
        ' Index 0 holds the whole page being built; indexes 1 and 2 hold the visitor and home
        ' tables of the current section before they are wrapped into index 0.
        Dim PlayerStats(2) As String
        ' Row 0 holds the label for each extra line, and rows 1 and 2 hold the visitor and home
        ' values for it. A line is printed only when its team value is not empty.
        Dim ExtraStats(2, 12) As String
        Dim VTeamInitials As String
        Dim HTeamInitials As String
        Dim VTeams As String
        Dim HTeams As String
        Dim VTeam As Short
        Dim HTeam As Short
        Dim i As Short
        Dim j As Short
        Dim k As Short
        Dim PlayNum As Short
        Dim PlayerNum As Short
        Dim PitCount As Short
        Dim ubound1 As Short
        Dim hp5 As Short
        Dim ActPos As Short
        Dim BGColor, FGColor As Drawing.Color
        Dim FGC, BGC As Integer
        Dim VColor, HColor, HBGC As Integer
        Dim Title, Footer As String
        Dim logo1, logo2 As String
        Dim ccnt As Integer
        Dim vcnt As Integer
        Dim ipbase2 As Integer
        Dim ipxtra2 As Integer
        Dim ipbase As Integer
        Dim UpState As Boolean = False
        Dim SearchString As String = ""
        Dim gp(1), gp2(1) As Integer
        Dim pbrk As String = ""
        Dim PitID2 As Short = 0
        ' plactivity2 tallies one team or one pitcher at a time, and plactivity tallies per
        ' player, with the first index being the player number. pitstats collects team totals for
        ' the table being built.
        Dim plactivity2(400) As Integer
        Dim plactivity(PlayerLast, 400) As Integer
        Dim pitstats(2, 400) As Integer
        Dim pstats2(400) As Integer
        Dim xline0(1000) As String
        Dim xline1(1000) As String
        Dim xline2(1000) As String
        Dim xline3(1000) As String
        ' pltnm(team, batting slot, n) lists the distinct players who held that slot, in order of
        ' first appearance. pitnm2(team, n) lists pitchers in order of entry. Index 0 in each
        ' dimension is unused.
        Dim pltnm(2, 9, 25) As Short
        Dim pitnm2(2, 25) As Short
        Dim tli(1) As Short
        Dim Score(1) As Integer
        Dim ygot(1) As Integer
        Dim Innings As Integer = 0
        PlayerStats(0) = ""
        PlayerStats(1) = ""
        PlayerStats(2) = ""
        ' Only the file's existence is checked; every game value below is read from xmlStats, not
        ' from this path.
        If Not File.Exists(GameStatsFile) Then
            MsgBox("Open a game stat file, first.")
            Return PlayerStats(0)
        End If

        ' The team numbers become 1-based XPath positions into the league's TEAMDATA list. A
        ' number with no matching node makes SelectSingleNode return Nothing, and the InnerText
        ' call then throws.
        VTeam = Val(xmlStats.SelectSingleNode("/STATSDATA/VISITTEAM").InnerText.Trim)
        VTeamInitials = xmlStats.SelectSingleNode("/STATSDATA/VISITINITIALS").InnerText.Trim
        VTeams = xmlStats.SelectSingleNode("/STATSDATA/VISITTEAMS").InnerText.Trim
        HTeam = Val(xmlStats.SelectSingleNode("/STATSDATA/HOMETEAM").InnerText.Trim)
        HTeamInitials = xmlStats.SelectSingleNode("/STATSDATA/HOMEINITIALS").InnerText.Trim
        HTeams = xmlStats.SelectSingleNode("/STATSDATA/HOMETEAMS").InnerText.Trim

        Dressed = Val(xmlStats.SelectSingleNode("/STATSDATA/GAMEOPTIONS/DRESSED").InnerText.Trim)

        FGC = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & VTeam & "]/FGKOLOR").InnerText.Trim)
        BGC = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & VTeam & "]/BGKOLOR").InnerText.Trim)

        FGColor = Drawing.ColorTranslator.FromWin32(FGC)
        BGColor = Drawing.ColorTranslator.FromWin32(BGC)
        IdealTextColor(BGColor, FGColor)

        HColor = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & HTeam & "]/FGKOLOR").InnerText.Trim)
        HBGC = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & HTeam & "]/BGKOLOR").InnerText.Trim)
        VColor = HColor
        Dim BGColor2 As Drawing.Color
        BGColor2 = Drawing.ColorTranslator.FromWin32(VColor)

        Dim tmp As Drawing.Color
        tmp = Drawing.ColorTranslator.FromWin32(HBGC)
        IdealTextColor(tmp, BGColor2)

        ' Logo file names are later looked up under FilePath & "Logos\"; a missing file gets an
        ' empty header cell instead of an image.
        logo1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & VTeam & "]/LOGO").InnerText.Trim
        logo2 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & HTeam & "]/LOGO").InnerText.Trim

        pb.Maximum = 8
        pb.Value = 1
        lbl.Text = "Finding score..."
        FindScore(Score)

        ' Counts the innings as the non-blank entries TildaParser yields for positions 1 to 50 of
        ' the visitor score string. The same count sets the number of line-score columns for both
        ' teams.
        For j = 1 To 50
            If TildaParser(xmlStats.SelectSingleNode("/STATSDATA/SCORE/VIS").InnerText.Trim, 50, j).Trim <> "" Then Innings += 1
        Next j

        ' The title shows both teams' initials with their FindScore totals, for example "AAA 5 at
        ' BBB 3". The stylesheet link is relative to wherever the page is saved.
        Title = "<HTML>" & vbNewLine & "<TITLE>" & VTeamInitials & " " & Score(0).ToString.Trim & " at " & HTeamInitials & " " & Score(1).ToString.Trim & "</TITLE>" & vbNewLine & "<HEAD><link rel=""stylesheet"" title=""4SS BB StyleSheet"" type=""text/css"" href=""" & "BKStyleSheetStatsSimple.CSS" & """>" & vbNewLine & "</HEAD>" & vbNewLine & "<BODY>"
        Footer = "</BODY>" & vbNewLine & "</HTML>" & vbNewLine
        ' Labels for the hitting section; they are overwritten with pitching labels before the
        ' pitching section.
        ExtraStats(0, 2) = "2B: "
        ExtraStats(0, 3) = "3B: "
        ExtraStats(0, 4) = "HR: "
        ExtraStats(0, 5) = "SB: "
        ExtraStats(0, 6) = "CS: "
        ExtraStats(0, 7) = "SH: "
        ExtraStats(0, 8) = "SF: "
        ExtraStats(0, 9) = "HBP: "
        ExtraStats(0, 10) = "LOB: "
        ExtraStats(0, 11) = "GIDP: "
        pb.Value = 2
        lbl.Text = "Extracting game data..."
        PlayNum = 0
        ' Reads plays 1, 2, 3 and so on until a lookup fails. A missing PLAYDATA node or missing
        ' FIELDING child throws on InnerText, and so does play 1001, which exceeds the 1000-entry
        ' arrays. The catch removes the failed number, so ubound1 equals the count of plays fully
        ' read, and the scan stops at the first gap.
        Do
            Try
                PlayNum += 1
                xline0(PlayNum) = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & PlayNum & "]/FIELDING0").InnerText.Trim
                xline1(PlayNum) = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & PlayNum & "]/FIELDING1").InnerText.Trim
                xline2(PlayNum) = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & PlayNum & "]/FIELDING2").InnerText.Trim
                xline3(PlayNum) = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & PlayNum & "]/FIELDING3").InnerText.Trim
            Catch ex As Exception
                PlayNum -= 1
                Exit Do
            End Try
        Loop
        ubound1 = PlayNum
        pb.Value = 3
        lbl.Text = "Identifying players..."
        ' Team 1 reads VLINEUP and team 2 reads HLINEUP; otherwise the two branches below are
        ' identical and must be kept in step.
        For i = 1 To 2
            For j = 1 To 9
                ' Seeds entry 1 of each batting slot with the starter, so the starter always lists
                ' first.
                pltnm(i, j, 1) = CShort(Val(xmlStats.SelectSingleNode("/STATSDATA/TEAMDATA[" & i & "]/STARTINGLINEUPNUMBER[" & j & "]").InnerText.Trim))
            Next j
            ' Entry 1 gets the starting pitcher here, but the pitcher scan below overwrites it
            ' with the first pitcher actually found on a fielding play.
            pitnm2(i, 1) = CShort(Val(xmlStats.SelectSingleNode("/STATSDATA/TEAMDATA[" & i & "]/STARTINGLINEUPNUMBER[10]").InnerText.Trim))
            For j = 1 To 9
                For PlayNum = 1 To ubound1
                    If i = 1 Then
                        PlayerNum = CShort(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & PlayNum & "]/VLINEUP[" & j & "]").InnerText.Trim))
                        UpState = False
                        ' A player number already in the slot list is skipped. A number of 0 also
                        ' matches an empty entry, so 0 is never added. For example, starter 17
                        ' followed by plays showing 17, 42, 17 gives the list 17, 42.
                        For k = 1 To 25
                            If pltnm(i, j, k) = PlayerNum Then UpState = True : Exit For
                        Next k
                        ' The newcomer goes into the first empty entry; once all 25 are filled,
                        ' further substitutes in that slot are dropped.
                        If UpState = False Then
                            For k = 1 To 25
                                If pltnm(i, j, k) = 0 Then pltnm(i, j, k) = PlayerNum : Exit For
                            Next k
                        End If
                    Else
                        PlayerNum = CShort(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & PlayNum & "]/HLINEUP[" & j & "]").InnerText.Trim))
                        UpState = False
                        For k = 1 To 25
                            If pltnm(i, j, k) = PlayerNum Then UpState = True : Exit For
                        Next k
                        If UpState = False Then
                            For k = 1 To 25
                                If pltnm(i, j, k) = 0 Then pltnm(i, j, k) = PlayerNum : Exit For
                            Next k
                        End If
                    End If
                Next PlayNum
            Next j
        Next i
        pb.Value = 4
        lbl.Text = "Identifying pitchers..."
        ' A pitcher is recorded on each fielding play (possession not this team) whose PITCHER
        ' differs from the last one recorded. A pitcher who leaves and returns therefore gets a
        ' second entry.
        For i = 1 To 2
            PlayerNum = 0
            PitCount = 0
            If i = 1 Then pbrk = xmlStats.SelectSingleNode("/STATSDATA/VISITTEAMS").InnerText.Trim Else pbrk = xmlStats.SelectSingleNode("/STATSDATA/HOMETEAMS").InnerText.Trim
            For PlayNum = 1 To ubound1
                If pbrk <> xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & PlayNum & "]/POSSESSION").InnerText.Trim And PlayerNum <> Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & PlayNum & "]/PITCHER").InnerText.Trim) Then
                    PitCount += 1
                    PlayerNum = CShort(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & PlayNum & "]/PITCHER").InnerText.Trim))
                    ' Entries past 25 are counted but not stored; the pitching table below reads
                    ' only the first 20.
                    If PitCount <= 25 Then pitnm2(i, PitCount) = PlayerNum
                End If
            Next PlayNum
        Next i
        ' Fields 81 and 82 of the team's stats attribute are shown in the header as "(a-b)". This
        ' game is then added to them.
        gp(0) = Val(TildaParser(xmlStats.SelectSingleNode("/STATSDATA/TEAMDATA[1]").Attributes("stats").InnerText.Trim, 0, 81))
        gp(1) = Val(TildaParser(xmlStats.SelectSingleNode("/STATSDATA/TEAMDATA[1]").Attributes("stats").InnerText.Trim, 0, 82))
        gp2(0) = Val(TildaParser(xmlStats.SelectSingleNode("/STATSDATA/TEAMDATA[2]").Attributes("stats").InnerText.Trim, 0, 81))
        gp2(1) = Val(TildaParser(xmlStats.SelectSingleNode("/STATSDATA/TEAMDATA[2]").Attributes("stats").InnerText.Trim, 0, 82))

        ' A tie falls into the Else branch and counts like a home win.
        If Score(0) > Score(1) Then
            gp(0) += 1
            gp2(1) += 1
        Else
            gp(1) += 1
            gp2(0) += 1
        End If
        pb.Value = 5
        lbl.Text = "Constructing scoreboard..."
        PlayerStats(0) += "<TABLE width='95%'>" & vbNewLine
        PlayerStats(0) += " <tr>" & vbNewLine
        PlayerStats(0) += " <tr>" & vbNewLine
        PlayerStats(0) += TDCHighlightC("<H1>" & VTeams & "</H1><H4>(" & gp(0).ToString & "-" & gp(1).ToString & ")</H4>", True, Color.Black, Color.White, 2, 1)
        ' The middle header cell spans Innings + 6 columns, matching the 3-column date cell, one
        ' column per inning, and the R, H and E columns below.
        PlayerStats(0) += TDCHighlightC("&nbsp;", False, Color.Black, Color.WhiteSmoke, Innings + 3 + 3, 1)
        PlayerStats(0) += TDCHighlightC("<H1>" & HTeams & "</H1><H4>(" & gp2(0).ToString & "-" & gp2(1).ToString & ")</H4>", True, Color.Black, Color.White, 2, 1)
        PlayerStats(0) += "</tr>" & vbNewLine
        PlayerStats(0) += "<tr>" & vbNewLine
        ' Each logo cell spans 2 columns and 3 rows, so it sits beside the header row and both
        ' team line rows.
        If File.Exists(FilePath & "Logos\" & logo1) Then
            PlayerStats(0) += TDCHighlightC("<div style=""height: 0;""><img src=""" & FilePath & "Logos\" & logo1 & """ width=""70"" height=""50"" /></div>", False, Color.Black, Color.White, 2, 3)
        Else 'need empty cell
            PlayerStats(0) += Th("", 2, 3)
        End If
        PlayerStats(0) += Th(xmlStats.SelectSingleNode("/STATSDATA/GAMEDATE").InnerText.Trim, 3, 0)
        For j = 1 To Innings
            PlayerStats(0) += Th(j.ToString, 0, 0)
        Next
        PlayerStats(0) += Th("R", 0, 0) & Th("H", 0, 0) & Th("E", 0, 0) & vbNewLine
        If File.Exists(FilePath & "Logos\" & logo2) Then
            PlayerStats(0) += TDCHighlightC("<div style=""height: 0;""><img src=""" & FilePath & "Logos\" & logo2 & """ width=""70"" height=""50"" /></div>", False, Color.Black, Color.White, 2, 3)
        Else 'need empty cell
            PlayerStats(0) += Th("", 2, 3)
        End If
        PlayerStats(0) += "</tr>" & vbNewLine
        ' Line score: team 1's row is opened and left without its E cell, and team 2's pass
        ' supplies that cell before building its own row.
        For i = 1 To 2
            ' Only slots 0–70 are cleared between teams, which covers every slot the line score
            ' reads.
            For PlayNum = 0 To 70
                plactivity2(PlayNum) = 0
            Next PlayNum
            If i = 1 Then pbrk = VTeams Else pbrk = HTeams
            For PlayNum = 1 To ubound1
                ' Only plays where this team had possession are tallied, so plactivity2 holds the
                ' team's batting-side counts.
                If pbrk = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & PlayNum & "]/POSSESSION").InnerText.Trim Then
                    Extractor("T", "", PlayerNum, 0, xline0(PlayNum), plactivity2)
                    Extractor("T", "", PlayerNum, 0, xline1(PlayNum), plactivity2)
                    Extractor("T", "", PlayerNum, 0, xline2(PlayNum), plactivity2)
                    Extractor("T", "", PlayerNum, 0, xline3(PlayNum), plactivity2)
                    ' Each nonzero SCORERS entry adds one run, so a play can add up to four. Slot
                    ' 31 becomes the R column.
                    If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & PlayNum & "]/SCORERS0").InnerText.Trim) <> 0 Then plactivity2(31) += 1
                    If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & PlayNum & "]/SCORERS1").InnerText.Trim) <> 0 Then plactivity2(31) += 1
                    If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & PlayNum & "]/SCORERS2").InnerText.Trim) <> 0 Then plactivity2(31) += 1
                    If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & PlayNum & "]/SCORERS3").InnerText.Trim) <> 0 Then plactivity2(31) += 1
                End If
            Next PlayNum
            If i = 1 Then
                PlayerStats(0) += "<tr>" & vbNewLine & ThLeft(VTeams, 3, 0, "left")
                For j = 1 To Innings
                    PlayerStats(0) += (Td(TildaParser(xmlStats.SelectSingleNode("/STATSDATA/SCORE/VIS").InnerText.Trim, 50, j), 0))
                Next
                PlayerStats(0) += (Td(plactivity2(31).ToString, 0))
                ' The H column is the sum of slots 11–19, 23, 25, 27–29, 33, 35, 37–39 and 47–49.
                ' The same sum is repeated in three other places here, and all four must change
                ' together.
                PlayerStats(0) += (Td((plactivity2(11) + plactivity2(12) + plactivity2(13) + plactivity2(14) + plactivity2(15) + plactivity2(16) + plactivity2(17) + plactivity2(18) + plactivity2(19) + plactivity2(23) + plactivity2(25) + plactivity2(27) + plactivity2(28) + plactivity2(29) + plactivity2(33) + plactivity2(35) + plactivity2(37) + plactivity2(38) + plactivity2(39) + plactivity2(47) + plactivity2(48) + plactivity2(49)).ToString, 0))
                ' Slot 10 of the visitor's batting tally is held in tli(1) and printed as the E
                ' cell of the home row.
                tli(1) = plactivity2(10)
                ' The left-on-base figure is hits + slot 44 + slot 10 − runs − slot 61. For
                ' example, 8 hits, slot 44 = 3, slot 10 = 1, 4 runs and slot 61 = 2 give 8 + 3 + 1
                ' − 4 − 2 = 6.
                ygot(0) = (plactivity2(11) + plactivity2(12) + plactivity2(13) + plactivity2(14) + plactivity2(15) + plactivity2(16) + plactivity2(17) + plactivity2(18) + plactivity2(19) + plactivity2(23) + plactivity2(25) + plactivity2(27) + plactivity2(28) + plactivity2(29) + plactivity2(33) + plactivity2(35) + plactivity2(37) + plactivity2(38) + plactivity2(39) + plactivity2(47) + plactivity2(48) + plactivity2(49))
                ygot(0) += plactivity2(44)
                ygot(0) += tli(1)
                ygot(0) -= Score(0)
                ygot(0) -= plactivity2(61)
                ' The number is stored as text through implicit conversion; index 10 is the "LOB:
                ' " line.
                ExtraStats(1, 10) = ygot(0)
            Else
                ' The home team's slot 10 becomes the E cell that closes the visitor row; the home
                ' row's E cell is the visitor's value held in tli(1).
                PlayerStats(0) += (Td(plactivity2(10).ToString, 0)) & "</tr>" & vbNewLine
                PlayerStats(0) += ("<tr>" & vbNewLine & ThLeft(HTeams, 3, 0, "left"))
                For j = 1 To Innings
                    PlayerStats(0) += (Td(TildaParser(xmlStats.SelectSingleNode("/STATSDATA/SCORE/HOM").InnerText.Trim, 50, j), 0))
                Next
                PlayerStats(0) += (Td(plactivity2(31).ToString, 0))
                PlayerStats(0) += (Td((plactivity2(11) + plactivity2(12) + plactivity2(13) + plactivity2(14) + plactivity2(15) + plactivity2(16) + plactivity2(17) + plactivity2(18) + plactivity2(19) + plactivity2(23) + plactivity2(25) + plactivity2(27) + plactivity2(28) + plactivity2(29) + plactivity2(33) + plactivity2(35) + plactivity2(37) + plactivity2(38) + plactivity2(39) + plactivity2(47) + plactivity2(48) + plactivity2(49)).ToString, 0))
                tli(0) = plactivity2(10)
                PlayerStats(0) += (Td(tli(1).ToString, 0))
                ygot(1) = (plactivity2(11) + plactivity2(12) + plactivity2(13) + plactivity2(14) + plactivity2(15) + plactivity2(16) + plactivity2(17) + plactivity2(18) + plactivity2(19) + plactivity2(23) + plactivity2(25) + plactivity2(27) + plactivity2(28) + plactivity2(29) + plactivity2(33) + plactivity2(35) + plactivity2(37) + plactivity2(38) + plactivity2(39) + plactivity2(47) + plactivity2(48) + plactivity2(49))
                ygot(1) += plactivity2(44)
                ygot(1) += tli(0)
                ygot(1) -= Score(1)
                ygot(1) -= plactivity2(61)
                ExtraStats(2, 10) = ygot(1)
                PlayerStats(0) += ("</tr>" & vbNewLine)

            End If
        Next i

        PlayerStats(0) += (" </tr>" & vbNewLine)
        PlayerStats(0) += ("</table>" & vbNewLine & vbNewLine)

        pb.Value = 6
        lbl.Text = "Constructing hitting record..."
        PlayerStats(0) += "<table width='95%'>" & vbNewLine
        ' ccnt and vcnt count rows in the visitor and home tables, starting with the header row,
        ' so the shorter table can be padded to the same height.
        ccnt += 1 : vcnt += 1
        For i = 1 To 2
            PlayerStats(i) = ("<table width='50%'>" & vbNewLine)
            PlayerStats(i) += "<tr>" & vbNewLine
            ' pitstats is cleared here to act as the hitting team-total accumulator.
            For PlayNum = 0 To 400
                pitstats(i, PlayNum) = 0
            Next PlayNum
            If i = 1 Then PlayerStats(i) += ThLeft(VTeams, 2, 0, "left") Else PlayerStats(i) += ThLeft(HTeams, 2, 0, "left")
            PlayerStats(i) += Th("Pos", 0, 0) & Th("AB", 0, 0) & Th("R", 0, 0) & Th("H", 0, 0) & Th("RBI", 0, 0) & Th("BB", 0, 0) & Th("SO", 0, 0) & Th("Avg", 0, 0) & Th("E", 0, 0)
            PlayerStats(i) += "</tr>" & vbNewLine
        Next i
        ' Every play is tallied per player into plactivity, with no possession filter. Each
        ' player's own role decides which rows change: the batter for "O" and "S", the scorers for
        ' slot 31, and the fielder at each position for "D".
        For PlayNum = 1 To ubound1
            PlayerNum = CShort(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & PlayNum & "]/BATTER").InnerText.Trim))
            Extractor2("O", SearchString, PlayerNum, 0, xline0(PlayNum), plactivity)
            Extractor2("O", SearchString, PlayerNum, 0, xline1(PlayNum), plactivity)
            Extractor2("O", SearchString, PlayerNum, 0, xline2(PlayNum), plactivity)
            Extractor2("O", SearchString, PlayerNum, 0, xline3(PlayNum), plactivity)
            ' Each runner number named in SCORERS0–3 gets one run in slot 31 of its own row.
            ' Runner numbers must fall within 0 to PlayerLast.
            If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & PlayNum & "]/SCORERS0").InnerText.Trim) <> 0 Then plactivity(CInt(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & PlayNum & "]/SCORERS0").InnerText.Trim)), 31) += 1
            If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & PlayNum & "]/SCORERS1").InnerText.Trim) <> 0 Then plactivity(CInt(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & PlayNum & "]/SCORERS1").InnerText.Trim)), 31) += 1
            If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & PlayNum & "]/SCORERS2").InnerText.Trim) <> 0 Then plactivity(CInt(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & PlayNum & "]/SCORERS2").InnerText.Trim)), 31) += 1
            If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & PlayNum & "]/SCORERS3").InnerText.Trim) <> 0 Then plactivity(CInt(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & PlayNum & "]/SCORERS3").InnerText.Trim)), 31) += 1
            Extractor2("S", "", PlayerNum, 0, xline0(PlayNum), plactivity)
            Extractor2("S", "", PlayerNum, 0, xline1(PlayNum), plactivity)
            Extractor2("S", "", PlayerNum, 0, xline2(PlayNum), plactivity)
            Extractor2("S", "", PlayerNum, 0, xline3(PlayNum), plactivity)
            ' Position j (1–9) is credited to the DEFENSEj player for all four fielding strings of
            ' the play.
            For j = 1 To 9
                Extractor2("D", "", CShort(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & PlayNum & "]/DEFENSE" & j).InnerText.Trim)), j, xline0(PlayNum), plactivity)
                Extractor2("D", "", CShort(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & PlayNum & "]/DEFENSE" & j).InnerText.Trim)), j, xline1(PlayNum), plactivity)
                Extractor2("D", "", CShort(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & PlayNum & "]/DEFENSE" & j).InnerText.Trim)), j, xline2(PlayNum), plactivity)
                Extractor2("D", "", CShort(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & PlayNum & "]/DEFENSE" & j).InnerText.Trim)), j, xline3(PlayNum), plactivity)

                ' The pos attribute marks which positions a player held. Codes 10, 11 and 12 set
                ' flags in slots 20, 21 and 22, and codes below 10 set flag 50 + code, so pos 7
                ' sets slot 57. The flags are assigned rather than added, so they show only that
                ' the position was held at least once.
                k = CShort(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & PlayNum & "]/VLINEUP[" & j & "]").Attributes("pos").InnerText.Trim))
                PlayerNum = CShort(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & PlayNum & "]/VLINEUP[" & j & "]").InnerText.Trim))
                If k >= 10 Then
                    If k = 10 Then plactivity(PlayerNum, 20) = 1
                    If k = 11 Then plactivity(PlayerNum, 21) = 1
                    If k = 12 Then plactivity(PlayerNum, 22) = 1
                Else
                    plactivity(PlayerNum, 50 + k) = 1
                End If
                k = CShort(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & PlayNum & "]/HLINEUP[" & j & "]").Attributes("pos").InnerText.Trim))
                PlayerNum = CShort(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & PlayNum & "]/HLINEUP[" & j & "]").InnerText.Trim))
                If k >= 10 Then
                    If k = 10 Then plactivity(PlayerNum, 20) = 1
                    If k = 11 Then plactivity(PlayerNum, 21) = 1
                    If k = 12 Then plactivity(PlayerNum, 22) = 1
                Else
                    plactivity(PlayerNum, 50 + k) = 1
                End If

            Next j
        Next PlayNum
        ' Rows follow batting order, and within each slot they follow order of entry. Each listed
        ' player's whole row is added into the team total.
        For i = 1 To 2
            For j = 1 To 9
                For k = 1 To 25
                    PlayerNum = pltnm(i, j, k)
                    If PlayerNum <> 0 Then
                        PlayerStats(i) += ("<tr>" & vbNewLine)
                        If i = 1 Then ccnt += 1 Else vcnt += 1

                        For PlayNum = 0 To 400
                            pitstats(i, PlayNum) += plactivity(PlayerNum, PlayNum)
                        Next PlayNum
                        ' k is the player's entry order in the slot, with 1 meaning the starter.
                        PlayerStats(i) += (XLSPlayerStatsConstructorMini2(i, k, PlayerNum, ExtraStats, plactivity))
                        PlayerStats(i) += ("</tr>" & vbNewLine)

                    End If
                Next k
            Next j
        Next i
        For i = 1 To 2
            PlayerStats(i) += ("<tr>" & vbNewLine)
            If i = 1 Then ccnt += 1 Else vcnt += 1
            For PlayNum = 0 To 400
                pstats2(PlayNum) = pitstats(i, PlayNum)
            Next PlayNum
            ' The totals row passes player id -1 with the summed array, and k carries the value
            ' left by the last loop.
            PlayerStats(i) += (XLSPlayerStatsConstructorMini(i, k, -1, ExtraStats, pstats2))
            PlayerStats(i) += ("</tr>" & vbNewLine)

            ' Only extra lines with a team value print. The values come from the constructor calls
            ' that were given ExtraStats, plus the LOB figure set above.
            For j = 1 To 11
                If ExtraStats(i, j) <> "" Then
                    PlayerStats(i) += ("<tr>" & vbNewLine)
                    If i = 1 Then ccnt += 1 Else vcnt += 1
                    PlayerStats(i) += (TdLeft(ExtraStats(0, j) & ExtraStats(i, j), 11, 0, "extra"))
                    PlayerStats(i) += ("</tr>" & vbNewLine)
                End If
            Next
        Next i
        ' Pads the shorter team table with blank 11-column rows. For example, 14 visitor rows and
        ' 12 home rows add 2 blank rows to the home table.
        If ccnt > vcnt Then
            For j = 1 To ccnt - vcnt
                PlayerStats(2) += ("<tr>" & vbNewLine)
                PlayerStats(2) += (Td("", 11))
                PlayerStats(2) += ("</tr>" & vbNewLine)
            Next
        ElseIf vcnt > ccnt Then
            For j = 1 To vcnt - ccnt
                PlayerStats(1) += ("<tr>" & vbNewLine)
                PlayerStats(1) += (Td("", 11))
                PlayerStats(1) += ("</tr>" & vbNewLine)
            Next
        End If
        PlayerStats(1) += ("</table>" & vbNewLine)
        PlayerStats(2) += ("</table>" & vbNewLine)
        ' The two team tables go side by side, each in a half-width cell of the outer table opened
        ' before the hitting rows.
        PlayerStats(0) += ("<tr valign=""top""><td valign=""top"" width=""50%"" class='highlightgray'>" & PlayerStats(1) & "</td><td valign=""top"" width=""50%"" class='highlightgray'>" & PlayerStats(2) & "</td></tr>" & vbNewLine)
        PlayerStats(0) += ("</table>" & vbNewLine)

        ' Switches the labels to the pitching extras. Entries left unchanged keep their hitting
        ' labels, and every team value from 1 to 11 is cleared so no hitting value prints under
        ' them.
        ExtraStats(0, 2) = "WP: "
        ExtraStats(0, 3) = "BK: "
        ExtraStats(0, 4) = "HB: "
        ExtraStats(0, 5) = "SBA: "
        ExtraStats(0, 6) = "CSA: "
        ExtraStats(0, 7) = "PKO: "
        ExtraStats(0, 8) = "Inherited Runners-Scored: "
        ExtraStats(0, 10) = "GDP: "
        ExtraStats(0, 11) = "Pitches-Strikes: "
        ExtraStats(0, 12) = "Groundouts-Flyouts: "
        For j = 1 To 2
            For i = 1 To 11
                ExtraStats(j, i) = ""
            Next i
        Next j

        pb.Value = 7
        lbl.Text = "Constructing pitching record..."
        'win and loss
        If Val(xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/CBS").InnerText.Trim) = 99 Then FindWLS(pb, lbl, ipbase2, ipxtra2, ipbase, ubound1, xline0, xline1, xline2, xline3)

        ' The row counters restart for the pitching tables.
        ccnt = 0
        vcnt = 0
        PlayerStats(0) += "<table width='95%'>" & vbCrLf
        For i = 1 To 2
            PlayerStats(i) = "  <table width='50%'>" & vbCrLf
            PlayerStats(i) += "   <tr>" & vbCrLf
            If i = 1 Then ccnt += 1 Else vcnt += 1
            For PlayNum = 0 To 400
                pitstats(i, PlayNum) = 0
            Next PlayNum
            If i = 1 Then PlayerStats(i) += Th(VTeams, 2, 0) Else PlayerStats(i) += Th(HTeams, 2, 0)
            PlayerStats(i) += Th("IP", 0, 0) & Th("H", 0, 0) & Th("R", 0, 0) & Th("ER", 0, 0) & Th("BB", 0, 0) & Th("SO", 0, 0) & Th("HR", 0, 0) & Th("ERA", 0, 0) & Th("E", 0, 0)
            PlayerStats(i) += "</tr>" & vbCrLf
        Next i
        ' Walks pitcher entry order 1–20 for both teams together, so entry j of each team is
        ' handled in the same pass.
        For j = 1 To 20
            For i = 1 To 2
                If i = 1 Then
                    pbrk = VTeams
                    ' hp5 is the team's listed starting pitcher, who is treated as inheriting no
                    ' runners.
                    hp5 = CShort(Val(xmlStats.SelectSingleNode("/STATSDATA/TEAMDATA[1]/STARTINGLINEUPNUMBER[10]").InnerText.Trim))
                Else
                    pbrk = HTeams
                    hp5 = CShort(Val(xmlStats.SelectSingleNode("/STATSDATA/TEAMDATA[2]/STARTINGLINEUPNUMBER[10]").InnerText.Trim))
                End If
                For PlayNum = 0 To 70
                    plactivity2(PlayNum) = 0
                Next PlayNum

                PlayerNum = pitnm2(i, j)

                ' Slot 66 starts at -1, meaning inherited runners not yet counted. It is fixed on
                ' the pitcher's first play, or set to 0 at once for the starter.
                plactivity2(66) = -1
                If PlayerNum <> 0 Then
                    For PlayNum = 1 To ubound1
                        ' Only plays where the other team bats count, since those are the plays
                        ' this team fielded.
                        If pbrk <> xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & PlayNum & "]/POSSESSION").InnerText.Trim Then

                            PitID2 = CShort(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & PlayNum & "]/PITCHER").InnerText.Trim))
                            ' Pitching events are extracted only on plays where this pitcher is
                            ' the one listed.
                            If PlayerNum <> 0 And PlayerNum = PitID2 Then
                                Extractor("P", SearchString, PlayerNum, 0, xline0(PlayNum), plactivity2)
                                Extractor("P", SearchString, PlayerNum, 0, xline1(PlayNum), plactivity2)
                                Extractor("P", SearchString, PlayerNum, 0, xline2(PlayNum), plactivity2)
                                Extractor("P", SearchString, PlayerNum, 0, xline3(PlayNum), plactivity2)
                            End If
                            If PlayerNum <> 0 Then
                                If PlayerNum = hp5 Then plactivity2(66) = 0
                                ' On the pitcher's first play, slot 66 counts the runners on
                                ' PITCHERRUNNERS1–3 that belong to another pitcher. For example, a
                                ' reliever entering with two runners charged to the previous
                                ' pitcher gets 2.
                                If plactivity2(66) = -1 And PlayerNum = PitID2 Then
                                    plactivity2(66) = 0
                                    If PlayerNum <> Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & PlayNum & "]/PITCHERRUNNERS1").InnerText.Trim) And Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & PlayNum & "]/PITCHERRUNNERS1").InnerText.Trim) <> 0 Then plactivity2(66) = 1
                                    If PlayerNum <> Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & PlayNum & "]/PITCHERRUNNERS2").InnerText.Trim) And Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & PlayNum & "]/PITCHERRUNNERS2").InnerText.Trim) <> 0 Then plactivity2(66) += 1
                                    If PlayerNum <> Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & PlayNum & "]/PITCHERRUNNERS3").InnerText.Trim) And Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & PlayNum & "]/PITCHERRUNNERS3").InnerText.Trim) <> 0 Then plactivity2(66) += 1
                                End If
                                ' Slot 67 counts runners charged to other pitchers who scored on
                                ' this pitcher's plays.
                                If PlayerNum = PitID2 And PlayerNum <> Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & PlayNum & "]/PITCHERSCORERS1").InnerText.Trim) And Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & PlayNum & "]/PITCHERSCORERS1").InnerText.Trim) <> 0 Then plactivity2(67) += 1
                                If PlayerNum = PitID2 And PlayerNum <> Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & PlayNum & "]/PITCHERSCORERS2").InnerText.Trim) And Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & PlayNum & "]/PITCHERSCORERS2").InnerText.Trim) <> 0 Then plactivity2(67) += 1
                                If PlayerNum = PitID2 And PlayerNum <> Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & PlayNum & "]/PITCHERSCORERS3").InnerText.Trim) And Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & PlayNum & "]/PITCHERSCORERS3").InnerText.Trim) <> 0 Then plactivity2(67) += 1
                                ' Runs are charged through PITCHERSCORERS on any play this team
                                ' fielded, even when another pitcher is on the mound. Slot 62
                                ' counts the run, and slot 63 counts it only when the matching
                                ' ERRORSCORERS entry is 0.
                                If PlayerNum = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & PlayNum & "]/PITCHERSCORERS0").InnerText.Trim) Then
                                    plactivity2(62) += 1
                                    If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & PlayNum & "]/ERRORSCORERS0").InnerText.Trim) = 0 Then plactivity2(63) += 1
                                End If
                                If PlayerNum = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & PlayNum & "]/PITCHERSCORERS1").InnerText.Trim) Then
                                    plactivity2(62) += 1
                                    If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & PlayNum & "]/ERRORSCORERS1").InnerText.Trim) = 0 Then plactivity2(63) += 1
                                End If
                                If PlayerNum = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & PlayNum & "]/PITCHERSCORERS2").InnerText.Trim) Then
                                    plactivity2(62) += 1
                                    If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & PlayNum & "]/ERRORSCORERS2").InnerText.Trim) = 0 Then plactivity2(63) += 1
                                End If
                                If PlayerNum = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & PlayNum & "]/PITCHERSCORERS3").InnerText.Trim) Then
                                    plactivity2(62) += 1
                                    If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & PlayNum & "]/ERRORSCORERS3").InnerText.Trim) = 0 Then plactivity2(63) += 1
                                End If

                            End If


                        End If

                    Next PlayNum
                    ' Slot 0 of the pitching tally is kept in slot 70 before slots 0–10 are
                    ' cleared for the fielding pass that follows.
                    plactivity2(70) = plactivity2(0)
                    For PlayNum = 0 To 10
                        plactivity2(PlayNum) = 0
                    Next PlayNum
                    ' Second pass: on fielding plays where this pitcher is DEFENSE1, slot 51 is
                    ' flagged and position-1 fielding events fill the cleared low slots.
                    For PlayNum = 1 To ubound1

                        ActPos = 0
                        If pbrk <> xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & PlayNum & "]/POSSESSION").InnerText.Trim Then
                            If PlayerNum = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & PlayNum & "]/DEFENSE1").InnerText.Trim) Then
                                plactivity2(51) = 1
                                ActPos = 1
                            End If
                            If ActPos <> 0 Then
                                Extractor("D", "", PlayerNum, ActPos, xline0(PlayNum), plactivity2)
                                Extractor("D", "", PlayerNum, ActPos, xline1(PlayNum), plactivity2)
                                Extractor("D", "", PlayerNum, ActPos, xline2(PlayNum), plactivity2)
                                Extractor("D", "", PlayerNum, ActPos, xline3(PlayNum), plactivity2)
                            End If
                        End If
                    Next PlayNum
                End If
                ' Team totals also receive an all-zero row when entry j is empty, which leaves
                ' them unchanged.
                For PlayNum = 0 To 400
                    pitstats(i, PlayNum) += plactivity2(PlayNum)
                Next PlayNum
                ' A row is written for entry j only if either team has a pitcher there. Only a
                ' team with a pitcher there gets a cell and a count.
                If pitnm2(1, j) <> 0 Or pitnm2(2, j) <> 0 Then
                    If i = 1 Then PlayerStats(i) += ("<tr>" & vbNewLine)
                    If PlayerNum <> 0 Then
                        PlayerStats(i) += (XLSPitcherStatsConstructorMini(i, PlayerNum, ipbase2, ipxtra2, ipbase, ExtraStats, plactivity2))
                        If i = 1 Then ccnt += 1 Else vcnt += 1
                    End If
                    If i = 2 Then PlayerStats(i) += ("</tr>" & vbNewLine)
                End If
            Next i
        Next j
        For i = 1 To 2
            PlayerStats(i) += "<tr>" & vbNewLine
            If i = 1 Then ccnt += 1 Else vcnt += 1
            For PlayNum = 0 To 400
                pstats2(PlayNum) = pitstats(i, PlayNum)
            Next PlayNum
            ' The totals row again uses player id -1, with the summed pitching array.
            PlayerStats(i) += (XLSPitcherStatsConstructorMini(i, -1, ipbase2, ipxtra2, ipbase, ExtraStats, pstats2))
            PlayerStats(i) += ("</tr>" & vbNewLine)

            ' Pitching extras run to 12, one more than the hitting section.
            For j = 1 To 12
                If ExtraStats(i, j) <> "" Then
                    PlayerStats(i) += ("<tr>" & vbNewLine)
                    If i = 1 Then ccnt += 1 Else vcnt += 1
                    PlayerStats(i) += (TdLeft(ExtraStats(0, j) & ExtraStats(i, j), 11, 0, "extra"))
                    PlayerStats(i) += ("</tr>" & vbNewLine)
                End If
            Next j

        Next i
        ' Pads the shorter pitching table, as in the hitting section, so both columns end level.
        If ccnt > vcnt Then
            For j = 1 To ccnt - vcnt
                PlayerStats(2) += ("<tr>" & vbNewLine)
                PlayerStats(2) += (Td("", 11))
                PlayerStats(2) += ("</tr>" & vbNewLine)
            Next
        ElseIf vcnt > ccnt Then
            For j = 1 To vcnt - ccnt
                PlayerStats(1) += ("<tr>" & vbNewLine)
                PlayerStats(1) += (Td("", 11))
                PlayerStats(1) += ("</tr>" & vbNewLine)
            Next
        End If
        PlayerStats(1) += ("</table>" & vbCrLf)
        PlayerStats(2) += ("</table>" & vbNewLine)
        ' The pitching tables are placed into the second outer table as two half-width cells.
        PlayerStats(0) += ("<td valign='top' width='50%' class='highlightgray'>" & PlayerStats(1) & "</td><td valign='top' width='50%' class='highlightgray'>" & PlayerStats(2) & "</td>" & vbCrLf)
        PlayerStats(0) += ("</table>" & vbCrLf)
        ' Resets the progress display; the Maximum of 8 set earlier is left as is.
        pb.Value = 0
        lbl.Text = ""
        ' Wraps the body in the title block and footer to form the returned document.
        PlayerStats(0) = Title & vbNewLine & PlayerStats(0) & vbNewLine & Footer & vbNewLine
        Return PlayerStats(0)

    End Function
End Module
