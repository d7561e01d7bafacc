Option Explicit On

Imports System.IO
Partial Public Class frmDataImporter
    Inherits System.Windows.Forms.Form

    Private Sub tbBtnRosters_Click(sender As Object, e As EventArgs) Handles tbBtnRosters.Click
        Dim GameGI As String
        Dim GI As String, GameDate As String, LeagueYear As String, GameTeams As String, GameNo As String
        Dim K As Short, I As Integer
        Dim J As Short
        Dim ScheduleDay As Short, W As Short
        Dim TodayGameNode As System.Xml.XmlElement, GI2 As String, ScheduleRoot As String, ScheduleNode As System.Xml.XmlNode
        Dim RosterPlayerCount(1, 40) As Short, Roster As String, StartDay As Short
        Dim PlayerNum As Short
        Dim StatsInput(800) As String  'This array will hold the raw data from the stats file
        Dim H As Short
        Dim Roster1(1) As String

        GI2 = ""
        GameGI = ""
        StartDay = 1
        GI = ""
        Roster = ""
        GameDate = ""
        LeagueYear = ""
        GameTeams = ""
        ScheduleRoot = ""

        'First, close if it is open
        FileClose(SSNum)
        ProgressBar1.Maximum = CInt(Records)

        SSNum = FreeFile()

        Try
            FileOpen(SSNum, SSFile, OpenMode.Input)
        Catch
            MsgBox("Could not open file.")
            Exit Sub
        End Try

        lblProgress.Text = "Extracting Rosters"
        Do While EOF(SSNum) = False  'go for it until you get to the end of the file
            Application.DoEvents()
            ' Fields not mapped by StatsNumber keep "0", which the field 701 check below relies
            ' on.
            For J = 0 To 800
                StatsInput(J) = "0"
            Next
            I = I + 1
            If I > Records Then I = 1  'First record is not number 1 - there are two hidden records at the start of each file (column headings and doesn't work)
            ProgressBar1.Value = I
            lblCount.Text = I.ToString & "/" & Records.ToString

            ' File columns are read in order, and StatsNumber(J) gives the StatsInput index for
            ' column J.
            For J = 1 To StatsCount
                Input(SSNum, StatsInput(StatsNumber(J)))
            Next
            ' GI is first set from the second record because the first is headings.
            If I = 2 Then
                GI = StatsInput(180)
                LeagueYear = StatsInput(702) : GameNo = StatsInput(701)
                GameTeams = Mid(GI, 1, 3)
            End If

            ' A game ends when the game id in field 180 changes or the last record has been counted
            ' (then field 180 is cleared and this is done again). The finished game's rosters are
            ' written before this record is counted, so its players go to the next game.
