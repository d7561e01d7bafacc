' Builds league schedules inside the XML league document held in xmlBB. One path imports an
' as-played schedule from a delimited file, one game per record, into the SCHEDDATAB branch. The
' other generates a schedule by series for the branch named by SchedString. Team, division and
' conference layout lives in shared arrays (TeamNames, CDTname, CDTnumber, CDTtotal) indexed by
' conference, division and slot. DetermineTeamsDivConf and FindTeamsDivisionOrConference read
' those arrays, and BuildSchedule drives the polygon builders and ScheduleDates2 from them. Each
' finished import or build ends with SaveBBFile and a reset of the cursor and progress bar.
Imports System.Xml

Partial Public Class frmSchedule
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads SSFile record by record and adds one GAME element per record under the SCHEDDATAB day
    ''' whose THISDATE equals the record's date. The file must already be described by Records,
    ''' StatsCount and SchedNumber, which AsPlayedToolStripMenuItem_Click sets up by calling
    ''' OpenCSVUniversal first. Records whose date or teams cannot be matched are read but add
    ''' nothing.
    ''' </summary>
    Private Sub ImportScheduleB()
        Dim FirstDate As Date
        Dim LastDate As Date
        Dim LegalDate As Date
        Dim DateString As String
        Dim i As Int16
        Dim j As Int16

        ' Fields are not kept in file order: each one is stored in the slot named by SchedNumber,
        ' so fixed slots such as 700 (date), 702 (visitor), 703 (home), 10 (day/night) and 711 to
        ' 749 (lineups) can be read directly.
        Dim StatsLine(800) As String
        Dim dVname As String
        Dim tThisGame As Date
        dVname = ""
        DateString = ""

        Dim FirstRecordFound As Int32
        Dim tHome As Int16, tAway As Int16
        Dim fmtHome As String, fmtAway As String

        ' The schedule year runs from January 1 of the SEASON value to January 1 of the next year;
        ' LastDate is only written to ENDDATE.
        FirstDate = CDate("#1/1/" & xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim & "#")
        LastDate = CDate("#1/1/" & xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim & "#")
        ' Ends up as the index of the first day that received a record and is stored in FIRSTGAME
        ' after the loop.
        FirstRecordFound = 1
        LastDate = LastDate.AddYears(1)

        Dim DeleteSkedAnswer As DialogResult
        Dim xmlElement As XmlElement
        Dim xmlGAME As XmlElement

        Dim k As Short

        Me.Cursor = Cursors.WaitCursor
        ' FreeFile supplies an unused legacy file number; if the open fails, the method returns
        ' before any prompt or change to xmlBB.
        SSNum = FreeFile()
            Try
                FileOpen(SSNum, SSFile, OpenMode.Input)
            Catch
                MsgBox("Could not open file.")
                Me.Cursor = Cursors.Default
                Exit Sub
            End Try

        ' Clearing is saved right away, so a Yes empties the saved schedule even if the import
        ' stops later.
        DeleteSkedAnswer = MsgBox("Do you want to delete all games on schedule before conducting import?", MsgBoxStyle.YesNo, "Clear Schedule")
        If DeleteSkedAnswer = MsgBoxResult.Yes Then
            ClearEntireSchedule()
            SaveBBFile(xmlBB, BBFile)
        End If

        tbTxtInfo.Text = "Creating player list"
        For i = 1 To PlayerLast
            PlayerList(i) = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CStr(i) & "]").Attributes("retro").InnerText.Trim
        Next i
        ' Gives each of the 365 TODAY nodes a date if it has none, e.g. day 32 becomes FirstDate
        ' plus 31 days, February 1. The import matches records to days through these strings, so
        ' they must exist before the loop.
        For i = 1 To 365
            xmlElement = xmlBB.SelectSingleNode("/LEAGUEDATA/SCHEDDATAB/TODAY[" & CStr(i) & "]")
            If (xmlElement.GetAttribute("THISDATE") = "") Then
                xmlElement.SetAttribute("THISDATE", FirstDate.AddDays(i - 1).ToString())
            End If
        Next i

        ' Writes the schedule header: season, date range, first game day 1 and play-through day
        ' 365. FIRSTGAME is rewritten after the import.
        xmlElement = xmlBB.SelectSingleNode("/LEAGUEDATA/SCHEDDATAB/SEASON")
        xmlElement.InnerText = xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim

        xmlElement = xmlBB.SelectSingleNode("/LEAGUEDATA/SCHEDDATAB/BEGINDATE")
        xmlElement.InnerText = FirstDate.ToString

        xmlElement = xmlBB.SelectSingleNode("/LEAGUEDATA/SCHEDDATAB/ENDDATE")
        xmlElement.InnerText = LastDate.ToString

        xmlElement = xmlBB.SelectSingleNode("/LEAGUEDATA/SCHEDDATAB/FIRSTGAME")
        xmlElement.InnerText = "1"

        xmlElement = xmlBB.SelectSingleNode("/LEAGUEDATA/SCHEDDATAB/PLAYTHROUGH")
        xmlElement.InnerText = "365"

        ProgressBar1.Maximum = Records
        tbTxtInfo.Text = "Importing games"
        Do Until EOF(SSNum)
            Application.DoEvents()
            ' Resets every slot to "0" so that fields not mapped by SchedNumber never carry over
            ' from the previous record.
            For i = 0 To 800
                StatsLine(i) = "0"
            Next
            ' j counts records for the progress bar and wraps to 1 after Records, so the first
            ' record, and each one after a wrap, takes the j = 1 path.
            j += 1
            If j > Records Then j = 1

            For i = 1 To StatsCount
                Input(SSNum, StatsLine(SchedNumber(i)))
            Next

            ProgressBar1.Value = j

            ' The record with j = 1 is read but never imported.
            If j <> 1 Then
                ' The date field is read as yyyymmdd; for example, "20010403" gives month "04",
                ' day "03", year "2001", so 3 April 2001.
                LegalDate = CDate("#" & Mid(StatsLine(700), 5, 2) & "/" & Mid(StatsLine(700), 7, 2) & "/" & Mid(StatsLine(700), 1, 4) & "#")
                SchedCurrentRecord = 0
                ' SchedCurrentRecord stays 0 when no day matches, which blocks the insert below.
                For i = 1 To 365
                    tThisGame = CDate(xmlBB.SelectSingleNode("/LEAGUEDATA/SCHEDDATAB/TODAY[" & CStr(i) & "]").Attributes("THISDATE").InnerText.Trim)
                    If tThisGame = LegalDate Then
                        SchedCurrentRecord = i
                        If FirstRecordFound = 1 Then FirstRecordFound = i
                        Exit For
                    End If
                Next

                tHome = 0
                tAway = 0
                ' Team codes may use either the league initials or the retro initials; the loop
                ' does not stop at a match, so if several slots match, the last one wins.
                For i = 1 To 80
                    If StatsLine(702) = TeamInitials(i) Or StatsLine(702) = RetroInitials(i) Then tAway = i
                    If StatsLine(703) = TeamInitials(i) Or StatsLine(703) = RetroInitials(i) Then tHome = i
                Next

                ' Looks for the first empty GAME position of the day, up to 50, and fills only
                ' that one.
                For i = 1 To 50
                    xmlElement = xmlBB.SelectSingleNode("/LEAGUEDATA/SCHEDDATAB/TODAY[" & SchedCurrentRecord & "]/GAME[" & i & "]")
                    ' A game is added only when the day and both teams were found; otherwise the
                    ' scan finds nothing to do.
                    If xmlElement Is Nothing And tAway <> 0 And tHome <> 0 And SchedCurrentRecord <> 0 Then
                        xmlElement = xmlBB.SelectSingleNode("/LEAGUEDATA/SCHEDDATAB/TODAY[" & SchedCurrentRecord & "]")
                        xmlElement.AppendChild(xmlBB.CreateElement("GAME"))

                        xmlElement = xmlBB.SelectSingleNode("/LEAGUEDATA/SCHEDDATAB/TODAY[" & SchedCurrentRecord & "]/GAME[" & i & "]")
                        xmlElement.SetAttribute("NUM", i.ToString)
                        xmlElement.SetAttribute("VIS", tAway.ToString)
                        xmlElement.SetAttribute("HOM", tHome.ToString)
                        xmlElement.SetAttribute("PLAY", "1")
                        If UCase(StatsLine(10)) = "D" Then xmlElement.SetAttribute("DAYNIGHT", "1") Else xmlElement.SetAttribute("DAYNIGHT", "0")

                        ' Game key: league initials, date, two-digit visitor and home numbers,
                        ' then "011". For example, initials AB, 3 April 2001, visitor 5 and home
                        ' 12 give "AB-200104030512011".
                        DateString = LeagueInitials & "-" & LegalDate.Year.ToString & Format(LegalDate.Month, "00") & Format(LegalDate.Day, "00") & Format(tAway, "00") & Format(tHome, "00") & "011"
                        ' Checks the day's earlier games only, since the scan stops at an empty
                        ' slot or at k = i. If one already has the same key, the new game's suffix
                        ' becomes "021".
                        For k = 1 To 50
                            xmlGAME = xmlBB.SelectSingleNode("/LEAGUEDATA/SCHEDDATAB/TODAY[" & SchedCurrentRecord & "]/GAME[" & CStr(k) & "]")
                            If xmlGAME IsNot Nothing And Not (i = k) Then
                                If DateString = xmlGAME.InnerText.Trim Then
                                    DateString = LeagueInitials & "-" & LegalDate.Year.ToString & Format(LegalDate.Month, "00") & Format(LegalDate.Day, "00") & Format(tAway, "00") & Format(tHome, "00") & "021"
                                    Exit For
                                End If
                            Else
                                Exit For
                            End If
                        Next k
                        xmlElement.InnerText = DateString

                        ' The first lineup token is "x" when slot 711 is not "0", else "0". Both
                        ' lineups test slot 711.
                        If StatsLine(711) <> "0" Then
                            dVname = "x~"
                            fmtHome = "x~"
                        Else
                            dVname = "0~"
                            fmtHome = "0~"
                        End If

                        ' Each lineup string holds ten raw fields (711 to 720 visitor, 731 to 740
                        ' home), then nine numeric fields (721 to 729, 741 to 749), then a closing
                        ' "1", all separated by "~".
                        For k = 1 To 10
                            dVname = dVname & StatsLine(710 + k) & "~"
                            fmtHome = fmtHome & StatsLine(730 + k) & "~"
                        Next
                        For k = 1 To 9
                            dVname = dVname & Val(StatsLine(720 + k)) & "~"
                            fmtHome = fmtHome & Val(StatsLine(740 + k)) & "~"
                        Next
                        dVname = dVname & "1~"
                        fmtHome = fmtHome & "1~"

                        xmlElement.SetAttribute("vLineup", dVname)
                        xmlElement.SetAttribute("hLineup", fmtHome)

                        Exit For ' There can be no more than 50 games in one days' schedule, so if
                    End If          ' we've found a valid team, there's no point in looking any further
                Next i
            End If
        Loop
        FileClose(SSNum)
        ' Replaces the "1" written earlier with the first matched day index.
        xmlElement = xmlBB.SelectSingleNode("/LEAGUEDATA/SCHEDDATAB/FIRSTGAME")
        xmlElement.InnerText = FirstRecordFound.ToString

        SaveBBFile(xmlBB, BBFile)
        ProgressBar1.Value = 0
        Me.Cursor = Cursors.Default
        tbTxtInfo.Text = "Import complete"
    End Sub

    ''' <summary>
    ''' Switches the form to the as-played schedule and prepares the file description before
    ''' importing; ImportScheduleB always writes to SCHEDDATAB whatever SchedString holds.
    ''' </summary>
    Private Sub AsPlayedToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AsPlayedToolStripMenuItem.Click
        rdoUseAsPlayedSched.Checked = True
        SchedString = "SCHEDDATAB"
        OpenCSVUniversal()
        ImportScheduleB()
    End Sub

    ''' <summary>
    ''' Clears the schedule only after a Yes; this handler does not call SaveBBFile.
    ''' </summary>
    Private Sub tbBtnDeleteAllGames_Click(sender As Object, e As EventArgs) Handles tbBtnDeleteAllGames.Click
        Dim DeleteSkedAnswer As DialogResult

        DeleteSkedAnswer = MsgBox("Delete all games on the schedule?", MsgBoxStyle.YesNo, "Delete All Games")
        If DeleteSkedAnswer = MsgBoxResult.Yes Then ClearEntireSchedule()
    End Sub

    ''' <summary>
    ''' Stores the day number SkedCurrent as both FIRSTGAME and the jump attribute of the active
    ''' schedule, and shows it in the start-date box. The tooltip shows the calendar's selected
    ''' date.
    ''' </summary>
    Private Sub btnGenSchedStartDate_Click(sender As Object, e As EventArgs) Handles btnGenSchedStartDate.Click
        Dim xmlElement As XmlElement

        xmlElement = xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/FIRSTGAME")
        xmlElement.InnerText = SkedCurrent.ToString

        xmlElement = xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString)
        xmlElement.SetAttribute("jump", SkedCurrent.ToString)

        txtGenSchedStartDate.Text = SkedCurrent.ToString
        ToolTip1.SetToolTip(txtGenSchedStartDate, Calendar1.SelectionRange.Start.ToString())

    End Sub

    Private Sub btnAutoSchedule_Click(sender As Object, e As EventArgs) Handles btnAutoSchedule.Click
        BuildSchedule()
    End Sub

    ''' <summary>
    ''' Checks the settings, snapshots or discards the existing games into tmpCalendar, and then
    ''' runs the builders pass by pass. It finishes with ScheduleDates2, a save, and a redraw of the
    ''' schedule.
    ''' </summary>
    Private Sub BuildSchedule()
        Dim DeleteSkedAnswer As DialogResult

        Dim i As Int16, j As Int16, k As Int16, q As Int16, tTeam As Int16, tNumDay As Int16
        Dim Line1 As Int16, Line2 As Int16

        Dim DivConCount(,) As Short = New Short(2, 4) {}
        Dim DateString2 As String = ""

        Dim xmlElement As XmlElement
        Dim iDiv As Int16
        Dim DivReps As Int16 = 0, CnfReps As Int16 = 0, NonCnfReps As Int16 = 0
        Dim ShouldBreak As Int16


        ' A start day must be set (via btnGenSchedStartDate), at least one league chosen, and the
        ' original schedule active.
        If Val(txtGenSchedStartDate.Text) = 0 Then
            MsgBox("Please set a start date, first.")
            Exit Sub
        ElseIf chkLeague1.Checked = False And chkLeague2.Checked = False Then
            MsgBox("At least one of the ""Generate For:"" check boxes must be checked.")
            Exit Sub
        ElseIf SchedString = "SCHEDDATAB" Then
            MsgBox("This option is only availabe for the ""Original"" schedule.")
            Exit Sub
        End If

        ' Yes clears now; No keeps the current games in tmpCalendar and clears afterwards; Cancel
        ' stops before any change.
        DeleteSkedAnswer = MsgBox("Do you want delete the games on the current schedule?", MsgBoxStyle.YesNoCancel, "Generate New Schedule")
        If DeleteSkedAnswer = MsgBoxResult.Cancel Then Exit Sub

        If numGmsDiv.Value Mod numSeriesLengthDiv.Value <> 0 Then
            MsgBox("The number of divisional games is not divisible by the series length.  In this version, they must be divisible.")
            Exit Sub
        ElseIf numSeriesLengthCnf.Value > 0 AndAlso numGmsConf.Value Mod numSeriesLengthCnf.Value <> 0 Then
            MsgBox("The number of conference games is not divisible by the series length.  In this version, they must be divisible.")
            Exit Sub
        End If

        ' \ is integer division, so adding 0.5 and taking Int still gives the quotient: 12 games
        ' in series of 3 gives 4 passes. Non-conference counts are not checked for divisibility,
        ' so 10 games in series of 3 gives 3.
        If Val(numSeriesLengthDiv.Value) > 0 Then DivReps = Int(Val(numGmsDiv.Value) \ Val(numSeriesLengthDiv.Value) + 0.5) Else DivReps = 0
        If Val(numSeriesLengthCnf.Value) > 0 Then CnfReps = Int(Val(numGmsConf.Value) \ Val(numSeriesLengthCnf.Value) + 0.5) Else CnfReps = 0
        If Val(numSeriesLengthNonCnf.Value) > 0 Then NonCnfReps = Int(Val(numGmsNonConf.Value) \ Val(numSeriesLengthNonCnf.Value) + 0.5) Else NonCnfReps = 0

        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()
        ProgressBar1.Maximum = 8
        ProgressBar1.Value = 1

        If DeleteSkedAnswer = MsgBoxResult.Yes Then
            ClearEntireSchedule()
        End If

        ProgressBar1.Value = 2

        If chkLeague1.Checked = True Then
            For tTeam = 1 To 4
                DivConCount(1, tTeam) = FindTeamsDivisionOrConference(1, tTeam, "d")
            Next
        End If
        If chkLeague2.Checked = True Then
            For tTeam = 1 To 4
                DivConCount(2, tTeam) = FindTeamsDivisionOrConference(2, tTeam, "d")
            Next
        End If

        ' With No, the existing games are copied compactly. Line2 advances once for each day that
        ' has any game, so games on days 3 and 7 land in rows 1 and 2, keeping their GAME
        ' positions and visitor/home numbers.
        Array.Clear(tmpCalendar, 0, tmpCalendar.Length)
        For i = 1 To 365
            For j = 1 To 50
                For k = 0 To 1
                    If DeleteSkedAnswer = MsgBoxResult.Yes Then
                        tmpCalendar(i, j, k) = 0
                    Else
                        If k = 0 Then
                            xmlElement = xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & i & "]/GAME[" & j & "]")
                            If Not (xmlElement Is Nothing) Then
                                If Line1 <> i Then
                                    Line1 = i
                                    Line2 += 1
                                End If
                                tmpCalendar(Line2, j, 0) = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & i & "]/GAME[" & j & "]").Attributes("VIS").InnerText.Trim)
                                tmpCalendar(Line2, j, 1) = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & i & "]/GAME[" & j & "]").Attributes("HOM").InnerText.Trim)
                            End If
                        End If
                    End If
                Next k
            Next j
        Next i

        ' Clearing happens only after the copy, so the snapshot in tmpCalendar outlives the
        ' cleared XML.
        If DeleteSkedAnswer = MsgBoxResult.No Then ClearEntireSchedule()

        xmlElement = xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString)
        xmlElement.SetAttribute("jump", txtGenSchedStartDate.Text.Trim)

        ProgressBar1.Value = 3

        tNumDay = 0
        iDiv = 0
        Dim iDivMin As Short, iDivMax As Short

        ' Only league 1 gives the range 1 to 1, only league 2 gives 2 to 2, and both give 1 to 2.
        If chkLeague1.Checked = True Then iDivMin = 1 Else iDivMin = 2
        If chkLeague2.Checked = True Then iDivMax = 2 Else iDivMax = 1

        For j = iDivMin To iDivMax
            ' Each pass runs both division builders; each one skips the division sizes it does
            ' not handle, so even and odd divisions both get their games.
            If CDTtotal(j, 1) Mod 2 = 0 Then
                ' tNumDay counts passes. Passes up to DivReps run the division builders; later
                ' passes run the conference and non-conference builders with the offset tNumDay -
                ' DivReps. The loop ends only when that offset exceeds both counts. For example,
                ' DivReps 2, CnfReps 1 and NonCnfReps 3 give division passes 1 and 2, both
                ' builders on pass 3, non-conference only on passes 4 and 5, and a stop on pass 6.
                Do
                    tNumDay += 1
                    q = 0
                    ShouldBreak = -1

                    If tNumDay <= DivReps Then BuildDivPolygonEven(0, tNumDay, DivReps) : BuildDivPolygonOdd(0, tNumDay, DivReps)

                    If tNumDay > DivReps Then
                        If tNumDay - DivReps <= CnfReps Then
                            BuildCnfPolygon(0, tNumDay - DivReps, CnfReps)
                            ShouldBreak = -1
                        Else
                            ShouldBreak = -2
                        End If
                        If tNumDay - DivReps <= NonCnfReps Then
                            BuildNonPolygon(0, tNumDay - DivReps, NonCnfReps)
                            ShouldBreak = -1
                        Else
                            If ShouldBreak = -2 Then ShouldBreak = -2 Else ShouldBreak = -1
                        End If
                    End If
                Loop Until ShouldBreak = -2
            Else
                ' Same pass logic as above; only the order of the odd and even division builders
                ' differs, chosen by the parity of CDTtotal(j, 1).
                Do
                    tNumDay += 1
                    q = 0
                    ShouldBreak = -1
                    If tNumDay <= DivReps Then BuildDivPolygonOdd(0, tNumDay, DivReps) : BuildDivPolygonEven(0, tNumDay, DivReps)
                    If tNumDay > DivReps Then
                        If tNumDay - DivReps <= CnfReps Then
                            BuildCnfPolygon(0, tNumDay - DivReps, CnfReps)
                            ShouldBreak = -1
                        Else
                            ShouldBreak = -2
                        End If
                        If tNumDay - DivReps <= NonCnfReps Then
                            BuildNonPolygon(0, tNumDay - DivReps, NonCnfReps)
                            ShouldBreak = -1
                        Else
                            If ShouldBreak = -2 Then ShouldBreak = -2 Else ShouldBreak = -1
                        End If
                    End If
                Loop Until ShouldBreak = -2
            End If
        Next
        ProgressBar1.Value = 8

        ' After all passes, ScheduleDates2 runs, and then the result is saved and shown at
        ' SkedCurrent with the original schedule selected.
        ScheduleDates2()

        SaveBBFile(xmlBB, BBFile)

        ShowSched(SkedCurrent)
        tbTxtInfo.Text = "Finished Building Schedule"
        rdoUseOriginalSched.Checked = True
        ProgressBar1.Value = 0
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Maps the 80 team slots to conference, division and position, fills CDTname and CDTnumber,
    ''' adds up CDTtotal, and shows the team, division and conference counts. The label text is
    ''' saved and restored around the progress display.
    ''' </summary>
    Private Sub DetermineTeamsDivConf()
        Dim dv As Short, cf As Short, tmp As Short, tDiv As Short
        Dim tblTemp As String

        tblTemp = tbLblSchedCurrentRecord.Text
        ProgressBar1.Maximum = 80
        Me.Cursor = Cursors.WaitCursor
        For tmp = 1 To 80


            Application.DoEvents()
            ProgressBar1.Value = tmp
            tbLblSchedCurrentRecord.Text = tmp.ToString

            ' Slots run ten per division and forty per conference. Slot 57 gives position 7,
            ' conference 56\40+1 = 2, division 56\10+1 = 6, less 4, so 2. Slot 40 gives position
            ' 10, conference 1, division 4.
            tDiv = tmp Mod 10
            If tDiv = 0 Then tDiv = 10

            cf = (tmp - 1) \ 40 + 1
            dv = (tmp - 1) \ 10 + 1
            dv = dv - ((cf - 1) * 4)

            ' A division is counted when its first slot (slot mod 10 = 1) has a team, and a
            ' conference when slot mod 40 = 1 does. tmCnt, dvCnt and cfCnt are added to here, not
            ' reset.
            If TeamNames(tmp) <> "" Then
                tmCnt += 1
                If tmp Mod 10 = 1 Then dvCnt += 1
                If tmp Mod 40 = 1 Then cfCnt += 1
                CDTname(cf, dv, tDiv) = TeamInitials(tmp)
            Else
                CDTname(cf, dv, tDiv) = ""
            End If
            If Trim2(CDTname(cf, dv, tDiv)) <> "" Then CDTnumber(cf, dv, tDiv) = tmp
        Next
        ' Here cf is reused as the position index 1 to 10. CDTtotal(0, 0) collects the league-wide
        ' total and CDTtotal(conference, division) the per-division totals.
        For tmp = 1 To 2
            For dv = 1 To 4
                For cf = 1 To 10
                    If CDTnumber(tmp, dv, cf) <> 0 Then
                        CDTtotal(0, 0) += 1
                        CDTtotal(tmp, dv) += 1
                    End If
                Next
            Next
        Next
        ProgressBar1.Value = 0
        Me.Cursor = Cursors.Default
        tbLblSchedCurrentRecord.Text = tblTemp
        txtNumTeams.Text = tmCnt.ToString
        txtNumDivisions.Text = dvCnt.ToString
        txtNumConferences.Text = cfCnt.ToString
    End Sub

    ''' <summary>
    ''' Counts nonblank names in CDTname: with "d", in division d of conference c; with any other
    ''' value, in all four divisions of conference c. X starts at 0, so an empty division returns 0.
    ''' </summary>
    Private Function FindTeamsDivisionOrConference(c As Short, d As Short, DV As String) As Short
        ' First: Total the number of teams in a division
        Dim i As Int16, j As Int16, X As Int16
        If DV = "d" Then
            For i = 1 To 10
                If Trim2(CDTname(c, d, i)) <> "" Then X += 1
            Next i
            Return X
        Else
            For j = 1 To 4
                For i = 1 To 10
                    If Trim2(CDTname(c, j, i)) <> "" Then X += 1
                Next i
            Next j
            Return X
        End If
    End Function

End Class
