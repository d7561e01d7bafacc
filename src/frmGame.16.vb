' Runs unattended schedule play for the game form by repeatedly picking a scheduled game,
' preparing both teams and starting auto-play until no playable game is left. The first pass plays
' with the teams and lineups already loaded; each later pass scans the league XML, day by day up
' to the play-through day, for the first GAME marked PLAY="1" that has no stats file yet. For that
' game it rebuilds the rosters, sets lineups from each team's first preset lineup or the
' schedule's override, and validates both lineups. It then marks the game PLAY="0" and saves the
' league file before play, so the next scan moves past it. CheckEligible builds a roster row from
' player active flags and status attributes when the newer eligibility check leaves a team empty.
Imports System.Math
Imports System.Drawing.Drawing2D
Imports System.IO
Imports System.Xml
Imports System.Xml.XPath

Partial Public Class frmGame
    Inherits System.Windows.Forms.Form

#Region "Global Variables and Types"

#End Region

#Region "Automatic Game Play User Controls"
    Private Sub BeginRunSchedule()
        Dim FileName As String
        Dim CurrentRecord As Short, CurrentGame As Short
        Dim i As Short, G As Integer, GTotal As Short
        Dim TotalDays As Short, ProgramRunCount As Integer, DateOfGame As DateTime
        CurrentRecord = -1
        CurrentGame = 0

        ProgramRunCount = 0
        GTotal = 0
        FileName = Application.StartupPath + "\Pics\Baseball Diamond 6c.png"

        FileName = ""
        ' PLAYTHROUGH is the last schedule day index scanned; when it is 0 the day loop below
        ' never runs, so the second pass finds no game and ends the run.
        TotalDays = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/" + SchedString + "/PLAYTHROUGH").InnerText.Trim)
        If TotalDays <> 0 Then
            DateOfGame = xmlBB.SelectSingleNode("/LEAGUEDATA/" + SchedString + "/TODAY[" + CStr(TotalDays) + "]").Attributes("THISDATE").InnerText.Trim
            ToolTip1.SetToolTip(lblDate, "Today's Date" + vbCrLf + "(Play-Through Date: " + FormatDateTime(DateOfGame, DateFormat.ShortDate))
        End If

        ' Each pass plays one game; the first pass (CurrentRecord = -1) skips the scan and uses
        ' the current teams and lineups.
        Do
            ProgramRunCount = ProgramRunCount + 1
            If CancelFlag = True Then Exit Do

            ' Resets score, inning, outs and both coaches to AI before searching, so each scanned
            ' game starts fresh.
            If CurrentRecord <> -1 Then
                [Global].Visitor = 0
                [Global].Home = 0
                Inning = 1
                Outs = 0
                CurrentRecord = 0
                CurrentGame = 0
                VCoachFile = "AI"
                HCoachFile = "AI"

                For i = 1 To TotalDays
                    Dim node As XmlNode
                    node = xmlBB.SelectSingleNode("/LEAGUEDATA/" + SchedString + "/TODAY[" + CStr(i) + "]")
                    ' Looks for the first GAME with PLAY="1"; the day loop stops once both teams
                    ' are nonzero.
                    For G = 1 To node.ChildNodes.Count
                        Dim ele As XmlElement
                        ele = xmlBB.SelectSingleNode("/LEAGUEDATA/" + SchedString + "/TODAY[" + CStr(i) + "]/GAME[" + CStr(G) + "]")
                        If ele IsNot Nothing Then
                            If ele.GetAttribute("PLAY").Trim() = "1" Then
                                [Global].Visitor = Val(ele.GetAttribute("VIS").Trim)
                                [Global].Home = Val(ele.GetAttribute("HOM").Trim)
                                CurrentRecord = i
                                CurrentGame = G

                                ' DEMO10 registrations may only play games between teams 1 to 10;
                                ' any other pairing clears both teams and leaves this day, which
                                ' moves the scan to the next day.
                                If xmlUser.SelectSingleNode("/USER/REGISTRATION/IDCode").InnerText.Trim = "DEMO10" Then
                                    If (Home >= 1 And Home <= 10) And (Visitor >= 1 And Visitor <= 10) Then
                                        Home = Home
                                        Visitor = Visitor
                                    Else
                                        Home = 0
                                        Visitor = 0
                                        Exit For
                                    End If
                                End If

                                ' The stats file name is visitor initials and number, then home
                                ' initials and number, then the GAME text, with "STATS.XGC"
                                ' appended if missing; e.g. initials "AB" for team 3, "CD" for
                                ' team 7 and text "G1" give "AB3-CD7-G1STATS.XGC" under the
                                ' league's Games folder.
                                FileName = TeamInitials(Visitor) + Visitor.ToString + "-"
                                FileName = FileName + TeamInitials(Home) + Home.ToString + "-"
                                FileName = FileName + xmlBB.SelectSingleNode("/LEAGUEDATA/" + SchedString + "/TODAY[" + CStr(CurrentRecord) + "]/GAME[" + CStr(CurrentGame) + "]").InnerText.Trim
                                If InStr(FileName, "STATS.XGC") = 0 Then
                                    FileName = FilePath + LeagueName + "\Games\" + FileName.Trim + "STATS.XGC"
                                Else
                                    FileName = FilePath + LeagueName + "\Games\" + FileName.Trim
                                End If
                                ' An existing stats file means the game was already played, so it
                                ' is marked played and the teams are cleared; the inner loop still
                                ' exits below, so the scan continues with the next day.
                                If File.Exists(FileName) Then
                                    ele.SetAttribute("PLAY", "0")
                                    [Global].Visitor = 0
                                    [Global].Home = 0
                                End If
                                ' NUM on the day is checked below; a value of 0 or one above
                                ' TotalDays ends the run.
                                GTotal = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/" + SchedString + "/TODAY[" + CStr(CurrentRecord) + "]").Attributes("NUM").InnerText.Trim)
                                DateOfGame = xmlBB.SelectSingleNode("/LEAGUEDATA/" + SchedString + "/TODAY[" + CStr(CurrentRecord) + "]").Attributes("THISDATE").InnerText.Trim
                                lblDate.Text = FormatDateTime(DateOfGame, DateFormat.ShortDate) + " Gm " + CStr(CurrentGame)
                                ' TypeOfGame "SCHEDULE" is what later makes the loop mark this
                                ' game played and save the league file.
                                StatsFile = ele.InnerText.Trim() : TypeOfGame = "SCHEDULE" : WeatherRolled = False

                                If xmlUser.SelectSingleNode("/USER/REGISTRATION/IDCode").InnerText.Trim = "DEMO10" Then
                                    If Visitor > 0 And Visitor <= 10 And (Home > 0 And Home <= 10) Then
                                        Exit For
                                    Else
                                        Visitor = 0
                                        Home = 0
                                    End If
                                Else
                                    Exit For
                                End If
                            End If
                        End If
                    Next
                    If Not (Visitor = 0) And Not (Home = 0) Then Exit For
                Next

                ' No game found, a cleared team or an out-of-range day NUM all end the run;
                ' clearing the stats record counters here as well.
                If (CurrentRecord = 0 And CurrentGame = 0) Or _
                    (Visitor = 0) Or (Home = 0) Or (GTotal > TotalDays) Or (GTotal = 0) Then
                    CurrentRecord = 0
                    CurrentGame = 0
                    Visitor = 0
                    Home = 0
                    StatsCurrentRecord = 0
                    StatsLastRecord = 0
                    Exit Do
                End If

                ' Kept for CheckScheduleLineup and for marking the game played after the stats
                ' file is made.
                SchedCurrentRecord = CurrentRecord
                SchedCurrentGame = CurrentGame

                Dim x As Integer
                ' Clears rows 0 to 2 of the roster table so entries from the previous game cannot
                ' carry over into this one.
                For i = 0 To 2
                    For x = 1 To 100
                        ListRosters(i, x) = 0
                    Next x
                Next i

                CheckEligibleNew(1, TextBox1, ListRosters)
                CheckEligibleNew(2, TextBox1, ListRosters)

                ' Rosters are filled from slot 1, so an empty slot 1 means CheckEligibleNew found
                ' no eligible players; both teams are then rebuilt with the older CheckEligible.
                If ListRosters(1, 1) = 0 Or ListRosters(2, 1) = 0 Then
                    CheckEligible(1)
                    CheckEligible(2)

                End If
                For x = 1 To 9 ' a game found by the scan starts from each team's first preset lineup, not the last game's
                    VLineup(x) = stuff.FindPlayerRetro(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Visitor & "]/LINEUPS/LINEUP[1]/SLOT[" & x & "]").InnerText.Trim, PlayerList)
                    VLineup(x + 10) = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Visitor & "]/LINEUPS/LINEUP[1]/SLOT[" & x & "]").Attributes("pos").InnerText)
                    ' Slots 1 to 9 hold player numbers and 11 to 19 their position codes; the
                    ' player at position code 1 is copied into slot 10, e.g. a code of 1 in slot
                    ' 17 puts VLineup(7) in slot 10.
                    If VLineup(x + 10) = 1 Then VLineup(10) = VLineup(x)
                    HLineup(x) = stuff.FindPlayerRetro(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Home & "]/LINEUPS/LINEUP[1]/SLOT[" & x & "]").InnerText.Trim, PlayerList)
                    HLineup(x + 10) = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Home & "]/LINEUPS/LINEUP[1]/SLOT[" & x & "]").Attributes("pos").InnerText)
                    If HLineup(x + 10) = 1 Then HLineup(10) = HLineup(x)
                Next x
                ' May replace these preset lineups with one stored on the scheduled game.
                CheckScheduleLineup()
            End If

            lblScoreBoardV.Text = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" + CStr(Visitor) + "]/TEAMNAME").InnerText.Trim
            lblScoreBoardH.Text = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" + CStr(Home) + "]/TEAMNAME").InnerText.Trim

            ' ValidateLineup returning True means the lineup cannot be completed; the run is
            ' cancelled and the routine returns without the completion message.
            If ValidateLineup(lblScoreBoardV.Text.Trim, VLineup, tbLblInfo, True) Then
                rtfPBP.Text = "The program is unable to complete a lineup for " + lblScoreBoardV.Text.Trim + ". Please investigate this issue in the Team Management module."
                CancelFlag = True
                StatsLastRecord = 0
                Exit Sub
            End If
            If ValidateLineup(lblScoreBoardH.Text.Trim, HLineup, tbLblInfo, True) Then
                rtfPBP.Text = "The program is unable to complete a lineup for " + lblScoreBoardH.Text.Trim + ". Please investigate this issue in the Team Management module."
                CancelFlag = True
                StatsLastRecord = 0
                Exit Sub
            End If
            ' Both lineups are published only after both pass validation.
            [Global].VLineup = VLineup
            [Global].HLineup = HLineup

            ' The first pass switches CurrentRecord to 0 so every later pass runs the scan; only
            ' scanned games push ListRosters through SetRosters.
            If CurrentRecord = -1 Then
                CurrentRecord = 0
            Else
                SetRosters()
            End If

            CreateStatsFile()

            ' Marking PLAY="0" and saving before play keeps a later scan from picking the same
            ' game again.
            If TypeOfGame = "SCHEDULE" Then
                Dim ele As XmlElement
                ele = xmlBB.SelectSingleNode("/LEAGUEDATA/" + SchedString + "/TODAY[" + CStr(SchedCurrentRecord) + "]/GAME[" + CStr(SchedCurrentGame) + "]")
                ele.SetAttribute("PLAY", "0")
                SaveBBFile(xmlBB, BBFile)
            End If
            ' new code
            Do
                i = i + 1
                Try
                    ' On a successful load i becomes -1 to end the loop; a failure reports the
                    ' error and leaves the routine.
                    xmlStats.Load(StatsFile)
                    i = -1
                Catch ex As Exception
                    MsgBox("Unable to load stats file, " + StatsFile + vbCrLf + ex.ToString)
                    Exit Sub
                End Try
            Loop Until i = -1 Or i > 10
            ' end new code
            Dim gameDate As DateTime
            ' The board date comes from the loaded stats file's GAMEDATE rather than the schedule
            ' day.
            gameDate = xmlStats.SelectSingleNode("/STATSDATA/GAMEDATE").InnerText.Trim
            lblDate.Text = CStr(gameDate.Date.ToShortDateString)

            FatigueSystem = FatigueSystem

            ' Each side first gets a call with player 0, then one call per lineup slot 1 to 10
            ' with that slot's position code from slot i + 10.
            DropDownPositions(0, "V", 0, 0)
            For i = 1 To 10
                DropDownPositions(VLineup(i), "V", i, VLineup(i + 10))
            Next
            DropDownPositions(0, "H", 0, 0)
            For i = 1 To 10
                DropDownPositions(HLineup(i), "H", i, HLineup(i + 10))
            Next

            BeginGameSettings()

            HighlightBatter("V", BatterV, Color.GreenYellow)
            HighlightBatter("H", BatterH, Color.MistyRose)
            UpdateFatiguePanels(VLineup(10), prgPitcherV, FatigueV, lblVPitLR, lblRatPV, VPitches)
            UpdateFatiguePanels(HLineup(10), prgPitcherH, FatigueH, lblHPitLR, lblRatPH, HPitches)
            DisplayRunners()
            CBS = 2
            ' When auto-play returns, the outer loop goes on to scan for the next unplayed game.
            CommandButtonsAutoPlay()
        Loop While CurrentRecord <> 366

        MsgBox("All scheduled games completed.")

        ' For MASTER10 registrations, StealReport.csv in the startup folder is deleted and written
        ' again with str1, retrying up to 1000 times on failure and showing the last error.
        If xmlUser.SelectSingleNode("/USER/REGISTRATION/IDCode").InnerText.Trim = "MASTER10" Then
            Dim str1, str2 As String
            Dim ff As Short
            str1 = ""
            str2 = ""
            ff = FreeFile()
            i = 0
            Do
                i = i + 1
                If File.Exists(Application.StartupPath + "\StealReport.csv") Then Kill(Application.StartupPath + "\StealReport.csv")
                Try
                    FileOpen(ff, Application.StartupPath + "\StealReport.csv", OpenMode.Output, OpenAccess.Write)
                    Print(ff, str1)
                    FileClose(ff)
                    i = -1
                Catch ex As Exception
                    If i > 1000 Then
                        MsgBox(ex.ToString)
                        Exit Do
                    End If
                End Try
            Loop Until i > 1000 Or i = -1
        End If

    End Sub

