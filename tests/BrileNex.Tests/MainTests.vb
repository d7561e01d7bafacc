Imports System.Reflection
Imports System.Windows.Forms

' Main window (Form1): each test works on its own copy of a league made by the program's own
' CreateNewLeague, opened the way the File menu opens one, with teams named in division 1 and 2
' and a few games on the schedule. Form1 is created, not shown, so its start (demo notice, web
' check) does not run; menus and buttons are driven through their handlers.
Public Class MainTests
    Implements IDisposable

    ''' <summary>
    ''' Path of the blank league built once by Template. It is Shared, so every test instance in the
    ''' run reuses the same file instead of driving CreateNewLeague again.
    ''' </summary>
    Private Shared TemplateFile As String
    ''' <summary>
    ''' A temporary folder that belongs to this test instance. It holds the league files and the
    ''' user file, so tests never overwrite each other's files.
    ''' </summary>
    Private ReadOnly Dir As String
    ''' <summary>
    ''' Scripted dialog replies and records of what was shown. Answers is the queue of replies,
    ''' Shown holds the dialog texts that appeared, Forms lists the windows that Dispose must close,
    ''' and Unexpected must be empty when the test ends.
    ''' </summary>
    Private ReadOnly Dialogs As New DialogWatch

    ''' <summary>
    ''' This field initializer runs before the constructor body, so it captures the thread's culture
    ''' before the constructor switches it to en-US. Dispose puts it back.
    ''' </summary>
    Private ReadOnly OldCulture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture

    Public Sub New()
        ' The program is run with LANG=en_US.UTF-8 (its schedule compares short-date text).
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
        ' A new GUID on each construction gives every test instance a fresh folder, so one test's
        ' files cannot affect another's.
        Dir = Path.Combine(Path.GetTempPath(), "brilenex-main-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Dir)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Cleanup happens first: the dialog watch is released, the culture is restored and the
        ' recorded forms are disposed. The Unexpected assertion comes last, so a failing assertion
        ' cannot skip that cleanup.
        Dialogs.Dispose()
        Threading.Thread.CurrentThread.CurrentCulture = OldCulture
        For Each f As Form In Dialogs.Forms
            f.Dispose()
        Next
        Assert.Empty(Dialogs.Unexpected)
    End Sub

    ' ---------------------------------------------------------------- helpers

    Private Sub Answer(ParamArray a As String())
        ' Each call queues one reply, and the array may hold a button plus a value such as a file
        ' name or a season. Tests queue replies in the order the handler's dialogs appear, so a
        ' wrong order gives the wrong reply to a dialog.
        Dialogs.Answers.Enqueue(a)
    End Sub

    Private Shared Function Node(x As XmlDocument, p As String) As XmlElement
        ' A missing node gives Nothing, and the XPath is not checked. A caller that then sets an
        ' attribute or text on it fails with NullReferenceException.
        Return CType(x.SelectSingleNode(p), XmlElement)
    End Function

    Private Shared Sub CallPrivate(o As Object, name As String, ParamArray args As Object())
        ' This reaches Private handlers as well as Public ones. If no method has the name,
        ' GetMethod returns Nothing and the Invoke fails. An exception thrown inside the handler
        ' reaches the test wrapped in a TargetInvocationException.
        o.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.Public).Invoke(o, args)
    End Sub

    ''' <summary>A click on a menu item or button, as its handler receives it.</summary>
    Private Shared Sub Click(f As Form1, handler As String, sender As Object)
        ' Handlers are called directly with the sender a real click would pass. Shared handlers
        ' such as btnDiv1_Click and mnuFile0_Click decide what to do from the sender, so the
        ' sender must be the control being clicked.
        CallPrivate(f, handler, sender, EventArgs.Empty)
    End Sub

    ''' <summary>The league file as saved.</summary>
    Private Shared Function Saved(Optional file As String = Nothing) As XmlDocument
        Dim x As New XmlDocument
        ' With no argument, the file read is the league the program currently has open (BBFile).
        ' Assertions that use it therefore check what reached disk, not the in-memory xmlBB.
        x.Load(If(file, BBFile))
        Return x
    End Function

    ''' <summary>A blank league from CreateNewLeague, made once for all tests.</summary>
    Private Function Template() As String
        ' TemplateFile is Shared, so the lock on the class type stops two instances from building
        ' the template at the same time.
        SyncLock GetType(MainTests)
            If TemplateFile Is Nothing Then
                Dim tdir As String = Path.Combine(Path.GetTempPath(), "brilenex-main-template-" & Guid.NewGuid().ToString("N"))
                Directory.CreateDirectory(tdir)
                Dim tf As String = Path.Combine(tdir, "Blank1960.X4BB")
                Using f As New frmPlayerEditor
                    ' The save dialog's FileName is set as well as the queued Save reply, so
                    ' either way the new league is written to the template folder.
                    f.SaveFileDialog1.FileName = tf
                    ' These three replies are consumed in order by CreateNewLeague: OK with season
                    ' 1960, Save to the template path, then OK on the closing message.
                    Answer("OK", "1960")
                    Answer("Save", tf)
                    Answer("OK")
                    f.CreateNewLeague()
                End Using
                ' This assertion catches a creation run that ended early, for example because a
                ' dialog got a different reply than expected.
                Assert.True(IO.File.Exists(tf), "CreateNewLeague wrote no file")
                TemplateFile = tf
            End If
        End SyncLock
        ' The queues are cleared on every call, including when the template already exists. Any
        ' reply left over from building the template, and any record of its dialogs, therefore
        ' cannot leak into the calling test's own script.
        Dialogs.Answers.Clear()
        Dialogs.Shown.Clear()
        Return TemplateFile
    End Function

    ''' <summary>
    ''' Writes a league file in Dir: the blank league with a name, two named divisions, teams in
    ''' slots 1-12 and games on 4/10 (1@2, 3@4 not marked), 4/11 (5@6) and 4/14 (11@12) of 1960.
    ''' </summary>
    Private Function MakeLeague(name As String, Optional file As String = "League.X4BB") As String
        Dim x As New XmlDocument
        ' Every league file starts as a copy of the shared blank league. Changing this copy never
        ' touches the template.
        x.Load(Template())
        Node(x, "/LEAGUEDATA/LEAGUE").SetAttribute("name", name)
        Node(x, "/LEAGUEDATA/LEAGUE").SetAttribute("initials", "TL")
        ' DIVISION[1] and DIVISION[2] give the division names the main window shows on txtDivision
        ' and btnDiv2.
        Node(x, "/LEAGUEDATA/LEAGUE/DIVISIONS/DIVISION[1]").InnerText = "East"
        Node(x, "/LEAGUEDATA/LEAGUE/DIVISIONS/DIVISION[2]").InnerText = "West"
        Dim names = {"Aces", "Bears", "Cats", "Dogs", "Eels", "Foxes", "Goats", "Hawks", "Ibis", "Jays", "Kings", "Lions"}
        ' Team i goes into TEAMDATA[i], so slots 1 to 12 hold the names in order. The initials are
        ' the first three letters upper-cased, for example Kings becomes KIN.
        For i As Integer = 1 To names.Length
            Node(x, "/LEAGUEDATA/LEAGUE/TEAMDATA[" & i & "]/TEAMNAME").InnerText = names(i - 1)
            Node(x, "/LEAGUEDATA/LEAGUE/TEAMDATA[" & i & "]/TEAMINITIALS").InnerText = names(i - 1).Substring(0, 3).ToUpper
        Next
        ' Both the original and the as-played schedules get the same games, so a test can switch
        ' schedules and still find games on the same days.
        For Each s As String In {"SCHEDDATA", "SCHEDDATAB"}
            ' FIRSTGAME is reset to 0, so opening the league has to find the first day with games
            ' itself. The opening test expects the open to save 101 here.
            Node(x, "/LEAGUEDATA/" & s & "/FIRSTGAME").InnerText = "0"
            AddGame(x, s, 101, 1, 2, "1")
            ' This is the only game written with PLAY "0", so it is the second row of day 101 and
            ' shows unchecked.
            AddGame(x, s, 101, 3, 4, "0")
            AddGame(x, s, 102, 5, 6, "1")
            ' Days 103 and 104 get no games, so Next and Prev have empty days to skip.
            AddGame(x, s, 105, 11, 12, "1")
        Next
        Dim f As String = Path.Combine(Dir, file)
        x.Save(f)
        Return f
    End Function

    Private Shared Sub AddGame(x As XmlDocument, s As String, d As Integer, v As Integer, h As Integer, play As String)
        ' TODAY[d] must already exist in the schedule, because the XPath index is 1-based and
        ' AddGame only appends GAME children to that day.
        Dim day As XmlElement = Node(x, "/LEAGUEDATA/" & s & "/TODAY[" & d & "]")
        Dim g As XmlElement = x.CreateElement("GAME")
        day.AppendChild(g)
        ' The element is appended first, so the count includes it and NUM equals the game's
        ' 1-based position on the day. For example, the second game on day 101 gets NUM 2.
        g.SetAttribute("NUM", day.SelectNodes("GAME").Count.ToString)
        g.SetAttribute("VIS", v.ToString)
        g.SetAttribute("HOM", h.ToString)
        g.SetAttribute("PLAY", play)
        g.SetAttribute("DAYNIGHT", "0")
        ' For day 101, visitor 1 and home 2 the text is "TL-1960" & "101" & "01" & "02" & "011",
        ' which gives "TL-1960101" then "0102011".
        g.InnerText = "TL-1960" & d.ToString("000") & v.ToString("00") & h.ToString("00") & "011"
    End Sub

    ''' <summary>A new user file (as Form1_Load writes one, original schedule) and a Form1.</summary>
    Private Function MainWindow() As Form1
        ' UserFile, xmlUser, BBFile and the current-record values are shared program state. They
        ' are reset here so that no earlier test's league or selection carries over.
        UserFile = Path.Combine(Dir, "UserFile.xml")
        xmlUser = New XmlDocument
        ' The user file starts with five empty Recent slots and UseAsPlayedSchedule set to 0.
        ' Opening a league fills Recent[1], and the original schedule is the one selected at the
        ' start.
        xmlUser.LoadXml("<USER><REGISTRATION><IDCode>DEMO10</IDCode><KeyCode></KeyCode></REGISTRATION><SETTINGS><UseAsPlayedSchedule>0</UseAsPlayedSchedule>" &
                        "<Recent></Recent><Recent></Recent><Recent></Recent><Recent></Recent><Recent></Recent></SETTINGS></USER>")
        xmlUser.Save(UserFile)
        ' An empty BBFile means no league is open yet. The create-new test expects it to stay
        ' empty.
        BBFile = ""
        DivisionCurrentRecord = 1
        TeamCurrentRecord = 0
        Dim f As New Form1
        ' The form is recorded so Dispose can close it. It is never shown, so its load-time start
        ' does not run.
        Dialogs.Forms.Add(f)
        Return f
    End Function

    ''' <summary>File > Open with the file picked in the dialog.</summary>
    Private Sub OpenFromMenu(f As Form1, file As String)
        ' The Open reply carries the path the file dialog returns to mnuOpen_Click.
        Answer("Open", file)
        Click(f, "mnuOpen_Click", f.mnuOpen)
    End Sub

    ''' <summary>A main window with the league opened from the File menu.</summary>
    Private Function Opened() As Form1
        Dim file As String = MakeLeague("Test League")
        Dim f As Form1 = MainWindow()
        OpenFromMenu(f, file)
        ' The league is open only if the program took up this exact path.
        Assert.Equal(file, BBFile)
        Return f
    End Function

    ''' <summary>A click on row n (0-based) of a list box, as the user picks it.</summary>
    Private Shared Sub PickTeamRow(f As Form1, n As Integer)
        ' Setting SelectedIndex does not run the click handler, so the handler is called next, the
        ' way a user's click reaches it.
        f.lstTeams.SelectedIndex = n
        Click(f, "lstTeams_Click", f.lstTeams)
    End Sub

    Private Shared Sub PickGameRow(f As Form1, n As Integer)
        ' Each row is set or cleared, so only row n ends up selected. lstSched2 items have
        ' Selected and Checked, and the handler reads the selection.
        For i As Integer = 0 To f.lstSched2.Items.Count - 1
            f.lstSched2.Items(i).Selected = (i = n)
        Next
        Click(f, "lstSched2_Click", f.lstSched2)
    End Sub

    ' ---------------------------------------------------------------- open

    <Fact>
    Public Sub OpenFromFileMenuLoadsLeagueAndShowsTeamsAndFirstScheduledDay()
        ' This test works like Opened but without its helper, so every step of the opening can be
        ' checked.
        Dim file As String = MakeLeague("Test League")
        Dim f As Form1 = MainWindow()
        OpenFromMenu(f, file)

        Assert.Equal(file, BBFile)
        Assert.Equal(1, LeagueCurrentRecord)
        ' FilePath is expected to be the league's folder with a trailing backslash.
        Assert.Equal(Path.GetDirectoryName(file) & "\", FilePath)
        Assert.Equal("Test League", LeagueName)
        Assert.Equal("TL", LeagueInitials)
        ' PlayerLast is expected to be 1 for this blank league.
        Assert.Equal(1, PlayerLast)
        Assert.Equal("Bears", TeamNames(2))
        Assert.Equal("KIN", TeamInitials(11))
        Assert.Equal("1 Aces", f.lstTeams.Items(0))
        ' Division 1 is expected to list ten rows, team slots 1 to 10. Division 2 starts at slot
        ' 11 (see the division button test).
        Assert.Equal(10, f.lstTeams.Items.Count)
        Assert.Equal("East", f.txtDivision.Text)
        Assert.Equal("West", f.btnDiv2.Text)
        Assert.Equal("1960", f.txtSeason.Text)
        ' first day with games, its two games, the unmarked one unchecked
        Assert.Equal(101, SchedCurrentRecord)
        Assert.Equal("4/10/1960", f.lblToday2.Text)
        Assert.Equal(2, f.lstSched2.Items.Count)
        Assert.Equal("ACE @ BEA", f.lstSched2.Items(0).Text)
        Assert.False(f.lstSched2.Items(1).Checked)
        ' The open writes the day it found back to FIRSTGAME, and Saved() reads that value from
        ' disk.
        Assert.Equal("101", Saved().SelectSingleNode("/LEAGUEDATA/SCHEDDATA/FIRSTGAME").InnerText)
        Assert.True(f.btnReady.Enabled)
        Assert.True(f.mnuSave.Enabled)
        ' the file heads the recent list, saved in the user file and shown in the File menu
        Dim u As New XmlDocument
        u.Load(UserFile)
        ' Recent[1] in the user file and mnuFile0 both hold the path, so the recent list is kept
        ' on disk and shown in the menu.
        Assert.Equal(file, u.SelectSingleNode("/USER/SETTINGS/Recent[1]").InnerText)
        Assert.Equal(file, f.mnuFile0.Text)
    End Sub

    <Fact>
    Public Sub OpenFromRecentListMovesFileToTopAndShowsBothItems()
        Dim first As String = MakeLeague("First League", "First.X4BB")
        Dim second As String = MakeLeague("Second League", "Second.X4BB")
        Dim f As Form1 = MainWindow()
        ' The item is hidden first so the later Visible assertion proves that opening a second
        ' league reveals it.
        f.mnuFile1.Visible = False
        OpenFromMenu(f, first)
        OpenFromMenu(f, second)
        Assert.Equal(second, f.mnuFile0.Text)
        Assert.Equal(first, f.mnuFile1.Text)
        Assert.True(f.mnuFile1.Visible)

        ' the second recent item reopens the first league and puts it on top
        Click(f, "mnuFile0_Click", f.mnuFile1)
        Assert.Equal(first, BBFile)
        Assert.Equal("First League", LeagueName)
        Assert.Equal(first, f.mnuFile0.Text)
        Assert.Equal(second, f.mnuFile1.Text)
    End Sub

    ' ---------------------------------------------------------------- league and team editing

    <Fact>
    Public Sub SaveWritesLeagueSeasonDivisionAndTeamTextBoxes()
        Dim f As Form1 = Opened()
        ' Row 2 of division 1 is Cats, slot 3, so the city typed below is saved to TEAMDATA[3].
        PickTeamRow(f, 2)
        f.txtLeague.Text = "Renamed League"
        f.txtLeagueInitials.Text = "RL"
        f.txtSeason.Text = "1961"
        f.txtDivision.Text = "North"
        f.txtTeamCity.Text = "Catville"
        ' Save takes all the text boxes at once: league name, initials, season, division name and
        ' the selected team's city. Each value lands in a different part of the file.
        Click(f, "mnuSave_Click", f.mnuSave)

        Dim x As XmlDocument = Saved()
        Assert.Equal("Renamed League", Node(x, "/LEAGUEDATA/LEAGUE").GetAttribute("name"))
        Assert.Equal("RL", Node(x, "/LEAGUEDATA/LEAGUE").GetAttribute("initials"))
        Assert.Equal("1961", x.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText)
        Assert.Equal("North", x.SelectSingleNode("/LEAGUEDATA/LEAGUE/DIVISIONS/DIVISION[1]").InnerText)
        Assert.Equal("Catville", x.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[3]/CITY").InnerText)
        ' The LeagueInitials global is also updated, not only the file.
        Assert.Equal("RL", LeagueInitials)
    End Sub

    <Fact>
    Public Sub DivisionButtonShowsItsTeamsAndTeamEditIsSavedOnNextPick()
        Dim f As Form1 = Opened()
        ' The edited division name is not saved by itself. The test expects switching divisions to
        ' write it to disk.
        f.txtDivision.Text = "Eastern"
        ' The shared division handler is given btnDiv2 as sender, which selects division 2.
        Click(f, "btnDiv1_Click", f.btnDiv2)
        Assert.Equal(2, DivisionCurrentRecord)
        Assert.Equal("11 Kings", f.lstTeams.Items(0))
        Assert.Equal("West", f.txtDivision.Text)
        Assert.Equal(System.Drawing.Color.DarkGreen, f.btnDiv2.BackColor)
        Assert.Equal("Eastern", Saved().SelectSingleNode("/LEAGUEDATA/LEAGUE/DIVISIONS/DIVISION[1]").InnerText)

        ' Row 1 of division 2 is slot 12 (Lions), because the division's list starts at slot 11.
        PickTeamRow(f, 1)
        Assert.Equal(12, TeamCurrentRecord)
        Assert.Equal("Lions", f.txtTeamEdit.Text)
        ' The edit stays only in the text box until another team is picked. The pick on row 0
        ' saves it, renames list row 1 and loads Kings.
        f.txtTeamEdit.Text = "Leopards"
        PickTeamRow(f, 0)
        Assert.Equal("Kings", f.txtTeamEdit.Text)
        Assert.Equal("12 Leopards", f.lstTeams.Items(1))
        Assert.Equal("Leopards", Saved().SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[12]/TEAMNAME").InnerText)
    End Sub

    <Fact>
    Public Sub CopyAndPasteMovesTeamToEmptySlot()
        Dim f As Form1 = Opened()
        ' The city is set directly in the in-memory league. This shows that the copy moves data
        ' that is not in any text box on screen.
        xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[2]/CITY").InnerText = "Bearville"
        PickTeamRow(f, 1)
        Click(f, "mnuCopyTeam_Click", f.mnuCopyTeam)
        Assert.True(f.mnuPasteTeam.Enabled)
        ' Row 5 of division 2 is slot 16 (11 + 5), an empty slot in the blank league, which
        ' becomes the paste target.
        Click(f, "btnDiv1_Click", f.btnDiv2)
        PickTeamRow(f, 5)
        Click(f, "mnuPasteTeam_Click", f.mnuPasteTeam)

        Dim x As XmlDocument = Saved()
        Assert.Equal("Bears", x.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[16]/TEAMNAME").InnerText)
        ' A paste moves the team, not copies it: the source slot's name and city are emptied and
        ' its list row shows "2 " with no name.
        Assert.Equal("", x.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[2]/TEAMNAME").InnerText)
        Assert.Equal("Bearville", x.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[16]/CITY").InnerText)
        Assert.Equal("", x.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[2]/CITY").InnerText)
        Assert.Equal("Bears", TeamNames(16))
        Assert.Equal("2 ", f.lstTeams.Items(1))
        ' Paste turns itself off afterwards, so a copied team can be pasted only once.
        Assert.False(f.mnuPasteTeam.Enabled)
    End Sub

    <Fact>
    Public Sub CopyWithNoTeamSelectedLeavesPasteOff()
        Dim f As Form1 = Opened()
        ' No team row has been picked since the open, so Copy has nothing to take and Paste stays
        ' disabled.
        Click(f, "mnuCopyTeam_Click", f.mnuCopyTeam)
        Assert.False(f.mnuPasteTeam.Enabled)
    End Sub

    ' With no team picked a uniform or logo picture has no team to go to: no file is asked for.
    <Fact>
    Public Sub UniformAndLogoPicturesWithNoTeamSelectedAskForNoFile()
        Dim f As Form1 = Opened()
        ' Dialogs recorded during the open are cleared, so only dialogs from the picture clicks
        ' could fail the final assertion.
        Dialogs.Shown.Clear()
        ' Each pair gives a picture folder and the handler for that picture: Uniforms with
        ' picTeamPicture_Click and Logos with picTeamLogo_Click.
        For Each pic As String() In {({"Uniforms", "picTeamPicture_Click"}), ({"Logos", "picTeamLogo_Click"})}
            Directory.CreateDirectory(Path.Combine(Dir, pic(0)))
            ' A real 2x2 PNG is written so that, if a file dialog did appear, the queued Open
            ' reply would point at an existing image.
            Using b As New System.Drawing.Bitmap(2, 2)
                b.Save(Path.Combine(Dir, pic(0), "cap.png"), System.Drawing.Imaging.ImageFormat.Png)
            End Using
            ' The queue is cleared before each reply, so an Open reply that the first click did
            ' not use cannot be consumed by the second.
            Dialogs.Answers.Clear()
            Answer("Open", Path.Combine(Dir, pic(0), "cap.png"))
            Click(f, pic(1), f)
        Next
        ' The test passes only if neither click showed any dialog.
        Assert.Empty(Dialogs.Shown)
    End Sub

    ' ---------------------------------------------------------------- imports

    ''' <summary>A second league file to import from: colours, alternate colours and weather set.</summary>
    Private Function ImportFile() As String
        Dim file As String = MakeLeague("Other League", "Other.X4BB")
        Dim x As New XmlDocument
        x.Load(file)
        ' Every team gets the same colour, alternate colour, stadium weather type and month
        ' values. Teams with the same name in the open league can then be checked against these.
        For Each td As XmlElement In x.SelectNodes("/LEAGUEDATA/LEAGUE/TEAMDATA")
            CType(td.SelectSingleNode("FGKOLOR"), XmlElement).SetAttribute("alt", "65280")
            ' The alternate colour is 65280 and the colour text is 16711680. The colour test
            ' expects the alternate to show as RGB (0, 255, 0) on btnAltKolor.
            td.SelectSingleNode("FGKOLOR").InnerText = "16711680"
            CType(td.SelectSingleNode("STADIUM/WEATHER"), XmlElement).SetAttribute("StType", "2")
            For Each m As XmlElement In td.SelectNodes("STADIUM/WEATHER/MONTH")
                m.SetAttribute("THi", "88")
                m.SetAttribute("Rain", "3")
            Next
        Next
        ' The rename leaves team 4 without a namesake, so an import that matches teams by name
        ' must skip it.
        Node(x, "/LEAGUEDATA/LEAGUE/TEAMDATA[4]/TEAMNAME").InnerText = "Not Dogs"
        x.Save(file)
        Return file
    End Function

    <Fact>
    Public Sub ImportWeatherCopiesMonthsOfTeamsWithTheSameName()
        Dim f As Form1 = Opened()
        Dim other As String = ImportFile()
        ' Opening the source file and confirming the completion message are the two dialogs the
        ' import is expected to raise.
        Answer("Open", other)
        Answer("OK")
        Click(f, "mnuImportWeather_Click", f.mnuImportWeather)

        Dim x As XmlDocument = Saved()
        ' Team 3 is named Cats in both files, so its weather type and months come from the other
        ' file. MONTH[7] is one of the months set there.
        Assert.Equal("2", Node(x, "/LEAGUEDATA/LEAGUE/TEAMDATA[3]/STADIUM/WEATHER").GetAttribute("StType"))
        Assert.Equal("88", Node(x, "/LEAGUEDATA/LEAGUE/TEAMDATA[3]/STADIUM/WEATHER/MONTH[7]").GetAttribute("THi"))
        Assert.Equal("3", Node(x, "/LEAGUEDATA/LEAGUE/TEAMDATA[3]/STADIUM/WEATHER/MONTH[7]").GetAttribute("Rain"))
        ' team 4 has no namesake in the other file
        Assert.Equal("0", Node(x, "/LEAGUEDATA/LEAGUE/TEAMDATA[4]/STADIUM/WEATHER/MONTH[7]").GetAttribute("THi"))
        Assert.Equal("Import Complete", f.tbTxtInfo.Text)
    End Sub

    <Fact>
    Public Sub ImportColorsShowsTeamOneAndNextPickKeepsTheListRows()
        Dim f As Form1 = Opened()
        Dim other As String = ImportFile()
        Answer("Open", other)
        Answer("OK")
        Click(f, "mnuImportAllColors_Click", f.mnuImportAllColors)
        ' The colour is checked on slot 2, whose name (Bears) is the same in both files.
        Assert.Equal("16711680", Saved().SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[2]/FGKOLOR").InnerText)
        ' After the import the editor shows team 1 (Aces) with the imported alternate colour on
        ' its button.
        Assert.Equal("Aces", f.txtTeamEdit.Text)
        Assert.Equal(System.Drawing.Color.FromArgb(0, 255, 0).ToArgb, f.btnAltKolor.BackColor.ToArgb)

        PickTeamRow(f, 4)
        Assert.Equal("Eels", f.txtTeamEdit.Text)
        ' Picking a row after the import must not rewrite other rows. Rows 0 and 1 keep their
        ' number-and-name text.
        Assert.Equal("2 Bears", f.lstTeams.Items(1))
        Assert.Equal("1 Aces", f.lstTeams.Items(0))
    End Sub

    ' A league made by Create New, with no alternate colour set by hand, is a source.
    <Fact>
    Public Sub ImportColorsFromALeagueMadeByCreateNew()
        Dim f As Form1 = Opened()
        Dim other As String = MakeLeague("Other League", "Other.X4BB")
        Dim x As XmlDocument = Saved(other)
        Node(x, "/LEAGUEDATA/LEAGUE/TEAMDATA[2]/FGKOLOR").InnerText = "16711680"
        x.Save(other)
        Answer("Open", other)
        Answer("OK")
        Click(f, "mnuImportAllColors_Click", f.mnuImportAllColors)
        Assert.Equal("16711680", Saved().SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[2]/FGKOLOR").InnerText)
    End Sub

    ' ---------------------------------------------------------------- organization, about

    <Fact>
    Public Sub OrganizationCopySavesTheLeagueUnderANewNameAndKeepsWorkingOnTheOpenOne()
        Dim f As Form1 = Opened()
        ' The path is saved before the copy so the test can check that BBFile still names the open
        ' league afterwards.
        Dim file As String = BBFile
        Dim copy As String = Path.Combine(Dir, "Copy.X4BB")
        ' The copy asks for a target path with a save dialog. The original file stays the one
        ' being worked on.
        Answer("Save", copy)
        Click(f, "mnuOrganizationCopy_Click", f.mnuOrganizationCopy)
        Assert.True(IO.File.Exists(copy))
        Assert.Equal("Test League", Saved(copy).SelectSingleNode("/LEAGUEDATA/LEAGUE").Attributes("name").Value)
        Assert.Equal(file, BBFile)
    End Sub

    <Fact>
    Public Sub OrganizationCreateNewWritesABlankLeague()
        ' The template is built before any reply is queued, so CreateNewLeague's template replies
        ' cannot mix with this test's own.
        Template()
        Dim f As Form1 = MainWindow()
        Dim file As String = Path.Combine(Dir, "New1975.X4BB")
        ' The three replies answer the season prompt with 1975, the save dialog with the new path
        ' and the closing message.
        Answer("OK", "1975")
        Answer("Save", file)
        Answer("OK")
        Click(f, "mnuOrganizationCreateNew_Click", f.mnuOrganizationCreateNew)
        Dim x As XmlDocument = Saved(file)
        Assert.Equal("1975", x.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText)
        ' A blank league is expected to have 80 team slots.
        Assert.Equal(80, x.SelectNodes("/LEAGUEDATA/LEAGUE/TEAMDATA").Count)
        ' Creating a league writes a file but does not open it. BBFile stays empty because no
        ' league was open before.
        Assert.Equal("", BBFile)
    End Sub

    <Fact>
    Public Sub AboutShowsTheVersion()
        Dim f As Form1 = MainWindow()
        Answer("OK")
        Click(f, "mnuAbout_Click", f.mnuAbout)
        ' Single() fails unless the About handler showed exactly one dialog, and its text must
        ' contain the application's version.
        Assert.Contains(Application.ProductVersion, Dialogs.Shown.Single())
    End Sub

    ' ---------------------------------------------------------------- schedule panel

    <Fact>
    Public Sub CalendarAndNextPrevShowTheDaysWithGames()
        Dim f As Form1 = Opened()
        ' The date handler is called directly with a one-day range, the form in which the calendar
        ' reports a click.
        CallPrivate(f, "Calendar1_DateSelected", f.Calendar1, New DateRangeEventArgs(#4/14/1960#, #4/14/1960#))
        Assert.Equal(105, SchedCurrentRecord)
        Assert.Equal("KIN @ LIO", f.lstSched2.Items(0).Text)

        ' Prev steps back over the days with no games (104 and 103) to 102.
        Click(f, "btnPrevGame_Click", f.btnPrevGame)
        Assert.Equal(102, SchedCurrentRecord)
        Assert.Equal("4/11/1960", f.lblToday2.Text)
        Click(f, "btnPrevGame_Click", f.btnPrevGame)
        Assert.Equal(101, SchedCurrentRecord)
        ' At the first game day Prev does nothing, so the record stays 101.
        Click(f, "btnPrevGame_Click", f.btnPrevGame)
        Assert.Equal(101, SchedCurrentRecord)
        Click(f, "btnNextGame_Click", f.btnNextGame)
        ' Two Nexts from 101 go 101 to 102 and then 102 to 105, skipping the empty days.
        Click(f, "btnNextGame_Click", f.btnNextGame)
        Assert.Equal(105, SchedCurrentRecord)

        ' a day off the schedule leaves the day shown
        CallPrivate(f, "Calendar1_DateSelected", f.Calendar1, New DateRangeEventArgs(#4/14/1961#, #4/14/1961#))
        Assert.Equal(105, SchedCurrentRecord)
    End Sub

    <Fact>
    Public Sub PickingAGameSetsVisitorAndHomeAndAddPutsThemOnTheDayShown()
        Dim f As Form1 = Opened()
        ' Row 1 of day 101 is the unmarked game 2, Cats at Dogs. Picking it sets Visitor, Home,
        ' SchedCurrentGame and the label.
        PickGameRow(f, 1)
        Assert.Equal(3, Visitor)
        Assert.Equal(4, Home)
        Assert.Equal(2, SchedCurrentGame)
        Assert.Equal("Cats @ Dogs", f.lblTeams.Text)

        Click(f, "btnNextGame_Click", f.btnNextGame)
        ' The picked pair is added to the day now shown (102), not to the day it was picked on.
        Click(f, "btnSaveGameToSchedule_Click", f.btnSaveGameToSchedule)
        Dim g As XmlElement = Node(Saved(), "/LEAGUEDATA/SCHEDDATA/TODAY[102]/GAME[2]")
        Assert.Equal("3", g.GetAttribute("VIS"))
        Assert.Equal("4", g.GetAttribute("HOM"))
        Assert.Equal("2", g.GetAttribute("NUM"))
        Assert.Equal("1", g.GetAttribute("PLAY"))
        ' The game text saved by the program uses the eight-digit date of day 102 where the
        ' fixture's AddGame used the day number. The comparison is exact, so the format must
        ' match.
        Assert.Equal("TL-19600411" & "0304011", g.InnerText)
        Assert.Equal(2, f.lstSched2.Items.Count)
        Assert.Equal("CAT @ DOG", f.lstSched2.Items(1).Text)
    End Sub

    <Fact>
    Public Sub AddWithoutTeamsAddsNothing()
        Dim f As Form1 = Opened()
        ' No teams have been picked, so the add is refused with a message and day 101 keeps its
        ' two games.
        Click(f, "btnSaveGameToSchedule_Click", f.btnSaveGameToSchedule)
        Assert.Equal("No teams selected.", f.lblTeams.Text)
        Assert.Equal(2, Saved().SelectNodes("/LEAGUEDATA/SCHEDDATA/TODAY[101]/GAME").Count)
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheSelectedGameAndNumbersTheRestAgain()
        Dim f As Form1 = Opened()
        PickGameRow(f, 0)
        ' The Yes reply confirms the delete question. The No test below covers the other answer.
        Answer("Yes")
        Click(f, "btnDeleteGameFromSchedule_Click", f.btnDeleteGameFromSchedule)
        Dim games = Saved().SelectNodes("/LEAGUEDATA/SCHEDDATA/TODAY[101]/GAME").Cast(Of XmlElement)().ToList()
        Assert.Single(games)
        Assert.Equal("3", games(0).GetAttribute("VIS"))
        ' The remaining game takes position 1, so its NUM is rewritten from 2 to 1.
        Assert.Equal("1", games(0).GetAttribute("NUM"))
        Assert.Equal("CAT @ DOG", f.lstSched2.Items(0).Text)
    End Sub

    <Fact>
    Public Sub DeleteAnsweredNoKeepsTheGame()
        Dim f As Form1 = Opened()
        PickGameRow(f, 0)
        Answer("No")
        Click(f, "btnDeleteGameFromSchedule_Click", f.btnDeleteGameFromSchedule)
        Assert.Equal(2, Saved().SelectNodes("/LEAGUEDATA/SCHEDDATA/TODAY[101]/GAME").Count)
    End Sub

    <Fact>
    Public Sub PlayMarksAreSavedAFewTimerTicksAfterACheck()
        Dim f As Form1 = Opened()
        ' Checked is changed on two rows, but the handler is called once for row 0. That single
        ' handler call is what starts the save timer.
        f.lstSched2.Items(1).Checked = True
        f.lstSched2.Items(0).Checked = False
        CallPrivate(f, "lstSched2_ItemChecked", f.lstSched2, New ItemCheckedEventArgs(f.lstSched2.Items(0)))
        Assert.True(f.Timer1.Enabled)
        ' Three ticks are not enough: the file still has PLAY "1" for game 1. The fourth tick
        ' saves both rows' check states and stops the timer.
        For i As Integer = 1 To 3
            CallPrivate(f, "Timer1_Tick", f.Timer1, EventArgs.Empty)
        Next
        Assert.Equal("1", Node(Saved(), "/LEAGUEDATA/SCHEDDATA/TODAY[101]/GAME[1]").GetAttribute("PLAY"))
        CallPrivate(f, "Timer1_Tick", f.Timer1, EventArgs.Empty)
        Assert.False(f.Timer1.Enabled)
        Dim x As XmlDocument = Saved()
        Assert.Equal("0", Node(x, "/LEAGUEDATA/SCHEDDATA/TODAY[101]/GAME[1]").GetAttribute("PLAY"))
        Assert.Equal("1", Node(x, "/LEAGUEDATA/SCHEDDATA/TODAY[101]/GAME[2]").GetAttribute("PLAY"))
    End Sub

    <Fact>
    Public Sub PickTickAndDeleteAfterAnUnlistedGameWorkOnTheGameOfTheRow()
        ' Day 101 now starts with a game of team 0 at team 0 that the list skips. Row n therefore
        ' stands for GAME[n + 2].
        Dim f As Form1 = OpenedWithEmptyGameFirst()
        f.lstSched2.Items(1).Checked = True
        CallPrivate(f, "lstSched2_ItemChecked", f.lstSched2, New ItemCheckedEventArgs(f.lstSched2.Items(1)))
        ' The tick on row 1 is read from xmlBB in memory, before any timer tick has saved it. It
        ' marks GAME[3], the unmarked Cats at Dogs game.
        Assert.Equal("1", Node(xmlBB, "/LEAGUEDATA/SCHEDDATA/TODAY[101]/GAME[3]").GetAttribute("PLAY"))
        PickGameRow(f, 0)
        Assert.Equal("Aces @ Bears", f.lblTeams.Text)
        ' Row 0 maps to game 2 (Aces at Bears), not game 1, because the hidden game comes first.
        Assert.Equal(2, SchedCurrentGame)
        Answer("Yes")
        Click(f, "btnDeleteGameFromSchedule_Click", f.btnDeleteGameFromSchedule)
        Dim games = Saved().SelectNodes("/LEAGUEDATA/SCHEDDATA/TODAY[101]/GAME").Cast(Of XmlElement)().ToList()
        ' The delete removes Aces at Bears and leaves the hidden game (visitor 0) and the Cats at
        ' Dogs game (visitor 3).
        Assert.Equal({"0", "3"}, games.Select(Function(g) g.GetAttribute("VIS")))
    End Sub

    <Fact>
    Public Sub CloneCopiesTheSelectedGameToTheNextDay()
        Dim f As Form1 = Opened()
        PickGameRow(f, 0)
        ' Clone appends a copy of the picked game to the following day, 102, after that day's
        ' existing game.
        Click(f, "btnCloneSched_Click", f.btnCloneSched)
        Dim g As XmlElement = Node(Saved(), "/LEAGUEDATA/SCHEDDATA/TODAY[102]/GAME[2]")
        Assert.Equal("1", g.GetAttribute("VIS"))
        Assert.Equal("2", g.GetAttribute("HOM"))
    End Sub

    <Fact>
    Public Sub JumpToDateAndFirstDayAreSavedAndJumpGoesThere()
        Dim f As Form1 = Opened()
        Click(f, "btnNextGame_Click", f.btnNextGame)
        ' Both buttons store the day now shown, 102. Jump goes to the jump attribute and First
        ' goes to the FIRSTGAME element.
        Click(f, "btnSetJumpToDate_Click", f.btnSetJumpToDate)
        Click(f, "btnSetFirst_Click", f.btnSetFirst)
        Dim x As XmlDocument = Saved()
        Assert.Equal("102", Node(x, "/LEAGUEDATA/SCHEDDATA").GetAttribute("jump"))
        Assert.Equal("102", x.SelectSingleNode("/LEAGUEDATA/SCHEDDATA/FIRSTGAME").InnerText)
        ' The test moves away first, so Jump To has a different day to come back from.
        Click(f, "btnPrevGame_Click", f.btnPrevGame)
        Assert.Equal(101, SchedCurrentRecord)
        Click(f, "btnJumpTo_Click", f.btnJumpTo)
        Assert.Equal(102, SchedCurrentRecord)
        Assert.Equal("4/11/1960", f.lblToday2.Text)
    End Sub

    <Fact>
    Public Sub AsPlayedChoiceIsSavedAndSwitchesTheSchedule()
        Dim f As Form1 = Opened()
        Assert.True(f.rdoUseOriginalSched.Checked)
        ' Setting Checked raises the radio button's CheckedChanged event without a click. The
        ' switch must take effect in SchedString and in the user file.
        f.rdoUseAsPlayedSched.Checked = True
        Assert.Equal("SCHEDDATAB", SchedString)
        Dim u As New XmlDocument
        u.Load(UserFile)
        Assert.Equal("1", u.SelectSingleNode("/USER/SETTINGS/UseAsPlayedSchedule").InnerText)
    End Sub

    ' Set Jump with text that is not a date in the date box saves nothing.
    <Fact>
    Public Sub SetJumpWithTextThatIsNoDateKeepsTheJumpDay()
        Dim f As Form1 = Opened()
        ' This text cannot be read as a date, so Set Jump saves nothing and the jump attribute
        ' keeps the value the league was written with.
        f.txtStartDate.Text = "Opening Day"
        Click(f, "btnSetJumpToDate_Click", f.btnSetJumpToDate)
        Assert.Equal("1", Node(Saved(), "/LEAGUEDATA/SCHEDDATA").GetAttribute("jump"))
    End Sub

    ' Jump To on the as-played schedule when it has no jump day, or day 0, goes to its first day.
    <Fact>
    Public Sub JumpToOnTheAsPlayedScheduleWithNoJumpDayGoesToDayOne()
        Dim file As String = MakeLeague("Test League")
        Dim x As XmlDocument = Saved(file)
        ' A jump value of 0 is one of the two cases tested here. The other, a missing attribute,
        ' is created later in memory.
        Node(x, "/LEAGUEDATA/SCHEDDATAB").SetAttribute("jump", "0")
        x.Save(file)
        Dim f As Form1 = MainWindow()
        OpenFromMenu(f, file)
        f.rdoUseAsPlayedSched.Checked = True
        Click(f, "btnJumpTo_Click", f.btnJumpTo)
        Assert.Equal(1, SchedCurrentRecord)
        ' Day 1 of the as-played schedule is shown, even though it has no games.
        Assert.Equal("1/1/1960", f.lblToday2.Text)
        ' The attribute is removed only in memory, so Jump To reads the in-memory league rather
        ' than the file.
        Node(xmlBB, "/LEAGUEDATA/SCHEDDATAB").RemoveAttribute("jump")
        Click(f, "btnNextGame_Click", f.btnNextGame)
        Click(f, "btnJumpTo_Click", f.btnJumpTo)
        Assert.Equal(1, SchedCurrentRecord)
    End Sub

    <Fact>
    Public Sub ScheduleButtonOpensTheScheduleModuleAndShowsTheScheduleAgain()
        Dim f As Form1 = Opened()
        ' The test moves to day 102 first, which shows that returning from the schedule module
        ' resets the day shown.
        Click(f, "btnNextGame_Click", f.btnNextGame)
        Dialogs.Shown.Clear()
        Answer("Close")
        ' The toolbar button shares mnuSchedule_Click. The Close reply closes the module, and the
        ' schedule shown afterwards is day 101 again.
        Click(f, "mnuSchedule_Click", f.tbBtnSchedule)
        Assert.StartsWith("Schedule", Dialogs.Shown.Single())
        Assert.Equal(101, SchedCurrentRecord)
    End Sub
    ' ---------------------------------------------------------------- starting a game

    <Fact>
    Public Sub ReadyOnAScheduledGameNotMarkedForPlayIsRefused()
        Dim f As Form1 = Opened()
        PickGameRow(f, 1)
        ' Row 1 is the game written with PLAY "0", so Ready refuses it before any other check.
        Click(f, "btnReady_Click", f.btnReady)
        Assert.Equal("Selected game from schedule is not marked for play.", f.lblTeams.Text)
    End Sub

    <Fact>
    Public Sub ReadyOnAMarkedScheduledGameChecksTheRosters()
        Dim f As Form1 = Opened()
        PickGameRow(f, 0)
        ' A marked game sets the game type and the date of the day shown. The test then stops at
        ' the roster check, whose message names the visiting team.
        Click(f, "btnReady_Click", f.btnReady)
        Assert.Equal("SCHEDULE", TypeOfGame)
        Assert.Equal(#4/10/1960#, GameDate)
        Assert.StartsWith("Aces does not have enough active players.", f.lblTeams.Text)
    End Sub

    ''' <summary>A main window with a league whose 4/10 starts with a game of no teams, which ShowSched does not list.</summary>
    Private Function OpenedWithEmptyGameFirst() As Form1
        ' A GAME with no NUM is put in front of day 101's games. The two listed rows then lie one
        ' position further into the day than their row numbers.
        Dim file As String = MakeLeague("Test League")
        Dim x As XmlDocument = Saved(file)
        Dim g As XmlElement = x.CreateElement("GAME")
        g.SetAttribute("VIS", "0")
        g.SetAttribute("HOM", "0")
        g.SetAttribute("PLAY", "1")
        Node(x, "/LEAGUEDATA/SCHEDDATA/TODAY[101]").PrependChild(g)
        x.Save(file)
        Dim f As Form1 = MainWindow()
        OpenFromMenu(f, file)
        ' Only the two games with teams are listed, which shows the added game is skipped.
        Assert.Equal(2, f.lstSched2.Items.Count)
        Return f
    End Function

    <Fact>
    Public Sub ReadyAfterAnUnlistedGameStartsTheGameOfTheRowPicked()
        Dim f As Form1 = OpenedWithEmptyGameFirst()
        ' Row 1 is the unmarked Cats at Dogs game (GAME[3]), so Ready refuses it. Ready has to use
        ' the game behind the row, not the game at the row's index.
        PickGameRow(f, 1)
        Click(f, "btnReady_Click", f.btnReady)
        Assert.Equal("Selected game from schedule is not marked for play.", f.lblTeams.Text)
        PickGameRow(f, 0)
        Click(f, "btnReady_Click", f.btnReady)
        Assert.Equal(2, SchedCurrentGame)
        Assert.Equal(#4/10/1960#, GameDate)
        Assert.StartsWith("Aces does not have enough active players.", f.lblTeams.Text)
    End Sub

    <Fact>
    Public Sub ReadyWithTeamsOutsideTheDemoTeamsIsRefusedInTheDemo()
        Dim f As Form1 = Opened()
        ' Division 2's first two rows are Kings and Lions (slots 11 and 12), set as visitor and
        ' home through the list and the two buttons.
        Click(f, "btnDiv1_Click", f.btnDiv2)
        f.lstTeams.SelectedIndex = 0
        Click(f, "btnVisitor_Click", f.btnVisitor)
        f.lstTeams.SelectedIndex = 1
        Click(f, "btnHome_Click", f.btnHome)
        Assert.Equal("Kings @ Lions", f.lblTeams.Text)
        Click(f, "btnReady_Click", f.btnReady)
        ' The user file written by MainWindow makes this a demo run. A game with these teams is
        ' refused, and Visitor and Home go back to 0.
        Assert.Equal("Not a demo game", f.lblTeams.Text)
        Assert.Equal(0, Visitor)
        Assert.Equal(0, Home)
    End Sub

    <Fact>
    Public Sub LineupsOpenedInDivisionTwoKeepsTheDivisionsVisitor()
        Dim f As Form1 = Opened()
        Click(f, "btnDiv1_Click", f.btnDiv2)
        PickTeamRow(f, 1)
        ' Lions (slot 12) is made the home team. Picking row 0 then selects Kings, slot 11.
        Click(f, "btnHome_Click", f.btnHome)
        PickTeamRow(f, 0)
        ' the lineup editor is closed; it warns once about the team's dressed players
        Answer("Close")
        Answer("OK")
        Answer("Close")
        Click(f, "mnuLineups_Click", f.mnuLineups)
        Assert.Equal(11, Visitor)
        Assert.Equal(12, Home)
        ' After the lineup editor the division 2 picks remain: visitor 11, home 12, and slot 11
        ' still the current team.
        Assert.Equal(11, TeamCurrentRecord)
    End Sub

    ' ---------------------------------------------------------------- help, update check

    <Fact>
    Public Sub HelpShowsTopicOneAndNextStepsToTheFollowingTopic()
        ' The help file is read from the test output folder, so BBHelp.XML must be copied there.
        HelpFile = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "BBHelp.XML")
        xmlHelp = New XmlDocument
        xmlHelp.Load(HelpFile)
        Dim f As Form1 = MainWindow()
        ' HelpTopic is set before the help form is shown, because its load shows that topic.
        HelpTopic = 1
        Dim h As New frmHelp
        Dialogs.Forms.Add(h)
        h.Show()
        ' DoEvents lets the Load handlers run after Show, before the text boxes are read.
        Application.DoEvents()
        Assert.Equal("Main Window", h.txtLabel.Text)
        Assert.StartsWith("Open a league file", h.txtHelp.Text)
        ' Next moves from topic 1 to the next topic. Prev/Jump comes back to topic 1.
        h.btnHelpNext.PerformClick()
        Assert.Equal("Playing a Game", h.txtLabel.Text)
        h.btnHelpPrevJump.PerformClick()
        Assert.Equal("Main Window", h.txtLabel.Text)
    End Sub

    <Fact>
    Public Sub HelpHasEveryTopicTheProgramOpensAndTheOneAfter()
        Dim x As New XmlDocument
        x.Load(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "BBHelp.XML"))
        ' Each number is paired with the next one. Every topic needs a pic attribute and a NOTE
        ' with text, so opening a topic or stepping to the next one finds content.
        For Each n As Integer In {1, 2, 101, 102, 301, 302, 401, 402, 501, 502}
            Dim t As XmlElement = x.SelectSingleNode("/HELPDATA/TOPIC[@num='" & n & "']")
            Assert.NotNull(t)
            Assert.NotNull(t.Attributes("pic"))
            Assert.NotEqual("", t.SelectSingleNode("NOTE").InnerText.Trim)
        Next
        ' The help root must hold only TOPIC elements, with no comments or other nodes among them.
        Assert.True(x.SelectSingleNode("/HELPDATA").ChildNodes.Cast(Of XmlNode)().All(Function(c) c.Name = "TOPIC"))
    End Sub

    <Fact>
    Public Sub StartUpdateCheckWithTheServerUnreachableMarksTheKeyCodeQuietly()
        Dim f As Form1 = MainWindow()
        ' False starts the check the quiet way. The user file's KeyCode becomes "11" and no dialog
        ' appears.
        f.UpdateProgram(False)
        Dim u As New XmlDocument
        u.Load(UserFile)
        Assert.Equal("11", u.SelectSingleNode("/USER/REGISTRATION/KeyCode").InnerText)
        Assert.Empty(Dialogs.Shown)
    End Sub

    ' Jump To in a league whose schedule had no jump day goes to the first game day.
    <Fact>
    Public Sub JumpToInALeagueWithNoJumpDayGoesToTheFirstGameDay()
        Dim file As String = MakeLeague("Test League")
        Dim x As XmlDocument = Saved(file)
        ' With the jump attribute removed, opening the league writes the first game day (101) as
        ' the jump day, and Jump To then returns there.
        Node(x, "/LEAGUEDATA/SCHEDDATA").RemoveAttribute("jump")
        x.Save(file)
        Dim f As Form1 = MainWindow()
        OpenFromMenu(f, file)
        Assert.Equal("101", Node(Saved(), "/LEAGUEDATA/SCHEDDATA").GetAttribute("jump"))
        Click(f, "btnNextGame_Click", f.btnNextGame)
        Click(f, "btnJumpTo_Click", f.btnJumpTo)
        Assert.Equal(101, SchedCurrentRecord)
        Assert.Equal("4/10/1960", f.lblToday2.Text)
    End Sub

    ' A tick is kept for the day it was made on when another day is shown before Timer1
    ' saves (Next > on the original schedule, a calendar date on the as-played one).
    <Fact>
    Public Sub PlayMarkIsKeptForItsDayWhenAnotherDayIsShownBeforeTheTimerSaves()
        Dim f As Form1 = Opened()
        ' The tick is made on day 101 of the original schedule. The screen then moves to another
        ' day and another schedule before the timer saves anything.
        f.lstSched2.Items(1).Checked = True
        CallPrivate(f, "lstSched2_ItemChecked", f.lstSched2, New ItemCheckedEventArgs(f.lstSched2.Items(1)))
        Click(f, "btnNextGame_Click", f.btnNextGame)
        f.rdoUseAsPlayedSched.Checked = True
        ' Prev on the as-played schedule goes back to its day 101, where row 0 (Aces at Bears) is
        ' unticked.
        Click(f, "btnPrevGame_Click", f.btnPrevGame)
        f.lstSched2.Items(0).Checked = False
        CallPrivate(f, "lstSched2_ItemChecked", f.lstSched2, New ItemCheckedEventArgs(f.lstSched2.Items(0)))
        ' A calendar date moves away from that day before the timer saves.
        CallPrivate(f, "Calendar1_DateSelected", f.Calendar1, New DateRangeEventArgs(#4/14/1960#, #4/14/1960#))
        ' After four ticks each mark must be saved to its own day and schedule. GAME[2] of the
        ' original schedule is ticked, and GAME[1] of the as-played schedule is cleared.
        For i As Integer = 1 To 4
            CallPrivate(f, "Timer1_Tick", f.Timer1, EventArgs.Empty)
        Next
        Dim x As XmlDocument = Saved()
        Assert.Equal("1", Node(x, "/LEAGUEDATA/SCHEDDATA/TODAY[101]/GAME[2]").GetAttribute("PLAY"))
        Assert.Equal("0", Node(x, "/LEAGUEDATA/SCHEDDATAB/TODAY[101]/GAME[1]").GetAttribute("PLAY"))
        ' The test goes back from 105 through 102 to day 101, where the as-played list must still
        ' show row 0 unchecked.
        Click(f, "btnPrevGame_Click", f.btnPrevGame)
        Click(f, "btnPrevGame_Click", f.btnPrevGame)
        Assert.False(f.lstSched2.Items(0).Checked)
    End Sub
End Class
