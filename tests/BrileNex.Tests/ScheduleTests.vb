Imports System.Reflection
Imports System.Windows.Forms

' Schedule maker and editor (frmSchedule) and the pop-up date picker: each test works on its own
' copy of a league made by the program's own CreateNewLeague, with teams named in division 1
' and 2 of league 1, and with the form created directly.
Public Class ScheduleTests
    Implements IDisposable

    ''' <summary>
    ''' Path of the blank league that CreateNewLeague writes. It is Shared, so it is built by the
    ''' first League call and reused by every later test in the run. Each test then copies it
    ''' instead of running the new-league dialogs again.
    ''' </summary>
    Private Shared TemplateFile As String
    ''' <summary>
    ''' A folder of its own for each test instance (xUnit creates a new instance per test). It holds
    ''' the league copy, the user file and any CSV or roster files that the test writes.
    ''' </summary>
    Private ReadOnly Dir As String
    Private ReadOnly Dialogs As New DialogWatch

    ''' <summary>Dialogs watches for the dialogs the program opens and answers them (DialogWatch).</summary>
    Public Sub New()
        ' The GUID in "N" form (32 hex digits, no dashes) keeps tests that run at the same time
        ' from sharing a folder.
        Dir = Path.Combine(Path.GetTempPath(), "brilenex-schedule-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Dir)
    End Sub

    ''' <summary>
    ''' The watch is disposed first, and then every form the test opened through Open is closed and
    ''' disposed. Unexpected is asserted empty last, so a test also fails if the watch recorded
    ''' anything there.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Dialogs.Dispose()
        For Each f As Form In Dialogs.Forms
            f.Close()
            f.Dispose()
        Next
        Assert.Empty(Dialogs.Unexpected)
    End Sub

    ' ---------------------------------------------------------------- helpers

    ''' <summary>Queues the answers (button text, optional text / file name) for the next dialogs.</summary>
    Private Sub Answer(ParamArray a As String())
        ' Each call queues one answer set. Answers are used in queue order, so a test must queue
        ' them before the click that raises the dialogs, in the order the program opens them.
        Dialogs.Answers.Enqueue(a)
    End Sub

    ''' <summary>
    ''' Runs an XPath query against the current global league document and casts the hit to an
    ''' element. A path that matches nothing gives Nothing, and the caller's next member access then
    ''' throws.
    ''' </summary>
    Private Shared Function Node(path As String) As XmlElement
        Return CType(xmlBB.SelectSingleNode(path), XmlElement)
    End Function

    ''' <summary>
    ''' A copy of a new league made by CreateNewLeague, opened as the program opens one, with teams
    ''' named in the slots given (slot 1-10 division 1, 11-20 division 2 of league 1).
    ''' </summary>
    Private Function League(ParamArray slots As Integer()) As String
        ' The lock makes only one test build the shared template. Monitor locks are reentrant, so
        ' RosterLeague can call League while it already holds this same lock.
        SyncLock GetType(ScheduleTests)
            If TemplateFile Is Nothing Then
                ' The template goes in a folder of its own, apart from any test's Dir, so that it
                ' outlives the test that built it.
                Dim tdir As String = Path.Combine(Path.GetTempPath(), "brilenex-schedule-template-" & Guid.NewGuid().ToString("N"))
                Directory.CreateDirectory(tdir)
                Dim tf As String = Path.Combine(tdir, "Blank2026.X4BB")
                Using f As New frmPlayerEditor
                    f.SaveFileDialog1.FileName = tf
                    ' Three answer sets for the new-league dialogs, queued in the order
                    ' CreateNewLeague asks: a value entered with OK, the save dialog given the
                    ' template path, and a final OK.
                    Answer("OK", "2026")
                    Answer("Save", tf)
                    Answer("OK")
                    f.CreateNewLeague()
                End Using
                Assert.True(IO.File.Exists(tf), "CreateNewLeague wrote no file")
                TemplateFile = tf
            End If
        End SyncLock
        ' Clears any answers left over from the template build, so they cannot answer this test's
        ' dialogs.
        Dialogs.Answers.Clear()
        Dim file As String = Path.Combine(Dir, "League.X4BB")
        ' Overwrite is True, so a second League call in the same test, as in RosterLeague,
        ' replaces the earlier copy.
        IO.File.Copy(TemplateFile, file, True)

        ' These globals are what the program's forms read. Setting them here stands in for the
        ' program opening a league, and the forms are created only after this.
        BBFile = file
        xmlBB = New XmlDocument
        xmlBB.Load(BBFile)
        UserFile = Path.Combine(Dir, "UserFile.xml")
        xmlUser = New XmlDocument
        ' A minimal user file with UseAsPlayedSchedule 0. Together with SchedString "SCHEDDATA"
        ' and UseAsPlayedSched False below, this starts each test on the original schedule.
        xmlUser.LoadXml("<USER><SETTINGS><UseAsPlayedSchedule>0</UseAsPlayedSchedule></SETTINGS></USER>")
        xmlUser.Save(UserFile)
        SchedString = "SCHEDDATA"
        UseAsPlayedSched = False
        Node("/LEAGUEDATA/LEAGUE").SetAttribute("name", "Sched League")
        Node("/LEAGUEDATA/LEAGUE").SetAttribute("initials", "SL")
        ' Names are handed out in slot order, not by slot number. League(1, 2, 3, 4, 11, 12) gives
        ' slot 11 "Eels" and slot 12 "Foxes". Passing more than ten slots would index past this
        ' array.
        Dim names = {"Aces", "Bears", "Cats", "Dogs", "Eels", "Foxes", "Goats", "Hawks", "Ibis", "Jays"}
        For i As Integer = 0 To slots.Length - 1
            Node("/LEAGUEDATA/LEAGUE/TEAMDATA[" & slots(i) & "]/TEAMNAME").InnerText = names(i)
            ' Initials are the first two letters in upper case: Aces → AC, Bears → BE, Cats → CA,
            ' Dogs → DO, Eels → EE, Foxes → FO. The tests match these in list rows such as "AC @
            ' BE".
            Node("/LEAGUEDATA/LEAGUE/TEAMDATA[" & slots(i) & "]/TEAMINITIALS").InnerText = names(i).Substring(0, 2).ToUpper
        Next
        ' Saves the renamed teams to disk before any form opens, so forms that load from BBFile
        ' see the same names as xmlBB.
        stuff.SaveBBFile(xmlBB, BBFile)

        FilePath = Dir & "\"
        LeagueName = "Sched League"
        LeagueInitials = "SL"
        LeagueCurrentRecord = 1
        ' Count of PLAYER children, which makes PlayerLast the highest player number in the
        ' template. AddPlayer relies on this when it reads back the number CreateNewPlayer gave.
        PlayerLast = CShort(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA").ChildNodes.Count)
        ' Reads all 80 team slots into the global arrays, named or not. The editor tests expect
        ' lstTeams to show all 80 entries.
        For i As Integer = 1 To 80
            TeamNames(i) = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & i & "]/TEAMNAME").InnerText.Trim
            TeamInitials(i) = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & i & "]/TEAMINITIALS").InnerText.Trim
        Next
        ' The first slot passed becomes the current team. In the editor this is whose games are
        ' marked in red.
        TeamCurrentRecord = CShort(slots(0))
        ' Zero is the starting day. The editor and pop-up tests show that opening a form moves it
        ' to the first day with games.
        SchedCurrentRecord = 0
        Return file
    End Function

    ''' <summary>The form, shown (its Load runs) and closed when the test ends.</summary>
    Private Function Open(Of T As Form)(f As T) As T
        ' The form is registered before Show, so Dispose closes it even if an assertion fails
        ' later in the test.
        Dialogs.Forms.Add(f)
        f.WindowState = FormWindowState.Normal
        f.Show()
        ' Processes pending window messages, so that work queued while the form was shown has run
        ' before the test inspects its controls.
        Application.DoEvents()
        Return f
    End Function

    Private Shared Sub CallPrivate(o As Object, name As String, ParamArray args As Object())
        ' Reflection finds only private or protected instance methods of the form's own type. If
        ' the name is wrong, GetMethod returns Nothing and the call throws. An exception inside
        ' the handler arrives wrapped in a TargetInvocationException.
        o.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(o, args)
    End Sub

    ''' <summary>Picks a day on the form's calendar, as a click on the date does.</summary>
    Private Shared Sub PickDate(f As Form, cal As MonthCalendar, d As Date)
        ' SetDate moves the calendar, but DateSelected comes from a mouse selection. The form's
        ' handler is therefore invoked directly with a one-day range.
        cal.SetDate(d)
        CallPrivate(f, "Calendar1_DateSelected", cal, New DateRangeEventArgs(d, d))
    End Sub

    ''' <summary>The league file as saved.</summary>
    Private Shared Function Saved() As XmlDocument
        ' A fresh load from disk, so assertions prove that the form saved its change rather than
        ' only changing the in-memory xmlBB.
        Dim x As New XmlDocument
        x.Load(BBFile)
        Return x
    End Function

    Private Shared Function Games(x As XmlDocument, Optional sched As String = "SCHEDDATA") As List(Of XmlElement)
        ' Returns every GAME under every TODAY of the named schedule node. Passing "SCHEDDATAB"
        ' reads the as-played schedule.
        Return x.SelectNodes("/LEAGUEDATA/" & sched & "/TODAY/GAME").Cast(Of XmlElement)().ToList()
    End Function

    ''' <summary>Days (TODAY index) on which a team plays more than once.</summary>
    Private Shared Function DaysWithATeamTwice(x As XmlDocument) As Integer
        ' Example: a day with 1 @ 2 and 2 @ 3 lists teams [1, 2, 2, 3], which has 3 distinct
        ' values out of 4, so that day counts once however many repeats it has. Teams are compared
        ' as attribute strings.
        Dim n As Integer = 0
        For Each d As XmlElement In x.SelectNodes("/LEAGUEDATA/SCHEDDATA/TODAY")
            Dim teams As New List(Of String)
            For Each g As XmlElement In d.SelectNodes("GAME")
                teams.Add(g.GetAttribute("VIS"))
                teams.Add(g.GetAttribute("HOM"))
            Next
            If teams.Distinct().Count() <> teams.Count Then n += 1
        Next
        Return n
    End Function

    ''' <summary>Games between two teams, either at home.</summary>
    Private Shared Function Meetings(x As XmlDocument, a As Integer, b As Integer) As Integer
        ' Counts games in either direction between the two teams, comparing the attributes as text
        ' against the numbers' ToString.
        Return Games(x).Where(Function(g) (g.GetAttribute("VIS") = a.ToString And g.GetAttribute("HOM") = b.ToString) Or (g.GetAttribute("VIS") = b.ToString And g.GetAttribute("HOM") = a.ToString)).Count()
    End Function

    ''' <summary>
    ''' The auto-schedule as a user runs it: games against division / conference opponents and
    ''' series lengths set, April 1 picked on the calendar and made the start day, Auto-Schedule
    ''' pressed and the delete question answered.
    ''' </summary>
    Private Function AutoSchedule(gDiv As Integer, lDiv As Integer, gCnf As Integer, lCnf As Integer, Optional keep As Boolean = False) As frmSchedule
        ' Opens a new editor and runs the steps on it. The overload below reuses an open form for
        ' a second run.
        Dim f As frmSchedule = Open(New frmSchedule)
        Return AutoSchedule(f, gDiv, lDiv, gCnf, lCnf, keep)
    End Function

    Private Function AutoSchedule(f As frmSchedule, gDiv As Integer, lDiv As Integer, gCnf As Integer, lCnf As Integer, keep As Boolean) As frmSchedule
        ' The series and games-per-opponent controls sit on TabPage2, which is selected before
        ' their values are set.
        f.TabControl1.SelectedTab = f.TabPage2
        f.numGmsDiv.Value = gDiv
        f.numSeriesLengthDiv.Value = lDiv
        f.numGmsConf.Value = gCnf
        f.numSeriesLengthCnf.Value = lCnf
        ' April 1, 2026 is day 91 of the year (31 + 28 + 31 + 1). The schedule tests expect
        ' FIRSTGAME and jump to be 91.
        PickDate(f, f.Calendar1, New Date(2026, 4, 1))
        f.btnGenSchedStartDate.PerformClick()
        ' The answer to the delete-existing-games question must be queued before the click that
        ' asks it. "Yes" replaces the schedule, while "No" (keep) leaves the existing games in
        ' place.
        Answer(If(keep, "No", "Yes"))
        f.btnAutoSchedule.PerformClick()
        Return f
    End Function

    ' ---------------------------------------------------------------- schedule build

    <Fact>
    Public Sub AutoScheduleForTwoDivisionsPlacesEverySeriesWithNoTeamTwiceADay()
        ' Five teams in each division of league 1: slots 1–5 and 11–15.
        League(1, 2, 3, 4, 5, 11, 12, 13, 14, 15)
        Dim f As frmSchedule = AutoSchedule(12, 3, 6, 3)
        ' Ten named teams across two divisions. The editor counts only slots that have names.
        Assert.Equal("10", f.txtNumTeams.Text)
        Assert.Equal("2", f.txtNumDivisions.Text)

        Dim x As XmlDocument = Saved()
        ' 2 divisions x 10 pairs x 12 games, and 25 cross pairs x 6 games
        Assert.Equal(2 * 10 * 12 + 25 * 6, Games(x).Count)
        ' Each team plays 4 division opponents 12 times and 5 cross opponents 6 times, which gives
        ' the 78 games per team checked below.
        Assert.Equal(0, DaysWithATeamTwice(x))
        ' Sample pairs: 1–5 and 11–14 are division pairs (12 games each), and 3–12 is a
        ' cross-division pair (6 games).
        Assert.Equal(12, Meetings(x, 1, 5))
        Assert.Equal(12, Meetings(x, 11, 14))
        Assert.Equal(6, Meetings(x, 3, 12))
        For Each t In {1, 2, 3, 4, 5, 11, 12, 13, 14, 15}
            Assert.Equal(4 * 12 + 5 * 6, Games(x).Where(Function(g) g.GetAttribute("VIS") = t.ToString Or g.GetAttribute("HOM") = t.ToString).Count())
        Next
        ' the season starts on the day picked, each game written as an imported one
        Assert.Equal("91", x.SelectSingleNode("/LEAGUEDATA/SCHEDDATA/FIRSTGAME").InnerText)
        ' The jump attribute matches FIRSTGAME at day 91.
        Assert.Equal("91", CType(x.SelectSingleNode("/LEAGUEDATA/SCHEDDATA"), XmlElement).GetAttribute("jump"))
        ' No TODAY before day 91 has any game, so nothing is scheduled ahead of the picked start
        ' date.
        Assert.Empty(x.SelectNodes("/LEAGUEDATA/SCHEDDATA/TODAY[position() < 91]/GAME").Cast(Of XmlNode)())
        Dim g1 As XmlElement = CType(x.SelectSingleNode("/LEAGUEDATA/SCHEDDATA/TODAY[91]/GAME[1]"), XmlElement)
        Assert.Equal("1", g1.GetAttribute("NUM"))
        Assert.Equal("1", g1.GetAttribute("PLAY"))
        ' The text is "SL-", the date 20260401, visitor and home as two-digit numbers, then the
        ' fixed ending. For example, a 3 @ 12 game must read SL-202604010312011.
        Assert.Matches("^SL-20260401" & Format(Val(g1.GetAttribute("VIS")), "00") & Format(Val(g1.GetAttribute("HOM")), "00") & "011$", g1.InnerText)
        ' the day's games are listed in the editor
        Assert.Equal(x.SelectNodes("/LEAGUEDATA/SCHEDDATA/TODAY[91]/GAME").Count, f.lstSched2.Items.Count)
    End Sub

    <Fact>
    Public Sub AutoScheduleGivesEvenAndOddSizedDivisionsTheirGames()
        ' An even (4-team) and an odd (5-team) division, with no cross-division games.
        League(1, 2, 3, 4, 11, 12, 13, 14, 15)
        AutoSchedule(12, 3, 0, 0)
        Dim x As XmlDocument = Saved()
        ' The 4 teams form 6 pairs and the 5 teams form 10 pairs, at 12 games each: 72 + 120 =
        ' 192.
        Assert.Equal(6 * 12 + 10 * 12, Games(x).Count)
        Assert.Equal(12, Meetings(x, 1, 4))
        Assert.Equal(12, Meetings(x, 11, 15))
        Assert.Equal(0, DaysWithATeamTwice(x))
    End Sub

    <Fact>
    Public Sub AutoScheduleOnTheAsPlayedScheduleIsRefused()
        League(1, 2, 3, 4, 5, 11, 12, 13, 14, 15)
        Dim f As frmSchedule = Open(New frmSchedule)
        ' Checking the as-played radio button switches the global SchedString at once, which the
        ' next assertion checks.
        f.rdoUseAsPlayedSched.Checked = True
        Assert.Equal("SCHEDDATAB", SchedString)
        f.TabControl1.SelectedTab = f.TabPage2
        f.numGmsDiv.Value = 12
        f.numSeriesLengthDiv.Value = 3
        PickDate(f, f.Calendar1, New Date(2026, 4, 1))
        f.btnGenSchedStartDate.PerformClick()
        ' A single OK is queued for the refusal message, not a Yes/No for the delete question. The
        ' watch's Unexpected list in Dispose would show any other dialog.
        Answer("OK")
        f.btnAutoSchedule.PerformClick()
        Assert.Contains(Dialogs.Shown, Function(s) s.Contains("only availabe for the ""Original"""))
        ' Neither schedule gets games, so the refusal happens before anything is written.
        Assert.Empty(Games(xmlBB, "SCHEDDATAB"))
        Assert.Empty(Games(xmlBB, "SCHEDDATA"))
    End Sub

    <Fact>
    Public Sub AutoScheduleWithoutConferenceSeriesLengthBuildsDivisionGames()
        ' Three teams per division, with conference games and series length set to 0.
        League(1, 2, 3, 11, 12, 13)
        AutoSchedule(6, 3, 0, 0)
        ' 3 pairs per division × 6 games × 2 divisions = 36.
        Assert.Equal(2 * 3 * 6, Games(Saved()).Count)
    End Sub

    <Fact>
    Public Sub SecondAutoScheduleKeepingGamesAfterADeleteHasNoTeamTwiceADay()
        League(1, 2, 3, 4, 5, 11, 12, 13, 14, 15)
        ' The first run writes 2 divisions × 10 pairs × 6 games = 120 games.
        Dim f As frmSchedule = AutoSchedule(6, 3, 0, 0)
        ' Removes game 1 of day 91, the first scheduled day, and saves, leaving 119 games before
        ' the second run.
        stuff.DeleteSelectedGame(91, 1)
        stuff.SaveBBFile(xmlBB, BBFile)
        ' The second run on the same form answers "No", so the 119 games are kept. The count below
        ' expects another full 120 on top of them: 239.
        AutoSchedule(f, 6, 3, 0, 0, True)
        Dim x As XmlDocument = Saved()
        Assert.Equal(2 * (2 * 10 * 6) - 1, Games(x).Count)
        Assert.Equal(0, DaysWithATeamTwice(x))
    End Sub

    ' ---------------------------------------------------------------- schedule editor

    ''' <summary>A game written into the league as the editor writes one.</summary>
    Private Shared Sub PutGame(day As Integer, vis As Integer, hom As Integer)
        ' The TODAY element must already exist for the day, or Node returns Nothing.
        Dim d As XmlElement = Node("/LEAGUEDATA/SCHEDDATA/TODAY[" & day & "]")
        Dim g As XmlElement = xmlBB.CreateElement("GAME")
        d.AppendChild(g)
        ' Appending comes first, so NUM is the game's 1-based place in the day. Example: the third
        ' game put on day 100 gets NUM 3.
        g.SetAttribute("NUM", d.SelectNodes("GAME").Count.ToString)
        g.SetAttribute("VIS", vis.ToString)
        g.SetAttribute("HOM", hom.ToString)
        g.SetAttribute("PLAY", "1")
        g.SetAttribute("DAYNIGHT", "0")
        g.SetAttribute("vLineup", "0~")
        g.SetAttribute("hLineup", "0~")
        ' Unlike the editor, this text has no month, day or padding. PutGame(100, 1, 2) gives
        ' "SL-202612011". Tests that check a game's text override it, as the export-all test does.
        g.InnerText = "SL-2026" & vis & hom & "011"
    End Sub

    ''' <summary>League with games on April 10 (day 100) and April 11 (day 101), saved.</summary>
    Private Sub LeagueWithGames()
        ' Named teams: Aces 1, Bears 2, Cats 3, Dogs 4, Eels 11, Foxes 12.
        League(1, 2, 3, 4, 11, 12)
        ' Day 100 is April 10, 2026 and day 101 is April 11.
        PutGame(100, 1, 2)
        PutGame(100, 3, 4)
        PutGame(100, 11, 12)
        PutGame(101, 2, 1)
        ' FIRSTGAME is cleared to 0. The editor test shows that opening the form finds day 100 and
        ' saves it there.
        Node("/LEAGUEDATA/SCHEDDATA/FIRSTGAME").InnerText = "0"
        stuff.SaveBBFile(xmlBB, BBFile)
    End Sub

    <Fact>
    Public Sub OpenScheduleEditorListsTeamsAndTheFirstGameDay()
        LeagueWithGames()
        Dim f As frmSchedule = Open(New frmSchedule)
        ' All 80 team slots are listed, named or empty, so a list index is the slot number minus
        ' one.
        Assert.Equal(80, f.lstTeams.Items.Count)
        Assert.Equal("Aces", f.lstTeams.Items(0))
        Assert.Equal("6", f.txtNumTeams.Text)
        Assert.Equal("2", f.txtNumDivisions.Text)
        Assert.Equal("4/10/2026", f.tbLblSchedCurrentRecord.Text)
        Assert.Equal(3, f.lstSched2.Items.Count)
        ' Each row reads visitor initials @ home initials.
        Assert.Equal("AC @ BE", f.lstSched2.Items(0).Text)
        ' only the rows of the current team (Aces) are marked
        Assert.Equal(Drawing.Color.Red, f.lstSched2.Items(0).BackColor)
        Assert.Equal(Drawing.Color.White, f.lstSched2.Items(1).BackColor)
        Assert.Equal("100", Saved().SelectSingleNode("/LEAGUEDATA/SCHEDDATA/FIRSTGAME").InnerText)
    End Sub

    <Fact>
    Public Sub BrowseTheScheduleByCalendarAndByTeam()
        LeagueWithGames()
        Dim f As frmSchedule = Open(New frmSchedule)
        PickDate(f, f.Calendar1, New Date(2026, 4, 11))
        Assert.Equal("4/11/2026", f.tbLblSchedCurrentRecord.Text)
        Assert.Equal(1, f.lstSched2.Items.Count)
        Assert.Equal("BE @ AC", f.lstSched2.Items(0).Text)
        ' January 5, 2027 lies past the season's days, so no day is shown and the info box reports
        ' it.
        PickDate(f, f.Calendar1, New Date(2027, 1, 5))
        Assert.Equal("Date not on schedule", f.tbTxtInfo.Text)

        ' a team picked in the list: its games are counted and its calendar page written
        f.lstTeams.SelectedIndex = 1
        ' Setting SelectedIndex does not raise Click, so the handler is called directly. Index 1
        ' is slot 2, the Bears.
        CallPrivate(f, "lstTeams_Click", f.lstTeams, EventArgs.Empty)
        Assert.Equal("BE", f.tbTxtTeamInitials.Text)
        ' The Bears play 1 @ 2 on day 100 (at home) and 2 @ 1 on day 101 (away): 2 games, 1 at
        ' home.
        Assert.Equal("2", f.txtNumGmsScheduled.Text)
        Assert.Equal("1", f.txtNumGmsScheduledHome.Text)
        ' The team calendar is written as tmpCal.htm in the program's startup folder, not in the
        ' test's Dir.
        Dim page As String = IO.File.ReadAllText(Application.StartupPath & "\tmpCal.htm")
        Assert.Contains("Bears Schedule", page)
        Assert.Contains("April", page)
        ' an empty team slot marks no rows
        f.lstTeams.SelectedIndex = 5
        CallPrivate(f, "lstTeams_Click", f.lstTeams, EventArgs.Empty)
        Assert.All(f.lstSched2.Items.Cast(Of ListViewItem)(), Sub(i) Assert.Equal(Drawing.Color.White, i.BackColor))
    End Sub

    <Fact>
    Public Sub TeamCalendarShowsBothGamesOfADoubleheader()
        LeagueWithGames()
        ' A second 2 @ 1 game on day 101 makes a doubleheader for both teams.
        PutGame(101, 2, 1)
        stuff.SaveBBFile(xmlBB, BBFile)
        Dim f As frmSchedule = Open(New frmSchedule)
        f.lstTeams.SelectedIndex = 0
        CallPrivate(f, "lstTeams_Click", f.lstTeams, EventArgs.Empty)
        Dim page As String = IO.File.ReadAllText(Application.StartupPath & "\tmpCal.htm")
        ' From the Aces' side, an away game shows the opponent with "@" and a home game shows the
        ' bare initials. Day 11 lists BE twice, once per game.
        Assert.Contains("<b>10</b><br>@BE<br>", page)
        Assert.Contains("<b>11</b><br>BE<br>BE<br>", page)
    End Sub

    <Fact>
    Public Sub AddAGameFromVisitorAndHome()
        LeagueWithGames()
        Dim f As frmSchedule = Open(New frmSchedule)
        ' Saving with no teams chosen only sets the message, and the schedule is unchanged.
        f.btnSaveGameToSchedule.PerformClick()
        Assert.Equal("Select a visitor and a home team, first", f.tbTxtInfo.Text)
        ' Index 10 is slot 11 (Eels) and index 11 is slot 12 (Foxes).
        f.lstTeams.SelectedIndex = 10
        f.btnVisitor.PerformClick()
        Assert.Equal("Vis-Eels", f.lblTeams.Text)
        f.lstTeams.SelectedIndex = 11
        f.btnHome.PerformClick()
        Assert.Equal("Eels @ Foxes", f.lblTeams.Text)
        f.btnSaveGameToSchedule.PerformClick()

        ' The editor shows day 100, so the game is appended there as the fourth game after the
        ' three from LeagueWithGames.
        Dim g As XmlElement = CType(Saved().SelectSingleNode("/LEAGUEDATA/SCHEDDATA/TODAY[100]/GAME[4]"), XmlElement)
        Assert.Equal("4", g.GetAttribute("NUM"))
        Assert.Equal("11", g.GetAttribute("VIS"))
        Assert.Equal("12", g.GetAttribute("HOM"))
        Assert.Equal("1", g.GetAttribute("PLAY"))
        ' The editor's text pads both the date and the team numbers: SL- + 20260410 + 11 + 12 +
        ' 011.
        Assert.Equal("SL-202604101112011", g.InnerText)
        Assert.Equal("EE @ FO", f.lstSched2.Items(3).Text)
        ' the same matchup again that day gets the repeat code
        f.btnSaveGameToSchedule.PerformClick()
        ' The second identical game on day 100 is GAME[5], and only the repeat code in its ending
        ' differs from GAME[4].
        Assert.Equal("SL-202604101112021", Saved().SelectSingleNode("/LEAGUEDATA/SCHEDDATA/TODAY[100]/GAME[5]").InnerText)
    End Sub

    <Fact>
    Public Sub CloneTheSelectedGameToTheNextDay()
        LeagueWithGames()
        Dim f As frmSchedule = Open(New frmSchedule)
        ' Clone with no row selected only sets a message.
        f.btnCloneSched.PerformClick()
        Assert.Equal("Select a game, first", f.tbTxtInfo.Text)
        ' Row 1 on day 100 is the 3 @ 4 game.
        f.lstSched2.Items(1).Selected = True
        f.btnCloneSched.PerformClick()
        ' Day 101 already holds 2 @ 1, so the clone is its second game with NUM 2.
        Dim g As XmlElement = CType(Saved().SelectSingleNode("/LEAGUEDATA/SCHEDDATA/TODAY[101]/GAME[2]"), XmlElement)
        Assert.Equal("3", g.GetAttribute("VIS"))
        Assert.Equal("4", g.GetAttribute("HOM"))
        Assert.Equal("2", g.GetAttribute("NUM"))
        Assert.Equal("SL-202604110304011", g.InnerText)
        Assert.StartsWith("Cloned to ", f.tbTxtInfo.Text)
        ' "Cloned to " is 10 characters long, so Substring(10) is the date the game went to.
        Assert.Equal(New Date(2026, 4, 11), CDate(f.tbTxtInfo.Text.Substring(10)))
    End Sub

    <Fact>
    Public Sub DeleteTheSelectedGame()
        LeagueWithGames()
        Dim f As frmSchedule = Open(New frmSchedule)
        f.lstSched2.Items(0).Selected = True
        ' The Yes answers the delete confirmation raised by the click below.
        Answer("Yes")
        f.btnDeleteGameFromSchedule.PerformClick()
        Dim x As XmlDocument = Saved()
        ' Deleting row 0 (1 @ 2) leaves 3 @ 4 and 11 @ 12 as the day's games.
        Assert.Equal(2, x.SelectNodes("/LEAGUEDATA/SCHEDDATA/TODAY[100]/GAME").Count)
        Assert.Equal("3", CType(x.SelectSingleNode("/LEAGUEDATA/SCHEDDATA/TODAY[100]/GAME[1]"), XmlElement).GetAttribute("VIS"))
        ' The remaining games are renumbered from 1, so NUM stays equal to each game's position.
        Assert.Equal("1", CType(x.SelectSingleNode("/LEAGUEDATA/SCHEDDATA/TODAY[100]/GAME[1]"), XmlElement).GetAttribute("NUM"))
        Assert.Equal("2", CType(x.SelectSingleNode("/LEAGUEDATA/SCHEDDATA/TODAY[100]/GAME[2]"), XmlElement).GetAttribute("NUM"))
        Assert.Equal(2, f.lstSched2.Items.Count)
    End Sub

    <Fact>
    Public Sub MarkTheGamesToPlayForADay()
        LeagueWithGames()
        Dim f As frmSchedule = Open(New frmSchedule)
        ' Select None clears PLAY on every game of the shown day (100) only.
        f.btnSelectNone.PerformClick()
        Assert.Equal(3, Saved().SelectNodes("/LEAGUEDATA/SCHEDDATA/TODAY[100]/GAME[@PLAY='0']").Count)
        ' Checking a row saves at once; the test reads the file with no further click.
        f.lstSched2.Items(2).Checked = True
        Assert.Equal("1", CType(Saved().SelectSingleNode("/LEAGUEDATA/SCHEDDATA/TODAY[100]/GAME[3]"), XmlElement).GetAttribute("PLAY"))
        f.btnSelectAll.PerformClick()
        Assert.Equal(3, Saved().SelectNodes("/LEAGUEDATA/SCHEDDATA/TODAY[100]/GAME[@PLAY='1']").Count)
        ' the other day is untouched
        Assert.Equal("1", CType(Saved().SelectSingleNode("/LEAGUEDATA/SCHEDDATA/TODAY[101]/GAME[1]"), XmlElement).GetAttribute("PLAY"))
    End Sub

    <Fact>
    Public Sub MarkTheGamesToPlayForATeam()
        LeagueWithGames()
        Dim f As frmSchedule = Open(New frmSchedule)
        ' Index 0 is the Aces. The team buttons act on that team's games across all days.
        f.lstTeams.SelectedIndex = 0
        f.btnSelectNoneTm.PerformClick()
        Dim x As XmlDocument = Saved()
        ' Aces games: 1 @ 2 on day 100 and 2 @ 1 on day 101. The 3 @ 4 game on day 100 keeps PLAY
        ' 1.
        Assert.Equal("0", CType(x.SelectSingleNode("/LEAGUEDATA/SCHEDDATA/TODAY[100]/GAME[1]"), XmlElement).GetAttribute("PLAY"))
        Assert.Equal("0", CType(x.SelectSingleNode("/LEAGUEDATA/SCHEDDATA/TODAY[101]/GAME[1]"), XmlElement).GetAttribute("PLAY"))
        Assert.Equal("1", CType(x.SelectSingleNode("/LEAGUEDATA/SCHEDDATA/TODAY[100]/GAME[2]"), XmlElement).GetAttribute("PLAY"))
        ' The unchecked PLAY also shows in the day's list: row 0 is the Aces game.
        Assert.False(f.lstSched2.Items(0).Checked)
        f.btnSelectAllTm.PerformClick()
        ' The Aces' two games are set back to 1. The other two games never changed, so all 4 games
        ' have PLAY 1.
        Assert.Equal(4, Saved().SelectNodes("/LEAGUEDATA/SCHEDDATA/TODAY/GAME[@PLAY='1']").Count)
    End Sub

    <Fact>
    Public Sub SetThePlayThroughDay()
        LeagueWithGames()
        Dim f As frmSchedule = Open(New frmSchedule)
        ' April 11 is day 101, and the play-through button stores the day shown on the calendar.
        PickDate(f, f.Calendar1, New Date(2026, 4, 11))
        f.btnPlayThrough.PerformClick()
        Assert.Equal("101", Saved().SelectSingleNode("/LEAGUEDATA/SCHEDDATA/PLAYTHROUGH").InnerText)
        Assert.Equal(New Date(2026, 4, 11), CDate(f.lblPlayThrough.Text))
    End Sub

    <Fact>
    Public Sub ImportTheOriginalScheduleFromCsv()
        LeagueWithGames()
        Dim csv As String = Path.Combine(Dir, "Sched.CSV")
        ' Rows are a yyyymmdd date, visitor initials, home initials and D or N. The assertions
        ' show D stored as DAYNIGHT 1 and N as 0.
        IO.File.WriteAllText(csv, "Date,Visitor,Home,Time of Day" & vbCrLf & "20260405,AC,BE,D" & vbCrLf & "20260405,CA,DO,N" & vbCrLf & "20260406,BE,AC,N" & vbCrLf)
        Dim f As frmSchedule = Open(New frmSchedule)
        ' The open dialog takes the CSV path, then Yes answers the question that follows.
        Answer("Open", csv)
        Answer("Yes")
        f.OriginalToolStripMenuItem.PerformClick()
        Dim x As XmlDocument = Saved()
        Assert.Equal(3, Games(x).Count)
        ' April 5, 2026 is day 95 (90 + 5).
        Dim g As XmlElement = CType(x.SelectSingleNode("/LEAGUEDATA/SCHEDDATA/TODAY[95]/GAME[1]"), XmlElement)
        Assert.Equal("1", g.GetAttribute("VIS"))
        Assert.Equal("2", g.GetAttribute("HOM"))
        Assert.Equal("1", g.GetAttribute("DAYNIGHT"))
        Assert.Equal("SL-202604050102011", g.InnerText)
        Assert.Equal("0", CType(x.SelectSingleNode("/LEAGUEDATA/SCHEDDATA/TODAY[95]/GAME[2]"), XmlElement).GetAttribute("DAYNIGHT"))
        ' The first day holding an imported game becomes FIRSTGAME. This is 95, not the day 100
        ' games from LeagueWithGames, so those games are not kept: the count above is 3.
        Assert.Equal("95", x.SelectSingleNode("/LEAGUEDATA/SCHEDDATA/FIRSTGAME").InnerText)
        Assert.Equal("Import complete", f.tbTxtInfo.Text)
    End Sub

    <Fact>
    Public Sub ImportTheAsPlayedScheduleFromRetrosheetCsv()
        LeagueWithGames()
        Dim csv As String = Path.Combine(Dir, "Retro.CSV")
        ' A header row with date, teams and a first lineup entry for the visitor. The second data
        ' row gives 0 for that entry.
        IO.File.WriteAllText(csv, "Retro Date,Retro Vis,Retro Hom,Retro Vis Lineup 1,Retro Vis Position 1" & vbCrLf & "20260407,AC,BE,smitj001,8" & vbCrLf & "20260408,DO,CA,0,0" & vbCrLf)
        ' days of the as-played schedule without a date get one from the season
        For Each d As XmlElement In xmlBB.SelectNodes("/LEAGUEDATA/SCHEDDATAB/TODAY")
            ' With THISDATE removed, the assertion below shows the import filling in the date of
            ' day 97 from the season.
            d.RemoveAttribute("THISDATE")
        Next
        stuff.SaveBBFile(xmlBB, BBFile)
        Dim f As frmSchedule = Open(New frmSchedule)
        Answer("Open", csv)
        ' The second dialog after the file is answered No.
        Answer("No")
        f.AsPlayedToolStripMenuItem.PerformClick()
        ' Importing the as-played schedule also switches the editor to it.
        Assert.Equal("SCHEDDATAB", SchedString)
        Dim x As XmlDocument = Saved()
        Assert.Equal(2, Games(x, "SCHEDDATAB").Count)
        ' April 7 is day 97.
        Dim g As XmlElement = CType(x.SelectSingleNode("/LEAGUEDATA/SCHEDDATAB/TODAY[97]/GAME[1]"), XmlElement)
        Assert.Equal("1", g.GetAttribute("VIS"))
        Assert.Equal("2", g.GetAttribute("HOM"))
        Assert.Equal("SL-202604070102011", g.InnerText)
        ' The visitor lineup text is built from the CSV's lineup columns, beginning with the
        ' player code from the row.
        Assert.StartsWith("x~smitj001~", g.GetAttribute("vLineup"))
        Assert.Equal("97", x.SelectSingleNode("/LEAGUEDATA/SCHEDDATAB/FIRSTGAME").InnerText)
        Assert.Equal(New Date(2026, 4, 7), CDate(CType(x.SelectSingleNode("/LEAGUEDATA/SCHEDDATAB/TODAY[97]"), XmlElement).GetAttribute("THISDATE")))
        ' the original schedule is left as it was
        Assert.Equal(4, Games(x).Count)
    End Sub

    <Fact>
    Public Sub PickADateInThePopUpSchedule()
        LeagueWithGames()
        ' Loading the pop-up moves SchedCurrentRecord to the first game day (100) and selects its
        ' date.
        Dim f As frmPopUpSchedule = Open(New frmPopUpSchedule)
        Assert.Equal(100, SchedCurrentRecord)
        Assert.Equal(New Date(2026, 4, 10), f.Calendar1.SelectionStart)
        f.Calendar1.SetDate(New Date(2026, 4, 20))
        ' As in PickDate, the handler is invoked directly. Note holds the picked date as a day of
        ' the year: April 20 → 90 + 20 = 110.
        CallPrivate(f, "Calendar1_DateSelected", f.Calendar1, New DateRangeEventArgs(New Date(2026, 4, 20), New Date(2026, 4, 20)))
        Assert.Equal("110", f.Note)
        f.btnOK.PerformClick()
        Assert.Equal(DialogResult.OK, f.DialogResult)
    End Sub

    ' ---------------------------------------------------------------- team windows

    Private Shared RosterTemplate As String

    ''' <summary>
    ''' Returns a player element, or an element under it when sub1 is given, such as "STATS" or
    ''' "FIELD/POS[3]".
    ''' </summary>
    Private Shared Function P(n As Integer, Optional sub1 As String = "") As XmlElement
        Return Node("/LEAGUEDATA/PLAYERDATA/PLAYER[" & n & "]" & If(sub1 = "", "", "/" & sub1))
    End Function

    ''' <summary>
    ''' Returns roster slot s of a team. An empty slot's text is "0", which AddPlayer looks for.
    ''' </summary>
    Private Shared Function Slot(team As Integer, s As Integer) As XmlElement
        Return Node("/LEAGUEDATA/LEAGUE/TEAMDATA[" & team & "]/PLAYERS/PLAYER[" & s & "]")
    End Function

    ''' <summary>A player made by CreateNewPlayer, rated at one position, on a team (0: free agent).</summary>
    Private Shared Function AddPlayer(last As String, pos As Integer, rating As Integer, team As Integer) As Integer
        ' PlayerLast is read back after CreateNewPlayer to get the new player's number.
        stuff.CreateNewPlayer()
        Dim n As Integer = PlayerLast
        Dim x As XmlElement = P(n)
        x.SetAttribute("first", "Al")
        x.SetAttribute("last", last)
        x.SetAttribute("retro", last.ToLower & "001")
        x.SetAttribute("bats", "R")
        x.SetAttribute("throws", "R")
        x.SetAttribute("status1", If(team = 0, "A", "N"))
        ' The position's rating text is split on "~" and padded with "0" to 14 fields. This lets
        ' fields 0 and 12 be set even when the stored text is shorter.
        Dim f As List(Of String) = P(n, "FIELD/POS[" & pos & "]").InnerText.Split("~"c).ToList()
        Do While f.Count < 14
            f.Add("0")
        Loop
        f(0) = rating.ToString
        f(12) = "100"
        P(n, "FIELD/POS[" & pos & "]").InnerText = String.Join("~", f)
        If pos = 1 Then
            ' Pitchers get innings of 100 + 10 × rating and 30 starts. A rating-5 pitcher gets IP
            ' 150.
            P(n, "STATS").SetAttribute("IP", (100 + 10 * rating).ToString)
            P(n, "STATS").SetAttribute("GS", "30")
        End If
        ' games at the position, and how often he hit in each batting slot
        Dim fs As List(Of String) = P(n, "FIELD/STATS[" & pos & "]").InnerText.Split("~"c).ToList()
        ' This field is not padded, so the stored text must already have at least two fields.
        fs(1) = If(pos = 1, "30", "100")
        P(n, "FIELD/STATS[" & pos & "]").InnerText = String.Join("~", fs)
        For Each side In {"HIT/STATSvsLHP", "HIT/STATSvsRHP"}
            Dim hs As List(Of String) = P(n, side).InnerText.Split("~"c).ToList()
            ' Fields 32–40 of both splits become rating × 10 + k. A rating-3 player gets 62
            ' through 70. The lists are not padded here.
            For k As Integer = 32 To 40
                hs(k) = (rating * 10 + k).ToString
            Next
            P(n, side).InnerText = String.Join("~", hs)
        Next
        ' The stats record stores the team initials, or "0" for a free agent. The draft test
        ' checks this field after add and trade.
        Node("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & n & "]").SetAttribute("team", If(team = 0, "0", TeamInitials(team)))
        If team > 0 Then
            ' The player goes into the first of the 100 slots holding "0", marked active. If every
            ' slot is taken, the player stays off the roster.
            For s As Integer = 1 To 100
                If Slot(team, s).InnerText.Trim = "0" Then
                    Slot(team, s).InnerText = n.ToString
                    Slot(team, s).SetAttribute("retro", last.ToLower & "001")
                    Slot(team, s).SetAttribute("active", "Y")
                    Exit For
                End If
            Next
        End If
        Return n
    End Function

    ''' <summary>
    ''' League with team 1 Aces (25 players: 11 pitchers, then C C 1B 2B 3B SS 2B SS LF CF RF LF RF
    ''' 1B; lineup 1 and a five-man rotation set), team 2 Bears (a pitcher and a catcher) and six
    ''' free agents (a pitcher, catcher, 1B, SS, CF, RF). Players are numbered from 2.
    ''' </summary>
    Private Sub RosterLeague()
        ' Built once under the shared lock, like the blank template. Each test then gets its own
        ' copy below.
        SyncLock GetType(ScheduleTests)
            If RosterTemplate Is Nothing Then
                ' This League call happens inside the lock when the template is missing. The
                ' reentrant lock lets it take the same lock again.
                League(1, 2, 11, 12)
                ' Position codes follow the lineup comment below: 1 pitcher, 2 C, 3 1B, 4 2B, 5
                ' 3B, 6 SS, 7 LF, 8 CF, 9 RF. Players 2–12 are pitchers and 13–26 the fielders, in
                ' this order.
                Dim roles = {1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 2, 2, 3, 4, 5, 6, 4, 6, 7, 8, 9, 7, 9, 3}
                For k As Integer = 0 To roles.Length - 1
                    ' In VB, Mod binds tighter than +, so ratings cycle 3, 4, 5, 6, 7.
                    AddPlayer("Ace" & (k + 1).ToString("00"), roles(k), 3 + k Mod 5, 1)
                Next
                ' Bearp is player 27 and Bearc player 28. The free agents are players 29–34, so
                ' Free2 is player 30.
                AddPlayer("Bearp", 1, 5, 2)
                AddPlayer("Bearc", 2, 5, 2)
                Dim fa = {1, 2, 3, 6, 8, 9}
                For k As Integer = 0 To fa.Length - 1
                    AddPlayer("Free" & (k + 1).ToString, fa(k), 9, 0)
                Next
                ' lineup 1: CF SS 1B RF 3B LF 2B C P (players 22 18 15 23 17 21 16 13 2)
                Dim lineup = {{22, 8}, {18, 6}, {15, 3}, {23, 9}, {17, 5}, {21, 7}, {16, 4}, {13, 2}, {2, 1}}
                Node("/LEAGUEDATA/LEAGUE/TEAMDATA[1]/LINEUPS/LINEUP[1]").SetAttribute("name", "Std")
                For s As Integer = 1 To 9
                    Dim sl As XmlElement = Node("/LEAGUEDATA/LEAGUE/TEAMDATA[1]/LINEUPS/LINEUP[1]/SLOT[" & s & "]")
                    ' Lineup slots store a player's retro code rather than his number.
                    sl.InnerText = stuff.ExtractRetro(CShort(lineup(s - 1, 0)))
                    sl.SetAttribute("pos", lineup(s - 1, 1).ToString)
                Next
                For s As Integer = 1 To 5
                    ' The five starters are players 2–6: rotation slot s takes player s + 1.
                    Node("/LEAGUEDATA/LEAGUE/TEAMDATA[1]/ROTATION/PITCHER[" & s & "]").InnerText = stuff.ExtractRetro(CShort(s + 1))
                Next
                stuff.SaveBBFile(xmlBB, BBFile)
                RosterTemplate = Path.Combine(Path.GetDirectoryName(TemplateFile), "Roster2026.X4BB")
                IO.File.Copy(BBFile, RosterTemplate, True)
            End If
        End SyncLock
        ' League is still called on each use to set this test's Dir, globals and user file. The
        ' league file is then overwritten with the roster template and reloaded.
        League(1, 2, 11, 12)
        IO.File.Copy(RosterTemplate, BBFile, True)
        xmlBB = New XmlDocument
        xmlBB.Load(BBFile)
        ' PlayerLast is recounted from the roster template, which holds the 33 added players.
        PlayerLast = CShort(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA").ChildNodes.Count)
        TeamCurrentRecord = 1
        Dressed = "25"
    End Sub

    Private Shared Function RosterOf(x As XmlDocument, team As Integer) As List(Of Integer)
        ' Roster slots as player numbers in slot order, with empty "0" slots dropped. Comparing
        ' two of these lists also compares their order.
        Return x.SelectNodes("/LEAGUEDATA/LEAGUE/TEAMDATA[" & team & "]/PLAYERS/PLAYER").Cast(Of XmlElement)().Select(Function(e) CInt(Val(e.InnerText))).Where(Function(v) v <> 0).ToList()
    End Function

    <Fact>
    Public Sub DraftAddRemoveAndTradePlayers()
        RosterLeague()
        Dim f As frmDraft = Open(New frmDraft)
        Assert.Equal("Aces", f.lblTeam.Text)
        ' The 25 checked rows are the Aces' active players.
        Assert.Equal(25, f.List2.CheckedItems.Count)
        ' a free agent (player 30, Free2, a catcher) added from the pool page that starts at 16
        f.VScroll1.Value = 16
        ' Setting Value does not raise Scroll, so the handler is called directly to move the pool
        ' list to the page starting at 16.
        CallPrivate(f, "VScroll1_Scroll", f.VScroll1, New ScrollEventArgs(ScrollEventType.ThumbPosition, 16))
        Assert.StartsWith("Free2, Al", f.List1.Items(14).ToString)
        f.List1.SelectedIndex = 14
        f.cmdAdd.PerformClick()
        Dim x As XmlDocument = Saved()
        Assert.Contains(30, RosterOf(x, 1))
        Assert.Equal("N", CType(x.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[30]"), XmlElement).GetAttribute("status1"))
        Assert.Equal("AC", CType(x.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[30]"), XmlElement).GetAttribute("team"))

        ' the center fielder (player 22, roster slot 21) removed: back in the pool, out of the lineup
        f.List2.SelectedIndex = 20
        f.cmdRemove.PerformClick()
        x = Saved()
        Assert.DoesNotContain(22, RosterOf(x, 1))
        Assert.Equal("A", CType(x.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[22]"), XmlElement).GetAttribute("status1"))
        ' The removed player's lineup slot becomes "0". The following slots are not moved up: slot
        ' 2 still holds player 18.
        Assert.Equal("0", x.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[1]/LINEUPS/LINEUP[1]/SLOT[1]").InnerText)
        Assert.Equal(stuff.ExtractRetro(18), x.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[1]/LINEUPS/LINEUP[1]/SLOT[2]").InnerText)

        ' a player traded to the Bears
        Dim traded As Integer = CInt(Val(Slot(1, 1).InnerText))
        f.List2.SelectedIndex = 0
        f.cmdTrade.PerformClick()
        Assert.True(f.cboTrade.Enabled)
        ' Picking the Bears in the combo box is what moves the player; nothing else is clicked
        ' before the file is read.
        f.cboTrade.SelectedIndex = 1
        x = Saved()
        Assert.DoesNotContain(traded, RosterOf(x, 1))
        Assert.Contains(traded, RosterOf(x, 2))
        Assert.Equal("N", CType(x.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & traded & "]"), XmlElement).GetAttribute("status1"))
        Assert.Equal("BE", CType(x.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & traded & "]"), XmlElement).GetAttribute("team"))
    End Sub

    Private Shared Function Active(x As XmlDocument, team As Integer, s As Integer) As String
        Return CType(x.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & team & "]/PLAYERS/PLAYER[" & s & "]"), XmlElement).GetAttribute("active")
    End Function

    <Fact>
    Public Sub DraftSetTheActiveRosterByHandAndAutomatically()
        RosterLeague()
        ' nobody active: opening the team marks its lineup and rotation players active
        For s As Integer = 1 To 25
            Slot(1, s).SetAttribute("active", "N")
        Next
        stuff.SaveBBFile(xmlBB, BBFile)
        Dim f As frmDraft = Open(New frmDraft)
        Dim x As XmlDocument = Saved()
        ' The lineup players plus the rotation starters 2–6 (player 2 is in both). Each is checked
        ' in slot player − 1.
        For Each pl In {22, 18, 15, 23, 17, 21, 16, 13, 2, 3, 4, 5, 6}
            Assert.Equal("Y", Active(x, 1, pl - 1))
        Next

        ' by hand: a click on a row takes the player off, saved a moment later
        f.List2.SelectedIndex = 21
        f.List2.SetItemChecked(21, False)
        CallPrivate(f, "List2_Click", f.List2, EventArgs.Empty)
        ' The uncheck is saved when Timer1 fires. The loop pumps messages for up to five seconds
        ' until the timer stops, and only then is the file read.
        Dim limit As Date = Now.AddSeconds(5)
        Do While f.Timer1.Enabled AndAlso Now < limit
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Assert.Equal("N", Active(Saved(), 1, 22))

        ' automatically: the lineup players are active again
        f.AutoSetThisRosterToolStripMenuItem.PerformClick()
        ' Player 23 is in lineup 1, so the automatic setting marks slot 22 active again.
        x = Saved()
        Assert.Equal("Y", Active(x, 1, 22))
        Assert.Equal("Finished", f.tbTxtAction.Text)
    End Sub

    <Fact>
    Public Sub DraftAutoDraftFillsRostersInDraftOrder()
        RosterLeague()
        Dim f As frmDraft = Open(New frmDraft)
        f.TabControl1.SelectedTab = f.TabPage3
        ' Two rounds are set, and the OK answers the message shown after the draft order is set
        ' up.
        f.numRounds.Value = 2
        Answer("OK")
        f.btnAutoSetupDraftOrder.PerformClick()
        Dim order As String = Saved().SelectSingleNode("/LEAGUEDATA/LEAGUE/DRAFT/ROUND[1]").InnerText
        ' Leading zeros and tildes are trimmed first. The order must then begin with the four
        ' named teams 1, 2, 11, 12.
        Assert.StartsWith("1~2~11~12~", order.TrimStart("0"c, "~"c))

        ' Yes answers the auto-draft confirmation. The 20 OKs are for the repeated reports the
        ' existing comment describes.
        Answer("Yes")
        ' once the pool is empty, each further pick reports it
        For i As Integer = 1 To 20
            Answer("OK")
        Next
        f.mnuAutoDraftFillRosters.PerformClick()
        ' the team count gives the rounds: 34 players, 4 teams
        Assert.Contains(Dialogs.Shown, Function(s) s.Contains("select 8 players"))
        Dim x As XmlDocument = Saved()
        ' Players 29–34 are the six free agents. Each one's N status shows they were drafted.
        For n As Integer = 29 To 34
            Assert.Equal("N", CType(x.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & n & "]"), XmlElement).GetAttribute("status1"))
        Next
        Assert.NotEmpty(RosterOf(x, 11))
        Assert.NotEmpty(RosterOf(x, 12))
        ' 27 players were on rosters before: 25 Aces and 2 Bears. The difference must equal the
        ' six drafted free agents.
        Assert.Equal(6, RosterOf(x, 2).Count + RosterOf(x, 11).Count + RosterOf(x, 12).Count + RosterOf(x, 1).Count - 27)
    End Sub

    <Fact>
    Public Sub DraftRosterReports()
        RosterLeague()
        ' Slot 25 is player 26, Ace25. With it inactive, the active-only report must leave it out.
        Slot(1, 25).SetAttribute("active", "N")
        stuff.SaveBBFile(xmlBB, BBFile)
        Dim f As frmDraft = Open(New frmDraft)
        f.AllPlayersToolStripMenuItem.PerformClick()
        Assert.Same(f.TabPage2, f.TabControl1.SelectedTab)
        Assert.Contains("Ace01", f.TextBox1.Text)
        Assert.Contains("Ace25", f.TextBox1.Text)
        f.ActiveOnlyToolStripMenuItem.PerformClick()
        Assert.Contains("Ace01", f.TextBox1.Text)
        Assert.DoesNotContain("Ace25", f.TextBox1.Text)
        ' This second All Players menu item lists other teams too; Bearp is a Bears player.
        f.AllPlayersToolStripMenuItem1.PerformClick()
        Assert.Contains("Bearp", f.TextBox1.Text)
    End Sub

    <Fact>
    Public Sub DraftExportARosterAndImportItAgain()
        RosterLeague()
        Dim sits = {"SIT000", "SIT100", "SIT010", "SIT001", "SIT110", "SIT101", "SIT011", "SIT111"}
        For i As Integer = 0 To 7
            ' Each situation gets its own value, 1–8 for bunt and 11–18 for steal. The round trip
            ' below therefore proves each node gets its own value back.
            Node("/LEAGUEDATA/LEAGUE/TEAMDATA[1]/COACH/BUNT/" & sits(i)).InnerText = (i + 1) & "~0~"
            Node("/LEAGUEDATA/LEAGUE/TEAMDATA[1]/COACH/STEAL/" & sits(i)).InnerText = (i + 11) & "~0~"
        Next
        stuff.SaveBBFile(xmlBB, BBFile)
        Dim before As List(Of Integer) = RosterOf(xmlBB, 1)
        Dim f As frmDraft = Open(New frmDraft)
        Dim exp As String = Path.Combine(Dir, "Aces.X4BBRST")
        Answer("Save", exp)
        f.mnuExportRoster.PerformClick()
        Assert.True(IO.File.Exists(exp))
        f.List2.SelectedIndex = 0
        ' Removing the first player changes the roster between export and import.
        f.cmdRemove.PerformClick()
        Assert.NotEqual(before, RosterOf(Saved(), 1))
        Answer("Open", exp)
        f.mnuImportRoster.PerformClick()
        Dim x As XmlDocument = Saved()
        ' The import restores the exported roster, including its slot order, since RosterOf keeps
        ' order.
        Assert.Equal(before, RosterOf(x, 1))
        For i As Integer = 0 To 7
            Assert.Equal((i + 1) & "~0~", x.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[1]/COACH/BUNT/" & sits(i)).InnerText)
            Assert.Equal((i + 11) & "~0~", x.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[1]/COACH/STEAL/" & sits(i)).InnerText)
        Next
    End Sub

    <Fact>
    Public Sub DraftExportAllRostersAndImportThemAgain()
        RosterLeague()
        Dim sits = {"SIT000", "SIT100", "SIT010", "SIT001", "SIT110", "SIT101", "SIT011", "SIT111"}
        For i As Integer = 0 To 7
            Node("/LEAGUEDATA/LEAGUE/TEAMDATA[1]/COACH/BUNT/" & sits(i)).InnerText = (i + 1) & "~0~"
            Node("/LEAGUEDATA/LEAGUE/TEAMDATA[1]/COACH/STEAL/" & sits(i)).InnerText = (i + 11) & "~0~"
        Next
        PutGame(100, 1, 2)
        ' The game text is set in the editor's full form. After import-all, the schedule must
        ' still hold this exact text.
        Node("/LEAGUEDATA/SCHEDDATA/TODAY[100]/GAME[1]").InnerText = "SL-202604100102011"
        stuff.SaveBBFile(xmlBB, BBFile)
        Dim original As XmlDocument = Saved()

        Dim f As frmDraft = Open(New frmDraft)
        Dim exp As String = Path.Combine(Dir, "All.X4BBRST")
        Answer("Save", exp)
        f.mnuExportAll.PerformClick()
        Assert.True(IO.File.Exists(exp))
        Answer("Open", exp)
        f.mnuImportAll.PerformClick()

        Dim x As XmlDocument = Saved()
        For Each t In {1, 2, 11, 12}
            Assert.Equal(RosterOf(original, t), RosterOf(x, t))
        Next
        For i As Integer = 0 To 7
            Assert.Equal((i + 1) & "~0~", x.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[1]/COACH/BUNT/" & sits(i)).InnerText)
            Assert.Equal((i + 11) & "~0~", x.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[1]/COACH/STEAL/" & sits(i)).InnerText)
        Next
        Assert.Equal("SL-202604100102011", x.SelectSingleNode("/LEAGUEDATA/SCHEDDATA/TODAY[100]/GAME[1]").InnerText)
        ' Team 12 must still carry num 12 in the team stats after import-all.
        Assert.Equal("12", CType(x.SelectSingleNode("/LEAGUEDATA/STATSDATA/TEAMDATA/TEAM[12]"), XmlElement).GetAttribute("num"))
    End Sub

    <Fact>
    Public Sub DraftListsShowTheHiddenRowAsTooltip()
        RosterLeague()
        Dim f As frmDraft = Open(New frmDraft)
        Dim r As Drawing.Rectangle = f.List1.GetItemRectangle(2)
        ' The mouse point sits inside item 2's rectangle, so the handler uses that row. The
        ' tooltip must be row 2 of the hidden ListBox1.
        CallPrivate(f, "List1_MouseMove", f.List1, New MouseEventArgs(MouseButtons.None, 0, r.X + 5, r.Y + 2, 0))
        Assert.Equal(f.ListBox1.Items(2).ToString, f.ToolTip1.GetToolTip(f.List1))
        Assert.Contains("ERA-", f.ToolTip1.GetToolTip(f.List1))
        r = f.List2.GetItemRectangle(14)
        CallPrivate(f, "List2_MouseMove", f.List2, New MouseEventArgs(MouseButtons.None, 0, r.X + 5, r.Y + 2, 0))
        Assert.Equal(f.ListBox2.Items(14).ToString, f.ToolTip1.GetToolTip(f.List2))
    End Sub

    ' ---------------------------------------------------------------- lineups, rotation

    <Fact>
    Public Sub LineupsSetAndSaveALineupAndCreateThemAutomatically()
        RosterLeague()
        ' opened from the main window, which sets EditLineup
        EditLineup = True
        Dim f As frmLineups = Open(New frmLineups)
        Assert.Equal("Aces", f.lblVisitor.Text)
        ' the hidden stats row of the player under the mouse is the list's tooltip
        Dim r As Drawing.Rectangle = f.List1.GetItemRectangle(f.List1.TopIndex + 1)
        CallPrivate(f, "List1_MouseMove", f.List1, New MouseEventArgs(MouseButtons.None, 0, r.X + 5, r.Y + 2, 0))
        Assert.Equal(f.ListBox1.Items(f.List1.TopIndex + 1).ToString, f.ToolTip1.GetToolTip(f.List1))
        CallPrivate(f, "lblVisitor_MouseMove", f.lblVisitor, New MouseEventArgs(MouseButtons.None, 0, 5, 5, 0))
        Assert.StartsWith("Aces - lineup: ", f.ToolTip1.GetToolTip(f.lblVisitor))

        ' preset 1 picked, renamed and saved
        f.cboPresetV.SelectedIndex = 1
        ' Setting SelectedIndex does not raise SelectionChangeCommitted, so the handler is called
        ' directly. Index 1 loads lineup 1, named "Std" by RosterLeague.
        CallPrivate(f, "cboPresetV_SelectionChangeCommitted", f.cboPresetV, EventArgs.Empty)
        Assert.Equal("Std", f.txtVLineupName.Text)
        f.txtVLineupName.Text = "Main"
        f.tbBtnSave.PerformClick()
        ' An empty message after Save shows the lineup passed the form's checks.
        Assert.Equal("", f.txtMessage.Text)
        Dim x As XmlDocument = Saved()
        Assert.Equal("Main", CType(x.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[1]/LINEUPS/LINEUP[1]"), XmlElement).GetAttribute("name"))
        Assert.Equal(stuff.ExtractRetro(22), x.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[1]/LINEUPS/LINEUP[1]/SLOT[1]").InnerText)
        Assert.Equal("8", CType(x.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[1]/LINEUPS/LINEUP[1]/SLOT[1]"), XmlElement).GetAttribute("pos"))

        ' lineups made automatically from the players of the team
        f.numLineups.Value = 2
        f.btnCreateLineups.PerformClick()
        x = Saved()
        Dim retros As List(Of String) = x.SelectNodes("/LEAGUEDATA/LEAGUE/TEAMDATA[1]/PLAYERS/PLAYER").Cast(Of XmlElement)().Select(Function(e) e.GetAttribute("retro")).ToList()
        For l As Integer = 1 To 2
            Dim slots = x.SelectNodes("/LEAGUEDATA/LEAGUE/TEAMDATA[1]/LINEUPS/LINEUP[" & l & "]/SLOT").Cast(Of XmlElement)().ToList()
            ' Every slot holds a retro code found on the Aces roster.
            Assert.All(slots, Sub(s) Assert.Contains(s.InnerText, retros))
            ' the eight fielders bat; the pitcher's turn is left to the game (no DH)
            Assert.Equal(8, slots.Select(Function(s) s.InnerText).Where(Function(t) t <> "0").Distinct().Count())
            Assert.Equal(8, slots.Select(Function(s) s.GetAttribute("pos")).Where(Function(p) p <> "0" And p <> "1").Distinct().Count())
        Next
    End Sub

    <Fact>
    Public Sub RotationSetAndSaveAndCreateAutomaticallyThenShowIt()
        RosterLeague()
        Dim f As frmRotation = Open(New frmRotation)
        ' the hidden stats row of the pitcher under the mouse is the list's tooltip
        Dim r As Drawing.Rectangle = f.List1.GetItemRectangle(1)
        CallPrivate(f, "List1_MouseMove", f.List1, New MouseEventArgs(MouseButtons.None, 0, r.X + 5, r.Y + 2, 0))
        Assert.Equal(f.lstStats.Items(1).ToString, f.ToolTip1.GetToolTip(f.List1))

        ' the pitcher in row 6 set as closer
        f.List1.SelectedIndex = 6
        f.btnReliefClose.PerformClick()
        Dim x As XmlDocument = Saved()
        ' The button's Tag is the ROTATION index the closer is written to.
        Dim closer As String = x.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[1]/ROTATION/PITCHER[" & Val(f.btnReliefClose.Tag) & "]").InnerText
        ' Retro codes are the lower-case last name plus 001, so an Aces player's code starts with
        ' "ace".
        Assert.StartsWith("ace", closer)
        Assert.DoesNotContain(closer, x.SelectNodes("/LEAGUEDATA/LEAGUE/TEAMDATA[1]/ROTATION/PITCHER[position() <= 5]").Cast(Of XmlNode)().Select(Function(n) n.InnerText))

        ' made automatically: five starters from the team's pitchers
        f.AutoCreateRotationToolStripMenuItem.PerformClick()
        x = Saved()
        ' The eleven pitchers are players 2–12.
        Dim pitchers = Enumerable.Range(2, 11).Select(Function(n) stuff.ExtractRetro(CShort(n))).ToList()
        Dim starters = x.SelectNodes("/LEAGUEDATA/LEAGUE/TEAMDATA[1]/ROTATION/PITCHER[position() <= 5]").Cast(Of XmlNode)().Select(Function(n) n.InnerText).ToList()
        Assert.True(starters.All(Function(s) pitchers.Contains(s)), String.Join(",", starters))
        Assert.Equal(5, starters.Distinct().Count())
        Assert.Equal("Finished", f.tbTxtInfo.Text)

        ' the rotation status page names the starters
        Dim d As frmDisplayRotationStatus = Open(New frmDisplayRotationStatus)
        Dim page As String = IO.File.ReadAllText(Application.StartupPath & "\tmp.htm")
        ' IndexOf + 2 turns a starter's place in that list back into a player number.
        Assert.Contains(stuff.ExtractLastName(CShort(pitchers.IndexOf(starters(0)) + 2)), page)
    End Sub

    <Fact>
    Public Sub ShowTheRotationsOfBothTeams()
        RosterLeague()
        ' Player 27, Bearp, is made the Bears' first starter so that the home page has a name to
        ' show.
        Node("/LEAGUEDATA/LEAGUE/TEAMDATA[2]/ROTATION/PITCHER[1]").InnerText = stuff.ExtractRetro(27)
        stuff.SaveBBFile(xmlBB, BBFile)
        ' The display form reads the globals Visitor and Home. It writes the visitor page to
        ' tmp.htm and the home page to tmpp.htm.
        Visitor = 1
        Home = 2
        Open(New frmDisplayRotations)
        Dim vis As String = IO.File.ReadAllText(Application.StartupPath & "\tmp.htm")
        Dim hom As String = IO.File.ReadAllText(Application.StartupPath & "\tmpp.htm")
        Assert.Contains("Aces Rotation", vis)
        Assert.Contains("Ace01", vis)
        Assert.Contains("Bears Rotation", hom)
        Assert.Contains("Bearp", hom)
    End Sub

    <Fact>
    Public Sub AutoRotationPutsNoPitcherInBothSlots12And13()
        RosterLeague()
        Dim f As frmRotation = Open(New frmRotation)
        f.AutoCreateRotationToolStripMenuItem.PerformClick()
        Dim x As XmlDocument = Saved()
        Assert.NotEqual(x.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[1]/ROTATION/PITCHER[12]").InnerText, x.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[1]/ROTATION/PITCHER[13]").InnerText)
    End Sub

    ' A day whose first game has no teams: that game gets no row, and each row still works on its own game.
    <Fact>
    Public Sub PickTickAndDeleteAfterAGameWithNoTeamsWorkOnTheGameOfTheRow()
        League(1, 2, 3, 4)
        ' A 0 @ 0 game comes first on day 100, so rows and games are offset by one: row 0 is game
        ' 2 and row 1 is game 3.
        PutGame(100, 0, 0)
        PutGame(100, 1, 2)
        PutGame(100, 3, 4)
        Node("/LEAGUEDATA/SCHEDDATA/FIRSTGAME").InnerText = "0"
        stuff.SaveBBFile(xmlBB, BBFile)
        Dim f As frmSchedule = Open(New frmSchedule)
        Assert.Equal(2, f.lstSched2.Items.Count)
        f.lstSched2.Items(1).Selected = True
        Assert.Equal("Cats @ Dogs", f.lblTeams.Text)
        f.lstSched2.Items(1).Checked = False
        ' Unchecking row 1 must change GAME[3], the 3 @ 4 game, and not the game at the row's
        ' index.
        Assert.Equal("0", CType(Saved().SelectSingleNode("/LEAGUEDATA/SCHEDDATA/TODAY[100]/GAME[3]"), XmlElement).GetAttribute("PLAY"))
        f.lstSched2.Items(1).Selected = False
        f.lstSched2.Items(0).Selected = True
        Answer("Yes")
        f.btnDeleteGameFromSchedule.PerformClick()
        ' Deleting row 0 removes game 2 (1 @ 2). The 0 @ 0 game and 3 @ 4 remain.
        Assert.Equal({"0", "3"}, Games(Saved()).Select(Function(g) g.GetAttribute("VIS")))
    End Sub

End Class
