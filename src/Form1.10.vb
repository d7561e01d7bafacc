Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the league file named in BBFile into xmlBB and shows it: league, teams, calendar,
    ''' schedule and standings. The file is put at the top of the recent list.
    ''' </summary>
    Public Sub OpenFile(ByVal League As Short)
        ' Counts load attempts; it is set to -1 once Load succeeds, and -1 is the value the loop
        ' waits for.
        Dim Tries As Short
        Dim xn As XmlNode
        Dim ndRecent As XmlElement
        Dim RecentFiles As New List(Of String)
        Dim Count As Integer

        Me.Cursor = Cursors.WaitCursor
        tbTxtInfo.Text = "Loading League File..."

        ' Load is retried without a pause. Attempts one to ten fail quietly, and only the eleventh
        ' failure (Tries = 11 > 10) reports the error and gives up.
        Do
            Tries = Tries + 1
            Try
                ' With no resolver, the document loads without fetching external resources such as
                ' a referenced DTD.
                xmlBB.XmlResolver = Nothing
                xmlBB.Load(BBFile)
                Tries = -1
            Catch ex As Exception
                If Tries > 10 Then
                    MsgBox("Unable to load file.  Please try again." & BBFile)
                    MsgBox(ex.Message)
                    ' Clearing BBFile leaves the form with no open league, which is what the
                    ' handlers that begin with a BBFile = "" check test for.
                    BBFile = ""
                    tbTxtInfo.Clear()
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
            End Try
        Loop Until Tries = -1

        LeagueCurrentRecord = League
        ' The trailing backslash lets ShowTeam append "Uniforms\" or "Logos\" directly.
        FilePath = IO.Path.GetDirectoryName(BBFile) & "\"
        LeagueName = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE").Attributes("name").InnerText.Trim
        LeagueInitials = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE").Attributes("initials").InnerText.Trim
        xn = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA")
        ' PlayerLast takes the count of all child nodes of PLAYERDATA, whatever their node type.
        PlayerLast = xn.ChildNodes.Count

        ' Team selection and the visitor/home pair are reset for the new file.
        ' btnSaveGameToSchedule refuses to add a game while Visitor or Home is 0.
        TeamCurrentIndex = -1
        Visitor = 0
        Home = 0
        lblTeams.Text = ""
        lblFileName.Text = BBFile

        'recent files: this one first, then the others without it
        RecentFiles.Add(BBFile)
        ' The first pass gathers the stored entries after the new file, skipping blanks and any
        ' copy of this file, so the list holds at most six. With A, B, C, D, E stored, opening C
        ' gives C, A, B, D, E, and opening a new file F gives F, A, B, C, D, E.
        For Count = 1 To 5
            ndRecent = xmlUser.SelectSingleNode("/USER/SETTINGS/Recent[" & Count & "]")
            If ndRecent.InnerText.Trim <> "" And ndRecent.InnerText.Trim <> BBFile Then
                RecentFiles.Add(ndRecent.InnerText.Trim)
            End If
        Next
        ' Only the first five entries are written back, so in the F example E drops off. Slots
        ' past the end of the list are blanked.
        For Count = 1 To 5
            ndRecent = xmlUser.SelectSingleNode("/USER/SETTINGS/Recent[" & Count & "]")
            If Count <= RecentFiles.Count Then
                ndRecent.InnerText = RecentFiles(Count - 1)
            Else
                ndRecent.InnerText = ""
            End If
        Next
        ' The user file is saved straight away, so the new order persists even if the league
        ' itself is never saved.
        xmlUser.Save(UserFile)
        ShowRecent()
        mnuFile0.Visible = (mnuFile0.Text <> "")
        mnuFile1.Visible = (mnuFile1.Text <> "")
        mnuFile2.Visible = (mnuFile2.Text <> "")
        mnuFile3.Visible = (mnuFile3.Text <> "")
        mnuFile4.Visible = (mnuFile4.Text <> "")

        ' ShowLeague runs first, so the team name and initials arrays hold this file's teams
        ' before the calendar, schedule and standings are built. The buttons are enabled only once
        ' everything has been shown.
        ShowLeague()
        FindCalendar()
        DisplayStandings()
        EnableButtons(True)
        UpdateGenerationStatus()

        tbTxtInfo.Clear()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Shows the league: team name cache, the ten teams of the current division, league fields
    ''' and the eight division buttons, then the current team.
    ''' </summary>
    Public Sub ShowLeague()
        Dim I As Short, T As Short
        Dim xeInitials As XmlElement

        Me.Cursor = Cursors.WaitCursor
        ' DoEvents lets the wait cursor appear before the lookups below run.
        Application.DoEvents()

        lstTeams.Items.Clear()

        ' Team numbers are the 1-based positions of TEAMDATA elements, and the loop needs at least
        ' 80 of them. A missing TEAMNAME or TEAMINITIALS node gives Nothing, and the member access
        ' then throws.
        For I = 1 To 80
            TeamNames(I) = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CInt(I) & "]/TEAMNAME").InnerText.Trim
            xeInitials = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CInt(I) & "]/TEAMINITIALS")
            TeamInitials(I) = xeInitials.InnerText.Trim
            ' GetAttribute gives an empty string when a team has no retro attribute, so every slot
            ' still gets a value.
            RetroInitials(I) = xeInitials.GetAttribute("retro").Trim
        Next

        'show team list for current division
        T = (DivisionCurrentRecord - 1) * 10 + 1
        ' Teams are grouped ten per division in file order, so division 3 lists teams 21 to 30.
        ' Eight divisions of ten cover the 80 teams cached above.
        For I = T To DivisionCurrentRecord * 10
            lstTeams.Items.Add(I.ToString & " " & TeamNames(I))
        Next

        txtSeason.Text = xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim
        txtLeague.Text = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE").Attributes("name").InnerText.Trim
        txtLeagueInitials.Text = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE").Attributes("initials").InnerText.Trim
        LeagueName = txtLeague.Text.Trim
        LeagueInitials = txtLeagueInitials.Text.Trim

        btnDiv1.Text = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/DIVISIONS/DIVISION[1]").InnerText.Trim
        ToolTip1.SetToolTip(btnDiv1, btnDiv1.Text)
        btnDiv2.Text = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/DIVISIONS/DIVISION[2]").InnerText.Trim
        ToolTip1.SetToolTip(btnDiv2, btnDiv2.Text)
        btnDiv3.Text = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/DIVISIONS/DIVISION[3]").InnerText.Trim
        ToolTip1.SetToolTip(btnDiv3, btnDiv3.Text)
        btnDiv4.Text = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/DIVISIONS/DIVISION[4]").InnerText.Trim
        ToolTip1.SetToolTip(btnDiv4, btnDiv4.Text)
        btnDiv5.Text = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/DIVISIONS/DIVISION[5]").InnerText.Trim
        ToolTip1.SetToolTip(btnDiv5, btnDiv5.Text)
        btnDiv6.Text = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/DIVISIONS/DIVISION[6]").InnerText.Trim
        ToolTip1.SetToolTip(btnDiv6, btnDiv6.Text)
        btnDiv7.Text = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/DIVISIONS/DIVISION[7]").InnerText.Trim
        ToolTip1.SetToolTip(btnDiv7, btnDiv7.Text)
        btnDiv8.Text = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/DIVISIONS/DIVISION[8]").InnerText.Trim
        ToolTip1.SetToolTip(btnDiv8, btnDiv8.Text)
        ' txtDivision holds the current division's name, and mnuSave writes it back to the same
        ' DIVISION position.
        txtDivision.Text = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/DIVISIONS/DIVISION[" & CInt(DivisionCurrentRecord) & "]").InnerText.Trim

        'the current division's button is the dark one
        For Each DivButton As Button In New Button() {btnDiv1, btnDiv2, btnDiv3, btnDiv4, btnDiv5, btnDiv6, btnDiv7, btnDiv8}
            ' Each button's Tag is expected to hold its division number and is compared through
            ' Val. A button whose Tag matches DivisionCurrentRecord turns dark green and every
            ' other one white.
            If Val(DivButton.Tag) = DivisionCurrentRecord Then
                DivButton.BackColor = Color.DarkGreen
            Else
                DivButton.BackColor = Color.White
            End If
        Next

        ShowTeam()

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Shows the fields, colours and pictures of team TeamCurrentRecord.
    ''' </summary>
    Public Sub ShowTeam()
        Dim xeTeam As XmlElement
        Dim FGColor, BGColor As Color
        Dim AltText As Color = Color.Black
        Dim PictFile As String

        ' A record below 1 means no team is chosen, and the fields keep whatever they showed
        ' before.
        If TeamCurrentRecord < 1 Then
            Exit Sub
        End If

        xeTeam = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]")
        txtTeamEdit.Text = xeTeam.SelectSingleNode("TEAMNAME").InnerText.Trim
        txtTeamInitials.Text = xeTeam.SelectSingleNode("TEAMINITIALS").InnerText.Trim
        txtTeamCity.Text = xeTeam.SelectSingleNode("CITY").InnerText.Trim
        txtTeamNickname.Text = xeTeam.SelectSingleNode("NICKNAME").InnerText.Trim

        ' Colours are stored as Win32 COLORREF integers with red in the low byte, so a stored 255
        ' becomes pure red. Val turns empty or non-numeric text into 0, which is black.
        FGColor = ColorTranslator.FromWin32(CInt(Val(xeTeam.SelectSingleNode("FGKOLOR").InnerText.Trim)))
        BGColor = ColorTranslator.FromWin32(CInt(Val(xeTeam.SelectSingleNode("BGKOLOR").InnerText.Trim)))
        ' Each colour button is filled with one team colour and lettered in the other, so both
        ' buttons preview the team's pairing.
        btnForeground.BackColor = FGColor
        btnForeground.ForeColor = BGColor
        btnBackground.BackColor = BGColor
        btnBackground.ForeColor = FGColor

        ' The alternate colour lives in an alt attribute on FGKOLOR. IdealTextColor is handed that
        ' colour and AltText, and AltText then becomes the button's text colour.
        If CType(xeTeam.SelectSingleNode("FGKOLOR"), XmlElement).GetAttribute("alt").Trim <> "" Then
            btnAltKolor.BackColor = ColorTranslator.FromWin32(CInt(Val(CType(xeTeam.SelectSingleNode("FGKOLOR"), XmlElement).GetAttribute("alt"))))
            IdealTextColor(btnAltKolor.BackColor, AltText)
            btnAltKolor.ForeColor = AltText
        Else
            ' Without an alt attribute the button goes back to system colours, so a previous
            ' team's alternate colour does not linger.
            btnAltKolor.BackColor = SystemColors.Control
            btnAltKolor.ForeColor = SystemColors.ControlText
        End If

        ' Pictures are looked up in the Uniforms and Logos folders beside the league file, using
        ' the file name stored in HELMET or LOGO.
        PictFile = FilePath & "Uniforms\" & xeTeam.SelectSingleNode("HELMET").InnerText.Trim
        ' The empty-name test keeps the bare folder path from being treated as a picture. Replace
        ' swaps the backslashes for the platform's separator before loading.
        If xeTeam.SelectSingleNode("HELMET").InnerText.Trim <> "" And IO.File.Exists(PictFile) Then
            picTeamPicture.Image = Image.FromFile(PictFile.Replace("\", IO.Path.DirectorySeparatorChar))
        Else
            ' The picture is cleared rather than left alone, so the previous team's picture is not
            ' shown for this one.
            picTeamPicture.Image = Nothing
        End If

        PictFile = FilePath & "Logos\" & xeTeam.SelectSingleNode("LOGO").InnerText.Trim
        If xeTeam.SelectSingleNode("LOGO").InnerText.Trim <> "" And IO.File.Exists(PictFile) Then
            picTeamLogo.Image = Image.FromFile(PictFile.Replace("\", IO.Path.DirectorySeparatorChar))
        Else
            picTeamLogo.Image = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Writes the standings of the current division to tmps.htm and shows it in WebBrowser2.
    ''' </summary>
    Public Sub DisplayStandings()
        Dim xeLeague As XmlElement = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE")
        Dim StandingsHtml As String
        ' FreeFile supplies an unused file number for the Visual Basic FileOpen, Print and
        ' FileClose calls.
        Dim FileNum As Int16 = FreeFile()
        Dim Attempts As Int16

        ' The HTML covers only the current division. The two wild-card attributes of LEAGUE go
        ' through Val, so a missing one counts as 0.
        StandingsHtml = HTMLStandingsShort(DivisionCurrentRecord, CShort(Val(xeLeague.GetAttribute("wildCardLg1"))), CShort(Val(xeLeague.GetAttribute("wildCardLg2"))))

        ' Up to eleven attempts are made. Success sets Attempts to -1, and the eleventh failure
        ' shows a message and ends the loop through the > 10 test.
        Do
            Attempts = Attempts + 1
            Try
                ' Output mode recreates tmps.htm in the startup folder on each call, so it holds
                ' only the latest standings. The file is closed before WebBrowser2 is pointed at
                ' it.
                FileOpen(FileNum, Application.StartupPath & "\tmps.htm", OpenMode.Output, OpenAccess.Write)
                Print(FileNum, StandingsHtml)
                FileClose(FileNum)
                WebBrowser2.Navigate(Application.StartupPath & "\tmps.htm")
                Attempts = -1
            Catch ex As Exception
                If Attempts > 10 Then
                    tbTxtInfo.Text = "Unable to display standings"
                End If
            End Try
        Loop Until Attempts = -1 Or Attempts > 10
    End Sub

    ''' <summary>
    ''' Turns on or off everything that works on an open league file.
    ''' </summary>
    Public Sub EnableButtons(ByVal x As Boolean)
        ' One flag drives every toolbar button, menu item, division and team control, and schedule
        ' control listed here. OpenFile passes True once a league has been shown.
        tbBtnBoardGame.Enabled = x
        tbBtnSchedule.Enabled = x
        tbBtnStats.Enabled = x
        tbBtnRotation.Enabled = x
        tbBtnLineup.Enabled = x
        tbBtnDraft.Enabled = x
        tbBtnPlayerEditor.Enabled = x
        tbBtnBallPark.Enabled = x
        tbBtnSettings.Enabled = x
        tbBtnMedical.Enabled = x
        tbBtnManager.Enabled = x
        tbBtnDataImporter.Enabled = x
        tbBtnMeld.Enabled = x
        tbBtnPlayByPlay.Enabled = x

        mnuSave.Enabled = x
        mnuCopyTeam.Enabled = x
        mnuBackColor.Enabled = x
        mnuForeColor.Enabled = x
        mnuOrganizationCopy.Enabled = x
        mnuImportAllTeams.Enabled = x
        mnuTeamInfoSelectedTeam.Enabled = x
        mnuImportAllColors.Enabled = x
        mnuImportWeather.Enabled = x
        mnuImportPlayers.Enabled = x
        mnuImportSchedule.Enabled = x
        mnuSchedule.Enabled = x
        mnuDisplayStats.Enabled = x
        mnuLineups.Enabled = x
        mnuRotation.Enabled = x
        mnuDraft.Enabled = x
        mnuPlayerEditor.Enabled = x
        mnuBallpark.Enabled = x
        mnuSettings.Enabled = x

        btnDiv1.Enabled = x
        btnDiv2.Enabled = x
        btnDiv3.Enabled = x
        btnDiv4.Enabled = x
        btnDiv5.Enabled = x
        btnDiv6.Enabled = x
        btnDiv7.Enabled = x
        btnDiv8.Enabled = x
        lstTeams.Enabled = x
        btnVisitor.Enabled = x
        btnHome.Enabled = x
        btnReady.Enabled = x
        btnResume.Enabled = x
        btnForeground.Enabled = x
        btnBackground.Enabled = x
        btnAltKolor.Enabled = x

        Calendar1.Enabled = x
        lstSched2.Enabled = x
        btnPrevGame.Enabled = x
        btnNextGame.Enabled = x
        btnShowBox.Enabled = x
        btnSaveGameToSchedule.Enabled = x
        btnDeleteGameFromSchedule.Enabled = x
        btnCloneSched.Enabled = x
        btnJumpTo.Enabled = x
        btnSetJumpToDate.Enabled = x
        btnSetFirst.Enabled = x
        rdoUseOriginalSched.Enabled = x
        rdoUseAsPlayedSched.Enabled = x
    End Sub

    ''' <summary>
    ''' Finds where the schedule starts (FIRSTGAME, else the first day with a game), sets the
    ''' schedule choice from the user file and shows that day.
    ''' </summary>
    Public Sub FindCalendar()

        Dim Count As Short
        Dim Count1 As Short
        Dim play As Short
        Dim sNode As XmlElement

        play = 0
        Count1 = 0
        ProgressBar1.Maximum = 365

        'Look for schedule and see if it is compacted if we have already set it up
        SchedCurrentRecord = 0
        tbTxtInfo.Text = "Analyzing Calendar..."

        'See if we should be using as played schedule or original last time we loaded the schedule
        If Val(xmlUser.SelectSingleNode("/USER/SETTINGS/UseAsPlayedSchedule").InnerText.Trim) = 1 Then
            UseAsPlayedSched = True
            SchedString = "SCHEDDATAB"
        Else
            UseAsPlayedSched = False
            SchedString = "SCHEDDATA"
        End If

        'Make sure the radio button is configured based on xmlUser entries
        If UseAsPlayedSched = True Then
            ' The radio buttons are set to match, so they show which schedule the form is reading.
            rdoUseAsPlayedSched.Checked = True
        Else
            rdoUseOriginalSched.Checked = True
        End If

        ' FIRSTGAME holds the TODAY position of the first day with a game, or 0 if none has been
        ' stored. Val turns empty text into 0.
        SchedCurrentRecord = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/FIRSTGAME").InnerText.Trim)
        play = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/PLAYTHROUGH").InnerText.Trim)

        ' A stored start day is kept as it is. If that day or its first game cannot be read, the
        ' handler only resets SchedCurrentGame to 0.
        If SchedCurrentRecord <> 0 Then
            'Verify that we are starting with an even date (VIS team = 0)
            Try
                If Val(xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & SchedCurrentRecord & "]/GAME[1]").Attributes("VIS").InnerText.Trim) <> 0 Then
                End If
            Catch ex As Exception
                SchedCurrentGame = 0
            End Try
        Else
            'Look for first game listed to begin schedule
            For Count = 1 To 365
                Application.DoEvents()
                ProgressBar1.Value = Count
                Me.Cursor = Cursors.WaitCursor
                For GameNum As Integer = 1 To 50
                    Try
                        sNode = xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & Count & "]/GAME[" & GameNum & "]")
                        If Not sNode Is Nothing Then
                            StartDate = CDate(xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & Count & "]").Attributes("THISDATE").InnerText.Trim)
                            Calendar1.SelectionStart = StartDate
                            Calendar1.SelectionEnd = StartDate
                            SchedCurrentRecord = Count
                            StartCalendar = Count
                            Exit For
                        End If
                    Catch ex As Exception
                        Exit For
                    End Try
                Next
                If SchedCurrentRecord <> 0 Then Exit For
            Next
            ' A found start day is written to FIRSTGAME and saved, so later opens take the stored
            ' branch and skip this scan.
            If SchedCurrentRecord <> 0 Then
                sNode = xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/FIRSTGAME")
                sNode.InnerText = SchedCurrentRecord.ToString
                stuff.SaveBBFile(xmlBB, BBFile)
            End If
        End If

        'Better be sure a starting point was established or we will have NO SCHEDULE
        If SchedCurrentRecord = 0 Then
            ' Day 1 is the fallback when no day has a game, so ShowSched is never handed 0.
            SchedCurrentRecord = 1
        End If

        sNode = xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "")

        ' The jump attribute on the schedule element gets the start day when it is missing, or
        ' when it is present but reads as 0. Each of these cases saves the file.
        If Not sNode.Attributes("jump") Is Nothing Then
            'This is an update, use the jump game entry to set the beginning of Playthrough for calendar
            Count1 = Val(sNode.GetAttribute("jump"))
            If Count1 = 0 Then
                Count1 = SchedCurrentRecord
                sNode.SetAttribute("jump", Count1.ToString)
                stuff.SaveBBFile(xmlBB, BBFile)
            End If
        Else
            'No, this is an original (or conversion). Add the jump entry with SchedCurrentRecord
            Count1 = SchedCurrentRecord
            sNode.SetAttribute("jump", Count1.ToString)
            stuff.SaveBBFile(xmlBB, BBFile)
        End If

        ShowSched(SchedCurrentRecord)

        'Read xmlBB for the play-through day and show it
        Try
            ' A PLAYTHROUGH of 0 asks for TODAY[0], which XPath never matches, so the lookup
            ' yields Nothing and throws. The handler then stores the start day as PLAYTHROUGH and
            ' saves.
            lblPlayThrough.Text = Date.Parse(xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & play & "]").Attributes("THISDATE").InnerText.Trim)
        Catch ex As Exception
            play = SchedCurrentRecord
            sNode = xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/PLAYTHROUGH")
            sNode.InnerText = play.ToString
            stuff.SaveBBFile(xmlBB, BBFile)
        End Try
        tbTxtInfo.Clear()
        ProgressBar1.Value = 0
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' The list's ticks are written to PLAY of the day shown (1 when checked, else 0).
    ''' Only xmlBB changes; nothing here saves the file.
    ''' </summary>
    Public Sub SaveSchedGameStatus()
        ' With no rows there are no marks to write, so the day in xmlBB is left alone.
        If lstSched2.Items.Count = 0 Then Exit Sub
        stuff.SaveSchedPlayMarks(lstSched2, SchedCurrentRecord)
    End Sub

    ''' <summary>
    ''' 0-based GAME index of the selected schedule row (its Tag less 1), -1 when none is selected.
    ''' </summary>
    Public Function FindSelectedGame() As Int16
        Dim i As Int16
        If lstSched2.Items.Count > 0 Then
            For i = 0 To lstSched2.Items.Count - 1
                If lstSched2.Items.Item(i).Selected Then
                    ' Row Tags hold 1-based GAME positions, and the first selected row wins. A row
                    ' tagged 3 returns 2, which lstSched2_Click and btnDeleteGameFromSchedule turn
                    ' back into GAME[3].
                    Return lstSched2.Items.Item(i).Tag - 1
                End If
            Next
        End If
        Return -1
    End Function

End Class
