Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Menu handlers"

    ''' <summary>
    ''' Writes back what only lives in the text boxes (current team, league name and initials,
    ''' season, current division), then saves the league file and the user file.
    ''' </summary>
    Private Sub mnuSave_Click(sender As Object, e As EventArgs) Handles mnuSave.Click
        Dim xAttrib As XmlElement

        ' Without an open league there is nothing to write.
        If BBFile = "" Then Exit Sub

        ' Characters that XML cannot hold are stripped from every edited box first. The boxes are
        ' updated too, so the form shows exactly what is saved.
        txtTeamEdit.Text = RemoveInvalidXMLCharacters(txtTeamEdit.Text)
        txtTeamCity.Text = RemoveInvalidXMLCharacters(txtTeamCity.Text)
        txtTeamInitials.Text = RemoveInvalidXMLCharacters(txtTeamInitials.Text)
        txtTeamNickname.Text = RemoveInvalidXMLCharacters(txtTeamNickname.Text)
        txtLeague.Text = RemoveInvalidXMLCharacters(txtLeague.Text)
        txtLeagueInitials.Text = RemoveInvalidXMLCharacters(txtLeagueInitials.Text)
        txtDivision.Text = RemoveInvalidXMLCharacters(txtDivision.Text)
        txtSeason.Text = RemoveInvalidXMLCharacters(txtSeason.Text)

        ' Team fields are written only while a team is current. The name and initials arrays are
        ' updated as well, so lstSched2_Click labels use the new name without a reload.
        If TeamCurrentRecord > 0 Then
            TeamNames(TeamCurrentRecord) = txtTeamEdit.Text.Trim
            TeamInitials(TeamCurrentRecord) = txtTeamInitials.Text.Trim
            xAttrib = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/TEAMNAME")
            xAttrib.InnerText = txtTeamEdit.Text
            xAttrib = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/TEAMINITIALS")
            xAttrib.InnerText = txtTeamInitials.Text
            xAttrib = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/CITY")
            xAttrib.InnerText = txtTeamCity.Text
            xAttrib = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/NICKNAME")
            xAttrib.InnerText = txtTeamNickname.Text
        End If

        ' League name and initials are attributes of LEAGUE, and the shared LeagueName and
        ' LeagueInitials follow them.
        xAttrib = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE")
        xAttrib.SetAttribute("name", txtLeague.Text.Trim)
        xAttrib.SetAttribute("initials", txtLeagueInitials.Text.Trim)
        LeagueName = txtLeague.Text.Trim
        LeagueInitials = txtLeagueInitials.Text.Trim
        xAttrib = xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON")
        xAttrib.InnerText = txtSeason.Text.Trim
        ' The division name goes back to the DIVISION position ShowLeague read it from.
        If DivisionCurrentRecord > 0 Then
            xAttrib = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/DIVISIONS/DIVISION[" & DivisionCurrentRecord & "]")
            xAttrib.InnerText = txtDivision.Text
        End If

        ' Both the league file and the user file are written on every save.
        SaveBBFile(xmlBB, BBFile)
        xmlUser.Save(UserFile)
        tbTxtInfo.Text = "Saved " & BBFile
    End Sub

    Private Sub mnuAbout_Click(sender As Object, e As EventArgs) Handles mnuAbout.Click
        ' ProductVersion comes from the assembly's version information.
        MsgBox(Me.Text & vbNewLine & "Version " & Application.ProductVersion, MsgBoxStyle.Information, "About")
    End Sub

    ''' <summary>
    ''' Copies stadium weather (type and the twelve months) onto teams whose name matches a team
    ''' in the chosen league file, like the colour import.
    ''' </summary>
    Private Sub mnuImportWeather_Click(sender As Object, e As EventArgs) Handles mnuImportWeather.Click
        Dim NumTries As Short
        Dim x, y As Short
        Dim foundone As Boolean = False
        Dim importleaguename As String = ""
        Dim dsptemp As XmlElement
        Dim result As DialogResult
        Dim tempval As String = ""

        OpenFileDialog1.InitialDirectory = Application.StartupPath
        OpenFileDialog1.Filter = "lanleTra Baseball Files|*.X4BB"

        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            ImportBBFile = OpenFileDialog1.FileName

            ' This check comes after the dialog, so choosing a file with no league open just
            ' returns.
            If BBFile = "" Then
                Exit Sub
            End If

            ' foundone is set only after the league name is read, so a file that loads but lacks
            ' that attribute counts as a failed attempt. The eleventh failure ends the import.
            Do
                NumTries += 1
                Try
                    xmlBBImport.XmlResolver = Nothing
                    xmlBBImport.Load(ImportBBFile)
                    importleaguename = xmlBBImport.SelectSingleNode("/LEAGUEDATA/LEAGUE").Attributes("name").InnerText.Trim
                    foundone = True
                Catch ex As Exception
                    If NumTries > 10 Then
                        MsgBox("Unable to load file.  Please try again." & ImportBBFile)
                        MsgBox(ex.Message)
                        Cursor = Cursors.Default
                        Exit Sub
                    End If
                End Try
            Loop Until foundone
            result = MsgBox("Are you sure you want to import weather data from " & ImportBBFile & " to " & BBFile & "?", MsgBoxStyle.OkCancel, "Import weather?")
            If result = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If

            Cursor = Cursors.WaitCursor
            ProgressBar1.Maximum = 80
            tbTxtInfo.Text = "Importing Weather..."
            ' NumTries is reused here as the index of the open league's team.
            For NumTries = 1 To 80
                Application.DoEvents()
                ProgressBar1.Value = NumTries
                tempval = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & NumTries & "]/TEAMNAME").InnerText.Trim
                ' Each team is compared by trimmed name with all 80 import teams, and every match
                ' copies, so a later duplicate overwrites an earlier one. If import teams 12 and
                ' 40 share team 5's name, team 5 ends with team 40's weather. Teams with no match
                ' keep their own data.
                For x = 1 To 80
                    If tempval = xmlBBImport.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/TEAMNAME").InnerText.Trim Then
                        'got a match
                        dsptemp = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & NumTries & "]/STADIUM/WEATHER")
                        dsptemp.SetAttribute("StType", xmlBBImport.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/STADIUM/WEATHER").Attributes("StType").InnerText.Trim)
                        ' Both files must have twelve MONTH elements under each matched team's
                        ' WEATHER.
                        For y = 1 To 12
                            dsptemp = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & NumTries & "]/STADIUM/WEATHER/MONTH[" & y & "]")
                            dsptemp.SetAttribute("THi", xmlBBImport.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/STADIUM/WEATHER/MONTH[" & y & "]").Attributes("THi").InnerText.Trim)
                            dsptemp.SetAttribute("TLo", xmlBBImport.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/STADIUM/WEATHER/MONTH[" & y & "]").Attributes("TLo").InnerText.Trim)
                            dsptemp.SetAttribute("TAvg", xmlBBImport.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/STADIUM/WEATHER/MONTH[" & y & "]").Attributes("TAvg").InnerText.Trim)
                            dsptemp.SetAttribute("Rain", xmlBBImport.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/STADIUM/WEATHER/MONTH[" & y & "]").Attributes("Rain").InnerText.Trim)
                            dsptemp.SetAttribute("Wind", xmlBBImport.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/STADIUM/WEATHER/MONTH[" & y & "]").Attributes("Wind").InnerText.Trim)
                            ' Emptying InnerText removes any child content, leaving each month as
                            ' attributes only.
                            dsptemp.InnerText = ""
                        Next
                    End If
                Next
            Next

            ' The file is saved once after all 80 teams, not once per match.
            SaveBBFile(xmlBB, BBFile)

            tbTxtInfo.Text = "Import Complete"
            ProgressBar1.Value = 0
            Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Saves a copy of the open league under a new name; work goes on in the open file.
    ''' </summary>
    Private Sub mnuOrganizationCopy_Click(sender As Object, e As EventArgs) Handles mnuOrganizationCopy.Click
        If BBFile = "" Then Exit Sub
        SaveFileDialog1.InitialDirectory = FilePath
        SaveFileDialog1.Filter = "lanleTra Baseball Files|*.X4BB"
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' BBFile is not changed, so later saves still go to the file that was open.
            SaveBBFile(xmlBB, SaveFileDialog1.FileName)
            tbTxtInfo.Text = "Copied to " & SaveFileDialog1.FileName
        End If
    End Sub

    ''' <summary>
    ''' Writes a new blank league file with the player editor's new-league code.
    ''' </summary>
    Private Sub mnuOrganizationCreateNew_Click(sender As Object, e As EventArgs) Handles mnuOrganizationCreateNew.Click
        ' The Using block disposes the editor form once CreateNewLeague returns; the form is never
        ' shown here.
        Using frm As New frmPlayerEditor
            frm.CreateNewLeague()
        End Using
    End Sub

    Private Sub mnuSchedule_Click(sender As Object, e As EventArgs) Handles mnuSchedule.Click, tbBtnSchedule.Click
        If BBFile = "" Then Exit Sub
        tbTxtInfo.Clear()
        ' The current team is put back after the dialog closes. Calendar and standings are then
        ' rebuilt so schedule changes show on the main form.
        TeamCurrentWhenLastHere = TeamCurrentRecord
        Using frm As New frmSchedule
            frm.ShowDialog()
        End Using
        TeamCurrentRecord = TeamCurrentWhenLastHere
        FindCalendar()
        DisplayStandings()
    End Sub

#End Region

#Region "Schedule panel"

    Private Sub Calendar1_DateSelected(sender As Object, e As DateRangeEventArgs) Handles Calendar1.DateSelected
        Dim i As Short

        If BBFile = "" Then Exit Sub
        ' A linear search of the 365 days compares only the date part of each THISDATE with the
        ' picked date. The first equal day becomes current.
        For i = 1 To 365
            If CDate(xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & i & "]").Attributes("THISDATE").InnerText.Trim).Date = e.Start.Date Then
                SchedCurrentRecord = i
                ShowSched(SchedCurrentRecord)
                Exit Sub
            End If
        Next
        ' No day matched, so the current day and list stay as they were.
        tbTxtInfo.Text = "Date not on schedule"
    End Sub

    ''' <summary>
    ''' Steps to the previous day that has at least one game.
    ''' </summary>
    Private Sub btnPrevGame_Click(sender As Object, e As EventArgs) Handles btnPrevGame.Click
        Dim d As Short
        ' The search runs backwards from the day before the current one, and a day counts only if
        ' it has a GAME[1]. With no earlier game day, nothing changes.
        For d = SchedCurrentRecord - 1 To 1 Step -1
            If Not xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & d & "]/GAME[1]") Is Nothing Then
                SchedCurrentRecord = d
                ShowSched(SchedCurrentRecord)
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' Steps to the next day that has at least one game.
    ''' </summary>
    Private Sub btnNextGame_Click(sender As Object, e As EventArgs) Handles btnNextGame.Click
        Dim d As Short
        ' This is the same search run forwards, up to day 365.
        For d = SchedCurrentRecord + 1 To 365
            If Not xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & d & "]/GAME[1]") Is Nothing Then
                SchedCurrentRecord = d
                ShowSched(SchedCurrentRecord)
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' Picking a schedule row makes its teams the visitor and home team.
    ''' </summary>
    Private Sub lstSched2_Click(sender As Object, e As EventArgs) Handles lstSched2.Click
        Dim n As Int16 = FindSelectedGame()
        Dim xeGame As XmlElement

        If n < 0 Then Exit Sub
        xeGame = xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & SchedCurrentRecord & "]/GAME[" & n + 1 & "]")
        If xeGame Is Nothing Then Exit Sub
        ' SchedCurrentGame is kept 1-based, like the GAME position in the XPath.
        SchedCurrentGame = n + 1
        Visitor = CShort(Val(xeGame.GetAttribute("VIS")))
        Home = CShort(Val(xeGame.GetAttribute("HOM")))
        ' The label reads visitor first, then home, from the name cache ShowLeague filled.
        lblTeams.Text = TeamNames(Visitor) & " @ " & TeamNames(Home)
        btnReady.Enabled = True
    End Sub

    Private Sub lstSched2_ItemChecked(sender As Object, e As ItemCheckedEventArgs) Handles lstSched2.ItemChecked
        ' The list's play marks go to their own day in xmlBB now; Timer1 saves the file a few seconds later.
        SaveSchedGameStatus()
        ' Each tick restarts the count, so a burst of changes leads to a single save.
        tmr = 0
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        tmr += 1
        ' Saving happens on the fourth tick after the last change (tmr 1, 2, 3, 4). The marks are
        ' written once more just before the file is saved.
        If tmr > 3 Then
            Timer1.Enabled = False
            tmr = 0
            SaveSchedGameStatus()
            SaveBBFile(xmlBB, BBFile)
        End If
    End Sub

    ''' <summary>
    ''' Adds the chosen visitor at the chosen home team to the day shown, as btnCloneSched builds
    ''' a game.
    ''' </summary>
    Private Sub btnSaveGameToSchedule_Click(sender As Object, e As EventArgs) Handles btnSaveGameToSchedule.Click
        Dim GameIndex As Int16
        Dim EmptyGameSpot As Int16
        Dim vLineup As String = ""
        Dim n As Int16
        Dim NewDate As Date
        Dim current As XmlElement

        If Visitor = 0 Or Home = 0 Then
            lblTeams.Text = "No teams selected."
            Exit Sub
        End If
        If SchedCurrentRecord < 1 Or SchedCurrentRecord > 365 Then Exit Sub

        NewDate = CDate(xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & SchedCurrentRecord & "]").Attributes("THISDATE").InnerText.Trim)
        ' Twenty-one "0~" pieces (n runs 0 to 20) make a 42-character lineup string, used for both
        ' teams.
        For n = 0 To 20
            vLineup = vLineup & "0~"
        Next

        ' XPath positions count only existing GAME elements, so the first missing position is one
        ' past the last game. A day with three games gives slot 4, which is stored as NUM.
        For GameIndex = 1 To 50
            If xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & SchedCurrentRecord & "]/GAME[" & GameIndex & "]") Is Nothing Then
                EmptyGameSpot = GameIndex
                Exit For
            End If
        Next
        ' GameIndex is 51 only when the loop ran out with all 50 slots taken.
        If GameIndex > 50 Then
            MsgBox("There are no more slots open for games on this day.")
            Exit Sub
        End If

        current = xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & SchedCurrentRecord & "]")
        current = current.AppendChild(xmlBB.CreateElement("GAME"))
        ' The game id is the league initials, a dash, the date as year, two-digit month and
        ' two-digit day, then two-digit visitor and home numbers, then 011. Visitor 3 and home 12
        ' add 0312 after the date digits.
        current.InnerText = LeagueInitials & "-" & NewDate.Year.ToString & Format(NewDate.Month, "00") & Format(NewDate.Day, "00") & Format(Visitor, "00") & Format(Home, "00") & "011"
        current.SetAttribute("NUM", EmptyGameSpot.ToString)
        current.SetAttribute("VIS", Visitor.ToString)
        current.SetAttribute("HOM", Home.ToString)
        current.SetAttribute("PLAY", "1")
        current.SetAttribute("DAYNIGHT", "0")
        current.SetAttribute("vLineup", vLineup)
        current.SetAttribute("hLineup", vLineup)

        ' The day is saved and redrawn at once, unlike play marks, which wait for Timer1.
        SaveBBFile(xmlBB, BBFile)
        ShowSched(SchedCurrentRecord)
    End Sub

    Private Sub btnDeleteGameFromSchedule_Click(sender As Object, e As EventArgs) Handles btnDeleteGameFromSchedule.Click
        Dim n As Int16 = FindSelectedGame()

        If n < 0 Then Exit Sub
        If MsgBox("Delete the selected game from the schedule?", MsgBoxStyle.YesNo, "Delete Game") = MsgBoxResult.Yes Then
            ' n + 1 turns the 0-based index back into the GAME position.
            DeleteSelectedGame(SchedCurrentRecord, n + 1)
            SaveBBFile(xmlBB, BBFile)
            ShowSched(SchedCurrentRecord)
        End If
    End Sub

#End Region

End Class