NextGame:
            If GI <> StatsInput(180) Then
                If I > 1 Then  'at least 2 records so there is a game to look at
                    'go back through BBGame for the game and add stats
                    For W = 1 To 2  'finds the schedule day this game happened on - checks last year and this year because they could be in separate files

                        If W = 1 Then  'this year in BBgame
                            ScheduleRoot = "SCHEDDATA"
                        Else
                            'look at last year in BBGame
                            ScheduleRoot = "SCHEDDATAB"
                        End If

                        If GameNo = "0" Then
                            GameNo = "1"  'game 1 has IGDG = 0 so set to 1
                        End If
                        GameDate = Mid(GI, 4, 8)
                        'GI is the same value at the beginning of the year but it bumps up every time it goes to a new month.
                        'The value in BBschdata is always the first day of the month the year starts in - always has a 1 in the DD
                        GI2 = LeagueInitials & "-" & GameDate & Format(FindTeam(LeagueYear), "00") & Format(FindTeam(GameTeams), "00") & "0" & GameNo & "1"
                        ScheduleDay = 0
                        For J = StartDay To 365  '365 days in a year - normal year - was 366 but that slowed down the program - lots of unnecessary code reading and not getting a match
                            ScheduleNode = xmlBB.SelectSingleNode("/LEAGUEDATA/" & ScheduleRoot & "/TODAY[" & J & "]")

                            ' StartDay moves only once, to the first day that has games. Later
                            ' searches, including the SCHEDDATAB pass and later games, begin
                            ' there.
                            If ScheduleNode.ChildNodes.Count > 0 And StartDay = 1 Then
                                'there is a game scheduled that day
                                StartDay = J
                            End If

                            For K = 1 To ScheduleNode.ChildNodes.Count  'could be more than one game played on the same day
                                TodayGameNode = xmlBB.SelectSingleNode("/LEAGUEDATA/" & ScheduleRoot & "/TODAY[" & J & "]/GAME[" & K & "]")

                                If Not TodayGameNode Is Nothing Then
                                Else
                                    ' Skips a GAME index that the XPath does not find, so
                                    ' InnerText is never read from Nothing.
                                    Continue For
                                End If

                                GameGI = TodayGameNode.InnerText.Trim
                                If GI2 = GameGI Then
                                    Roster1(0) = "x~"
                                    Roster1(1) = "x~"
                                    ' Each roster is stored as "x~" followed by 40 entries, each
                                    ' ending in "~". An empty or unknown name becomes "0", giving
                                    ' for example "x~0~0~...~".
                                    For H = 1 To 40
                                        Roster = ExtractRetro(RosterPlayerCount(0, H))
                                        If Roster = "" Then
                                            Roster = "0"
                                        End If
                                        Roster1(0) &= Roster & "~"

                                        Roster = ExtractRetro(RosterPlayerCount(1, H))
                                        If Roster = "" Then
                                            Roster = "0"
                                        End If
                                        Roster1(1) &= Roster & "~"

                                    Next

                                    TodayGameNode.SetAttribute("vRoster", Roster1(0))
                                    TodayGameNode.SetAttribute("hRoster", Roster1(1))

                                    ScheduleDay = 1
                                    Exit For
                                End If
                            Next

                            If ScheduleDay = 1 Then
                                Exit For
                            End If
                        Next
                    Next

                    ' Counts are cleared only after the finished game is written, so the current
                    ' record starts the next game's rosters.
                    For H = 1 To 40
                        RosterPlayerCount(0, H) = 0
                        RosterPlayerCount(1, H) = 0
                    Next
                    ' GI must take the new id before the check below, or the boundary record's
                    ' players would be lost.
                    GI = StatsInput(180)

                    LeagueYear = StatsInput(702) : GameNo = StatsInput(701)
                    GameTeams = Mid(GI, 1, 3)
                End If

            End If

            ' When field 189 is "0", players from fields 152–159 and 134 go to row 1, and those
            ' from 132 and 161–163 go to row 0. Otherwise the rows are swapped.
            If GI = StatsInput(180) Then
                For H = 152 To 159
                    PlayerNum = FindPlayerRetro(StatsInput(H), PlayerList)
                    If StatsInput(189) = "0" Then
                        'visitor
                        'cycle thru adding Visitor players to arrays
                        'Only one starting pitcher but someone can pitch at any time
                        RosterPlacePlayer(1, PlayerNum, RosterPlayerCount)
                    Else
                        RosterPlacePlayer(0, PlayerNum, RosterPlayerCount)
                    End If
                Next

                'pitchers
                PlayerNum = FindPlayerRetro(StatsInput(132), PlayerList)
                If StatsInput(189) = "0" Then
                    RosterPlacePlayer(0, PlayerNum, RosterPlayerCount)
                Else
                    RosterPlacePlayer(1, PlayerNum, RosterPlayerCount)
                End If

                PlayerNum = FindPlayerRetro(StatsInput(134), PlayerList)
                If StatsInput(189) = "0" Then
                    RosterPlacePlayer(1, PlayerNum, RosterPlayerCount)
                Else
                    RosterPlacePlayer(0, PlayerNum, RosterPlayerCount)
                End If

                For H = 161 To 163
                    PlayerNum = FindPlayerRetro(StatsInput(H), PlayerList)
                    If StatsInput(189) = "0" Then
                        RosterPlacePlayer(0, PlayerNum, RosterPlayerCount)
                    Else
                        RosterPlacePlayer(1, PlayerNum, RosterPlayerCount)
                    End If
                Next

            End If
            If I = Records And StatsInput(180) <> "" Then StatsInput(180) = "" : GoTo NextGame

        Loop
        SaveBBFile(xmlBB, BBFile)
        FileClose(SSNum)

        lblProgress.Text = lblProgress.Text & "Finished"
        ProgressBar1.Value = 0

    End Sub

    ''' <summary>
    ''' Adds p to the first empty (zero) slot of row VH unless it is already there. A player number
    ''' of 0 matches an empty slot and exits at once, so it is never added. With all 40 slots
    ''' filled, any new player is dropped. Slot 0 is never used.
    ''' </summary>
    Sub RosterPlacePlayer(VH As Short, p As Short, ByRef rstr(,) As Short)
        Dim j As Short
        For j = 1 To 40
            If rstr(VH, j) = p Then Exit Sub
        Next
        For j = 1 To 40
            If rstr(VH, j) = 0 Then
                rstr(VH, j) = p
                Exit For
            End If
        Next
    End Sub

    Private Sub tbBtnLineupSlots_Click(sender As Object, e As EventArgs) Handles tbBtnLineupSlots.Click
        ImportLineupSlots()
    End Sub
    Private Sub ImportLineupSlots()
        Dim StatsInput(800) As String  'This array will hold the raw data from the stats file
        Dim J As Short, I As Integer, Line As String
        Dim LineupXML As System.Xml.XmlElement, LHitStats(PlayerLast, 80) As Single, RHitStats(PlayerLast, 80) As Single
        Dim Throws(PlayerLast) As String, Bats(PlayerLast) As String

        Line = ""

        txtFoundLabels.Text = txtFoundLabels.Text & vbNewLine & "Determining Lineup Slots " & vbNewLine

        lblProgress.Text = "Lineup Slots"
        ProgressBar1.Maximum = CInt(Records)
        SSNum = FreeFile()

        Try
            FileOpen(SSNum, SSFile, OpenMode.Input)
        Catch
            MsgBox("Could not open file.")
            Exit Sub
        End Try

        For J = 1 To PlayerLast
            LineupXML = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & J & "]/HIT/STATSvsLHP")
            For I = 0 To 80
                LHitStats(J, I) = Val(TildaParser(LineupXML.InnerText.Trim, 0, I))
            Next
            LineupXML = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & J & "]/HIT/STATSvsRHP")
            For I = 0 To 80
                RHitStats(J, I) = Val(TildaParser(LineupXML.InnerText.Trim, 0, I))
            Next
            LineupXML = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & J & "]")
            ' Columns 32–40 hold lineup-slot counts. They are rebuilt from zero on every import,
            ' while all other columns keep their saved values.
            For I = 32 To 40
                LHitStats(J, I) = 0
                RHitStats(J, I) = 0
            Next
            Throws(J) = LineupXML.GetAttribute("throws").Trim
            Bats(J) = LineupXML.GetAttribute("bats").Trim
        Next

        lblProgress.Text = "Extracting Lineup Slots"
        I = 0
        Do While EOF(SSNum) = False  'go for it until you get to the end of the file
            Application.DoEvents()
            For J = 0 To 800
                StatsInput(J) = "0"
            Next
            I = I + 1
            If I > Records Then I = 1  'First record is not number 1 - there is a hidden record at the start of each file which is column headings - delete if want an accurate starting point
            ProgressBar1.Value = I
            lblCount.Text = I.ToString & "/" & Records.ToString

            For J = 1 To StatsCount
                Input(SSNum, StatsInput(StatsNumber(J)))
            Next
            ' The first record is column headings and is never counted.
            If I = 1 Then Continue Do

            For J = 1 To PlayerLast 'cycle through player list
                ' Only records whose field 151 is "T" are counted, and the count goes to the
                ' player in field 132.
                If StatsInput(132) = PlayerList(J) And StatsInput(151) = "T" Then 'Found the Pitcher and try to get the batting order
                    If FindPitcherHand(StatsInput(132), StatsInput(134), PlayerList, Throws, Bats) = "L" Then
                        ' The slot column is 31 plus the batting position in field 150, so
                        ' position 1 goes to column 32 and position 9 to column 40.
                        LHitStats(J, CInt(31 + Val(StatsInput(150)))) += 1
                    Else
                        RHitStats(J, CInt(31 + Val(StatsInput(150)))) += 1
                    End If
                End If

            Next

        Loop

        'Save the values in XML
        For J = 1 To PlayerLast

            Line = ""
            ' Always writes 81 values, each ending in "~", including column 0.
            For I = 0 To 80
                Line = Line & LHitStats(J, I).ToString & "~"
            Next
            LineupXML = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & J & "]/HIT/STATSvsLHP")
            LineupXML.InnerText = Line
            Line = ""
            For I = 0 To 80
                Line = Line & RHitStats(J, I).ToString & "~"
            Next
            LineupXML = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & J & "]/HIT/STATSvsRHP")
            LineupXML.InnerText = Line

        Next
        SaveBBFile(xmlBB, BBFile)
    End Sub


    Private Sub tbBtnDefense_Click(sender As Object, e As EventArgs) Handles tbBtnDefense.Click
        Defense()
    End Sub

End Class