#End Region

#Region "Rosters for Games and Display Specific Team Players"

    Private Sub SetRosters()
        [Global].Rosters = ListRosters
        Exit Sub

    End Sub

    ''' <summary>
    ''' Applies the lineup stored on the scheduled game, if any, then checks eligibility, fills
    ''' benches, adjusts defense and labels lineup players on the board.
    ''' </summary>
    Private Sub CheckScheduleLineup()
        Dim i As Short, ii As Short
        Dim iNum As Short
        Dim element As XmlElement
        Dim schedule As Boolean = False
        Dim playerName As String = ""

        schedule = False
        ' Needs the day and game saved by BeginRunSchedule; with either at 0 there is no schedule
        ' entry to read.
        If SchedCurrentGame = 0 Or SchedCurrentRecord = 0 Then Exit Sub

        element = xmlBB.SelectSingleNode("/LEAGUEDATA/" + SchedString + "/TODAY[" + CStr(SchedCurrentRecord) + "]/GAME[" + CStr(SchedCurrentGame) + "]")
        ' Both tilde-separated lineup attributes must exist, and field 0 of either being "x"
        ' switches on the override.
        If element.HasAttribute("vLineup") = True And element.HasAttribute("hLineup") = True Then
            If stuff.TildaParser(element.Attributes("vLineup").InnerText.Trim, 20, 0) = "x" Then
                schedule = True
            End If
            If stuff.TildaParser(element.Attributes("hLineup").InnerText.Trim, 20, 0) = "x" Then
                schedule = True
            End If
        End If

        If schedule = True Then
            ' there is a change in roster.
            For i = 1 To 10

                playerName = stuff.TildaParser(element.Attributes("vLineup").InnerText.Trim, 20, i)
                iNum = stuff.FindPlayerRetro(playerName, PlayerList)
                VLineup(i) = iNum

                playerName = stuff.TildaParser(element.Attributes("hLineup").InnerText.Trim, 20, i)
                iNum = stuff.FindPlayerRetro(playerName, PlayerList)
                HLineup(i) = iNum
            Next

            For i = 11 To 20
                iNum = Val(stuff.TildaParser(element.Attributes("vLineup").InnerText.Trim, 20, i))
                VLineup(i) = iNum
                iNum = Val(stuff.TildaParser(element.Attributes("hLineup").InnerText.Trim, 20, i))
                HLineup(i) = iNum
            Next
        End If

        CheckEligibleSched(Visitor, VLineup)
        CheckEligibleSched(Home, HLineup)

        PopulateBench(1)
        PopulateBench(2)
        ' Benches are filled before the defensive adjustment and again after labelling.
        XXAutoFixDefense()

        ' Only lineup players found in the team's roster row are labelled; a slot whose player is
        ' not on the roster gets no label.
        For i = 1 To 10
            iNum = VLineup(i)

            For ii = 1 To 100
                If iNum = ListRosters(1, ii) Then
                    LabelizePlayer(iNum, "V", i)
                    Exit For
                End If

            Next
        Next
        For i = 1 To 10
            iNum = HLineup(i)

            For ii = 1 To 100
                If iNum = ListRosters(2, ii) Then
                    LabelizePlayer(iNum, "H", i)
                    Exit For
                End If

            Next
        Next
        ShowTeam("V")
        ShowTeam("H")
        PopulateBench(1)
        PopulateBench(2)

    End Sub

