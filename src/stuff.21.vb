' Imports schedule records from a delimited file into the league XML and works out how much
' fatigue a pitcher recovers between days. ImportSchedule removes every game from all 365 day
' nodes, then reads each record into a field array using the SchedNumber mapping. It matches each
' record's date and team initials to a day index and team numbers, then appends a GAME element in
' the day's first free slot. It saves the league file after each record and ends the program when
' done. UpdateFatigue derives a recovery rate from the pitcher's pitch-count or endurance ratings
' and subtracts it once per elapsed day.
Imports System.Xml

Partial Module stuff

    Private Function FindSchedNumberValue(ByVal s As String, ByVal tbTxt As ToolStripTextBox) As Short

        ' Maps a schedule column heading, in any letter case, to its field code from 1 to 12.
        ' Unknown headings return 0 before the text box line runs, so only recognised headings are
        ' echoed.
        Select Case UCase(s)
            Case "DATE" : FindSchedNumberValue = 1
            Case "NUMBER OF GAME" : FindSchedNumberValue = 2
            Case "DAY" : FindSchedNumberValue = 3
            Case "VISITOR" : FindSchedNumberValue = 4
            Case "VISITOR LEAGUE" : FindSchedNumberValue = 5
            Case "VISITOR GAME NUMBER" : FindSchedNumberValue = 6
            Case "HOME" : FindSchedNumberValue = 7
            Case "HOME LEAGUE" : FindSchedNumberValue = 8
            Case "HOME GAME NUMBER" : FindSchedNumberValue = 9
            Case "TIME OF DAY" : FindSchedNumberValue = 10
            Case "POSTPONEMENT" : FindSchedNumberValue = 11
            Case "DATE OF MAKEUP" : FindSchedNumberValue = 12
            Case Else : Return 0
        End Select
        If FindSchedNumberValue <> 0 Then tbTxt.Text &= s & ControlChars.CrLf
    End Function

    Public Sub ImportSchedule(ByVal tbTxt As ToolStripTextBox, ByVal pb As ToolStripProgressBar)

        Dim s(200) As String, LeagueID As String = "", StartOfSheetDate As Date
        Dim GameNum As Short, Counter As Short, T As Short, RecordNumber As Short, OutHomeTeam As Short, OutVisitorTeam As Short, CurrentRecordNum As Short
        Dim GameSlot As Short, HomeNum As Short
        Dim xe As XmlElement, xe2 As XmlElement

        ' Builds January 1 of the season year from the SEASON node, then moves it forward one
        ' year.
        StartOfSheetDate = CDate("#1/1/" & xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim & "#")
        StartOfSheetDate = StartOfSheetDate.AddYears(1)
        SSNum = FreeFile()

        Try
            FileOpen(SSNum, SSFile, OpenMode.Input)
        Catch
            MsgBox("Could not open file.")
            Exit Sub
        End Try

        tbTxt.Text = "Clearing Schedule..."
        pb.Maximum = 365
        For RecordNumber = 1 To 365
            Application.DoEvents()
            pb.Value = RecordNumber

            ' Always removes GAME[1] until the day has none left, so removal never skips a
            ' sibling.
            Do
                xe = xmlBB.SelectSingleNode("/LEAGUEDATA/SCHEDDATA/TODAY[" & RecordNumber & "]/GAME[1]")
                If xe Is Nothing Then Exit Do Else xe.ParentNode.RemoveChild(xe)
            Loop
        Next

        pb.Value = 0
        tbTxt.Text = "Importing Schedule..."
        pb.Maximum = SSRecords
        Do While EOF(SSNum) = False
            Application.DoEvents()

            ' Every slot is reset to "0", so fields a record does not supply read as "0" rather
            ' than keeping the previous record's values.
            For RecordNumber = 0 To 200
                s(RecordNumber) = "0"
            Next

            CurrentRecordNum += 1
            ' The counter wraps to 1 after SSRecords, and record 1 of each block is only read for
            ' its fields, never scheduled.
            If CurrentRecordNum > SSRecords Then CurrentRecordNum = 1
            For RecordNumber = 1 To StatsCount
                ' SchedNumber sends input column n to its field code, so s(1) is the date, s(4)
                ' the visitor, s(7) the home team and s(10) the time of day.
                Input(SSNum, s(SchedNumber(RecordNumber)))
            Next RecordNumber

            pb.Value = CurrentRecordNum

            If CurrentRecordNum <> 1 Then
                ' Field 1 is read as yyyymmdd; "20240415" becomes 04/15/2024.
                Dim dd As Date = CDate("#" & Mid(s(1), 5, 2) & "/" & Mid(s(1), 7, 2) & "/" & Mid(s(1), 1, 4) & "#")
                SchedCurrentRecord = 0
                For Counter = 1 To 365
                    If xmlBB.SelectSingleNode("/LEAGUEDATA/SCHEDDATA/TODAY[" & Counter & "]").Attributes.GetNamedItem("THISDATE").InnerText.Trim = dd Then
                        ' If no day matches, SchedCurrentRecord stays 0 and the game is not added.
                        SchedCurrentRecord = Counter
                        Exit For
                    End If
                Next Counter

                If SchedCurrentRecord > 0 And SchedCurrentRecord <= 365 Then
                    OutHomeTeam = 0
                    OutVisitorTeam = 0
                    ' The last of the 80 team slots whose initials match wins; an unmatched team
                    ' stays 0, and that game is later skipped.
                    For Counter = 1 To 80
                        If s(4) = TeamInitials(Counter) Then
                            OutVisitorTeam = Counter
                        End If
                        If s(7) = TeamInitials(Counter) Then
                            OutHomeTeam = Counter
                        End If
                    Next Counter

                    T = 0
                    HomeNum = 0
                    GameNum = 1
                    ' A missing GAME[Counter] makes the attribute lookup throw, so the catch
                    ' records the first empty slot as GameSlot. GameNum counts the existing games
                    ' on that day that share this visitor or home team, plus one.
                    For Counter = 1 To 50
                        Try
                            T = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/SCHEDDATA/TODAY[" & SchedCurrentRecord & "]/GAME[" & Counter & "]").Attributes.GetNamedItem("VIS").InnerText.Trim)
                            HomeNum = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/SCHEDDATA/TODAY[" & SchedCurrentRecord & "]/GAME[" & Counter & "]").Attributes.GetNamedItem("HOM").InnerText.Trim)

                            If T = OutVisitorTeam Or HomeNum = OutHomeTeam Then GameNum += 1
                        Catch ex As Exception
                            GameSlot = Counter
                            Exit For
                        End Try
                    Next Counter
                    ' Counter only passes 50 when all 50 slots hold games; the file is closed and
                    ' the import stops.
                    If Counter > 50 Then
                        MsgBox("There are no more slots open for games on this day.")
                        FileClose(SSNum)
                        Exit Sub
                    End If
                End If

                ' The ID is the league initials, a dash, then yyyymmdd, two-digit visitor, home
                ' and game numbers. Visitor 3 and home 12 on 2024-04-15 in their first meeting
                ' give "-20240415031201" after the initials.
                LeagueID = LeagueInitials & "-" & dd.Year.ToString & Format$(dd.Month, "00") & Format$(dd.Day, "00") & Format$(OutVisitorTeam, "00") & Format$(OutHomeTeam, "00") & Format$(GameNum, "00")

                If OutVisitorTeam <> 0 And OutHomeTeam <> 0 And SchedCurrentRecord > 0 And SchedCurrentRecord <= 365 Then
                    xe2 = xmlBB.SelectSingleNode("/LEAGUEDATA/SCHEDDATA/TODAY[" & SchedCurrentRecord & "]")
                    ' The new element is reached as child GameSlot-1, which holds when the day's
                    ' children are only its existing GAME elements.
                    xe2.AppendChild(xmlBB.CreateElement("GAME")) : xe2.ChildNodes(GameSlot - 1).InnerText = LeagueID
                    xe2 = xmlBB.SelectSingleNode("/LEAGUEDATA/SCHEDDATA/TODAY[" & SchedCurrentRecord & "]/GAME[" & GameSlot & "]")
                    xe2.SetAttribute("NUM", GameSlot.ToString)
                    xe2.SetAttribute("VIS", OutVisitorTeam.ToString)
                    xe2.SetAttribute("HOM", OutHomeTeam.ToString)
                    xe2.SetAttribute("PLAY", "1")
                    xe2.SetAttribute("DAYNIGHT", "0")
                    ' A time-of-day field of "D" marks a day game (0); anything else, including
                    ' the "0" default, marks a night game (1).
                    If UCase(s(10)) = "D" Then xe2.SetAttribute("DAYNIGHT", "0") Else xe2.SetAttribute("DAYNIGHT", "1")
                End If
                ' Saving after each record keeps games already imported if a later record stops
                ' the import.
                SaveBBFile(xmlBB, BBFile)
                tbTxt.Text = ""
                Visitor = 0 : Home = 0
            End If
        Loop

        pb.Value = 0
        tbTxt.Clear()
        MsgBox("Import Successful!  The program will now end.  Please restart and reload the file.")
        End
    End Sub

    Public Function UpdateFatigue(tm As Short, p As Short, d As Short, FatigueSystem As String) As String

        Dim p100 As Short = 0, Fatigue As Integer = 0, newTF As Integer = 0 : Dim newTFR As Integer = 0
        Dim lastcompiled As Integer = 0, sp As XmlElement, IsPitcher As Boolean = False

        ' A zero team or player returns "0" without reading any data.
        If tm = 0 Or p = 0 Then Return Fatigue

        sp = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/TEAMDATA/TEAM[" & tm & "]")

        If sp.HasAttribute("lastcompiled") = True Then lastcompiled = Val(sp.Attributes.GetNamedItem("lastcompiled").InnerText.Trim) Else lastcompiled = 0

        ' With no valid last-compiled day, d is used, which makes the elapsed day count zero.
        If (lastcompiled = 0 Or lastcompiled >= 365) And d > 0 Then lastcompiled = d

        p100 = FindPlayer100(tm, p)
        If p100 > 0 Then
            ' Only players whose twelfth field of the first position entry is positive get
            ' ratings, so others keep zero fatigue and return "0".
            If Val(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/FIELD/POS[1]").InnerText, 12, 0)) > 0 Then
                Fatigue = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & tm & "]/PLAYERS/PLAYER[" & p100 & "]").Attributes.GetNamedItem("fatigue").InnerText.Trim)
                If FatigueSystem = "pitches" Then
                    newTF = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/PITCH").Attributes.GetNamedItem("pitchCountStart").InnerText.Trim)
                    newTFR = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/PITCH").Attributes.GetNamedItem("pitchCountRelief").InnerText.Trim)
                    ' Ratings are divided by 0.9 and rounded, so a start pitch count of 90 becomes
                    ' 100 and marks a starter (over 75).
                    newTF = Int(newTF / 0.9 + 0.5)
                    newTFR = Int(newTFR / 0.9 + 0.5)
                    If newTFR < 15 Then newTFR = 15
                    If newTF > 75 Then IsPitcher = True
                Else
                    newTF = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/PITCH").Attributes.GetNamedItem("enduranceStart").InnerText.Trim)
                    newTFR = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/PITCH").Attributes.GetNamedItem("enduranceRelief").InnerText.Trim)
                    newTF = Int(newTF / 0.9 + 0.5)
                    newTFR = Int(newTFR / 0.9 + 0.5)
                    If newTFR < 5 Then newTFR = 5
                    If newTF > 20 Then IsPitcher = True
                End If
                ' A starter's rate is never below its relief rate.
                If newTF < newTFR Then newTF = newTFR
            End If
        Else
            p = p : p100 = p100 'breakpoint
        End If

        If IsPitcher = True Then
            ' Starters recover a quarter of their rating per day, at least 20. A rating of 100
            ' gives 25, so three elapsed days remove 75.
            newTF = Int(newTF * 0.25 + 0.5)
            If newTF < 20 Then newTF = 20
            ' The absolute difference counts days in either direction from the last compiled day.
            newTF = newTF * Math.Abs(d - lastcompiled)
            Fatigue -= newTF
        Else
            ' Other pitchers recover a quarter of the relief rating per day, at least 15.
            newTFR = Int(newTFR * 0.25 + 0.5)
            If newTFR < 15 Then newTFR = 15
            newTFR = newTFR * Math.Abs(d - lastcompiled)
            Fatigue -= newTFR
        End If

        ' Recovery never takes fatigue below zero.
        If Fatigue < 0 Then Fatigue = 0
        Return Fatigue.ToString
    End Function

End Module
