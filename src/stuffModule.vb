' Turns the game statistics held in the shared xmlStats document into one HTML page: a line score
' followed by a play-by-play log, with a toolbar progress bar and text box showing which stage is
' running. DisplayGameLog checks only that GameStatsFile exists; all data is read from xmlStats,
' so that document must already hold the game before the call. The method first loads four
' tilde-separated fielding strings per PLAYDATA element into parallel arrays indexed by play
' number. It then makes one pass per team to tally runs, hits and index-10 totals through
' Extractor, and a final pass over the plays to emit a log row for each play that passes a set of
' field tests.
Option Explicit On

Imports stuff = BrileNex.stuff
Imports System.IO
Imports System.Environment
Imports System.Security.Cryptography
Imports System.Math
Imports System.Drawing.Color
Imports System.Windows.Forms

Partial Module stuff

#Region "StatsDataViewer"
    ''' <summary>
    ''' Returns the whole HTML document as one string, or an empty string when the file is absent or
    ''' the league does not match; in both of those cases a message box is shown first. The progress
    ''' bar steps through 1, 2, 5 and 6 out of a maximum of 8, and is reset to 0 with the label
    ''' cleared only when the method runs to the end. Every field is read through TildaParser, whose
    ''' count argument is MAXITEMS or the literal 70.
    ''' </summary>
    Public Function DisplayGameLog(ByVal GameStatsFile As String, ByVal pb As ToolStripProgressBar, ByVal lbl As ToolStripTextBox) As String
        ' Passed to TildaParser as the item count in the row-selection tests; it equals the
        ' literal 70 used in the later field reads.
        Const MAXITEMS As Short = 70
        ' CurPlay and the three runner arrays are parallel and 1-based by play number. Slot n
        ' holds FIELDING0 to FIELDING3 of the n-th PLAYDATA element, and slot 0 is never filled by
        ' the loading loop.
        Dim CurPlay() As String
        Dim CurPlayOf1stBaseRunner() As String
        Dim CurPlayOf2ndBaseRunner() As String
        Dim CurPlayOf3rdBaseRunner() As String
        ' PrevPlay and PrevPlayOf1stBaseRunner are scratch copies. Inside the log loop, Array.Copy
        ' refills them from the Cur arrays, chosen either by the play's OUTS value or by the
        ' runner index, so their content depends on which copy ran last.
        Dim PrevPlay() As String
        Dim PrevPlayOf1stBaseRunner() As String
        Dim HTMLTable As String = ""
        Dim HTMLHead As String
        Dim HTMLFoot As String
        Dim FourPitches() As Short
        Dim PlayArray(,,) As Short
        Dim PlayOf1stBaseRunner(,) As Short
        Dim loopIndex As Short
        ' Filled by Extractor during the per-team pass. Index 31 counts runs, index 10 feeds the E
        ' column, and the indices summed for H match the result numbers the Result column labels
        ' SI-, DO-, TR- and HR-.
        Dim teamscores() As Integer
        Dim SP_RBI_Array() As Int32
        Dim GuestScores As String = ""
        Dim GuestColor As String
        Dim claim As String
        Dim temp As String = ""
        Dim playid As Short
        Dim ID As String
        ' Holds the visiting total at index 0 and the home total at index 1. It is first filled by
        ' FindScore for the title and heading, then reused as a running score for the log.
        Dim TeamRuns() As Integer
        ' Only index 1 is used: it keeps the visitor's index-10 total from being cleared when the
        ' home team's pass resets teamscores.
        Dim inningscores() As Short
        Dim hpindex As Short
        Dim TeamBatting As Boolean
        Dim POS As String
        Dim rbi As String
        Dim pk As Boolean
        Dim team As Short
        Dim bat As Integer
        Dim outs As Short
        Dim Inning As Short
        Dim tindex As Short
        Dim ijk As Short
        Dim resultnumber As Short
        Dim VTF As Short
        Dim VTL As String
        Dim VTFs As String
        Dim inningcounter As Short
        Dim totalplayslog As Short

        TeamBatting = False
        rbi = ""
        POS = ""
        ' Both arrays run from 0 to 400, but only indices 0 to 70 of teamscores are cleared
        ' between the two teams.
        teamscores = New Integer(400) {}
        SP_RBI_Array = New Int32(400) {}
        hpindex = 0
        FourPitches = New Short(50) {}
        ' Each array has 1001 slots (0 to 1000). If a game has a 1001st PLAYDATA element, the
        ' store into slot 1001 throws inside the loading Try and ends loading at 1000 plays.
        CurPlay = New String(1000) {}
        CurPlayOf1stBaseRunner = New String(1000) {}
        CurPlayOf2ndBaseRunner = New String(1000) {}
        CurPlayOf3rdBaseRunner = New String(1000) {}
        PrevPlay = New String(1000) {}
        PrevPlayOf1stBaseRunner = New String(1000) {}
        PlayArray = New Short(2, 9, 10) {}
        PlayOf1stBaseRunner = New Short(2, 20) {}
        inningscores = New Short(1) {}
        TeamRuns = New Integer(1) {}
        GuestColor = "white"
        outs = 0
        bat = 0
        resultnumber = 0
        pk = False

        ' The path is only checked for existence, never opened here. A missing file returns ""
        ' before any progress is shown.
        If _
            Not _
            File.Exists(GameStatsFile) Then
            MsgBox("Open a game stat file, first.")
            Return HTMLTable
        End If

        ' Val turns a non-numeric or empty LEAGUENUMBER into 0, so such a file only passes when
        ' LeagueCurrentRecord is 0.
        If _
            LeagueCurrentRecord <> Val(xmlStats.SelectSingleNode("/STATSDATA/LEAGUENUMBER").InnerText.Trim) Then
            MsgBox("This game was not played with league " & LeagueCurrentRecord.ToString() & " teams.")
            Return HTMLTable
        End If

        Dim VisitingTeam As Short = Val(xmlStats.SelectSingleNode("/STATSDATA/VISITTEAM").InnerText.Trim)
        ' The VISITTEAMS and HOMETEAMS texts (VTs, VTFs) are compared with each play's trimmed
        ' POSSESSION to decide who batted. The initials (VT_I, VTL) appear in the title, the
        ' heading and the Bat Tm column.
        Dim VT_I As String =
            xmlStats.SelectSingleNode("/STATSDATA/VISITINITIALS").InnerText.Trim
        Dim VTs As String =
            xmlStats.SelectSingleNode("/STATSDATA/VISITTEAMS").InnerText.Trim
        VTF = Val(xmlStats.SelectSingleNode("/STATSDATA/HOMETEAM").InnerText.Trim)
        VTL =
            xmlStats.SelectSingleNode("/STATSDATA/HOMEINITIALS").InnerText.Trim
        VTFs =
            xmlStats.SelectSingleNode("/STATSDATA/HOMETEAMS").InnerText.Trim
        ' ID is assembled from both sets of initials, for example "AB" and "CD" give "ABCD".
        ID = VT_I & VTL

        ' The loop runs 0 To 70 inclusive, so the string holds 71 "0~" fields. Any field
        ' TildaParser reads from it is "0".
        For loopIndex = 0 To 70
            GuestScores += "0~"
        Next

        ' Fills slots 1 to 1000 with the all-zero string. Until the first Array.Copy into this
        ' array, the Result and Out tests see "0" rather than an unset slot. Slot 0 is left unset.
        For loopIndex = 1 To 1000
            PrevPlayOf1stBaseRunner(loopIndex) = GuestScores
        Next

        pb.Maximum = 8
        pb.Value = 1
        lbl.Text = "Finding score..."

        ' FindScore fills TeamRuns before the title is built; the log section later resets and
        ' recounts it.
        FindScore(TeamRuns)

        ' Produces a title such as "AB 3 at CD 5". The stylesheet link is relative, so it resolves
        ' next to wherever the page is saved or shown.
        HTMLHead = "<HTML>" & vbCrLf & "<TITLE>" & VT_I & " " &
                   TeamRuns(0).ToString().Trim & " at " & VTL & " " & TeamRuns(1).ToString().Trim & "</TITLE>" _
                   & vbCrLf &
                   "<HEAD><link rel=""stylesheet"" title=""RENMEFEN BB StyleSheet"" type=""text/css"" href=""BBStyleSheetStats.CSS"">" _
                   &
                   vbCrLf & "</HEAD>" & vbCrLf & "<BODY>"
        HTMLFoot = "</BODY>" & vbCrLf & "</HTML>" & vbCrLf
        ' The same score text goes into a right-aligned H4 at the top of the body. HTMLHead and
        ' HTMLFoot are joined around the tables only at the very end.
        HTMLTable = HTMLTable & "<H4 ALIGN=""right"">" & VT_I & " " &
                    TeamRuns(0).ToString().Trim & " at " & VTL & " " & TeamRuns(1).ToString().Trim &
                    "</H4>" & vbCrLf
        pb.Value = 2
        lbl.Text = "Extracting game data..."
        playid = 0

        ' The condition is never true, so the loop ends only through the Catch. XPath positions
        ' are 1-based, matching playid starting at 1. Once PLAYDATA[n] or one of its FIELDING
        ' nodes is absent, SelectSingleNode returns Nothing and reading InnerText throws.
        Do Until 1 = 2
            Try
                playid = playid + 1
                CurPlay(playid) =
                    xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & playid & "]/FIELDING0").InnerText.Trim
                CurPlayOf1stBaseRunner(playid) =
                    xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & playid & "]/FIELDING1").InnerText.Trim
                CurPlayOf2ndBaseRunner(playid) =
                    xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & playid & "]/FIELDING2").InnerText.Trim
                CurPlayOf3rdBaseRunner(playid) =
                    xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & playid & "]/FIELDING3").InnerText.Trim
            Catch ex As Exception
                ' Steps back to the last play whose four fields were all read, so that number
                ' becomes totalplayslog. With no PLAYDATA at all, totalplayslog is 0 and both
                ' later play loops do nothing.
                playid = playid - 1
                Exit Do
            End Try
        Loop

        totalplayslog = playid
        pb.Value = 5
        lbl.Text = "Constructing scoreboard..."
        HTMLTable = HTMLTable & "<TABLE width='95%'>" & vbCrLf
        HTMLTable = HTMLTable & " <tr>" & vbCrLf
        inningcounter = 0
        ' An empty header cell over the team-name column, whose Th call passes 2 where every other
        ' header passes 0.
        HTMLTable = HTMLTable & Th(" ", 2, 0)
        ' Counts the innings that have a non-empty field in the visitor's SCORE/VIS string,
        ' reading the node again for each of the 50 positions. The rows below print innings 1 To
        ' inningcounter, so they assume the filled fields start at inning 1 with no gaps. For
        ' example, fields 1 to 9 filled and 10 onward empty gives nine inning columns.
        For Inning = 1 To 50
            If TildaParser(xmlStats.SelectSingleNode("/STATSDATA/SCORE/VIS").InnerText.Trim(), 50, Inning).Trim() =
               "" Then Continue For
            inningcounter = inningcounter + 1
            HTMLTable = HTMLTable & Th(Inning.ToString(), 0, 0)
        Next

        ' The header row holds the corner cell, one cell per inning, then R, H and E, and every
        ' team row must produce the same number of cells.
        HTMLTable = HTMLTable & Th("R", 0, 0) & Th("H", 0, 0) & Th("E", 0, 0) & vbCrLf
        HTMLTable = HTMLTable & "</tr>" & vbCrLf
        ' Team 1 is the visitor and team 2 the home side. The visitor's row is left open at the
        ' end of pass 1 and closed at the start of pass 2.
        For team = 1 To 2

            ' Clears indices 0 to 70 only, so values Extractor leaves above 70 during the visitor
            ' pass remain when the home pass starts.
            For playid = 0 To 70
                teamscores(playid) = 0
            Next

            If team = 1 Then POS = VTs Else POS = VTFs
            ' Only plays whose trimmed POSSESSION text equals this team's VISITTEAMS or HOMETEAMS
            ' string are tallied. Each of the four fielding strings is handed to Extractor in mode
            ' "T" to add into teamscores.
            For playid = 1 To totalplayslog Step 1
                If POS =
                   xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & playid & "]/POSSESSION").InnerText.Trim() Then
                    Extractor("T", "", tindex, 0, CurPlay(playid), teamscores)
                    Extractor("T", "", tindex, 0, CurPlayOf1stBaseRunner(playid), teamscores)
                    Extractor("T", "", tindex, 0, CurPlayOf2ndBaseRunner(playid), teamscores)
                    Extractor("T", "", tindex, 0, CurPlayOf3rdBaseRunner(playid), teamscores)
                    ' A SCORERSn node counts as one run when Val of its text is non-zero; an empty
                    ' or "0" text adds nothing. For example, SCORERS0 = 12, SCORERS1 = 0, SCORERS2
                    ' = 7 and SCORERS3 = "" add 2 runs.
                    If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & playid & "]/SCORERS0").InnerText.Trim()) Then _
                        teamscores(31) += 1
                    If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & playid & "]/SCORERS1").InnerText.Trim()) Then _
                        teamscores(31) += 1
                    If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & playid & "]/SCORERS2").InnerText.Trim()) Then _
                        teamscores(31) += 1
                    If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & playid & "]/SCORERS3").InnerText.Trim()) Then _
                        teamscores(31) += 1
                End If
            Next

            ' The visitor row ends after H with no E cell and no closing tr. The first cell
            ' written in the home pass becomes that row's E cell.
            If team = 1 Then
                HTMLTable = HTMLTable & "<tr>" & vbCrLf
                HTMLTable = HTMLTable & ThLeft(VTs, 2, 0, "left")

                For Inning = 1 To inningcounter
                    HTMLTable = HTMLTable &
                                Td(
                                    TildaParser(
                                        xmlStats.SelectSingleNode("/STATSDATA/SCORE/VIS").InnerText.Trim(), 50, Inning), 0)
                Next

                ' R is the scorer count from the SCORERS nodes, not a value taken from the VIS
                ' inning string.
                HTMLTable = HTMLTable & Td(teamscores(31).ToString(), 0)
                ' H is the sum of the teamscores slots whose indices coincide with result numbers
                ' 11 to 19, 23, 25, 27 to 29, 33, 35, 37 to 39 and 47 to 49. Result numbers 2 to
                ' 9, which the log also labels SI-, are not part of it.
                HTMLTable = HTMLTable &
                            Td((teamscores(11) + teamscores(12) + teamscores(13) + teamscores(14) + teamscores(15) +
                                teamscores(16) + teamscores(17) + teamscores(18) + teamscores(19) + teamscores(23) +
                                teamscores(25) + teamscores(27) + teamscores(28) + teamscores(29) + teamscores(33) +
                                teamscores(35) + teamscores(37) + teamscores(38) + teamscores(39) + teamscores(47) +
                                teamscores(48) + teamscores(49)).ToString(), 0)
                ' Saved now because the home pass clears teamscores(10) before the home row is
                ' written.
                inningscores(1) = teamscores(10)

            Else

                ' This E cell closes the visitor's row, but its value is the home team's index-10
                ' total. The home row's E cell below shows the saved visitor total, so each team's
                ' E shows what was tallied while the other team batted.
                HTMLTable = HTMLTable & Td(teamscores(10).ToString(), 0)
                HTMLTable = HTMLTable & "</tr>" & vbCrLf
                HTMLTable = HTMLTable & "<tr>" & vbCrLf
                HTMLTable = HTMLTable & ThLeft(VTFs, 2, 0, "left")
                For Inning = 1 To inningcounter
                    HTMLTable = HTMLTable &
                                Td(
                                    TildaParser(
                                        xmlStats.SelectSingleNode("/STATSDATA/SCORE/HOM").InnerText.Trim(), 50, Inning), 0)
                Next

                ' Home R and H are built from the home pass exactly as the visitor's were, with
                ' innings read from SCORE/HOM.
                HTMLTable = HTMLTable & Td(teamscores(31).ToString(), 0)
                HTMLTable = HTMLTable &
                            Td((teamscores(11) + teamscores(12) + teamscores(13) + teamscores(14) + teamscores(15) +
                                teamscores(16) + teamscores(17) + teamscores(18) + teamscores(19) + teamscores(23) +
                                teamscores(25) + teamscores(27) + teamscores(28) + teamscores(29) + teamscores(33) +
                                teamscores(35) + teamscores(37) + teamscores(38) + teamscores(39) + teamscores(47) +
                                teamscores(48) + teamscores(49)).ToString(), 0)
                ' The visitor's index-10 total, saved during pass 1, becomes the home row's E
                ' cell.
                HTMLTable = HTMLTable & Td(inningscores(1).ToString(), 0)
                HTMLTable = HTMLTable & "</tr>" & vbCrLf

            End If
        Next
        HTMLTable = HTMLTable & " </tr>" & vbCrLf
        HTMLTable = HTMLTable & "</table>" & vbCrLf & vbCrLf
        ' The line score is complete at this point.
        pb.Value = 6
        ' From here TeamRuns is the running score of the log. It counts runs from every play.
        TeamRuns(0) = 0 : TeamRuns(1) = 0

        lbl.Text = "Constructing Log..."
        ' The log header has 28 columns. Every emitted row writes exactly 28 cells, using &nbsp;
        ' for empty ones, so columns stay aligned.
        HTMLTable = HTMLTable & "<table width='95%'>" & vbCrLf
        HTMLTable = HTMLTable & "<tr>"

        HTMLTable = HTMLTable & Th("#", 0, 0) _
                    & Th("Inn", 0, 0) _
                    & Th("Outs", 0, 0) _
                    & Th("Score", 0, 0) _
                    & Th("Count", 0, 0) _
                    & Th("Bat Tm", 0, 0) _
                    & Th("Batter", 0, 0) _
                    & Th("Pitcher", 0, 0) _
                    & Th("Runner 1", 0, 0) _
                    & Th("Runner 2", 0, 0) _
                    & Th("Runner 3", 0, 0) _
                    & Th("C", 0, 0) _
                    & Th("1B", 0, 0) _
                    & Th("2B", 0, 0) _
                    & Th("3B", 0, 0) _
                    & Th("SS", 0, 0) _
                    & Th("LF", 0, 0) _
                    & Th("CF", 0, 0) _
                    & Th("RF", 0, 0) _
                    & Th("RN", 0, 0) _
                    & Th("Result", 0, 0) _
                    & Th("Out", 0, 0) _
                    & Th("E", 0, 0) _
                    & Th("Score 1", 0, 0) _
                    & Th("Score 2", 0, 0) _
                    & Th("Score 3", 0, 0) _
                    & Th("Score 4", 0, 0) _
                    & Th("Run", 0, 0)

        HTMLTable = HTMLTable & "</tr>" & vbCrLf


        ' Second walk over all loaded plays. Run totals advance on every play, but a row is
        ' written only when pk ends up True.
        For playid = 1 To totalplayslog Step 1

            ' pk is cleared for each play. Only the tests under the OUTS value can set it.
            pk = False

            ' The OUTS value picks which fielding string is tested: 0 uses CurPlay, 1 the first
            ' runner string, 2 the second and 3 the third. Any other value matches no case, so pk
            ' stays False and the play gets no row.
            outs = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & playid & "]/OUTS").InnerText.Trim())

            Select Case outs
                Case 0
                    ' The first test needs both field 0 non-zero and RESULTNUMBER equal to 24.
                    ' VB's And does not short-circuit, so the RESULTNUMBER node is read even when
                    ' field 0 is zero. Any one of fields 32, 34, 40, 41, 42 or 46 being non-zero
                    ' also sets pk.
                    If Val(TildaParser(CurPlay(playid), MAXITEMS, 0)) <> 0 And _
                       Val(
                           xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & playid & "]/RESULTNUMBER").InnerText.Trim()
                       ) = 24 Then pk = True
                    If Val(TildaParser(CurPlay(playid), MAXITEMS, 32)) <> 0 Then pk = True
                    If Val(TildaParser(CurPlay(playid), MAXITEMS, 34)) <> 0 Then pk = True
                    If Val(TildaParser(CurPlay(playid), MAXITEMS, 40)) <> 0 Then pk = True
                    If Val(TildaParser(CurPlay(playid), MAXITEMS, 41)) <> 0 Then pk = True
                    If Val(TildaParser(CurPlay(playid), MAXITEMS, 42)) <> 0 Then pk = True
                    If Val(TildaParser(CurPlay(playid), MAXITEMS, 46)) <> 0 Then pk = True

                ' Same seven tests, applied to the first runner string.
                Case 1
                    If Val(TildaParser(CurPlayOf1stBaseRunner(playid), MAXITEMS, 0)) <> 0 And _
                       Val(
                           xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & playid & "]/RESULTNUMBER").InnerText.Trim()
                       ) = 24 Then pk = True
                    If Val(TildaParser(CurPlayOf1stBaseRunner(playid), MAXITEMS, 32)) <> 0 Then pk = True
                    If Val(TildaParser(CurPlayOf1stBaseRunner(playid), MAXITEMS, 34)) <> 0 Then pk = True
                    If Val(TildaParser(CurPlayOf1stBaseRunner(playid), MAXITEMS, 40)) <> 0 Then pk = True
                    If Val(TildaParser(CurPlayOf1stBaseRunner(playid), MAXITEMS, 41)) <> 0 Then pk = True
                    If Val(TildaParser(CurPlayOf1stBaseRunner(playid), MAXITEMS, 42)) <> 0 Then pk = True
                    If Val(TildaParser(CurPlayOf1stBaseRunner(playid), MAXITEMS, 46)) <> 0 Then pk = True
                ' Same seven tests, applied to the second runner string.
                Case 2
                    If Val(TildaParser(CurPlayOf2ndBaseRunner(playid), MAXITEMS, 0)) <> 0 And _
                       Val(
                           xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & playid & "]/RESULTNUMBER").InnerText.Trim()
                       ) = 24 Then pk = True
                    If Val(TildaParser(CurPlayOf2ndBaseRunner(playid), MAXITEMS, 32)) <> 0 Then pk = True
                    If Val(TildaParser(CurPlayOf2ndBaseRunner(playid), MAXITEMS, 34)) <> 0 Then pk = True
                    If Val(TildaParser(CurPlayOf2ndBaseRunner(playid), MAXITEMS, 40)) <> 0 Then pk = True
                    If Val(TildaParser(CurPlayOf2ndBaseRunner(playid), MAXITEMS, 41)) <> 0 Then pk = True
                    If Val(TildaParser(CurPlayOf2ndBaseRunner(playid), MAXITEMS, 42)) <> 0 Then pk = True
                    If Val(TildaParser(CurPlayOf2ndBaseRunner(playid), MAXITEMS, 46)) <> 0 Then pk = True
                ' Same seven tests, applied to the third runner string.
                Case 3
                    If Val(TildaParser(CurPlayOf3rdBaseRunner(playid), MAXITEMS, 0)) <> 0 And _
                       Val(
                           xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & playid & "]/RESULTNUMBER").InnerText.Trim()
                       ) = 24 Then pk = True
                    If Val(TildaParser(CurPlayOf3rdBaseRunner(playid), MAXITEMS, 32)) <> 0 Then pk = True
                    If Val(TildaParser(CurPlayOf3rdBaseRunner(playid), MAXITEMS, 34)) <> 0 Then pk = True
                    If Val(TildaParser(CurPlayOf3rdBaseRunner(playid), MAXITEMS, 40)) <> 0 Then pk = True
                    If Val(TildaParser(CurPlayOf3rdBaseRunner(playid), MAXITEMS, 41)) <> 0 Then pk = True
                    If Val(TildaParser(CurPlayOf3rdBaseRunner(playid), MAXITEMS, 42)) <> 0 Then pk = True
                    If Val(TildaParser(CurPlayOf3rdBaseRunner(playid), MAXITEMS, 46)) <> 0 Then pk = True
            End Select
            ' Runs are counted for every play, before the row test, so a row's score also
            ' includes runs from plays that get no row of their own.
            If _
                xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & playid & "]/POSSESSION").InnerText.Trim() =
                VTs Then
                ' Each non-zero SCORERS slot adds one run to the visitor. Any POSSESSION text
                ' other than VTs, including one that matches neither team, adds to the home total
                ' instead.
                If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & playid & "]/SCORERS3").InnerText.Trim()) _
                    Then TeamRuns(0) += 1
                If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & playid & "]/SCORERS2").InnerText.Trim()) _
                    Then TeamRuns(0) += 1
                If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & playid & "]/SCORERS1").InnerText.Trim()) _
                    Then TeamRuns(0) += 1
                If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & playid & "]/SCORERS0").InnerText.Trim()) _
                    Then TeamRuns(0) += 1
            Else
                If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & playid & "]/SCORERS3").InnerText.Trim()) _
                    Then TeamRuns(1) += 1
                If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & playid & "]/SCORERS2").InnerText.Trim()) _
                    Then TeamRuns(1) += 1
                If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & playid & "]/SCORERS1").InnerText.Trim()) _
                    Then TeamRuns(1) += 1
                If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & playid & "]/SCORERS0").InnerText.Trim()) _
                    Then TeamRuns(1) += 1
            End If
            If pk Then
                ' bat numbers the rows actually written, so the # column counts displayed rows,
                ' not plays. For example, if plays 1 and 2 are skipped, play 3 is shown as 1.
                bat = bat + 1

                HTMLTable = HTMLTable & "<tr>"

                ' Rows for plays where the visitor bats get "red" and all others "white". The
                ' colour is passed to every cell of the row.
                If xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & playid & "]/POSSESSION").InnerText.Trim() =
                   VTs Then
                    GuestColor = "red"
                Else
                    GuestColor = "white"
                End If

                HTMLTable = HTMLTable & TdCHighlightB(bat.ToString(), GuestColor, 0)
                HTMLTable = HTMLTable & _
                            TdCHighlightB(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & playid & "]/INNING").InnerText.Trim(), GuestColor, 0)

                HTMLTable = HTMLTable & TdCHighlightB(outs.ToString(), GuestColor, 0)

                ' The score cell already includes runs scored on this play, for example "2-0" on
                ' the play where the visitor's first two runs score.
                HTMLTable = HTMLTable & TdCHighlightB(TeamRuns(0).ToString() & "-" & TeamRuns(1).ToString(),
                                                      GuestColor, 0)
                ' Balls and strikes are shown as stored, joined by a hyphen, for example "3-2".
                HTMLTable = HTMLTable & _
                            TdCHighlightB(
                                xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & playid & "]/BALLS").InnerText.Trim() &
                                "-" &
                                xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & playid & "]/STRIKES").InnerText.Trim(),
                                GuestColor, 0)

                ' Bat Tm shows the visitor initials on visitor plays and the home initials on all
                ' others.
                If _
                    xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & playid & "]/POSSESSION").InnerText.Trim() =
                    VTs Then
                    HTMLTable = HTMLTable & TdCHighlightB(VT_I, GuestColor, 0)
                Else
                    HTMLTable = HTMLTable & TdCHighlightB(VTL, GuestColor, 0)
                End If

                ' Batter, pitcher, base-runner and fielder ids are passed through Val, so an empty
                ' node gives 0 before ExtractLastName is called.
                HTMLTable = HTMLTable &
                            TdCHighlightB(
                                ExtractLastName(
                                    Val(
                                        xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & playid & "]/BATTER").InnerText.Trim())),
                                GuestColor, 0)
                HTMLTable = HTMLTable &
                            TdCHighlightB(
                                ExtractLastName(
                                    Val(
                                        xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & playid & "]/PITCHER").InnerText.Trim())),
                                GuestColor, 0)
                '1b Runner
                HTMLTable = HTMLTable &
                            TdCHighlightB(
                                ExtractLastName(
                                    Val(
                                        xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & playid &
                                                                  "]/BEGINRUNNERS1").InnerText.Trim())), GuestColor, 0)
                '2b Runner
                HTMLTable = HTMLTable &
                            TdCHighlightB(
                                ExtractLastName(
                                    Val(
                                        xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & playid &
                                                                  "]/BEGINRUNNERS2").InnerText.Trim())), GuestColor, 0)
                '3b Runner
                HTMLTable = HTMLTable &
                            TdCHighlightB(
                                ExtractLastName(
                                    Val(
                                        xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & playid &
                                                                  "]/BEGINRUNNERS3").InnerText.Trim())), GuestColor, 0)

                'C
                HTMLTable = HTMLTable &
                            TdCHighlightB(
                                ExtractLastName(
                                    Val(
                                        xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & playid & "]/DEFENSE2").
                                            InnerText.Trim())), GuestColor, 0)
                '1b
                HTMLTable = HTMLTable &
                            TdCHighlightB(
                                ExtractLastName(
                                    Val(
                                        xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & playid & "]/DEFENSE3").
                                            InnerText.Trim())), GuestColor, 0)
                '2b
                HTMLTable = HTMLTable &
                            TdCHighlightB(
                                ExtractLastName(
                                    Val(
                                        xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & playid & "]/DEFENSE4").
                                            InnerText.Trim())), GuestColor, 0)
                '3b
                HTMLTable = HTMLTable &
                            TdCHighlightB(
                                ExtractLastName(
                                    Val(
                                        xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & playid & "]/DEFENSE5").
                                            InnerText.Trim())), GuestColor, 0)
                'SS
                HTMLTable = HTMLTable &
                            TdCHighlightB(
                                ExtractLastName(
                                    Val(
                                        xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & playid & "]/DEFENSE6").
                                            InnerText.Trim())), GuestColor, 0)
                'LF
                HTMLTable = HTMLTable &
                            TdCHighlightB(
                                ExtractLastName(
                                    Val(
                                        xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & playid & "]/DEFENSE7").
                                            InnerText.Trim())), GuestColor, 0)
                'CF
                HTMLTable = HTMLTable &
                            TdCHighlightB(
                                ExtractLastName(
                                    Val(
                                        xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & playid & "]/DEFENSE8").
                                            InnerText.Trim())), GuestColor, 0)
                'RF
                HTMLTable = HTMLTable &
                            TdCHighlightB(
                                ExtractLastName(
                                    Val(
                                        xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & playid & "]/DEFENSE9").
                                            InnerText.Trim())), GuestColor, 0)
                'RN
                HTMLTable = HTMLTable &
                            TdCHighlightB(
                                xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & playid & "]/RESULTNUMBER").InnerText.Trim(),
                                GuestColor, 0)
                ' Copies the OUTS-selected string into PrevPlay; for 1 to 3 it also copies the
                ' string one step lower into PrevPlayOf1stBaseRunner. Array.Copy with length 1000
                ' copies slots 0 to 999, so slot 1000 is not refreshed. For OUTS 0,
                ' PrevPlayOf1stBaseRunner keeps its earlier content, which is the all-zero string
                ' until another copy replaces it.
                Select Case outs
                    Case 0
                        Array.Copy(CurPlay, PrevPlay, 1000)
                    Case 1
                        Array.Copy(CurPlayOf1stBaseRunner, PrevPlay, 1000)
                        Array.Copy(CurPlay, PrevPlayOf1stBaseRunner, 1000)
                    Case 2
                        Array.Copy(CurPlayOf2ndBaseRunner, PrevPlay, 1000)
                        Array.Copy(CurPlayOf1stBaseRunner, PrevPlayOf1stBaseRunner, 1000)
                    Case 3
                        Array.Copy(CurPlayOf3rdBaseRunner, PrevPlay, 1000)
                        Array.Copy(CurPlayOf2ndBaseRunner, PrevPlayOf1stBaseRunner, 1000)
                End Select

                ' The RESULTNUMBER value chooses the Result label. Where a position is shown, it
                ' comes from PosByNum.
                resultnumber =
                    Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & playid & "]/RESULTNUMBER").InnerText.Trim())
                Select Case resultnumber
                    ' For 2 to 9, the previous play's entry in PrevPlay is searched for the first
                    ' of fields 11 to 19 that is not "0", and that field's position k (1 to 9)
                    ' gives "SI-" & PosByNum(k). These are text comparisons, so an empty field
                    ' counts as set.
                    Case 2, 3, 4, 5, 6, 7, 8, 9
                        If TildaParser(PrevPlay(playid - 1), 70, 11) <> "0" Then
                            HTMLTable = HTMLTable & TdCHighlightB("SI-" & PosByNum(1), GuestColor, 0)
                        ElseIf TildaParser(PrevPlay(playid - 1), 70, 12) <> "0" Then
                            HTMLTable = HTMLTable & TdCHighlightB("SI-" & PosByNum(2), GuestColor, 0)
                        ElseIf TildaParser(PrevPlay(playid - 1), 70, 13) <> "0" Then
                            HTMLTable = HTMLTable & TdCHighlightB("SI-" & PosByNum(3), GuestColor, 0)
                        ElseIf TildaParser(PrevPlay(playid - 1), 70, 14) <> "0" Then
                            HTMLTable = HTMLTable & TdCHighlightB("SI-" & PosByNum(4), GuestColor, 0)
                        ElseIf TildaParser(PrevPlay(playid - 1), 70, 15) <> "0" Then
                            HTMLTable = HTMLTable & TdCHighlightB("SI-" & PosByNum(5), GuestColor, 0)
                        ElseIf TildaParser(PrevPlay(playid - 1), 70, 16) <> "0" Then
                            HTMLTable = HTMLTable & TdCHighlightB("SI-" & PosByNum(6), GuestColor, 0)
                        ElseIf TildaParser(PrevPlay(playid - 1), 70, 17) <> "0" Then
                            HTMLTable = HTMLTable & TdCHighlightB("SI-" & PosByNum(7), GuestColor, 0)
                        ElseIf TildaParser(PrevPlay(playid - 1), 70, 18) <> "0" Then
                            HTMLTable = HTMLTable & TdCHighlightB("SI-" & PosByNum(8), GuestColor, 0)
                        ElseIf TildaParser(PrevPlay(playid - 1), 70, 19) <> "0" Then
                            HTMLTable = HTMLTable & TdCHighlightB("SI-" & PosByNum(9), GuestColor, 0)
                        Else
                            HTMLTable = HTMLTable & TdCHighlightB("&nbsp;", GuestColor, 0)
                        End If

                    ' Mid(text, 2) drops the leading digit: "14" gives "4", so the cell shows
                    ' "SI-" & PosByNum(4).
                    Case 11, 12, 13, 14, 15, 16, 17, 18, 19
                        HTMLTable = HTMLTable &
                                    TdCHighlightB(
                                        "SI-" &
                                        PosByNum(
                                            Val(
                                                Mid(
                                                    xmlStats.SelectSingleNode(
                                                        "/STATSDATA/PLAYDATA[" & playid & "]/RESULTNUMBER").
                                                        InnerText.Trim(), 2))), GuestColor, 0)

                    ' Same digit stripping: "27" gives PosByNum(7) after "DO-".
                    Case 23, 25, 27, 28, 29
                        HTMLTable = HTMLTable &
                                    TdCHighlightB(
                                        "DO-" &
                                        PosByNum(
                                            Val(
                                                Mid(
                                                    xmlStats.SelectSingleNode(
                                                        "/STATSDATA/PLAYDATA[" & playid & "]/RESULTNUMBER").
                                                        InnerText.Trim(), 2))), GuestColor, 0)

                    ' The label becomes SO-PK when field 43 of the previous play's entry in
                    ' PrevPlayOf1stBaseRunner is not "0", and PK otherwise.
                    Case 24
                        If TildaParser(PrevPlayOf1stBaseRunner(playid - 1), 70, 43) <> "0" Then
                            HTMLTable = HTMLTable & TdCHighlightB("SO-PK", GuestColor, 0)
                        Else
                            HTMLTable = HTMLTable & TdCHighlightB("PK", GuestColor, 0)
                        End If

                    ' Same digit stripping: "38" gives PosByNum(8) after "TR-".
                    Case 33, 35, 37, 38, 39
                        HTMLTable = HTMLTable &
                                    TdCHighlightB(
                                        "TR-" &
                                        PosByNum(
                                            Val(
                                                Mid(
                                                    xmlStats.SelectSingleNode(
                                                        "/STATSDATA/PLAYDATA[" & playid & "]/RESULTNUMBER").
                                                        InnerText.Trim(), 2))), GuestColor, 0)

                    ' The result numbers from 34 to 45 that are not triples map to fixed labels
                    ' with no position.
                    Case 34, 36
                        HTMLTable = HTMLTable & TdCHighlightB("LDP", GuestColor, 0)

                    Case 41
                        HTMLTable = HTMLTable & TdCHighlightB("WP", GuestColor, 0)
                    Case 42
                        HTMLTable = HTMLTable & TdCHighlightB("PB", GuestColor, 0)
                    Case 43
                        HTMLTable = HTMLTable & TdCHighlightB("SO", GuestColor, 0)
                    Case 44
                        HTMLTable = HTMLTable & TdCHighlightB("BB", GuestColor, 0)
                    Case 45
                        HTMLTable = HTMLTable & TdCHighlightB("HBP", GuestColor, 0)
                    ' Same digit stripping: "47" gives PosByNum(7) after "HR-".
                    Case 47, 48, 49
                        HTMLTable = HTMLTable &
                                    TdCHighlightB(
                                        "HR-" &
                                        PosByNum(
                                            Val(
                                                Mid(
                                                    xmlStats.SelectSingleNode(
                                                        "/STATSDATA/PLAYDATA[" & playid & "]/RESULTNUMBER").
                                                        InnerText.Trim(), 2))), GuestColor, 0)

                    ' This group reads field 61 of the previous play's entry in PrevPlay through
                    ' Val: non-zero gives GDP, zero or empty gives GB.
                    Case 51, 52, 53, 54, 55, 56, 61, 62, 63, 64, 65, 66, 71, 72, 73, 74, 75, 76
                        If Val(TildaParser(PrevPlay(playid - 1), 70, 61)) <> 0 Then
                            HTMLTable = HTMLTable & TdCHighlightB("GDP", GuestColor, 0)
                        Else
                            HTMLTable = HTMLTable & TdCHighlightB("GB", GuestColor, 0)
                        End If
                    ' The L, P and F groups are fixed labels; the tens and units digits are not
                    ' used here.
                    Case 67, 68, 69, 81, 83, 84, 85, 86
                        HTMLTable = HTMLTable & TdCHighlightB("L", GuestColor, 0)
                    Case 82, 91, 92, 93, 94, 95, 96 : HTMLTable = HTMLTable & TdCHighlightB("P", GuestColor, 0)
                    Case 57, 58, 59, 77, 78, 79, 87, 88, 89, 97, 98, 99 : HTMLTable = HTMLTable &
                                                                                        TdCHighlightB("F",
                                                                                                      GuestColor, 0)
                    ' Any other number, such as 0, 1, 10 or 20, is labelled from the current
                    ' play's entry in PrevPlay rather than the previous one. Field 32 gives SB,
                    ' otherwise field 34 gives CS, otherwise the cell is blank.
                    Case Else
                        If Val(TildaParser(PrevPlay(playid), 70, 32)) <> 0 Then
                            HTMLTable = HTMLTable & TdCHighlightB("SB", GuestColor, 0)
                        ElseIf Val(TildaParser(PrevPlay(playid), 70, 34)) <> 0 Then
                            HTMLTable = HTMLTable & TdCHighlightB("CS", GuestColor, 0)
                        Else
                            HTMLTable = HTMLTable & TdCHighlightB("&nbsp;", GuestColor, 0)
                        End If

                End Select

                ' The Out column lists fields 1 to 9 that are not "0" in index order, each
                ' followed by "-", and ends with field 0. For example, fields 3 = "3" and 6 = "6"
                ' with field 0 = "2" give "3-6-2". The current play's entry in
                ' PrevPlayOf1stBaseRunner is tried first.
                temp = ""

                If TildaParser(PrevPlayOf1stBaseRunner(playid), 70, 0) <> "0" Then
                    For ijk = 1 To 9
                        If TildaParser(PrevPlayOf1stBaseRunner(playid), 70, ijk) <> "0" Then _
                            temp = temp & TildaParser(PrevPlayOf1stBaseRunner(playid), 70, ijk) & "-"
                    Next
                    temp = temp & TildaParser(PrevPlayOf1stBaseRunner(playid), 70, 0)
                ElseIf TildaParser(PrevPlay(playid - 1), 70, 0) <> "0" Then
                    If Val(TildaParser(PrevPlay(playid - 1), 70, 61)) <> 0 Then
                        For ijk = 1 To 9
                            If TildaParser(PrevPlayOf1stBaseRunner(playid - 1), 70, ijk) <> "0" Then _
                                temp = temp & TildaParser(PrevPlayOf1stBaseRunner(playid - 1), 70, ijk) & "-"
                        Next
                        temp = temp & TildaParser(PrevPlayOf1stBaseRunner(playid - 1), 70, 0)

                        temp = temp & "-" & TildaParser(PrevPlay(playid - 1), 70, 0)
                    Else
                        For ijk = 1 To 9
                            If TildaParser(PrevPlay(playid - 1), 70, ijk) <> "0" Then _
                                temp = temp & TildaParser(PrevPlay(playid - 1), 70, ijk) & "-"
                        Next

                        temp = temp & TildaParser(PrevPlay(playid - 1), 70, 0)

                    End If

                End If

                ' Empty cells get &nbsp; so the cell stays visible in the table.
                If temp = "" Then
                    HTMLTable = HTMLTable & TdCHighlightB("&nbsp;", GuestColor, 0)
                Else
                    HTMLTable = HTMLTable & TdCHighlightB(temp, GuestColor, 0)
                End If

                ' The E column takes field 10 from the first of the four previous-play strings
                ' where it is not "0". It then appends field 10 of the current entry in PrevPlay,
                ' with no separator, so two entries read like "e-6e-4".
                claim = ""

                '' Errors

                If TildaParser(CurPlay(playid - 1), 70, 10) <> "0" Then
                    claim = claim & "e-" & TildaParser(CurPlay(playid - 1), 70, 10)
                ElseIf TildaParser(CurPlayOf1stBaseRunner(playid - 1), 70, 10) <> "0" Then
                    claim = claim & "e-" & TildaParser(CurPlayOf1stBaseRunner(playid - 1), 70, 10)
                ElseIf TildaParser(CurPlayOf2ndBaseRunner(playid - 1), 70, 10) <> "0" Then
                    claim = claim & "e-" & TildaParser(CurPlayOf2ndBaseRunner(playid - 1), 70, 10)
                ElseIf TildaParser(CurPlayOf3rdBaseRunner(playid - 1), 70, 10) <> "0" Then
                    claim = claim & "e-" & TildaParser(CurPlayOf3rdBaseRunner(playid - 1), 70, 10)

                End If
                If TildaParser(PrevPlay(playid), 70, 10) <> "0" Then _
                    claim = claim & "e-" & TildaParser(PrevPlay(playid), 70, 10)

                If claim = "" Then
                    HTMLTable = HTMLTable & TdCHighlightB("&nbsp;", GuestColor, 0)
                Else
                    HTMLTable = HTMLTable & TdCHighlightB(claim, GuestColor, 0)
                End If


                ' Score 1 to Score 4 show SCORERS3 down to SCORERS0. Each falls back to the same
                ' slot of the previous play when this play's slot is zero. The playid > 1 test
                ' comes first under AndAlso, so PLAYDATA[0], which matches no node, is never read.
                ' A scorer on the previous play can therefore appear on this row too.
                If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & playid & "]/SCORERS3").InnerText.Trim()) _
                    Then
                    HTMLTable = HTMLTable &
                                TdCHighlightB(
                                    ExtractLastName(
                                        Val(
                                            xmlStats.SelectSingleNode(
                                                "/STATSDATA/PLAYDATA[" & playid & "]/SCORERS3").InnerText.Trim())),
                                    GuestColor, 0)
                ElseIf playid > 1 AndAlso Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & playid - 1 & "]/SCORERS3").InnerText.Trim()) Then
                    HTMLTable = HTMLTable &
                                TdCHighlightB(
                                    ExtractLastName(
                                        Val(
                                            xmlStats.SelectSingleNode(
                                                "/STATSDATA/PLAYDATA[" & playid - 1 &
                                                "]/SCORERS3").InnerText.Trim())), GuestColor, 0)
                Else
                    HTMLTable = HTMLTable & TdCHighlightB("&nbsp;", GuestColor, 0)
                End If

                ' Same rule for SCORERS2 in Score 2: this play's scorer first, the previous play's
                ' second.
                If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & playid & "]/SCORERS2").InnerText.Trim()) _
                    Then
                    HTMLTable = HTMLTable &
                                TdCHighlightB(
                                    ExtractLastName(
                                        Val(
                                            xmlStats.SelectSingleNode(
                                                "/STATSDATA/PLAYDATA[" & playid & "]/SCORERS2").InnerText.Trim())),
                                    GuestColor, 0)
                ElseIf playid > 1 AndAlso Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & playid - 1 & "]/SCORERS2").InnerText.Trim()) Then
                    HTMLTable = HTMLTable &
                                TdCHighlightB(
                                    ExtractLastName(
                                        Val(
                                            xmlStats.SelectSingleNode(
                                                "/STATSDATA/PLAYDATA[" & playid - 1 &
                                                "]/SCORERS2").InnerText.Trim())), GuestColor, 0)
                Else
                    HTMLTable = HTMLTable & TdCHighlightB("&nbsp;", GuestColor, 0)
                End If

                ' Same rule for SCORERS1 in Score 3.
                If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & playid & "]/SCORERS1").InnerText.Trim()) _
                    Then
                    HTMLTable = HTMLTable &
                                TdCHighlightB(
                                    ExtractLastName(
                                        Val(
                                            xmlStats.SelectSingleNode(
                                                "/STATSDATA/PLAYDATA[" & playid & "]/SCORERS1").InnerText.Trim())),
                                    GuestColor, 0)
                ElseIf playid > 1 AndAlso Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & playid - 1 & "]/SCORERS1").InnerText.Trim()) Then
                    HTMLTable = HTMLTable &
                                TdCHighlightB(
                                    ExtractLastName(
                                        Val(
                                            xmlStats.SelectSingleNode(
                                                "/STATSDATA/PLAYDATA[" & playid - 1 &
                                                "]/SCORERS1").InnerText.Trim())), GuestColor, 0)
                Else
                    HTMLTable = HTMLTable & TdCHighlightB("&nbsp;", GuestColor, 0)
                End If

                ' Same rule for SCORERS0 in Score 4.
                If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & playid & "]/SCORERS0").InnerText.Trim()) _
                    Then
                    HTMLTable = HTMLTable &
                                TdCHighlightB(
                                    ExtractLastName(
                                        Val(
                                            xmlStats.SelectSingleNode(
                                                "/STATSDATA/PLAYDATA[" & playid & "]/SCORERS0").InnerText.Trim())),
                                    GuestColor, 0)
                ElseIf playid > 1 AndAlso Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & playid - 1 & "]/SCORERS0").InnerText.Trim()) Then
                    HTMLTable = HTMLTable &
                                TdCHighlightB(
                                    ExtractLastName(
                                        Val(
                                            xmlStats.SelectSingleNode(
                                                "/STATSDATA/PLAYDATA[" & playid - 1 &
                                                "]/SCORERS0").InnerText.Trim())), GuestColor, 0)
                Else
                    HTMLTable = HTMLTable & TdCHighlightB("&nbsp;", GuestColor, 0)
                End If

                ' The Run column visits all four strings in turn, copying each into PrevPlay. This
                ' overwrites the OUTS-based copy, so it must come after the Result and E columns
                ' that rely on that copy. outs is reused as scratch here; the top of the loop
                ' reads OUTS again before it is next used.
                temp = ""
                For hpindex = 0 To 3
                    Select Case hpindex
                        Case 0 : Array.Copy(CurPlay, PrevPlay, 1000)
                        Case 1 : Array.Copy(CurPlayOf1stBaseRunner, PrevPlay, 1000)
                        Case 2 : Array.Copy(CurPlayOf2ndBaseRunner, PrevPlay, 1000)
                        Case 3 : Array.Copy(CurPlayOf3rdBaseRunner, PrevPlay, 1000)
                    End Select
                    ' Field 32 of the current play's entry is read first. When it is non-zero, it
                    ' is the id passed to ExtractLastName after "SB-".
                    outs = Val(TildaParser(PrevPlay(playid), 70, 32))
                    Select Case outs
                        Case 0
                            ' Only when field 32 is zero is field 34 read. A non-zero value writes
                            ' "CS-" & name, which replaces everything gathered from earlier
                            ' strings, while SB text is appended.
                            outs = Val(TildaParser(PrevPlay(playid), 70, 34))
                            Select Case outs
                                Case 0
                                    ' The attribute is checked on this play, and the runner
                                    ' attributes on the previous one. The runner is read
                                    ' from the previous play's MATCHUPWINNER node, and the
                                    ' safe/out text and the matchup from this one.
                                    If xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & playid & "]/MATCHUPWINNER").
                                        Attributes(
                                            "sendRunnerSafeOut") IsNot Nothing AndAlso playid > 1 AndAlso
                                        xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & playid - 1 & "]/MATCHUPWINNER").
                                        Attributes("sendRunner") IsNot Nothing AndAlso
                                        xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & playid - 1 & "]/MATCHUPWINNER").
                                        Attributes("sendRunnerSafeOut") IsNot Nothing Then
                                        ' The matchup text does not depend on the string being
                                        ' visited. It is rebuilt the same way, replacing temp, for
                                        ' each string whose fields 32 and 34 are both zero, and
                                        ' only when sendRunnerSafeOut is non-empty.
                                        If _
                                            xmlStats.SelectSingleNode(
                                                "/STATSDATA/PLAYDATA[" & playid & "]/MATCHUPWINNER").Attributes(
                                                "sendRunnerSafeOut").InnerText.Trim() <> "" Then
                                            ' The runner id is read through Val, so empty text
                                            ' gives 0 before ExtractLastName is called.
                                            outs =
                                                Val(
                                                    xmlStats.SelectSingleNode(
                                                        "/STATSDATA/PLAYDATA[" & playid - 1 & "]/MATCHUPWINNER").
                                                        Attributes(
                                                            "sendRunner").InnerText.Trim())
                                            ' The result reads "Run-<name>-<safe/out text> vs
                                            ' <matchup>".
                                            temp = "Run-" & ExtractLastName(outs) & "-" & _
                                                   xmlStats.SelectSingleNode(
                                                       "/STATSDATA/PLAYDATA[" & playid &
                                                       "]/MATCHUPWINNER").Attributes("sendRunnerSafeOut").InnerText.Trim()
                                            temp = temp & " vs " &
                                                   xmlStats.SelectSingleNode(
                                                       "/STATSDATA/PLAYDATA[" & playid & "]/MATCHUPWINNER").Attributes(
                                                           "matchup").InnerText.Trim()
                                        Else
                                            temp = temp
                                        End If

                                    End If
                                Case Else
                                    temp = "CS-" & ExtractLastName(outs)


                            End Select
                        Case Else
                            temp = temp & "SB-" & ExtractLastName(outs)
                            ' Field 26, when non-zero, adds a second name after a comma, for
                            ' example "SB-Name1, Name2".
                            outs = Val(TildaParser(PrevPlay(playid), 70, 26))
                            Select Case outs
                                Case 0
                                    temp = temp
                                Case Else
                                    temp = temp & ", " & ExtractLastName(outs)
                            End Select
                    End Select

                    ' Each visited string's field 10 that is not "0" appends " e-" and the value,
                    ' so up to four error notes can follow in the Run column.
                    If TildaParser(PrevPlay(playid), 70, 10) <> "0" Then
                        temp = temp & " e-" & TildaParser(PrevPlay(playid), 70, 10)
                    End If

                Next
                ' After all four strings are visited, a blank or filled Run cell is written and
                ' the row is closed.
                If temp = "" Then
                    HTMLTable = HTMLTable & TdCHighlightB("&nbsp;", GuestColor, 0)
                Else
                    HTMLTable = HTMLTable & TdCHighlightB(temp, GuestColor, 0)
                End If


                HTMLTable = HTMLTable & "</tr>" & vbCrLf
            End If
        Next

        ' The log table is closed after the last play, and the status controls are reset only on
        ' this path.
        HTMLTable = HTMLTable & "</table>" & vbCrLf
        pb.Value = 0
        lbl.Text = ""

        ' The head, both tables and the foot are joined in that order. This full page is the only
        ' non-empty value the method returns.
        HTMLTable = HTMLHead & vbCrLf & HTMLTable & vbCrLf & HTMLFoot & vbCrLf
        Return HTMLTable

    End Function

#End Region

End Module
