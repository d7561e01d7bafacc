Imports System.Reflection
Imports System.Windows.Forms

' Schedule maker and editor (frmSchedule) and the pop-up date picker: each test works on its own
' copy of a league made by the program's own CreateNewLeague, with teams named in division 1
' and 2 of league 1, and with the form created directly.
Public Class ScheduleTests
    Implements IDisposable

    Private Shared TemplateFile As String
    Private ReadOnly Dir As String
    Private ReadOnly Forms As New List(Of Form)
    Private ReadOnly Watch As New Timer With {.Interval = 200}
    Private ReadOnly Before As New HashSet(Of Form)
    Private ReadOnly Seen As New Dictionary(Of Form, Integer)
    Private ReadOnly Unexpected As New List(Of String)
    ''' <summary>Answers for the dialogs to come, in order: the button to press, and a text or file name.</summary>
    Private ReadOnly Answers As New Queue(Of String())
    Private ReadOnly Shown As New List(Of String)

    ''' <summary>
    ''' A timer watches for the dialogs the program opens. Each is answered by the next entry of
    ''' Answers (a text box or file name filled in, then the button pressed); a dialog with no answer
    ''' waiting is closed and counts as a failure. So no test waits on one.
    ''' </summary>
    Public Sub New()
        Dir = Path.Combine(Path.GetTempPath(), "brilenex-schedule-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Dir)
        Before.UnionWith(Application.OpenForms.Cast(Of Form)())
        AddHandler Watch.Tick, AddressOf WatchTick
        Watch.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Watch.Stop()
        For Each f As Form In Forms
            f.Close()
            f.Dispose()
        Next
        Assert.Empty(Unexpected)
    End Sub

    Private Sub WatchTick(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Before.Contains(f) OrElse Forms.Contains(f) OrElse Not f.Visible Then Continue For
            If Not Seen.ContainsKey(f) Then Seen(f) = 0
            Seen(f) += 1
            If Seen(f) = 1 Then Continue For
            Dim labels As String = String.Join(" ", AllControls(f).OfType(Of Label)().Select(Function(l) l.Text)) & " " & String.Join(" ", f.GetType().GetFields(BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.DeclaredOnly).Where(Function(fi) fi.FieldType Is GetType(String)).Select(Function(fi) CStr(fi.GetValue(f))))
            If Answers.Count = 0 Then
                Unexpected.Add(f.Text & ": " & labels)
                f.Close()
                Continue For
            End If
            Dim a As String() = Answers.Dequeue()
            Shown.Add(labels)
            For Each c As Control In AllControls(f)
                If TypeOf c Is ComboBox AndAlso CType(c, ComboBox).DropDownStyle = ComboBoxStyle.DropDown AndAlso a.Length > 1 Then c.Text = a(1)
                If TypeOf c Is TextBox AndAlso c.Visible AndAlso Not CType(c, TextBox).ReadOnly AndAlso Not CType(c, TextBox).Multiline AndAlso a.Length > 1 Then c.Text = a(1)
            Next
            Dim b As Button = AllControls(f).OfType(Of Button)().FirstOrDefault(Function(x) x.Text.Replace("&", "").Trim.ToUpper = a(0).ToUpper)
            If b IsNot Nothing Then b.PerformClick() Else f.Close()
        Next
    End Sub

    ' ---------------------------------------------------------------- helpers

    Private Shared Function AllControls(c As Control) As IEnumerable(Of Control)
        Dim l As New List(Of Control)
        For Each k As Control In c.Controls
            l.Add(k)
            l.AddRange(AllControls(k))
        Next
        Return l
    End Function

    ''' <summary>Queues the answers (button text, optional text / file name) for the next dialogs.</summary>
    Private Sub Answer(ParamArray a As String())
        Answers.Enqueue(a)
    End Sub

    Private Shared Function Node(path As String) As XmlElement
        Return CType(xmlBB.SelectSingleNode(path), XmlElement)
    End Function

    ''' <summary>
    ''' A copy of a new league made by CreateNewLeague, opened as the program opens one, with teams
    ''' named in the slots given (slot 1-10 division 1, 11-20 division 2 of league 1).
    ''' </summary>
    Private Function League(ParamArray slots As Integer()) As String
        SyncLock GetType(ScheduleTests)
            If TemplateFile Is Nothing Then
                Dim tdir As String = Path.Combine(Path.GetTempPath(), "brilenex-schedule-template-" & Guid.NewGuid().ToString("N"))
                Directory.CreateDirectory(tdir)
                Dim tf As String = Path.Combine(tdir, "Blank2026.X4BB")
                Using f As New frmPlayerEditor
                    f.SaveFileDialog1.FileName = tf
                    Answer("OK", "2026")
                    Answer("Save", tf)
                    Answer("OK")
                    f.CreateNewLeague()
                End Using
                Assert.True(IO.File.Exists(tf), "CreateNewLeague wrote no file")
                TemplateFile = tf
            End If
        End SyncLock
        Answers.Clear()
        Dim file As String = Path.Combine(Dir, "League.X4BB")
        IO.File.Copy(TemplateFile, file, True)

        BBFile = file
        xmlBB = New XmlDocument
        xmlBB.Load(BBFile)
        UserFile = Path.Combine(Dir, "UserFile.xml")
        xmlUser = New XmlDocument
        xmlUser.LoadXml("<USER><SETTINGS><UseAsPlayedSchedule>0</UseAsPlayedSchedule></SETTINGS></USER>")
        xmlUser.Save(UserFile)
        SchedString = "SCHEDDATA"
        UseAsPlayedSched = False
        Node("/LEAGUEDATA/LEAGUE").SetAttribute("name", "Sched League")
        Node("/LEAGUEDATA/LEAGUE").SetAttribute("initials", "SL")
        Dim names = {"Aces", "Bears", "Cats", "Dogs", "Eels", "Foxes", "Goats", "Hawks", "Ibis", "Jays"}
        For i As Integer = 0 To slots.Length - 1
            Node("/LEAGUEDATA/LEAGUE/TEAMDATA[" & slots(i) & "]/TEAMNAME").InnerText = names(i)
            Node("/LEAGUEDATA/LEAGUE/TEAMDATA[" & slots(i) & "]/TEAMINITIALS").InnerText = names(i).Substring(0, 2).ToUpper
        Next
        stuff.SaveBBFile(xmlBB, BBFile)

        FilePath = Dir & "\"
        LeagueName = "Sched League"
        LeagueInitials = "SL"
        LeagueCurrentRecord = 1
        PlayerLast = CShort(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA").ChildNodes.Count)
        For i As Integer = 1 To 80
            TeamNames(i) = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & i & "]/TEAMNAME").InnerText.Trim
            TeamInitials(i) = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & i & "]/TEAMINITIALS").InnerText.Trim
        Next
        TeamCurrentRecord = CShort(slots(0))
        SchedCurrentRecord = 0
        Return file
    End Function

    ''' <summary>The form, shown (its Load runs) and closed when the test ends.</summary>
    Private Function Open(Of T As Form)(f As T) As T
        Forms.Add(f)
        f.WindowState = FormWindowState.Normal
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    Private Shared Sub CallPrivate(o As Object, name As String, ParamArray args As Object())
        o.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(o, args)
    End Sub

    ''' <summary>Picks a day on the form's calendar, as a click on the date does.</summary>
    Private Shared Sub PickDate(f As Form, cal As MonthCalendar, d As Date)
        cal.SetDate(d)
        CallPrivate(f, "Calendar1_DateSelected", cal, New DateRangeEventArgs(d, d))
    End Sub

    ''' <summary>The league file as saved.</summary>
    Private Shared Function Saved() As XmlDocument
        Dim x As New XmlDocument
        x.Load(BBFile)
        Return x
    End Function

    Private Shared Function Games(x As XmlDocument, Optional sched As String = "SCHEDDATA") As List(Of XmlElement)
        Return x.SelectNodes("/LEAGUEDATA/" & sched & "/TODAY/GAME").Cast(Of XmlElement)().ToList()
    End Function

    ''' <summary>Days (TODAY index) on which a team plays more than once.</summary>
    Private Shared Function DaysWithATeamTwice(x As XmlDocument) As Integer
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
        Return Games(x).Where(Function(g) (g.GetAttribute("VIS") = a.ToString And g.GetAttribute("HOM") = b.ToString) Or (g.GetAttribute("VIS") = b.ToString And g.GetAttribute("HOM") = a.ToString)).Count()
    End Function

    ''' <summary>
    ''' The auto-schedule as a user runs it: games against division / conference opponents and
    ''' series lengths set, April 1 picked on the calendar and made the start day, Auto-Schedule
    ''' pressed and the delete question answered.
    ''' </summary>
    Private Function AutoSchedule(gDiv As Integer, lDiv As Integer, gCnf As Integer, lCnf As Integer, Optional keep As Boolean = False) As frmSchedule
        Dim f As frmSchedule = Open(New frmSchedule)
        Return AutoSchedule(f, gDiv, lDiv, gCnf, lCnf, keep)
    End Function

    Private Function AutoSchedule(f As frmSchedule, gDiv As Integer, lDiv As Integer, gCnf As Integer, lCnf As Integer, keep As Boolean) As frmSchedule
        f.TabControl1.SelectedTab = f.TabPage2
        f.numGmsDiv.Value = gDiv
        f.numSeriesLengthDiv.Value = lDiv
        f.numGmsConf.Value = gCnf
        f.numSeriesLengthCnf.Value = lCnf
        PickDate(f, f.Calendar1, New Date(2026, 4, 1))
        f.btnGenSchedStartDate.PerformClick()
        Answer(If(keep, "No", "Yes"))
        f.btnAutoSchedule.PerformClick()
        Return f
    End Function

    ' ---------------------------------------------------------------- schedule build

    <Fact>
    Public Sub AutoScheduleForTwoDivisionsPlacesEverySeriesWithNoTeamTwiceADay()
        League(1, 2, 3, 4, 5, 11, 12, 13, 14, 15)
        Dim f As frmSchedule = AutoSchedule(12, 3, 6, 3)
        Assert.Equal("10", f.txtNumTeams.Text)
        Assert.Equal("2", f.txtNumDivisions.Text)

        Dim x As XmlDocument = Saved()
        ' 2 divisions x 10 pairs x 12 games, and 25 cross pairs x 6 games
        Assert.Equal(2 * 10 * 12 + 25 * 6, Games(x).Count)
        Assert.Equal(0, DaysWithATeamTwice(x))
        Assert.Equal(12, Meetings(x, 1, 5))
        Assert.Equal(12, Meetings(x, 11, 14))
        Assert.Equal(6, Meetings(x, 3, 12))
        For Each t In {1, 2, 3, 4, 5, 11, 12, 13, 14, 15}
            Assert.Equal(4 * 12 + 5 * 6, Games(x).Where(Function(g) g.GetAttribute("VIS") = t.ToString Or g.GetAttribute("HOM") = t.ToString).Count())
        Next
        ' the season starts on the day picked, each game written as an imported one
        Assert.Equal("91", x.SelectSingleNode("/LEAGUEDATA/SCHEDDATA/FIRSTGAME").InnerText)
        Assert.Equal("91", CType(x.SelectSingleNode("/LEAGUEDATA/SCHEDDATA"), XmlElement).GetAttribute("jump"))
        Assert.Empty(x.SelectNodes("/LEAGUEDATA/SCHEDDATA/TODAY[position() < 91]/GAME").Cast(Of XmlNode)())
        Dim g1 As XmlElement = CType(x.SelectSingleNode("/LEAGUEDATA/SCHEDDATA/TODAY[91]/GAME[1]"), XmlElement)
        Assert.Equal("1", g1.GetAttribute("NUM"))
        Assert.Equal("1", g1.GetAttribute("PLAY"))
        Assert.Matches("^SL-20260401" & Format(Val(g1.GetAttribute("VIS")), "00") & Format(Val(g1.GetAttribute("HOM")), "00") & "011$", g1.InnerText)
        ' the day's games are listed in the editor
        Assert.Equal(x.SelectNodes("/LEAGUEDATA/SCHEDDATA/TODAY[91]/GAME").Count, f.lstSched2.Items.Count)
    End Sub

    <Fact>
    Public Sub AutoScheduleGivesEvenAndOddSizedDivisionsTheirGames()
        League(1, 2, 3, 4, 11, 12, 13, 14, 15)
        AutoSchedule(12, 3, 0, 0)
        Dim x As XmlDocument = Saved()
        Assert.Equal(6 * 12 + 10 * 12, Games(x).Count)
        Assert.Equal(12, Meetings(x, 1, 4))
        Assert.Equal(12, Meetings(x, 11, 15))
        Assert.Equal(0, DaysWithATeamTwice(x))
    End Sub

    <Fact>
    Public Sub AutoScheduleOnTheAsPlayedScheduleIsRefused()
        League(1, 2, 3, 4, 5, 11, 12, 13, 14, 15)
        Dim f As frmSchedule = Open(New frmSchedule)
        f.rdoUseAsPlayedSched.Checked = True
        Assert.Equal("SCHEDDATAB", SchedString)
        f.TabControl1.SelectedTab = f.TabPage2
        f.numGmsDiv.Value = 12
        f.numSeriesLengthDiv.Value = 3
        PickDate(f, f.Calendar1, New Date(2026, 4, 1))
        f.btnGenSchedStartDate.PerformClick()
        Answer("OK")
        f.btnAutoSchedule.PerformClick()
        Assert.Contains(Shown, Function(s) s.Contains("only availabe for the ""Original"""))
        Assert.Empty(Games(xmlBB, "SCHEDDATAB"))
        Assert.Empty(Games(xmlBB, "SCHEDDATA"))
    End Sub

    <Fact>
    Public Sub AutoScheduleWithoutConferenceSeriesLengthBuildsDivisionGames()
        League(1, 2, 3, 11, 12, 13)
        AutoSchedule(6, 3, 0, 0)
        Assert.Equal(2 * 3 * 6, Games(Saved()).Count)
    End Sub

    <Fact>
    Public Sub SecondAutoScheduleKeepingGamesAfterADeleteHasNoTeamTwiceADay()
        League(1, 2, 3, 4, 5, 11, 12, 13, 14, 15)
        Dim f As frmSchedule = AutoSchedule(6, 3, 0, 0)
        stuff.DeleteSelectedGame(91, 1)
        stuff.SaveBBFile(xmlBB, BBFile)
        AutoSchedule(f, 6, 3, 0, 0, True)
        Dim x As XmlDocument = Saved()
        Assert.Equal(2 * (2 * 10 * 6) - 1, Games(x).Count)
        Assert.Equal(0, DaysWithATeamTwice(x))
    End Sub

End Class