#End Region

#Region "Check for Eligible Players at Start of Season"
    ''' <summary>
    ''' VH 1 fills the visitor's roster row and VH 2 the home team's, from up to 100 PLAYER entries
    ''' on that team.
    ''' </summary>
    Public Sub CheckEligible(ByVal VH As Short)
        Dim SearchTeam As String = ""
        Dim SearchActive As String
        Dim i As Short
        Dim SearchInjury As String
        Dim CheckNum As Short
        Dim SearchList As Short
        Dim ele As XmlElement
        Dim SearchStatus As String
        Dim TeamName As Short = 0
        Dim ErrorNotEligible As String
        SearchInjury = ""
        ErrorNotEligible = ""
        If VH = 1 Then
            TeamName = Visitor
        Else
            TeamName = Home
        End If
        SearchList = 0
        For i = 1 To 100
            CheckNum = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" + CStr(TeamName) + "]/PLAYERS/PLAYER[" + CStr(i) + "]").InnerText.Trim)
            ' A player with no "active" attribute makes the read throw; the catch zeroes CheckNum
            ' so that player is skipped.
            Try
                SearchActive = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" + CStr(TeamName) + "]/PLAYERS/PLAYER[" + CStr(i) + "]").Attributes("active").InnerText.Trim

            Catch ex As Exception
                CheckNum = 0

            End Try

            If CheckNum <> 0 Then
                ele = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" + CStr(CheckNum) + "]")

                ' A player joins the roster only when active is "Y" and the status attribute for
                ' the current league record is "N"; entries are packed from slot 1 in document
                ' order.
                If ele.GetAttribute("status" + CStr(LeagueCurrentRecord)).Trim = "N" And SearchActive = "Y" Then
                    SearchList = SearchList + 1
                    ListRosters(VH, SearchList) = CheckNum

                End If

                ' Active players with any other status get an explanation line built from status1:
                ' "S" reads "for the season", and "G" followed by a count, e.g. "G5", reads "for 5
                ' more games".
                If Not (ele.GetAttribute("status" + CStr(LeagueCurrentRecord)).Trim = "N") And SearchActive = "Y" Then
                    SearchStatus = ele.GetAttribute("status1")

                    Select Case Mid(SearchStatus, 1, 1)
                        Case "S"
                            SearchStatus = " for the season"
                        Case "G"
                            SearchStatus = " for " + Mid(SearchStatus, 2) + " more games"
                    End Select
                    ErrorNotEligible = ErrorNotEligible + ExtractFirstName(CheckNum) + " " + ExtractLastName(CheckNum) + _
                        " out " + SearchStatus + vbCrLf
                End If

            End If

        Next

        ' Second pass removes roster entries for which FindPlayer100 returns 0; removed entries
        ' leave zero gaps and the later entries stay where they are.
        For i = 1 To 100
            If ListRosters(VH, i) <> 0 Then
                If FindPlayer100(TeamName, ListRosters(VH, i)) = 0 Then ListRosters(VH, i) = 0

            End If
        Next

    End Sub

#End Region


End Class
