Imports System.Windows.Forms

' Team settings (frmSettings), ballpark (frmBallPark), activation (frmActivate) and the
' Scripting.FileSystemObject that the CSV imports create. Each test works on its own league and
' user file in a new temp folder and drives the forms as Form1 opens them.
Public Class SettingsTests

    ''' <summary>
    ''' Each call returns a new folder, named with a fresh Guid in "N" form (32 hex digits, no
    ''' hyphens), so every test gets its own league and user file and no test sees files left by
    ''' another.
    ''' </summary>
    Private Shared Function NewFolder() As String
        Dim dir As String = Path.Combine(Path.GetTempPath(), "brilenex-settings-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Return dir
    End Function

    ' A league file with what these windows read: league name, 80 teams (names, colours, options,
    ' stadium as frmPlayerEditor.CreateNewLeague writes it) and the PLAYTHROUGH node SaveBBFile needs.
    Private Shared Sub OpenLeague(ByVal dir As String)
        Dim x As New XmlDocument
        Dim root As XmlElement = x.AppendChild(x.CreateElement("LEAGUEDATA"))
        Dim lg As XmlElement = root.AppendChild(x.CreateElement("LEAGUE"))
        lg.SetAttribute("name", "Settings League")
        lg.SetAttribute("initials", "SL")
        ' TEAMDATA elements are matched later by 1-based XPath position, so loop index i is the
        ' position that TeamCurrentRecord and the TEAMDATA[n] queries refer to.
        For i As Integer = 1 To 80
            Dim t As XmlElement = lg.AppendChild(x.CreateElement("TEAMDATA"))
            t.SetAttribute("optionInn", "9")
            t.SetAttribute("optionDH", "N")
            t.SetAttribute("optionFat", "pitches")
            t.SetAttribute("optionDress", "25")
            ' Only teams 1 to 3 get a name, and the ballpark test checks that "Team 3" is shown;
            ' every other name is empty.
            t.AppendChild(x.CreateElement("TEAMNAME")).InnerText = If(i <= 3, "Team " & i, "")
            t.AppendChild(x.CreateElement("FGKOLOR")).InnerText = "255"
            t.AppendChild(x.CreateElement("BGKOLOR")).InnerText = "0"
            Dim st As XmlElement = t.AppendChild(x.CreateElement("STADIUM"))
            st.SetAttribute("picFile", "")
            st.AppendChild(x.CreateElement("NAME"))
            st.AppendChild(x.CreateElement("FENCECOLOR"))
            st.AppendChild(x.CreateElement("TURF"))
            ' Each stadium gets 15 DIMENSIONS rows, one per lane.
            For d As Integer = 1 To 15
                Dim dm As XmlElement = st.AppendChild(x.CreateElement("DIMENSIONS"))
                ' Chr(64 + d) turns 1..15 into the lane letters: d = 1 gives Chr(65) = "A", and d
                ' = 15 gives Chr(79) = "O".
                dm.SetAttribute("lane", Chr(64 + d))
                dm.SetAttribute("height", "1")
                dm.SetAttribute("shade", "0")
                dm.SetAttribute("distance", "0")
                ' The inner text of each lane starts at 15, which lets the ballpark test show that
                ' an unedited lane (DIMENSIONS[2]) keeps 15 after a save.
                dm.InnerText = "15"
            Next
            Dim w As XmlElement = st.AppendChild(x.CreateElement("WEATHER"))
            w.SetAttribute("StType", "0")
            ' There are twelve MONTH elements, so the dgvWeather row index r maps to MONTH[r + 1].
            For m As Integer = 1 To 12
                Dim mo As XmlElement = w.AppendChild(x.CreateElement("MONTH"))
                For Each a As String In {"THi", "TLo", "TAvg", "Rain", "Wind"}
                    mo.SetAttribute(a, "0")
                Next
            Next
        Next
        ' The same PLAYTHROUGH child is written under both schedule nodes.
        For Each s As String In {"SCHEDDATA", "SCHEDDATAB"}
            root.AppendChild(x.CreateElement(s)).AppendChild(x.CreateElement("PLAYTHROUGH")).InnerText = "0"
        Next
        BBFile = Path.Combine(dir, "Settings.X4BB")
        x.Save(BBFile)
        ' xmlBB is loaded back from the saved file rather than reusing x, so the forms start from
        ' exactly what is on disk.
        xmlBB = New XmlDocument
        xmlBB.Load(BBFile)
        ' FilePath keeps its trailing separator.
        FilePath = dir & Path.DirectorySeparatorChar
        LeagueName = "Settings League"
    End Sub

    ' A new user's file as Form1_Load writes it (the nodes these windows read).
    Private Shared Sub OpenUserFile(ByVal dir As String)
        Dim x As New XmlDocument
        Dim u As XmlElement = x.AppendChild(x.CreateElement("USER"))
        Dim r As XmlElement = u.AppendChild(x.CreateElement("REGISTRATION"))
        r.AppendChild(x.CreateElement("IDCode")).InnerText = "DEMO10"
        r.AppendChild(x.CreateElement("KeyCode")).InnerText = ""
        Dim s As XmlElement = u.AppendChild(x.CreateElement("SETTINGS"))
        ' Each pair is an element name and its starting text. ManualDiceRoll "0" and DeadBallEra
        ' "0" are the values the user-settings test changes, and PBPDelayAutoPlay "4" is the value
        ' it expects back unchanged.
        For Each kv As String() In {({"FbBrkBonus", "2"}), ({"DeadBallEra", "0"}), ({"UseAsPlayedSchedule", "1"}),
                                    ({"SizePBPFont", "10"}), ({"SizePBPHighlight", "10"}), ({"PBPDelay", "4"}),
                                    ({"PBPDelayAutoPlay", "4"}), ({"PBPDelaySchedule", "0"}), ({"CompileStats", "1"}),
                                    ({"DeleteStats", "0"}), ({"AutoPlace", "1"}), ({"AutoHold", "1"}), ({"DisplayFirst", "1"}),
                                    ({"DisplayFielder", "1"}), ({"DisplayPitcher", "1"}), ({"DisplayPitcherPos", "2"}),
                                    ({"UseScheduleLineups", "1"}), ({"ManualDiceRoll", "0"}), ({"UseWeatherOuts", "0"}),
                                    ({"UseInjuries", "0"}), ({"UseBallStrikeInfluence", "1"}), ({"UseAutoPlayGraphics", "1"})}
            s.AppendChild(x.CreateElement(kv(0))).InnerText = kv(1)
        Next
        UserFile = Path.Combine(dir, "UserFile.xml")
        x.Save(UserFile)
        xmlUser = New XmlDocument
        xmlUser.Load(UserFile)
    End Sub

    ''' <summary>
    ''' The file is reloaded from disk so the assertions check what the forms wrote, not the
    ''' in-memory xmlBB they edited.
    ''' </summary>
    Private Shared Function SavedLeague() As XmlDocument
        Dim x As New XmlDocument
        x.Load(BBFile)
        Return x
    End Function

    <Fact>
    Public Sub TeamOptionSavedInSettingsIsReadBack()
        Dim dir As String = NewFolder()
        OpenLeague(dir)
        OpenUserFile(dir)
        ' TeamCurrentRecord picks the team the form edits; record 2 is TEAMDATA[2] in the saved
        ' file.
        TeamCurrentRecord = 2

        Using f As New frmSettings
            f.Show()
            ' The inning count shows 9, read from the team's optionInn attribute.
            Assert.Equal(9D, f.numInnings.Value)
            f.numInnings.Value = 7
            f.chkUseDH.Checked = True
            f.rdoEndurance.Checked = True
            f.btnOK.PerformClick()
            ' OK saves and hides the form; the saved values are checked only after the Using block
            ' has disposed it.
            Assert.False(f.Visible)
        End Using

        Dim team As XmlElement = SavedLeague().SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[2]")
        Assert.Equal("7", team.GetAttribute("optionInn"))
        Assert.Equal("Y", team.GetAttribute("optionDH"))
        Assert.Equal("endurance", team.GetAttribute("optionFat"))

        ' The next opening reads the saved league back.
        xmlBB = SavedLeague()
        ' This second form reads the reloaded xmlBB, so each control should show the value written
        ' by the first form.
        Using f As New frmSettings
            f.Show()
            Assert.Equal(7D, f.numInnings.Value)
            Assert.True(f.chkUseDH.Checked)
            Assert.True(f.rdoEndurance.Checked)
            ' The fatigue radio buttons are exclusive: optionFat "endurance" checks rdoEndurance
            ' and leaves rdoPitchCount clear.
            Assert.False(f.rdoPitchCount.Checked)
            f.Close()
        End Using
        ' Neither opening of the form changes which team is current.
        Assert.Equal(2, TeamCurrentRecord)
    End Sub

    <Fact>
    Public Sub TransferCopiesSavedOptionsToCheckedTeamsOnly()
        Dim dir As String = NewFolder()
        OpenLeague(dir)
        OpenUserFile(dir)
        TeamCurrentRecord = 1
        ' The source team's options are changed only in memory, in xmlBB, before the form opens.
        Dim source As XmlElement = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[1]")
        source.SetAttribute("optionInn", "7")
        source.SetAttribute("optionDH", "Y")

        Using f As New frmSettings
            f.Show()
            ' Index 1 is the transfer page. DoEvents lets the tab switch finish before lstTeams is
            ' used.
            f.TabControl1.SelectedIndex = 1
            Application.DoEvents()
            ' In this league, list item 1 ends up as TEAMDATA[2], as the assertions below show;
            ' item 2 (team 3) stays unchecked.
            f.lstTeams.SetItemChecked(1, True)
            f.btnTransfer.PerformClick()
            f.Close()
        End Using

        Dim saved As XmlDocument = SavedLeague()
        Assert.Equal("7", saved.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[2]").Attributes("optionInn").Value)
        Assert.Equal("Y", saved.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[2]").Attributes("optionDH").Value)
        ' Team 3 was not checked, so it keeps the 9 and N that OpenLeague wrote.
        Assert.Equal("9", saved.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[3]").Attributes("optionInn").Value)
        Assert.Equal("N", saved.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[3]").Attributes("optionDH").Value)
    End Sub

    <Fact>
    Public Sub UserSettingSavedInSettingsIsInUserFile()
        Dim dir As String = NewFolder()
        OpenLeague(dir)
        OpenUserFile(dir)
        TeamCurrentRecord = 1

        Using f As New frmSettings
            f.Show()
            ' Index 2 is the page with the user's own settings, which are stored in the user file
            ' and not in the league.
            f.TabControl1.SelectedIndex = 2
            Application.DoEvents()
            Assert.False(f.chkManualDiceRoll.Checked)
            f.chkManualDiceRoll.Checked = True
            f.chkDeadBallEra.Checked = True
            ' With the checkbox on, DeadBallEra stores the run value, here 5, instead of a flag.
            f.numDeadBallEraRun.Value = 5
            f.btnSaveSettings.PerformClick()
            f.Close()
        End Using

        Dim saved As New XmlDocument
        saved.Load(UserFile)
        ' ManualDiceRoll is written as "1" for a checked box.
        Assert.Equal("1", saved.SelectSingleNode("/USER/SETTINGS/ManualDiceRoll").InnerText)
        Assert.Equal("5", saved.SelectSingleNode("/USER/SETTINGS/DeadBallEra").InnerText)
        ' The delays the settings form does not let the user leave out are written back as read.
        Assert.Equal("4", saved.SelectSingleNode("/USER/SETTINGS/PBPDelayAutoPlay").InnerText)
    End Sub

    <Fact>
    Public Sub BallparkEditIsInSavedLeagueFile()
        Dim dir As String = NewFolder()
        OpenLeague(dir)
        OpenUserFile(dir)
        ' Record 3 is the only team whose stadium is edited. Its name, "Team 3", appears in
        ' lblTeam.
        TeamCurrentRecord = 3

        Using f As New frmBallPark
            f.Show()
            Assert.Equal("Team 3", f.lblTeam.Text)
            f.txtName.Text = "Test Park"
            f.cboPicture.Text = "testpark.png"
            ' The fence colour is taken from the button's BackColor.
            f.btnFenceColor.BackColor = System.Drawing.Color.Green
            f.txtTurf.Text = "grass"
            f.numStType.Value = 2
            ' Row 0 is lane A, which is DIMENSIONS[1]. Cell 1 is saved as the lane's inner text
            ' and cell 2 as its height attribute.
            f.dgvDimensions.Rows(0).Cells(1).Value = "12"
            f.dgvDimensions.Rows(0).Cells(2).Value = "3"
            ' Row 6 is the seventh month, MONTH[7]; cell 1 is saved as THi.
            f.dgvWeather.Rows(6).Cells(1).Value = "88"
            f.btnSave.PerformClick()
            Assert.False(f.Visible)
        End Using

        Dim st As XmlElement = SavedLeague().SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[3]/STADIUM")
        Assert.Equal("Test Park", st.SelectSingleNode("NAME").InnerText)
        Assert.Equal("testpark.png", st.GetAttribute("picFile"))
        ' frmGame reads the fence colour as a Win32 colour number.
        Assert.Equal(System.Drawing.Color.Green.ToArgb(), System.Drawing.ColorTranslator.FromWin32(CInt(st.SelectSingleNode("FENCECOLOR").InnerText)).ToArgb())
        Assert.Equal("grass", st.SelectSingleNode("TURF").InnerText)
        Assert.Equal("2", st.SelectSingleNode("WEATHER").Attributes("StType").Value)
        Assert.Equal("12", st.SelectSingleNode("DIMENSIONS[1]").InnerText)
        Assert.Equal("3", st.SelectSingleNode("DIMENSIONS[1]").Attributes("height").Value)
        ' Lane B was not edited and keeps its starting 15.
        Assert.Equal("15", st.SelectSingleNode("DIMENSIONS[2]").InnerText)
        Assert.Equal("88", st.SelectSingleNode("WEATHER/MONTH[7]").Attributes("THi").Value)
        ' Other teams' parks are untouched.
        Assert.Equal("", SavedLeague().SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[2]/STADIUM/NAME").InnerText)
    End Sub

    <Fact>
    Public Sub ActivationAttemptIsRefused()
        ' Activation needs only the user file, so no league is opened.
        Dim dir As String = NewFolder()
        OpenUserFile(dir)
        ' The application setting is read before the attempt so it can be compared with its value
        ' afterwards.
        Dim settingsIDCode As String = BrileNex.My.MySettingsProperty.Settings.IDCode

        Using f As New frmActivate
            f.Show()
            f.txtActivationCode.Text = "ABCD-1234-EFGH"
            ' The code is refused: the message is shown and the form stays open.
            f.btnActivate.PerformClick()
            Assert.Equal("The activation code was not accepted.", f.lblMessage.Text)
            Assert.True(f.Visible)
            f.Close()
        End Using

        ' The refused code changes neither the in-memory xmlUser nor the file on disk, and both
        ' still hold DEMO10.
        Assert.Equal("DEMO10", xmlUser.SelectSingleNode("/USER/REGISTRATION/IDCode").InnerText)
        Dim saved As New XmlDocument
        saved.Load(UserFile)
        Assert.Equal("DEMO10", saved.SelectSingleNode("/USER/REGISTRATION/IDCode").InnerText)
        Assert.Equal(settingsIDCode, BrileNex.My.MySettingsProperty.Settings.IDCode)
    End Sub

    ' The CSV imports (stuff.OpenCSVUniversal, frmSchedule, frmDataImporter) read a file's first
    ' line this way, behind a file dialog; here the same calls without the dialog.
    <Fact>
    Public Sub CsvFirstLineIsReadThroughCreateObject()
        Dim csv As String = Path.Combine(NewFolder(), "sched.CSV")
        File.WriteAllText(csv, "DATE,VISITOR,HOME" & vbCrLf & "4/5/1960,NYY,BOS" & vbCrLf)

        ' CreateObject gives a late-bound COM object, so OpenTextFile and ReadLine are resolved at
        ' run time. The argument 1 is the ForReading mode.
        Dim fso As Object = CreateObject("Scripting.FileSystemObject")
        Dim fsoFile As Object = fso.OpenTextFile(csv, 1)
        Dim line As String = fsoFile.ReadLine
        fsoFile.Close()

        Assert.Equal("DATE,VISITOR,HOME", line)
        ' A limit of -1 keeps every field, giving three for the header.
        Assert.Equal(3, Split(line, ",", -1, CompareMethod.Text).Length)
        ' Closed: the import opens the file again right after.
        Dim n As Integer = FreeFile()
        FileOpen(n, csv, OpenMode.Input)
        FileClose(n)
    End Sub

End Class
