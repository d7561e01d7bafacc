' Event handlers on the main form edit one in-memory league document, xmlBB, and call SaveBBFile
' after each change. Team handlers read and write TEAMDATA[TeamCurrentRecord], where the record
' number is the element's 1-based position. Schedule handlers work on TODAY[day]/GAME[slot] under
' SchedString. The box-score and resume handlers load per-game files into xmlStats instead. Most
' team actions need TeamCurrentRecord of at least 1, and the dialog handlers save and restore that
' record around the modal form.
Imports System.IO
Imports System.Xml

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves the team that was being edited back into xmlBB and the file, then switches to the
    ''' clicked team. The save must come first, because the fields still hold the old team until
    ''' ShowTeam refills them.
    ''' </summary>
    Private Sub lstTeams_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstTeams.Click
        'if there is a team in txtTeamEdit, save it first
        'need to remove any invalid characters first
        txtTeamEdit.Text = RemoveInvalidXMLCharacters(txtTeamEdit.Text)

        ' All seven fields are cleaned, but only the name, initials, city and nickname are written
        ' to the XML below.
        txtTeamCity.Text = RemoveInvalidXMLCharacters(txtTeamCity.Text)
        txtTeamInitials.Text = RemoveInvalidXMLCharacters(txtTeamInitials.Text)
        txtTeamNickname.Text = RemoveInvalidXMLCharacters(txtTeamNickname.Text)
        txtLeague.Text = RemoveInvalidXMLCharacters(txtLeague.Text)
        txtLeagueInitials.Text = RemoveInvalidXMLCharacters(txtLeagueInitials.Text)
        txtDivision.Text = RemoveInvalidXMLCharacters(txtDivision.Text)
        txtSeason.Text = RemoveInvalidXMLCharacters(txtSeason.Text)

        Dim xAttrib As XmlElement
        ' Both records must be positive, so a click with no team loaded only selects and saves
        ' nothing.
        If TeamCurrentRecord > 0 And LeagueCurrentRecord > 0 Then
            ' A name blanked out for a team that had one is treated as a removal and asks for
            ' confirmation. Cancel leaves both the array and the XML unchanged, but the list row
            ' below is still rewritten.
            If txtTeamEdit.Text.Trim = "" And TeamNames(TeamCurrentRecord) <> "" Then
                Dim answer As DialogResult = MsgBox("Are you sure you want to remove team " & TeamNames(TeamCurrentRecord) & "?", MsgBoxStyle.OkCancel, "Remove Team?")
                If answer = MsgBoxResult.Ok Then
                    TeamNames(TeamCurrentRecord) = txtTeamEdit.Text

                    ' XPath positions are 1-based, so record 13 addresses the 13th TEAMDATA
                    ' element.
                    xAttrib = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/TEAMNAME")
                    xAttrib.InnerText = txtTeamEdit.Text

                    xAttrib = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/TEAMINITIALS")
                    xAttrib.InnerText = txtTeamInitials.Text

                    xAttrib = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/CITY")
                    xAttrib.InnerText = txtTeamCity.Text

                    xAttrib = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/NICKNAME")
                    xAttrib.InnerText = txtTeamNickname.Text

                    BrileNex.stuff.SaveBBFile(xmlBB, BBFile)
                End If
            Else
                ' TeamNames and TeamInitials get the trimmed text, while the XML elements get the
                ' field text as it stands.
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
                BrileNex.stuff.SaveBBFile(xmlBB, BBFile)
            End If

            ' Rewrites the previous team's list row as "record name", e.g. "13 " followed by the
            ' name. The row is updated even when the name is now blank.
            If TeamCurrentIndex > -1 Then
                lstTeams.Items(TeamCurrentIndex) = TeamCurrentRecord.ToString & " " & txtTeamEdit.Text
            End If
        End If

        TeamCurrentIndex = lstTeams.SelectedIndex   '0 thru 9
        ' Only TeamCurrentIndex is clamped. The record below uses SelectedIndex directly, so with
        ' no selection in division 1 it comes out as 0 and the next click skips the save.
        If TeamCurrentIndex < 0 Then
            TeamCurrentIndex = 0
        End If
        'the teams listbox only shows 10 teams at a time
        '0-9 is put into a division 1-5
        TeamCurrentRecord = CInt(lstTeams.SelectedIndex + 1 + (DivisionCurrentRecord - 1) * 10)

        ' Worked example: index 2 in division 2 gives 2 + 1 + (2 - 1) * 10 = record 13, and
        ' ShowTeam then runs with that record set.
        ShowTeam()
    End Sub

    ''' <summary>
    ''' Copies the selected game from the current schedule day into the first free GAME slot of the
    ''' following day. The copy gets fresh empty lineups and is saved immediately.
    ''' </summary>
    Private Sub btnCloneSched_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCloneSched.Click
        'duplicate a game from one date to the next
        'use game on calendar

        'first find out what game
        Dim GameNumber As Int16 = FindSelectedGame()

        ' FindSelectedGame gives a 0-based index, with negative meaning nothing is selected.
        ' Adding 1 makes it a 1-based XPath position.
        If GameNumber < 0 Then
            Return
        Else
            GameNumber += 1 '1 thru 16
        End If

        ' The next day must still be within the 365 TODAY records.
        If SchedCurrentRecord + 1 > 365 Then
            Return
        End If

        Dim GameIndex As Int16
        Dim DayNightIndex As Int16
        Dim EmptyGameSpot As Int16
        Dim tGameInfo As String = ""
        With xmlBB
            Dim NewDate As Date = CDate(.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & SchedCurrentRecord + 1 & "]").Attributes("THISDATE").InnerText.Trim)
            Dim vLineup As String = ""

            Dim n As Int16
            ' Runs 21 times, giving a lineup string of twenty-one "0~" entries, used for both
            ' teams.
            For n = 0 To 20
                vLineup = vLineup & "0~"
            Next

            ' A slot counts as free when GAME[n] is missing or has no VIS attribute. Either way
            ' the Attributes lookup throws, and the catch records that slot and stops the probe.
            For GameIndex = 1 To 50 'can support up to 50 games on separate slots

                Dim CurrentGame As Int16
                Try
                    CurrentGame = CInt(Val(.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & SchedCurrentRecord + 1 & "]/GAME[" & GameIndex & "]").Attributes("VIS").InnerText.Trim))
                Catch ex As Exception
                    EmptyGameSpot = GameIndex
                    Exit For
                End Try
            Next

            ' If all 50 probes succeeded, the For loop leaves GameIndex at 51.
            If GameIndex > 50 Then
                MsgBox("There are no more slots open for games on the next day.")
                Exit Sub
            Else
                'Find the day/night index for the game you want to clone
                DayNightIndex = CInt(Val(.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & SchedCurrentRecord & "]/GAME[" & GameNumber & "]").Attributes("DAYNIGHT").InnerText.Trim))

                ' The format is league initials, a dash, the new date as yyyymmdd, then the
                ' two-digit Visitor and Home, then "011". For example, visitor 3 and home 12 give
                ' "0312011" after the date. Visitor and Home are the form's current values, not
                ' values read from the copied game.
                tGameInfo = LeagueInitials & "-" & NewDate.Year.ToString & Format(NewDate.Month, "00") & Format(NewDate.Day, "00") & Format(Visitor, "00") & Format(Home, "00") & "011"

                Dim current As XmlElement = CType(.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & SchedCurrentRecord + 1 & "]"), XmlElement)
                current.AppendChild(xmlBB.CreateElement("GAME"))
                ' ChildNodes is 0-based. With GAME[1..k] present, the appended element is child k,
                ' which is EmptyGameSpot - 1. This holds only while TODAY has no other child
                ' nodes.
                current.ChildNodes(EmptyGameSpot - 1).InnerText = tGameInfo

                ' Selects the new element again by its 1-based slot so its attributes can be set.
                current = CType(.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & SchedCurrentRecord + 1 & "]/GAME[" & EmptyGameSpot & "]"), XmlElement)
                current.SetAttribute("NUM", EmptyGameSpot.ToString)
                current.SetAttribute("VIS", Visitor.ToString)
                current.SetAttribute("HOM", Home.ToString)
                current.SetAttribute("PLAY", "1")
                current.SetAttribute("DAYNIGHT", DayNightIndex.ToString)
                current.SetAttribute("vLineup", vLineup)
                current.SetAttribute("hLineup", vLineup)

                ' Saves the document so the cloned game is kept on disk.
                BrileNex.stuff.SaveBBFile(xmlBB, BBFile)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Opens the settings dialog for the current team. The dialog changes TeamCurrentRecord, so the
    ''' value is kept in TeamCurrentWhenLastHere and put back afterwards.
    ''' </summary>
    Private Sub tbBtnSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSettings.Click, tbBtnSettings.Click
        'used to edit team settings
        If TeamCurrentRecord < 1 Then
            tbTxtInfo.Text = "Select a team, first"
            Exit Sub
        End If
        TeamCurrentWhenLastHere = TeamCurrentRecord
        Dim frm As New frmSettings
        frm.ShowDialog()

        'TeamCurrentRecord is refigured within this settings method and messes up current record data
        TeamCurrentRecord = TeamCurrentWhenLastHere

        'may have saved team information initials
        If TeamCurrentRecord <> 0 Then
            ' Reloads name and initials from the XML rather than the text boxes, because the
            ' dialog may have saved new values.
            txtTeamEdit.Text = (xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/TEAMNAME").InnerText.Trim)
            txtTeamInitials.Text = (xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/TEAMINITIALS").InnerText.Trim)
        End If
        FindCalendar()
    End Sub

    ''' <summary>
    ''' Works like the settings handler for the medical dialog: it restores the record and refreshes
    ''' name and initials, but does not call FindCalendar.
    ''' </summary>
    Private Sub tbBtnMedical_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbBtnMedical.Click
        If TeamCurrentRecord < 1 Then
            tbTxtInfo.Text = "Select a team, first"
            Exit Sub
        End If

        TeamCurrentWhenLastHere = TeamCurrentRecord

        Dim frm As New frmMedical
        frm.ShowDialog()

        TeamCurrentRecord = TeamCurrentWhenLastHere

        'may have saved team information initials
        If TeamCurrentRecord <> 0 Then
            txtTeamEdit.Text = (xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/TEAMNAME").InnerText.Trim)
            txtTeamInitials.Text = (xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/TEAMINITIALS").InnerText.Trim)
        End If

    End Sub

    ''' <summary>
    ''' Stores only the file name, relative to the Uniforms folder, in the team's HELMET element.
    ''' </summary>
    Private Sub picTeamPicture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picTeamPicture.Click
        Dim xAttrib As XmlElement
        Dim pictFile As String = ""
        If TeamCurrentRecord < 1 Then
            Exit Sub
        End If
        OpenFileDialog1.InitialDirectory = FilePath & "Uniforms\"
        OpenFileDialog1.Filter = "Picture Files|*.PNG"
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            pictFile = OpenFileDialog1.FileName
            pictFile = Mid(pictFile, Len(FilePath & "Uniforms\") + 1)  'get rid of path if in pictures folder.
            ' Mid cuts off as many characters as the Uniforms path is long, whatever folder the
            ' file came from. A file from elsewhere is accepted only if the remainder names a file
            ' under Uniforms.
            If File.Exists(FilePath & "Uniforms\" & pictFile) Then
                ' Backslashes are swapped for the platform's separator before the image is loaded.
                picTeamPicture.Image = Image.FromFile((FilePath & "Uniforms\" & pictFile).Replace("\", IO.Path.DirectorySeparatorChar))
                'save to XML
                xAttrib = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/HELMET")
                xAttrib.InnerText = pictFile
                BrileNex.stuff.SaveBBFile(xmlBB, BBFile)
            End If
        End If
    End Sub

    Private Sub btnJumpTo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnJumpTo.Click
        ' The jump point is stored as a TODAY index, not a date. It is kept within 1 to 365 so the
        ' lookup stays within the season records; a schedule with no jump day goes to day 1.
        SchedCurrentRecord = CShort(Val(CType(xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & ""), XmlElement).GetAttribute("jump")))
        If SchedCurrentRecord > 365 Then
            SchedCurrentRecord = 365
        End If
        If SchedCurrentRecord < 1 Then
            SchedCurrentRecord = 1
        End If
        ' The day's THISDATE text is shown, then parsed to move the calendar. Date.Parse throws if
        ' that text is not a date.
        lblJumpDate.Text = xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & SchedCurrentRecord & "]").Attributes("THISDATE").InnerText.Trim
        Calendar1.SetDate(Date.Parse(lblJumpDate.Text))
        ShowSched(SchedCurrentRecord)

    End Sub

    ''' <summary>
    ''' Finds the TODAY index whose THISDATE equals the typed date and stores it as the schedule's
    ''' "jump" attribute, which btnJumpTo later reads.
    ''' </summary>
    Private Sub btnSetJumpToDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetJumpToDate.Click

        'after date, find the record
        Dim NextDate As Int16
        Dim TodayIndex As Int16 = 0
        ' Text that is not a date matches no record, so nothing is saved.
        If Not IsDate(txtStartDate.Text) Then
            Exit Sub
        End If
        ' The first matching day wins. The scan reads TODAY records in order until a match, so
        ' each one it reaches must exist.
        For NextDate = 1 To 365
            If Date.Parse(xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & NextDate & "]").Attributes("THISDATE").InnerText.Trim) = Date.Parse(txtStartDate.Text) Then
                lblJumpDate.Text = txtStartDate.Text
                TodayIndex = NextDate
                Exit For
            End If
        Next

        ' TodayIndex stays 0 when no day matches, and then nothing is stored.
        If TodayIndex < 1 Then
            Exit Sub
        Else
            Dim xattrib As XmlElement
            xattrib = CType(xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & ""), XmlElement)
            ' The index is written as an attribute of the schedule element itself, not as a date.
            xattrib.SetAttribute("jump", TodayIndex)
            BrileNex.stuff.SaveBBFile(xmlBB, BBFile)
        End If
    End Sub

    ''' <summary>
    ''' Out-of-date programs only get a warning; the activation dialog opens in every case.
    ''' </summary>
    Private Sub mnuActivate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuActivate.Click
        If ProgramUpToDate = False Then
            MsgBox("You should update the program before attempting to activate it.  Please visit: https://4th-street-software.example/pages/4th-street-baseball-computer-game-support")
        End If

        dim frm as new frmActivate

        frm.ShowDialog()


    End Sub

    Private Sub mnuUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUpdate.Click
        UpdateProgram(True)
    End Sub

    Private Sub tbBtnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelp.Click, tbBtnHelp.Click
        ' HelpTopic is set before the dialog opens so the help form can pick topic 1.
        HelpTopic = 1
        Dim hlp As New frmHelp
        hlp.ShowDialog()
        hlp.Dispose()
    End Sub

    ''' <summary>
    ''' Loads the selected game's stats file, turns it into HTML and writes it to tmpp.htm in the
    ''' startup folder. It then shows that page in a panel stretched over the main layout.
    ''' </summary>
    Private Sub btnShowBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowBox.Click
        Dim GameFile As String = ""
        Dim Attempts As Int16
        Dim BoxHtml As String = ""
        Dim FileNum As Int16 = FreeFile()
        Dim GameNumber As Int16 = FindSelectedGame()

        If GameNumber < 0 Then
            Exit Sub
        End If

        ' SchedStorage is indexed 1-based, hence the + 1 on the 0-based game index.
        GameFile = SchedStorage(GameNumber + 1)

        If File.Exists(GameFile) Then
            xmlStats.Load(GameFile)
            Me.Cursor = Cursors.WaitCursor
            BoxHtml = BrileNex.stuff.DisplayGameStats(GameFile, ProgressBar1, tbTxtInfo)
            ' Writing the file is retried while it throws, for at most 11 attempts. Success sets
            ' Attempts to -1, which ends the loop. The message appears only when the count passes
            ' 10.
            Do
                Attempts = Attempts + 1
                Try
                    FileOpen(FileNum, Application.StartupPath & "\tmpp.htm", OpenMode.Output, OpenAccess.Write)
                    Print(FileNum, BoxHtml)
                    FileClose(FileNum)
                    ProgressBar1.Value = ProgressBar1.Maximum
                    WebBrowser1.Navigate(Application.StartupPath & "\tmpp.htm")
                    ' The panel is resized to the TableLayoutPanel and placed at the toolbar's
                    ' top, then brought to the front to cover the form.
                    pnlBoxScore.Left = 0
                    pnlBoxScore.Top = ToolStrip1.Top
                    pnlBoxScore.Width = TableLayoutPanel1.Width
                    pnlBoxScore.Height = TableLayoutPanel1.Height
                    pnlBoxScore.BringToFront()
                    Attempts = -1
                Catch ex As Exception
                    If Attempts > 10 Then
                        tbTxtInfo.Text = "Unable to display box"
                    End If
                End Try
            Loop Until Attempts = -1 Or Attempts > 10
            Me.Cursor = Cursors.Default
            ProgressBar1.Value = 0
        End If
    End Sub

    ''' <summary>
    ''' Sending the panel to the back hides the box score behind the other controls.
    ''' </summary>
    Private Sub tbBtnCloseBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbBtnCloseBox.Click
        pnlBoxScore.SendToBack()
    End Sub

    ''' <summary>
    ''' Stores the picked color in FGKOLOR as a Win32 color integer and previews it on both buttons.
    ''' </summary>
    Private Sub btnForeground_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnForeground.Click, mnuForeColor.Click
        If TeamCurrentRecord < 1 Then
            Exit Sub
        End If
        ColorDialog1.SolidColorOnly = True

        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' ToWin32 packs the color as blue, green, red. Pure red gives 255 and pure blue gives
            ' 16711680.
            Dim tColorInt As Integer = System.Drawing.ColorTranslator.ToWin32(ColorDialog1.Color)
            Dim xAttrib As XmlElement
            xAttrib = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/FGKOLOR")
            xAttrib.InnerText = tColorInt.ToString.Trim
            BrileNex.stuff.SaveBBFile(xmlBB, BBFile)
            ' The foreground color fills btnForeground and colors the text of btnBackground, so
            ' the two buttons together show the color pair.
            btnForeground.BackColor = System.Drawing.ColorTranslator.FromWin32(tColorInt)
            btnBackground.ForeColor = System.Drawing.ColorTranslator.FromWin32(tColorInt)
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the foreground handler: it stores BGKOLOR and swaps which property of each button
    ''' gets the color.
    ''' </summary>
    Private Sub btnBackground_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBackground.Click, mnuBackColor.Click
        If TeamCurrentRecord < 1 Then
            Exit Sub
        End If
        ColorDialog1.SolidColorOnly = True

        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim tColorInt As Integer = System.Drawing.ColorTranslator.ToWin32(ColorDialog1.Color)
            Dim xAttrib As XmlElement
            xAttrib = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/BGKOLOR")
            xAttrib.InnerText = tColorInt.ToString.Trim
            BrileNex.stuff.SaveBBFile(xmlBB, BBFile)
            btnForeground.ForeColor = System.Drawing.ColorTranslator.FromWin32(tColorInt)
            btnBackground.BackColor = System.Drawing.ColorTranslator.FromWin32(tColorInt)
        End If
    End Sub

    ''' <summary>
    ''' Same flow as the uniform picture, but for the Logos folder and the LOGO element.
    ''' </summary>
    Private Sub picTeamLogo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picTeamLogo.Click
        Dim xAttrib As XmlElement
        Dim pictFile As String = ""
        If TeamCurrentRecord < 1 Then
            Exit Sub
        End If

        ' The folder is created first so the dialog opens in it even on first use.
        If Directory.Exists(FilePath & "Logos\") Then
            OpenFileDialog1.InitialDirectory = FilePath & "Logos\"
        Else
            Directory.CreateDirectory(FilePath & "Logos\")
            OpenFileDialog1.InitialDirectory = FilePath & "Logos\"
        End If

        OpenFileDialog1.Filter = "Picture Files|*.PNG"

        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            pictFile = OpenFileDialog1.FileName
            pictFile = Mid(pictFile, Len(FilePath & "Logos\") + 1)  'get rid of path if in pictures folder.
            If File.Exists(FilePath & "Logos\" & pictFile) Then
                picTeamLogo.Image = Image.FromFile((FilePath & "Logos\" & pictFile).Replace("\", IO.Path.DirectorySeparatorChar))
                'save to XML
                xAttrib = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/LOGO")
                xAttrib.InnerText = pictFile
                BrileNex.stuff.SaveBBFile(xmlBB, BBFile)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Lets the user pick a CSV file, confirms the import, imports it into the schedule, then
    ''' redraws the current day.
    ''' </summary>
    Private Sub mnuImportSchedule_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuImportSchedule.Click
        Dim answer As Int32

        'used to import a league schedule from a baseball-reference.com file
        'HOME AWAY TYPE  DATE NTE START  F/7 LOG OPP WON  GB STRK   ATT DURATIO   WIN  LOSS  SAVE
        BrileNex.stuff.OpenCSVUniversal(OpenFileDialog1, tbTxtInfo)

        answer = MsgBox("Are you sure you want to import this schedule?", vbYesNo, "Import Schedule")
        ' 7 is the value of vbNo, so only a No answer stops here.
        If answer = 7 Then
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        BrileNex.stuff.ImportSchedule(tbTxtInfo, ProgressBar1)
        Me.Cursor = Cursors.Default
        tbTxtInfo.Text = "Finished"
        ShowSched(SchedCurrentRecord)
    End Sub

    ''' <summary>
    ''' Resumes a saved game file. It checks the file's type and version first, and every rejection
    ''' clears StatsFile and BC.
    ''' </summary>
    Private Sub btnResume_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResume.Click
        Dim ChildOfStats As XmlElement
        OpenFileDialog1.InitialDirectory = FilePath & LeagueName & "\Games\"
        OpenFileDialog1.Filter = "lanleTra Baseball Game Files|*.XGM"

        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            StatsFile = OpenFileDialog1.FileName
            ' BC = "RESUME" is set before loading and cleared on each failure path.
            BC = "RESUME"
            Try
                xmlStats.Load(StatsFile)

                'check to make sure the stats file is the correct type
                ChildOfStats = CType(xmlStats.SelectSingleNode("/STATSDATA/TYPEOFGAME"), XmlElement)
                ' Files without a ProgramType attribute are marked "HELPER", and the file on disk
                ' is saved with that change.
                If ChildOfStats.HasAttribute("ProgramType") Then
                    ProgramType = ChildOfStats.Attributes("ProgramType").InnerText.Trim
                Else
                    ProgramType = "HELPER"
                    ChildOfStats.SetAttribute("ProgramType", ProgramType)
                    xmlStats.Save(StatsFile)
                End If

                ' Only these four TYPEOFGAME values are accepted. Any other value is rejected.
                Select Case ChildOfStats.InnerText.Trim
                    Case "VERSION1NEW"
                    Case "SCHEDULE"
                    Case "AutoPlay"
                    Case "EXHIBITION"
                    Case Else
                        MsgBox("This game is of type " & ChildOfStats.InnerText.Trim & " and not a lanleTra Baseball game.")
                        StatsFile = ""
                        BC = ""
                        Exit Sub
                End Select

                ' Files whose version attribute is below 1.2 are refused. A missing version
                ' attribute or TYPEOFGAME element throws instead and ends in the catch below.
                If Val(xmlStats.SelectSingleNode("/STATSDATA").Attributes("version").InnerText.Trim) < 1.2 Then
                    MsgBox("This game stats file is from an earlier version of lanleTra Baseball that cannot be resumed.")
                    StatsFile = ""
                    BC = ""
                    Exit Sub
                End If

            Catch ex As Exception
                ' Any load or parse failure ends up here.
                MsgBox("Trouble loading XML game file.  Exiting")
                StatsFile = ""
                BC = ""
                Exit Sub
            End Try

            Me.Cursor = Cursors.WaitCursor
            ' Exceptions from the game form are swallowed, so the cursor reset below still runs.
            Using GameForm As New frmGame 'this form will display results when the class has been sent completed
                Try
                    GameForm.ShowDialog()
                Catch ex As Exception
                End Try
            End Using
            Me.Cursor = Cursors.Default
            ' When StatsFile holds the literal pattern "*.XGM", the standings and schedule are not
            ' redrawn.
            If StatsFile = "*.XGM" Then Exit Sub
            DisplayStandings()
            ShowSched(SchedCurrentRecord)
        End If
    End Sub

End Class
