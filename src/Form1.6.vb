' Menu and toolbar handlers on the main form that copy league data from a second league file into
' the open one and open modal helper dialogs. Both import handlers follow the same path: pick a
' file, load it into xmlBBImport with repeated attempts, ask for confirmation, copy values node by
' node into xmlBB by 1-based XPath position, then write xmlBB to BBFile and refresh the display.
' Three of the dialog handlers copy TeamCurrentRecord into TeamCurrentWhenLastHere before showing
' their dialog and copy it back afterwards, so the selected team is kept whatever the dialog does
' with it. Every lookup assumes its node exists in both documents.
Imports System.Xml

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies by position, not by name: the 8 division names and, for each of the 80 teams, name,
    ''' initials, colors, helmet, stadium name, fence color, turf, 15 wall dimension entries and 12
    ''' monthly weather records. TEAMDATA[3] in the import file always replaces TEAMDATA[3] here,
    ''' whatever the two teams are called.
    ''' </summary>
    Private Sub mnuImportAllTeams_Click(sender As Object, e As EventArgs) Handles mnuImportAllTeams.Click
        Dim NumTries As Short
        Dim foundone As Boolean = False
        Dim importleaguename As String = ""
        Dim dsptemp As XmlElement
        Dim result As DialogResult

        OpenFileDialog1.InitialDirectory = Application.StartupPath
        OpenFileDialog1.Filter = "lanleTra Baseball Files|*.X4BB"

        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            ImportBBFile = OpenFileDialog1.FileName

            If BBFile = "" Then
                Exit Sub
            End If

            ' Each failure increments NumTries and loops again on the same path. Only after the
            ' eleventh failed attempt (NumTries > 10) are both messages shown and the handler
            ' left, with xmlBB untouched.
            Do
                NumTries += 1
                Try
                    ' Clearing the resolver stops Load from fetching external resources such as a
                    ' referenced DTD.
                    xmlBBImport.XmlResolver = Nothing
                    xmlBBImport.Load(ImportBBFile)
                    ' Reading the league name is part of the attempt, so a file that parses but
                    ' lacks /LEAGUEDATA/LEAGUE/@name also counts as a failure and is retried.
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
            result = MsgBox("Are you sure you want to import team names, colors, weather data, and stadium information from " & importleaguename & " to " & LeagueName & "?", MsgBoxStyle.OkCancel, "Import Teams?")
            ' Cancel leaves both documents as loaded and nothing is saved.
            If result = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If

            'do the divisions
            For NumTries = 1 To 8
                Application.DoEvents()
                tbTxtInfo.Text = "Importing Divisions..."
                ' XPath positions are 1-based, so NumTries = 1 selects the first DIVISION. If
                ' either document lacks the element, SelectSingleNode returns Nothing and the next
                ' access throws, leaving earlier copies in memory but unsaved.
                dsptemp = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/DIVISIONS/DIVISION[" & NumTries & "]")
                dsptemp.InnerText = xmlBBImport.SelectSingleNode("/LEAGUEDATA/LEAGUE/DIVISIONS/DIVISION[" & NumTries & "]").InnerText.Trim
            Next

            Cursor = Cursors.WaitCursor

            Dim x, y As Integer
            ' Maximum equals the loop's upper bound, so the bar is full exactly when team 80 is
            ' processed.
            ProgressBar1.Maximum = 80
            tbTxtInfo.Text = "Importing Teams..."
            For NumTries = 1 To 80
                ' Yields to the message loop so the status text and progress bar repaint while
                ' this long loop runs on the UI thread.
                Application.DoEvents()
                ProgressBar1.Value = NumTries
                'Main details
                dsptemp = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & NumTries & "]/TEAMNAME")
                dsptemp.InnerText = xmlBBImport.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & NumTries & "]/TEAMNAME").InnerText.Trim

                dsptemp = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & NumTries & "]/TEAMINITIALS")
                dsptemp.InnerText = xmlBBImport.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & NumTries & "]/TEAMINITIALS").InnerText.Trim

                dsptemp = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & NumTries & "]/FGKOLOR")
                dsptemp.InnerText = xmlBBImport.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & NumTries & "]/FGKOLOR").InnerText.Trim

                dsptemp = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & NumTries & "]/BGKOLOR")
                dsptemp.InnerText = xmlBBImport.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & NumTries & "]/BGKOLOR").InnerText.Trim

                dsptemp = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & NumTries & "]/HELMET")
                dsptemp.InnerText = xmlBBImport.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & NumTries & "]/HELMET").InnerText.Trim

                'Stadium details
                dsptemp = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & NumTries & "]/STADIUM/NAME")
                dsptemp.InnerText = xmlBBImport.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & NumTries & "]/STADIUM/NAME").InnerText.Trim

                dsptemp = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & NumTries & "]/STADIUM/FENCECOLOR")
                dsptemp.InnerText = xmlBBImport.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & NumTries & "]/STADIUM/FENCECOLOR").InnerText.Trim

                dsptemp = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & NumTries & "]/STADIUM/TURF")
                dsptemp.InnerText = xmlBBImport.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & NumTries & "]/STADIUM/TURF").InnerText.Trim

                For x = 1 To 15
                    ' Example: NumTries = 3 and x = 5 address TEAMDATA[3]/STADIUM/DIMENSIONS[5] in
                    ' both files. Height, shade, distance and the element text are each trimmed
                    ' and copied.
                    dsptemp = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & NumTries & "]/STADIUM/DIMENSIONS[" & x & "]")
                    dsptemp.SetAttribute("height", xmlBBImport.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & NumTries & "]/STADIUM/DIMENSIONS[" & x & "]").Attributes("height").InnerText.Trim)
                    dsptemp.SetAttribute("shade", xmlBBImport.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & NumTries & "]/STADIUM/DIMENSIONS[" & x & "]").Attributes("shade").InnerText.Trim)
                    dsptemp.SetAttribute("distance", xmlBBImport.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & NumTries & "]/STADIUM/DIMENSIONS[" & x & "]").Attributes("distance").InnerText.Trim)
                    dsptemp.InnerText = xmlBBImport.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & NumTries & "]/STADIUM/DIMENSIONS[" & x & "]").InnerText.Trim
                Next

                dsptemp = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & NumTries & "]/STADIUM/WEATHER")
                ' Only the StType attribute is taken from WEATHER itself; the monthly values
                ' follow in MONTH children.
                dsptemp.SetAttribute("StType", xmlBBImport.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & NumTries & "]/STADIUM/WEATHER").Attributes("StType").InnerText.Trim)

                For y = 1 To 12
                    ' Five attributes are copied for each of the 12 months, by the same positional
                    ' rule as the teams.
                    dsptemp = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & NumTries & "]/STADIUM/WEATHER/MONTH[" & y & "]")
                    dsptemp.SetAttribute("THi", xmlBBImport.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & NumTries & "]/STADIUM/WEATHER/MONTH[" & y & "]").Attributes("THi").InnerText.Trim)
                    dsptemp.SetAttribute("TLo", xmlBBImport.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & NumTries & "]/STADIUM/WEATHER/MONTH[" & y & "]").Attributes("TLo").InnerText.Trim)
                    dsptemp.SetAttribute("TAvg", xmlBBImport.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & NumTries & "]/STADIUM/WEATHER/MONTH[" & y & "]").Attributes("TAvg").InnerText.Trim)
                    dsptemp.SetAttribute("Rain", xmlBBImport.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & NumTries & "]/STADIUM/WEATHER/MONTH[" & y & "]").Attributes("Rain").InnerText.Trim)
                    dsptemp.SetAttribute("Wind", xmlBBImport.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & NumTries & "]/STADIUM/WEATHER/MONTH[" & y & "]").Attributes("Wind").InnerText.Trim)
                    ' The month's text is emptied after its attributes are set, so any text in the
                    ' import file's MONTH element is not carried over.
                    dsptemp.InnerText = ""
                Next
            Next

            ' Reached only if all 80 teams copied without an exception; the save covers divisions
            ' and teams together.
            SaveBBFile(xmlBB, BBFile)
            ' Resets the division position before ShowLeague redraws the league view.
            DivisionCurrentRecord = 1
            ShowLeague()

            tbTxtInfo.Text = "Import Complete"
            ProgressBar1.Value = 0
            Cursor = Cursors.Default

        End If
    End Sub

    ''' <summary>
    ''' Copies colors and helmet by matching team names instead of positions, so leagues with teams
    ''' in a different order still line up. A team whose name is not found in the import file keeps
    ''' its current values.
    ''' </summary>
    Private Sub mnuImportAllColors_Click(sender As Object, e As EventArgs) Handles mnuImportAllColors.Click
        Dim NumTries As Short
        Dim x As Short
        Dim foundone As Boolean = False
        Dim importleaguename As String = ""
        Dim dsptemp As XmlElement
        Dim result As DialogResult
        Dim tempval As String = ""

        OpenFileDialog1.InitialDirectory = Application.StartupPath
        OpenFileDialog1.Filter = "lanleTra Baseball Files|*.X4BB"

        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            ImportBBFile = OpenFileDialog1.FileName

            If BBFile = "" Then
                Exit Sub
            End If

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
            ' Unlike the full import, the prompt names the two file paths rather than the league
            ' names.
            result = MsgBox("Are you sure you want to import team colors and uniforms from " & ImportBBFile & " to " & BBFile & "?", MsgBoxStyle.OkCancel, "Import colors?")
            If result = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If

            Cursor = Cursors.WaitCursor
            ProgressBar1.Maximum = 80
            tbTxtInfo.Text = "Importing Teams..."
            For NumTries = 1 To 80
                Application.DoEvents()
                ProgressBar1.Value = NumTries
                ' Each local team name is compared with all 80 imported names, 6,400 comparisons
                ' in all. The scan does not stop at a match, so if two imported teams share a
                ' name, the later one's values are the ones left.
                tempval = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & NumTries & "]/TEAMNAME").InnerText.Trim
                For x = 1 To 80
                    If tempval = xmlBBImport.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/TEAMNAME").InnerText.Trim Then
                        'got a match
                        dsptemp = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & NumTries & "]/FGKOLOR")
                        dsptemp.InnerText = xmlBBImport.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/FGKOLOR").InnerText.Trim
                        ' The alt attribute of FGKOLOR is copied here too, which the full team
                        ' import does not do.
                        dsptemp.SetAttribute("alt", xmlBBImport.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/FGKOLOR").Attributes("alt").InnerText.Trim)
                        dsptemp = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & NumTries & "]/BGKOLOR")
                        dsptemp.InnerText = xmlBBImport.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/BGKOLOR").InnerText.Trim
                        dsptemp = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & NumTries & "]/HELMET")
                        dsptemp.InnerText = xmlBBImport.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/HELMET").InnerText.Trim
                        dsptemp = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & NumTries & "]/STADIUM/NAME")
                    End If
                Next
            Next

            SaveBBFile(xmlBB, BBFile)
            ' Resets the team selection before ShowTeam redraws the team view from the updated
            ' document.
            TeamCurrentRecord = 1
            TeamCurrentIndex = -1
            ShowTeam()

            tbTxtInfo.Text = "Import Complete"
            ProgressBar1.Value = 0
            Cursor = Cursors.Default
        End If
    End Sub

    Private Sub tbBtnManager_Click(sender As Object, e As EventArgs) Handles tbBtnManager.Click
        Dim frm As frmCoach
        ' The coach dialog is opened only once a team is selected; 0 or less means none is
        ' selected.
        If TeamCurrentRecord < 1 Then
            tbTxtInfo.Text = "Select a team, first"
            Exit Sub
        End If
        TeamCurrentWhenLastHere = TeamCurrentRecord
        frm = New frmCoach
        frm.ShowDialog()
        TeamCurrentRecord = TeamCurrentWhenLastHere 'Because the form above changes it around
        ' A nonzero Integer converts to True, so the name and initials boxes are reloaded for any
        ' restored team.
        If TeamCurrentRecord Then
            txtTeamEdit.Text = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/TEAMNAME").InnerText.Trim
            txtTeamInitials.Text = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/TEAMINITIALS").InnerText.Trim
        End If
    End Sub

    ''' <summary>
    ''' No team needs to be selected here. When TeamCurrentRecord is 0 the dialog still opens and
    ''' only the text box refresh is skipped.
    ''' </summary>
    Private Sub tbBtnDataImporter_Click(sender As Object, e As EventArgs) Handles tbBtnDataImporter.Click
        Dim frmdataimport As frmDataImporter
        TeamCurrentWhenLastHere = TeamCurrentRecord
        frmdataimport = New frmDataImporter
        frmdataimport.ShowDialog()
        TeamCurrentRecord = TeamCurrentWhenLastHere 'Because the form above changes it around
        If TeamCurrentRecord Then
            txtTeamEdit.Text = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/TEAMNAME").InnerText.Trim
            txtTeamInitials.Text = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/TEAMINITIALS").InnerText.Trim
        End If
    End Sub

    Private Sub mnuWebSupport_Click(sender As Object, e As EventArgs) Handles mnuWebSupport.Click
        ' Any failure to launch the browser shows the full exception text instead of propagating.
        Try
            System.Diagnostics.Process.Start("https://support.example/pages/baseball-computer-game-support")
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Stores the schedule position currently shown as the first game, under the schedule section
    ''' that SchedString names, and saves at once.
    ''' </summary>
    Private Sub btnSetFirst_Click(sender As Object, e As EventArgs) Handles btnSetFirst.Click
        Dim dsptemp As XmlElement
        dsptemp = xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/FIRSTGAME")
        dsptemp.InnerText = SchedCurrentRecord.ToString
        SaveBBFile(xmlBB, BBFile)
    End Sub

    ''' <summary>
    ''' Handles both the toolbar button and the menu item. The team selection is not saved or
    ''' restored around this dialog.
    ''' </summary>
    Private Sub tbBtnPlayerEditor_Click(sender As Object, e As EventArgs) Handles tbBtnPlayerEditor.Click, mnuPlayerEditor.Click
        Dim frm As frmPlayerEditor
        frm = New frmPlayerEditor
        frm.ShowDialog()
    End Sub

    Private Sub tbBtnPlayByPlay_Click(sender As Object, e As EventArgs) Handles tbBtnPlayByPlay.Click
        Dim frm As frmPBP
        TeamCurrentWhenLastHere = TeamCurrentRecord
        frm = New frmPBP
        frm.ShowDialog()
        frm = Nothing
        ' Restores the team that was selected before the play-by-play form opened.
        TeamCurrentRecord = TeamCurrentWhenLastHere
        ' ShowTeam runs even when the restored record is 0.
        ShowTeam()
    End Sub

End Class
