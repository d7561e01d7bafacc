Imports System.Windows.Forms

' Player editor, player card and medical: each test works on its own new league file,
' made by the program's own CreateNewLeague, with the form created directly.
Public Class PlayersTests
    Implements IDisposable

    ''' <summary>
    ''' Path of the blank league that CreateNewLeague writes. It is shared by every instance, built
    ''' at most once under the lock in League, and then copied for each test, so the slow creation
    ''' through the form runs only on the first call.
    ''' </summary>
    Private Shared TemplateFile As String
    ''' <summary>
    ''' Each test's own temporary folder, with a fresh GUID in its name. xUnit builds a new instance
    ''' of the class for every test, so no two tests share a league file.
    ''' </summary>
    Private ReadOnly Dir As String
    ''' <summary>
    ''' Forms a test opens on purpose. The watcher skips them, and Dispose closes and disposes them.
    ''' </summary>
    Private ReadOnly Forms As New List(Of Form)
    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread only while messages are pumped. That
    ''' happens during Application.DoEvents or inside the message loop of a modal dialog, so a
    ''' dialog that blocks a test is still reached by WatchTick.
    ''' </summary>
    Private ReadOnly Watch As New Timer With {.Interval = 300}
    ''' <summary>
    ''' Forms that were already open when the test began. The watcher never touches them.
    ''' </summary>
    Private ReadOnly Before As New HashSet(Of Form)
    ''' <summary>
    ''' Number of ticks each unknown visible form has been seen. A form is left alone on its first
    ''' tick. It is reported and closed once the count passes 20, even inside Answering.
    ''' </summary>
    Private ReadOnly Seen As New Dictionary(Of Form, Integer)
    ''' <summary>
    ''' Title and label texts of dialogs that were closed as failures. Dispose asserts that this
    ''' list is empty, so an unexpected dialog fails the test that raised it.
    ''' </summary>
    Private ReadOnly Unexpected As New List(Of String)
    ''' <summary>
    ''' True only while Answering runs its action. The Finally block there resets it, but not
    ''' AnswerText or AnswerFile.
    ''' </summary>
    Private Answer As Boolean
    Private AnswerText As String = ""
    Private AnswerFile As String = ""

    ''' <summary>
    ''' Every test runs with a watch on the dialogs the program opens. Inside Answering a dialog is
    ''' answered (a text box gets AnswerText, a file dialog AnswerFile, then OK / Save / Open is
    ''' pressed); outside it a dialog is closed and counts as a failure. So no test waits on one.
    ''' </summary>
    Public Sub New()
        Dir = Path.Combine(Path.GetTempPath(), "brilenex-players-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Dir)
        ' Snapshot of the open forms, so only forms that appear after this point count as dialogs.
        Before.UnionWith(Application.OpenForms.Cast(Of Form)())
        AddHandler Watch.Tick, AddressOf WatchTick
        Watch.Start()
    End Sub

    ''' <summary>
    ''' The timer is stopped before the forms are closed, so no tick runs against forms being torn
    ''' down. The Unexpected check comes last, so every form is closed even when it fails.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Watch.Stop()
        For Each f As Form In Forms
            f.Close()
            f.Dispose()
        Next
        Assert.Empty(Unexpected)
    End Sub

    Private Sub WatchTick(sender As Object, e As EventArgs)
        ' ToList takes a copy, because closing a form changes Application.OpenForms while the loop
        ' runs.
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Before.Contains(f) OrElse Forms.Contains(f) OrElse Not f.Visible Then Continue For
            If Not Seen.ContainsKey(f) Then Seen(f) = 0
            Seen(f) += 1
            ' On its first sighting a dialog is only counted. It is answered on a later tick, at
            ' least one 300 ms interval later, once its Load handlers have filled its controls.
            If Seen(f) = 1 Then Continue For
            ' The player card window is closed quietly and never counted as a failure, whether or
            ' not Answering is on.
            If TypeOf f Is frmDisplayPlayer Then f.Close() : Continue For
            ' Outside Answering any new dialog is a failure. Inside it, a dialog still open after
            ' 20 ticks (about six seconds of answering attempts, for example an OK that does not
            ' close it) is also reported.
            If Not Answer OrElse Seen(f) > 20 Then
                Unexpected.Add(f.Text & ": " & String.Join(" ", DialogWatch.AllControls(f).OfType(Of Label)().Select(Function(l) l.Text)))
                f.Close()
                Continue For
            End If
            For Each c As Control In DialogWatch.AllControls(f)
                ' Any editable drop-down combo box gets the file answer, but only when one was
                ' given.
                If TypeOf c Is ComboBox AndAlso CType(c, ComboBox).DropDownStyle = ComboBoxStyle.DropDown AndAlso AnswerFile <> "" Then c.Text = AnswerFile
                ' Only visible, writable, single-line text boxes get the text answer. Multi-line
                ' and read-only boxes keep what the program put there.
                If TypeOf c Is TextBox AndAlso c.Visible AndAlso Not CType(c, TextBox).ReadOnly AndAlso Not CType(c, TextBox).Multiline AndAlso AnswerText <> "" Then c.Text = AnswerText
            Next
            ' The form's AcceptButton is preferred. Otherwise the first button whose caption, with
            ' the mnemonic ampersand removed, trimmed and upper-cased, is one of the four words is
            ' used. For example "&Save " becomes "SAVE".
            Dim ok As IButtonControl = f.AcceptButton
            If ok Is Nothing Then
                ok = DialogWatch.AllControls(f).OfType(Of Button)().FirstOrDefault(Function(b) {"OK", "SAVE", "OPEN", "YES"}.Contains(b.Text.Replace("&", "").Trim.ToUpper))
            End If
            ' With no such button the form is simply closed. For a modal form shown with
            ' ShowDialog this returns DialogResult.Cancel to the caller.
            If ok IsNot Nothing Then ok.PerformClick() Else f.Close()
        Next
    End Sub

    ' ---------------------------------------------------------------- helpers

    ''' <summary>Runs action with its dialogs answered (see WatchTick).</summary>
    Private Sub Answering(action As Action, Optional text As String = "", Optional fileName As String = "")
        ' The action runs synchronously on the UI thread. Its dialogs are answered from Tick
        ' events fired inside their own modal loops. AnswerText and AnswerFile stay set after the
        ' Finally block, but they are never used once Answer is False, because that path closes
        ' the dialog first.
        Answer = True
        AnswerText = text
        AnswerFile = fileName
        Try
            action()
        Finally
            Answer = False
        End Try
    End Sub

    ''' <summary>A blank league file written by frmPlayerEditor.CreateNewLeague for the year given.</summary>
    Private Function CreateLeague(file As String, year As String) As Boolean
        ' The editor is never shown and is not added to Forms; Using disposes it. Only the dialogs
        ' that CreateNewLeague opens reach the watcher. They get the year as text and the path as
        ' the file answer.
        Using f As New frmPlayerEditor
            f.SaveFileDialog1.FileName = file
            Answering(Sub() f.CreateNewLeague(), year, file)
        End Using
        ' Success is judged only by the file existing afterwards.
        Return IO.File.Exists(file)
    End Function

    ''' <summary>
    ''' Fields are "~"-separated. The text is trimmed, and existing values are kept unless a key
    ''' overwrites them. The list is padded with "0" until it has at least key + 2 entries. For
    ''' example, "a~b" with key 3 grows to five items, and the result is "a~b~0~X~0". Padding is
    ''' done per key, so the keys may come in any order.
    ''' </summary>
    Private Shared Sub SetField(el As XmlElement, values As Dictionary(Of Integer, String))
        Dim f As List(Of String) = el.InnerText.Trim.Split("~"c).ToList()
        For Each kv In values
            Do While f.Count <= kv.Key + 1
                f.Add("0")
            Loop
            f(kv.Key) = kv.Value
        Next
        el.InnerText = String.Join("~", f)
    End Sub

    ''' <summary>
    ''' Reads the global document that League loads. If the path matches nothing, the result is
    ''' Nothing, and the caller's next member access throws.
    ''' </summary>
    Private Shared Function Node(path As String) As XmlElement
        Return CType(xmlBB.SelectSingleNode(path), XmlElement)
    End Function

    ''' <summary>
    ''' Player numbers are the 1-based XPath positions. For example, P(2, "HIT/STATSLg") selects
    ''' /LEAGUEDATA/PLAYERDATA/PLAYER[2]/HIT/STATSLg.
    ''' </summary>
    Private Shared Function P(n As Integer, Optional sub1 As String = "") As XmlElement
        Return Node("/LEAGUEDATA/PLAYERDATA/PLAYER[" & n & "]" & If(sub1 = "", "", "/" & sub1))
    End Function

    ''' <summary>
    ''' A copy of the new league, opened as the program opens one, with three players on team 1
    ''' (ALP): 1 Rick Roe, a pitcher; 2 John Doe, a catcher; 3 Ann Bee, an outfielder. Roster slots
    ''' 1, 3 and 4 hold them (slot 2 empty).
    ''' </summary>
    Private Function League(Optional idCode As String = "DEMO10") As String
        ' The lock on the type keeps two instances from building the template at once. If the
        ' assert below fails, TemplateFile stays Nothing and the next test tries again.
        SyncLock GetType(PlayersTests)
            If TemplateFile Is Nothing Then
                ' The template lives in its own folder, not in Dir, because Dir belongs to a
                ' single test.
                Dim tdir As String = Path.Combine(Path.GetTempPath(), "brilenex-players-template-" & Guid.NewGuid().ToString("N"))
                Directory.CreateDirectory(tdir)
                Dim tf As String = Path.Combine(tdir, "Blank1960.X4BB")
                Assert.True(CreateLeague(tf, "1960"), "CreateNewLeague wrote no file")
                TemplateFile = tf
            End If
        End SyncLock
        Dim file As String = Path.Combine(Dir, "League.X4BB")
        ' Overwrite is allowed, so the league file is always a fresh copy of the template.
        IO.File.Copy(TemplateFile, file, True)

        ' These are the program's globals that its forms read. The test sets them here, in the
        ' same order: file name, league document, then user document.
        BBFile = file
        xmlBB = New XmlDocument
        xmlBB.Load(BBFile)
        xmlUser = New XmlDocument
        ' The user document holds only the ID code. The editor tests show that it decides which
        ' tab pages stay (DEMO10 loses the gated pages, MASTER10 keeps the programmer page).
        xmlUser.LoadXml("<USER><REGISTRATION><IDCode>" & idCode & "</IDCode></REGISTRATION></USER>")
        ' The blank league has one player (see CreateNewLeagueWritesBlankLeague). The two
        ' CreateNewPlayer calls that follow make three.
        PlayerLast = CShort(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA").ChildNodes.Count)
        stuff.CreateNewPlayer()
        stuff.CreateNewPlayer()
        LeagueCurrentRecord = 1
        TeamCurrentRecord = 1

        Node("/LEAGUEDATA/LEAGUE/TEAMDATA[1]/TEAMNAME").InnerText = "Alphas"
        Node("/LEAGUEDATA/LEAGUE/TEAMDATA[1]/TEAMINITIALS").InnerText = "ALP"
        ' Columns are first name, last name, retro id and hand. The same hand is used for bats and
        ' throws.
        Dim names = {{"Rick", "Roe", "roer001", "R"}, {"John", "Doe", "doej001", "R"}, {"Ann", "Bee", "beea001", "L"}}
        Dim slots = {1, 3, 4}
        ' Player i goes into roster slot slots(i - 1): 1 into slot 1, 2 into slot 3, 3 into slot
        ' 4. This leaves slot 2 empty for the medical and delete tests.
        For i As Integer = 1 To 3
            Dim x As XmlElement = P(i)
            x.SetAttribute("first", names(i - 1, 0))
            x.SetAttribute("last", names(i - 1, 1))
            x.SetAttribute("retro", names(i - 1, 2))
            x.SetAttribute("bats", names(i - 1, 3))
            x.SetAttribute("throws", names(i - 1, 3))
            x.SetAttribute("MLB", "ALP")
            x.SetAttribute("league", "AL")
            x.SetAttribute("season", "1960")
            x.SetAttribute("age", "27")
            ' league averages: games, games per season ... and BA, ERA, SLG, BB/K, P/PA, HR%, OBP
            SetField(P(i, "HIT/STATSLg"), New Dictionary(Of Integer, String) From {
                {0, "1232"}, {1, "154"}, {2, "3.80"}, {3, "42000"}, {4, "10700"}, {5, "1800"}, {6, "300"}, {7, "1100"},
                {8, "5000"}, {9, "5300"}, {10, "4000"}, {11, "400"}, {12, "7000"}, {13, "300"}, {14, "500"}, {15, "400"},
                {16, "600"}, {17, "400"}, {18, "900"}, {19, "11000"},
                {31, "2.5"}, {32, "2.0"}, {33, "9.0"}, {34, "4.5"}, {35, "3.0"}, {36, "4.5"}, {37, "2.0"}, {38, "2.6"}, {39, "2.0"},
                {42, ".255"}, {43, "3.80"}, {44, ".390"}, {45, ".57"}, {46, "3.7"}, {47, ".025"}, {48, ".320"}})
            ' A roster slot's text is the player's number in PLAYERDATA. Fatigue starts at 5 so
            ' the rest tests can see it drop to 0.
            Dim slot As XmlElement = Node("/LEAGUEDATA/LEAGUE/TEAMDATA[1]/PLAYERS/PLAYER[" & slots(i - 1) & "]")
            slot.InnerText = i.ToString
            slot.SetAttribute("retro", names(i - 1, 2))
            slot.SetAttribute("fatigue", "5")
            ' Every player starts with status1 "I". The medical tests expect "N" on rested
            ' players.
            x.SetAttribute("status1", "I")
        Next
        ' 1: pitcher, rated 5, 200 innings
        SetField(P(1, "FIELD/POS[1]"), New Dictionary(Of Integer, String) From {{0, "5"}})
        Dim st As XmlElement = P(1, "STATS")
        st.SetAttribute("G", "30") : st.SetAttribute("GS", "30") : st.SetAttribute("IP", "200.1")
        ' Field 24 starts at 5 and field 25 at 4, so ImportPitcherFastAndBreakFromPitchFX can see
        ' 24 become 6. Field 60 (6.4) is checked as unchanged by SavePitchingStats. Key 78 makes
        ' the list 80 fields long.
        SetField(P(1, "PITCH/STATSvsLHB"), New Dictionary(Of Integer, String) From {
            {1, "80"}, {2, "15"}, {3, "2"}, {4, "8"}, {5, "350"}, {6, "40"}, {7, "35"}, {8, "25"}, {9, "70"}, {10, "3"}, {11, "2"},
            {12, "70"}, {13, "5"}, {14, "1"}, {18, "12"}, {78, "80"}, {21, "15"}, {22, "8"}, {23, "0"}, {24, "5"}, {25, "4"}, {60, "6.4"}, {61, "3.6"}})
        SetField(P(1, "PITCH/STATSvsRHB"), New Dictionary(Of Integer, String) From {
            {1, "100"}, {2, "18"}, {3, "3"}, {4, "10"}, {5, "420"}, {7, "45"}, {8, "30"}, {9, "80"}})
        ' 2: catcher, 40 games, rated 5
        SetField(P(2, "FIELD/POS[2]"), New Dictionary(Of Integer, String) From {{0, "5"}})
        ' Field 1 is the 40 games that SaveFieldingStats reads back into txtFieldingGames.
        SetField(P(2, "FIELD/STATS[2]"), New Dictionary(Of Integer, String) From {{1, "40"}, {3, "350"}, {4, "250"}, {5, "25"}, {6, "4"}, {7, "3"}, {8, "5"}, {12, "20"}})
        ' 2 and 3 hit
        For i As Integer = 2 To 3
            ' Players 2 and 3 get identical splits. The pitcher gets no hitting splits.
            SetField(P(i, "HIT/STATSvsLHP"), New Dictionary(Of Integer, String) From {
                {1, "30"}, {2, "5"}, {3, "1"}, {4, "4"}, {5, "100"}, {6, "12"}, {7, "15"}, {8, "10"}, {9, "20"}, {10, "2"}, {12, "4"},
                {13, "5"}, {14, "2"}, {15, "110"}, {16, "8"}, {18, "60"}, {19, "40"}})
            SetField(P(i, "HIT/STATSvsRHP"), New Dictionary(Of Integer, String) From {
                {1, "85"}, {2, "15"}, {3, "2"}, {4, "10"}, {5, "300"}, {7, "45"}, {8, "30"}, {9, "60"}})
        Next
        ' 3: left fielder, 100 games, rated 6
        SetField(P(3, "FIELD/POS[7]"), New Dictionary(Of Integer, String) From {{0, "6"}})
        ' Fields 1, 4 and 6 (100, 200, 3) are the values
        ' ClearFieldingLeavesNoPositionSoSaveWritesNothing checks are kept.
        SetField(P(3, "FIELD/STATS[7]"), New Dictionary(Of Integer, String) From {{1, "100"}, {3, "850"}, {4, "200"}, {5, "8"}, {6, "3"}, {7, "1"}})
        ' The file on disk now matches xmlBB, so Saved() in a test shows only what the program
        ' itself wrote afterwards.
        stuff.SaveBBFile(xmlBB, BBFile)

        ' All 80 teams (the count a blank league has) are copied into the 1-based TeamInitials and
        ' TeamNames arrays from the document just saved.
        For i As Integer = 1 To 80
            TeamInitials(i) = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & i & "]/TEAMINITIALS").InnerText.Trim
            TeamNames(i) = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & i & "]/TEAMNAME").InnerText.Trim
        Next
        ' The default current player is Rick Roe. Tests that want another player set
        ' PlayerCurrentRecord before calling Editor.
        PlayerCurrentRecord = 1
        Return file
    End Function

    ''' <summary>
    ''' The form is added to Forms before Show, so the watcher never takes it for a dialog. DoEvents
    ''' lets its Load work and queued messages finish before the test reads controls.
    ''' </summary>
    Private Function Editor() As frmPlayerEditor
        Dim f As New frmPlayerEditor
        Forms.Add(f)
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>Clicks b as a user does: its tab pages are brought to the front first.</summary>
    Private Shared Sub Press(b As Button)
        ' Every TabPage on the way up is selected in its TabControl, up to the top.
        ' Button.PerformClick raises Click only when the button can be selected, which a button on
        ' a hidden page cannot.
        Dim c As Control = b.Parent
        Do While c IsNot Nothing
            If TypeOf c Is TabPage Then CType(c.Parent, TabControl).SelectedTab = CType(c, TabPage)
            c = c.Parent
        Loop
        Application.DoEvents()
        b.PerformClick()
    End Sub

    ''' <summary>A file the program names Application.StartupPath &amp; "\name", by the same name.</summary>
    Private Shared Function StartupFile(name As String) As String
        ' Built with a backslash by plain concatenation, so deleting or reading the file hits the
        ' same path the program writes.
        Return Application.StartupPath & "\" & name
    End Function

    ''' <summary>
    ''' Reads the file from disk rather than xmlBB, so assertions on it prove the program saved.
    ''' </summary>
    Private Function Saved() As XmlDocument
        Dim x As New XmlDocument
        x.Load(BBFile)
        Return x
    End Function

    ''' <summary>
    ''' The index is 0-based into the trimmed "~" list. An index past the end throws.
    ''' </summary>
    Private Shared Function Field(doc As XmlDocument, path As String, i As Integer) As String
        Return doc.SelectSingleNode(path).InnerText.Trim.Split("~"c)(i)
    End Function

    <Fact>
    Public Sub CreateNewLeagueWritesBlankLeague()
        Dim file As String = Path.Combine(Dir, "New1975.X4BB")
        Assert.True(CreateLeague(file, "1975"))
        Dim x As New XmlDocument
        x.Load(file)
        Assert.Equal("1975", x.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText)
        Assert.Equal(80, x.SelectNodes("/LEAGUEDATA/LEAGUE/TEAMDATA").Count)
        ' The blank league holds a single player.
        Assert.Equal(1, x.SelectNodes("/LEAGUEDATA/PLAYERDATA/PLAYER").Count)
        ' the editor reads pitching fields up to 61 (FindFldPct), so the blank player carries them
        Assert.True(x.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER/PITCH/STATSvsLHB").InnerText.Split("~"c).Length > 62)
    End Sub

    <Fact>
    Public Sub NewLeagueComparesLeagueStatsWithActual()
        ' Compare > Hitting > League reads each team's actual figures (TEAMDATA/STATS/HIT[3])
        League()
        Using f As New frmStats
            ' The handler is not public, so it is invoked through reflection with a null sender.
            ' The result is read from tmp.htm in the start folder.
            f.GetType().GetMethod("mnuCompareHittingLeague_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {Nothing, EventArgs.Empty})
            Assert.Contains(">Actual<", File.ReadAllText(Path.Combine(Application.StartupPath, "tmp.htm")))
        End Using
    End Sub

    <Fact>
    Public Sub EditorOpensWithNoPlayerChosen()
        ' the main window leaves PlayerCurrentRecord at 0 when it opens the editor
        League()
        PlayerCurrentRecord = 0
        Dim f = Editor()
        ' With no current player the editor shows GroupBox1.
        Assert.True(f.GroupBox1.Visible)
        Assert.DoesNotContain(f.TabPage15, f.TabControl2.TabPages.Cast(Of TabPage)())
    End Sub

    <Fact>
    Public Sub EditorOpensOnCurrentPlayer()
        League()
        PlayerCurrentRecord = 2
        Dim f = Editor()
        Assert.Equal(BBFile, f.lblPath.Text)
        Assert.Equal("Doe", f.txtLastName.Text)
        Assert.Equal("2", f.lblRecord.Text)
        ' The scroll bar maximum equals the player count, 3.
        Assert.Equal(3, f.HScrollBar1.Maximum)
        ' a non-pitcher opens on the batting pages, and DEMO10 loses the four gated pages
        Assert.Same(f.TabPage6, f.TabControl2.SelectedTab)
        Assert.DoesNotContain(f.TabPage15, f.TabControl2.TabPages.Cast(Of TabPage)())
        ' the stored modifiers are missing, so the defaults are shown
        Assert.Equal(0.85D, f.numModBB.Value)
    End Sub

    <Fact>
    Public Sub BrowseEditAndSavePlayer()
        League()
        Dim f = Editor()
        Assert.Equal("Roe", f.txtLastName.Text)
        ' A pitcher opens on TabPage7, where a batter opens on TabPage6.
        Assert.Same(f.TabPage7, f.TabControl2.SelectedTab)
        Press(f.btnNext)
        Assert.Equal(2, PlayerCurrentRecord)
        Assert.Equal("Doe", f.txtLastName.Text)
        f.txtLastName.Text = "Doherty"
        f.cboArm.Text = "+2"
        ' The save button is clicked directly, with no tab switch. The asserts read xmlBB in
        ' memory through P, not the file.
        f.tbBtnSave.PerformClick()
        Assert.Equal("Doherty", P(2).GetAttribute("last"))
        Assert.Equal("+2", P(2).GetAttribute("arm"))
        ' btnNextLast jumps to the last player, number 3.
        Press(f.btnNextLast)
        Assert.Equal("Bee", f.txtLastName.Text)
    End Sub

    <Fact>
    Public Sub SortPlayersByName()
        League()
        ' the program reads the sheet from its start folder, which is the test host's here; it is
        ' put there for the test and taken away after it
        Dim sheet As String = Path.Combine(Application.StartupPath, "sortsheetPlayer.xsl")
        ' The sheet is copied only when it is absent, so the Finally block never deletes a sheet
        ' that was already there.
        Dim put As Boolean = Not IO.File.Exists(sheet)
        ' The sheet is taken from the folder of the assembly that holds Form1.
        If put Then IO.File.Copy(Path.Combine(Path.GetDirectoryName(New Uri(GetType(Form1).Assembly.CodeBase).LocalPath), "sortsheetPlayer.xsl"), sheet)
        Dim f = Editor()
        Try
            Answering(Sub() Press(f.btnSort))
        Finally
            If put Then IO.File.Delete(sheet)
        End Try
        Dim x = Saved()
        Dim last = x.SelectNodes("/LEAGUEDATA/PLAYERDATA/PLAYER").Cast(Of XmlElement)().Select(Function(e) e.GetAttribute("last")).ToList()
        ' Players are now ordered by last name.
        Assert.Equal({"Bee", "Doe", "Roe"}, last)
        Assert.Equal("1", CType(x.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[1]"), XmlElement).GetAttribute("num"))
        ' the roster slot of Ann Bee (slot 4) now points at her new number 1
        Assert.Equal("1", x.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[1]/PLAYERS/PLAYER[4]").InnerText)
        ' Stats entries move with their players.
        Assert.Equal("Bee", CType(x.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[1]"), XmlElement).GetAttribute("last"))
    End Sub

    <Fact>
    Public Sub CompareWithOtherSeason()
        Dim other As String = Path.Combine(Dir, "Other.X4BB")
        League()
        IO.File.Copy(BBFile, other)
        Dim o As New XmlDocument
        o.Load(other)
        ' Only the season differs from the current file, so the list shows one season, 1959.
        o.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText = "1959"
        o.Save(other)
        Dim f = Editor()
        f.OpenFileDialog1.FileName = other
        Dim page As String = StartupFile("tmp.htm")
        ' A stale page is removed first, so its existence afterwards proves this run wrote it.
        If IO.File.Exists(page) Then IO.File.Delete(page)
        ' The file path reaches the open dialog both through OpenFileDialog1.FileName and through
        ' the combo-box answer.
        Answering(Sub() f.tbBtnOpenImport.PerformClick(), "", other)
        Assert.Equal(1, f.tbList.Items.Count)
        Assert.Equal("1959", f.tbList.Items(0))
        Assert.Equal("1959", f.lblImportSeason.Text)
        Assert.True(IO.File.Exists(page))
        Assert.Contains("Roe", IO.File.ReadAllText(page))
    End Sub

    <Fact>
    Public Sub DisplayPlayerCard()
        League()
        PlayerCurrentRecord = 3
        Dim f = Editor()
        ' The card is written to tmpp.htm. The display window it opens is closed by the watcher
        ' without failing the test.
        Dim page As String = StartupFile("tmpp.htm")
        If IO.File.Exists(page) Then IO.File.Delete(page)
        Answering(Sub() f.tbBtnDisplayPlayer.PerformClick())
        Dim html As String = IO.File.ReadAllText(page)
        Assert.Contains("Ann Bee", html)
        Assert.Contains("BBStyleSheet.CSS", html)
    End Sub

    <Fact>
    Public Sub FitLabelFontKeepsFontOfEmptyLabel()
        ' A bare form with an empty 120 × 30 label. Only the font size before and after the call
        ' is compared.
        Dim f As New Form
        Forms.Add(f)
        Dim lbl As New Label With {.Size = New Drawing.Size(120, 30), .Text = ""}
        f.Controls.Add(lbl)
        f.Show()
        Dim size As Single = lbl.Font.SizeInPoints
        stuff.ChangeFontSizeToFitLabel4(lbl)
        Assert.Equal(size, lbl.Font.SizeInPoints)
    End Sub

    <Fact>
    Public Sub MedicalRestsMarkedPlayerOfGappedRoster()
        League()
        Dim m As New frmMedical
        Forms.Add(m)
        m.Show()
        Application.DoEvents()
        ' One row per rostered player, in slot order. Empty slot 2 gives no row, so rows 0, 1 and
        ' 2 map to slots 1, 3 and 4.
        Assert.Equal(3, m.CheckedListBox1.Items.Count)
        ' untick Rick Roe (row 0, slot 1) and Ann Bee (row 2, slot 4): only John Doe (slot 3) is rested
        m.CheckedListBox1.SetItemChecked(0, False)
        m.CheckedListBox1.SetItemChecked(2, False)
        m.tbBtnRestMarked.PerformClick()
        Dim x = Saved()
        Assert.Equal("I", CType(x.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[1]"), XmlElement).GetAttribute("status1"))
        Assert.Equal("N", CType(x.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[2]"), XmlElement).GetAttribute("status1"))
        Assert.Equal("I", CType(x.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[3]"), XmlElement).GetAttribute("status1"))
        ' Only the rested player's slot is reset; slot 4 keeps the 5 set in League.
        Assert.Equal("0", CType(x.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[1]/PLAYERS/PLAYER[3]"), XmlElement).GetAttribute("fatigue"))
        Assert.Equal("5", CType(x.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[1]/PLAYERS/PLAYER[4]"), XmlElement).GetAttribute("fatigue"))
    End Sub

    <Fact>
    Public Sub MedicalRestsAllPlayers()
        League()
        Dim m As New frmMedical
        Forms.Add(m)
        m.Show()
        Application.DoEvents()
        ' Rest all sets every player to "N" and the fatigue of slot 4 (Ann Bee) to 0.
        m.tbBtnRestAll.PerformClick()
        Dim x = Saved()
        For i As Integer = 1 To 3
            Assert.Equal("N", CType(x.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & i & "]"), XmlElement).GetAttribute("status1"))
        Next
        Assert.Equal("0", CType(x.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[1]/PLAYERS/PLAYER[4]"), XmlElement).GetAttribute("fatigue"))
    End Sub

    <Fact>
    Public Sub AddNewPlayer()
        League()
        Dim f = Editor()
        ' Adding a player saves at once and moves the editor onto it, number 4.
        Press(f.btnAddNewPlayer)
        Dim x = Saved()
        Assert.Equal(4, x.SelectNodes("/LEAGUEDATA/PLAYERDATA/PLAYER").Count)
        Assert.Equal(4, PlayerCurrentRecord)
        Assert.Equal("4", f.lblRecord.Text)
        ' the new player's stats entry is numbered and has its TOTAL line
        Assert.Equal("4", CType(x.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[4]"), XmlElement).GetAttribute("num"))
        Assert.NotNull(x.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[4]/TOTAL"))
    End Sub

    <Fact>
    Public Sub DeletePlayerRenumbersAndRelinksRosters()
        League()
        Dim f = Editor()
        ' DeletePlayer is called directly with player number 1.
        f.DeletePlayer(1)
        Dim x = Saved()
        Assert.Equal(2, x.SelectNodes("/LEAGUEDATA/PLAYERDATA/PLAYER").Count)
        Assert.Equal("Doe", CType(x.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[1]"), XmlElement).GetAttribute("last"))
        Assert.Equal("1", CType(x.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[1]"), XmlElement).GetAttribute("num"))
        Assert.Equal(2, x.SelectNodes("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS").Count)
        Assert.Equal("2", CType(x.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[2]"), XmlElement).GetAttribute("num"))
        ' slot 1 held the deleted pitcher; slots 3 and 4 follow their players to 1 and 2
        Assert.Equal("0", x.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[1]/PLAYERS/PLAYER[1]").InnerText)
        Assert.Equal("1", x.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[1]/PLAYERS/PLAYER[3]").InnerText)
        Assert.Equal("2", x.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[1]/PLAYERS/PLAYER[4]").InnerText)
        ' The global player count drops from 3 to 2 as well.
        Assert.Equal(2, PlayerLast)
    End Sub

    <Fact>
    Public Sub GoFindsPlayerByName()
        League()
        Dim f = Editor()
        ' The search takes "last, first", here in lower case, and finds player 3.
        f.txtSearch.Text = "bee, a"
        Press(f.btnGo)
        Assert.Equal(3, PlayerCurrentRecord)
        Assert.Equal("Ann", f.txtFirstName.Text)
        ' the search wraps round to the first player
        f.txtSearch.Text = "Roe"
        Press(f.btnGo)
        Assert.Equal(1, PlayerCurrentRecord)
    End Sub

    <Fact>
    Public Sub CalculatePitcherThenGenerateCard()
        League()
        Dim f = Editor()
        ' Calculate fills the chance boxes, and Generate then writes the fast and break cards
        ' against each side.
        Press(f.btnCalculatePitcher)
        Assert.NotEqual("", f.txtBBLeft.Text)
        Press(f.btnGeneratePitcher)
        Dim card As String() = Saved().SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[1]/PITCH/vsLHBFast").InnerText.Split("~"c)
        ' cells 2-12 are filled with result codes
        Assert.True(Enumerable.Range(2, 11).All(Function(i) Val(card(i)) > 0), String.Join("~", card))
    End Sub

    <Fact>
    Public Sub GeneratePitcherTakesEmptyOrZeroGroundFlyRatioAsOne()
        League()
        Dim f = Editor()
        Press(f.btnCalculatePitcher)
        Press(f.btnGeneratePitcher)
        ' The whole PITCH element is kept as text for an exact comparison.
        Dim cards As String = Saved().SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[1]/PITCH").InnerXml
        ' The boxes are recalculated, then one ratio is cleared and the other set to "0". The
        ' asserted equality shows the second generation gives the same PITCH element as the first.
        Press(f.btnCalculatePitcher)
        f.txtGFRatioL.Text = ""
        f.txtGFRatioR.Text = "0"
        Press(f.btnGeneratePitcher)
        Assert.Equal(cards, Saved().SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[1]/PITCH").InnerXml)
    End Sub

    <Fact>
    Public Sub GenerateAllPitchers()
        League()
        Dim f = Editor()
        ' Called directly. The "pit" attribute on PLAYERDATA becomes "1".
        f.GenerateAllPitchers()
        Dim x = Saved()
        Assert.Equal("1", CType(x.SelectSingleNode("/LEAGUEDATA/PLAYERDATA"), XmlElement).GetAttribute("pit"))
        Dim card As String() = x.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[1]/PITCH/vsRHBBrk").InnerText.Split("~"c)
        Assert.True(Enumerable.Range(2, 11).All(Function(i) Val(card(i)) > 0), String.Join("~", card))
        ' the hitters are not pitchers and keep blank pitcher cards
        Assert.Equal("0", Field(x, "/LEAGUEDATA/PLAYERDATA/PLAYER[2]/PITCH/vsRHBBrk", 7))
    End Sub

    <Fact>
    Public Sub GenerateAllFielders()
        League()
        Dim f = Editor()
        f.GenerateAllFielders()
        Dim x = Saved()
        ' The "fld7" attribute on PLAYERDATA becomes "1".
        Assert.Equal("1", CType(x.SelectSingleNode("/LEAGUEDATA/PLAYERDATA"), XmlElement).GetAttribute("fld7"))
        ' John Doe gets a catcher card, Ann Bee a left field card
        Assert.NotEqual("0", Field(x, "/LEAGUEDATA/PLAYERDATA/PLAYER[2]/FIELD/POS[2]", 7))
        Assert.NotEqual("0", Field(x, "/LEAGUEDATA/PLAYERDATA/PLAYER[3]/FIELD/POS[7]", 7))
        ' Ann Bee has no catcher rating, so no catcher card is made for her.
        Assert.Equal("0", Field(x, "/LEAGUEDATA/PLAYERDATA/PLAYER[3]/FIELD/POS[2]", 7))
    End Sub

    <Fact>
    Public Sub CalculateBatter()
        League()
        PlayerCurrentRecord = 2
        Dim f = Editor()
        ' Both boxes are emptied first, so a non-empty value afterwards proves Calculate wrote it.
        f.txtSORight.Text = ""
        f.txtCntBatPit.Text = ""
        Press(f.btnCalculate)
        ' the chances of the batter card and his count are worked out into the boxes
        Assert.NotEqual("", f.txtSORight.Text)
        Assert.NotEqual("", f.txtCntBatPit.Text)
    End Sub

    <Fact>
    Public Sub GenerateBatterTakesEmptyOrZeroGroundFlyRatioAsOne()
        League()
        PlayerCurrentRecord = 2
        Dim f = Editor()
        ' The batter cards are generated twice: once with the boxes as loaded, then with blank and
        ' zero ratios. Equal HIT contents are asserted.
        Press(f.btnGenerate)
        Dim cards As String = Saved().SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[2]/HIT").InnerXml
        f.txtGFRatioBatL.Text = ""
        f.txtGFRatioBatR.Text = "0"
        Press(f.btnGenerate)
        Assert.Equal(cards, Saved().SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[2]/HIT").InnerXml)
    End Sub

    <Fact>
    Public Sub SavePitchingStats()
        League()
        Dim f = Editor()
        f.txtPGames.Text = "31"
        f.txtPLeftSO.Text = "77"
        f.txtPRightAB.Text = "430"
        f.txtPPB.Text = "2"
        f.cboBB1.Text = "curve"
        ' One save writes games to the G attribute of STATS, left strikeouts to STATSvsLHB field
        ' 9, right at-bats to STATSvsRHB field 5, passed balls to FIELD/STATS[1] field 8, and the
        ' first pitch to the bb1 attribute.
        Press(f.btnSaveStats)
        Dim x = Saved()
        Assert.Equal("31", CType(x.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[1]/STATS"), XmlElement).GetAttribute("G"))
        Assert.Equal("77", Field(x, "/LEAGUEDATA/PLAYERDATA/PLAYER[1]/PITCH/STATSvsLHB", 9))
        Assert.Equal("430", Field(x, "/LEAGUEDATA/PLAYERDATA/PLAYER[1]/PITCH/STATSvsRHB", 5))
        Assert.Equal("2", Field(x, "/LEAGUEDATA/PLAYERDATA/PLAYER[1]/FIELD/STATS[1]", 8))
        Assert.Equal("curve", CType(x.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[1]/PITCH"), XmlElement).GetAttribute("bb1"))
        ' untouched fields keep their values
        Assert.Equal("6.4", Field(x, "/LEAGUEDATA/PLAYERDATA/PLAYER[1]/PITCH/STATSvsLHB", 60))
    End Sub

    <Fact>
    Public Sub SaveBattingStats()
        League()
        PlayerCurrentRecord = 3
        Dim f = Editor()
        f.txtLeftHits.Text = "33"
        f.txtRightHomeruns.Text = "12"
        f.txtSB.Text = "9"
        ' Left hits go to STATSvsLHP field 1, steals to field 13 of the same list, and right home
        ' runs to STATSvsRHP field 4.
        Press(f.btnSaveStatsB)
        Dim x = Saved()
        Assert.Equal("33", Field(x, "/LEAGUEDATA/PLAYERDATA/PLAYER[3]/HIT/STATSvsLHP", 1))
        Assert.Equal("9", Field(x, "/LEAGUEDATA/PLAYERDATA/PLAYER[3]/HIT/STATSvsLHP", 13))
        Assert.Equal("12", Field(x, "/LEAGUEDATA/PLAYERDATA/PLAYER[3]/HIT/STATSvsRHP", 4))
    End Sub

    <Fact>
    Public Sub SaveFieldingStats()
        League()
        PlayerCurrentRecord = 2
        Dim f = Editor()
        ' The catcher button loads FIELD/STATS[2] into the boxes. The games box then shows the 40
        ' set in League.
        Press(f.btnFieldingC)
        Assert.Equal("40", f.txtFieldingGames.Text)
        f.txtFieldingE.Text = "6"
        f.txtCERA.Text = "3.45"
        Press(f.btnSaveStatsF)
        Dim x = Saved()
        Assert.Equal("6", Field(x, "/LEAGUEDATA/PLAYERDATA/PLAYER[2]/FIELD/STATS[2]", 6))
        Assert.Equal("3.45", CType(x.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[2]/FIELD/STATS[2]"), XmlElement).GetAttribute("cERA"))
        ' Games was not edited and is written back as 40.
        Assert.Equal("40", Field(x, "/LEAGUEDATA/PLAYERDATA/PLAYER[2]/FIELD/STATS[2]", 1))
    End Sub

    <Fact>
    Public Sub ClearFieldingBoxes()
        League()
        PlayerCurrentRecord = 2
        Dim f = Editor()
        Press(f.btnFieldingC)
        ' Clearing empties the boxes and resets the position box to its "Pos" prompt.
        Press(f.btnClearFielding)
        Assert.Equal("", f.txtFieldingGames.Text)
        Assert.Equal("", f.txtCERA.Text)
        Assert.Equal("Pos", f.cboPosition.Text)
    End Sub

    <Fact>
    Public Sub SaveLeagueStatsAndFillLeague()
        League()
        Dim f = Editor()
        f.txtLgGmsPerSeason.Text = "162"
        f.txtLGBA.Text = ".261"
        Press(f.btnSaveStatsLeague)
        Dim x = Saved()
        Assert.Equal("162", Field(x, "/LEAGUEDATA/PLAYERDATA/PLAYER[1]/HIT/STATSLg", 1))
        Assert.Equal(".261", Field(x, "/LEAGUEDATA/PLAYERDATA/PLAYER[1]/HIT/STATSLg", 42))
        ' The save touches only the current player, so player 2 keeps 154.
        Assert.Equal("154", Field(x, "/LEAGUEDATA/PLAYERDATA/PLAYER[2]/HIT/STATSLg", 1))
        ' Fill League copies them to the other AL 1960 players, not to one of another league
        P(3).SetAttribute("league", "NL")
        Press(f.btnFillLeague)
        x = Saved()
        Assert.Equal("162", Field(x, "/LEAGUEDATA/PLAYERDATA/PLAYER[2]/HIT/STATSLg", 1))
        Assert.Equal("154", Field(x, "/LEAGUEDATA/PLAYERDATA/PLAYER[3]/HIT/STATSLg", 1))
    End Sub

    <Fact>
    Public Sub SaveNotesAndProgrammerNotes()
        ' the programmer notes are on a page only MASTER10 keeps
        League("MASTER10")
        Dim f = Editor()
        f.txtNotes.Text = "Good glove"
        Press(f.btnSaveNotes)
        f.txtProgrammerNotes.Text = "check 1960 splits"
        Press(f.btnSaveProgrammerNotes)
        Dim x = Saved()
        Assert.Equal("Good glove", x.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[1]/NOTES").InnerText)
        ' Programmer notes are stored on STATSDATA, not on a player.
        Assert.Equal("check 1960 splits", CType(x.SelectSingleNode("/LEAGUEDATA/STATSDATA"), XmlElement).GetAttribute("notes"))
    End Sub

    <Fact>
    Public Sub ImportNotesFromOpenedSeason()
        Dim other As String = Path.Combine(Dir, "Other.X4BB")
        League()
        IO.File.Copy(BBFile, other)
        Dim o As New XmlDocument
        o.Load(other)
        ' Only player 3 gets notes in the other file, so player 2's notes must stay empty.
        o.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[3]/NOTES").InnerText = "Fast"
        o.Save(other)
        Dim f = Editor()
        f.OpenFileDialog1.FileName = other
        Answering(Sub() f.tbBtnOpenImport.PerformClick(), "", other)
        Press(f.btnImportNotes)
        Dim x = Saved()
        Assert.Equal("Fast", x.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[3]/NOTES").InnerText.Trim)
        Assert.Equal("", x.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[2]/NOTES").InnerText.Trim)
    End Sub

    <Fact>
    Public Sub ImportPitcherFastAndBreakFromPitchFX()
        League()
        Dim f = Editor()
        ' The import fills txtFastball and saves fields 24 and 25 of STATSvsLHB.
        Press(f.btnImportPitcherFstBrk)
        Assert.Equal("6", f.txtFastball.Text)
        Dim x = Saved()
        Assert.Equal("6", Field(x, "/LEAGUEDATA/PLAYERDATA/PLAYER[1]/PITCH/STATSvsLHB", 24))
        Assert.Equal("4", Field(x, "/LEAGUEDATA/PLAYERDATA/PLAYER[1]/PITCH/STATSvsLHB", 25))
    End Sub

    <Fact>
    Public Sub ActualChancesOnPitcherCards()
        League()
        Dim f = Editor()
        ' walks on cells 2 and 7 of the fast card against lefties: 1 + 6 of 36
        f.txtVsLFast2.Text = "44"
        f.txtVsLFast7.Text = "44"
        ' Cell 12 of the break card against righties is given 43. Like cell 2, cell 12 counts
        ' once, and the right strikeout box for that card reads 1.
        f.txtVsRBrk12.Text = "43"
        Press(f.btnActualBBSOHBPWP)
        Assert.Equal("7", f.txtBBActLeftF.Text)
        Assert.Equal("1", f.txtSOActRightB.Text)
        Assert.Equal("0", f.txtHBPActLeftB.Text)
    End Sub

    <Fact>
    Public Sub SwitchMLBTeams()
        League()
        Dim f = Editor()
        f.txtPro2.Text = "BET"
        ' Switching puts txtPro2 into MLB and moves the old team into MLB2.
        Press(f.btnSwitchMLB1)
        Assert.Equal("BET", P(1).GetAttribute("MLB"))
        Assert.Equal("ALP", P(1).GetAttribute("MLB2"))
        ' The second switch moves ALP on to MLB3 and leaves MLB2 empty.
        Press(f.btnSwitchMLB2)
        Assert.Equal("ALP", P(1).GetAttribute("MLB3"))
        Assert.Equal("", P(1).GetAttribute("MLB2"))
    End Sub

    <Fact>
    Public Sub ProgrammerToolsChangeAbbreviationSetSeasonClearNonPitchers()
        League("MASTER10")
        ' John Doe also carries a pitcher rating but hits far more than he pitches
        SetField(P(2, "FIELD/POS[1]"), New Dictionary(Of Integer, String) From {{0, "3"}})
        Dim f = Editor()
        ' Every player whose MLB is ALP is changed to ALF.
        f.TextBox2.Text = "ALP"
        f.TextBox3.Text = "ALF"
        Press(f.btnChangeTmAbbreviations)
        ' Player 3's season and the league season are both changed in memory. Set Season then
        ' gives player 3 the league's 1961.
        P(3).SetAttribute("season", "1958")
        xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText = "1961"
        Press(f.btnPrgSetSeason)
        f.ClearAllNonP()
        Dim x = Saved()
        Assert.Equal("ALF", CType(x.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[2]"), XmlElement).GetAttribute("MLB"))
        Assert.Equal("1961", CType(x.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[3]"), XmlElement).GetAttribute("season"))
        Assert.Equal("0", Field(x, "/LEAGUEDATA/PLAYERDATA/PLAYER[2]/FIELD/POS[1]", 0))
        Assert.Equal("5", Field(x, "/LEAGUEDATA/PLAYERDATA/PLAYER[1]/FIELD/POS[1]", 0))
    End Sub

    <Fact>
    Public Sub ClearFieldingLeavesNoPositionSoSaveWritesNothing()
        League()
        PlayerCurrentRecord = 3
        Dim f = Editor()
        Press(f.btnFieldingLF)
        Press(f.btnClearFielding)
        ' After the clear no position is selected, so the save that follows writes nothing.
        Assert.Equal(-1, f.cboPosition.SelectedIndex)
        f.txtFieldingE.Text = "99"
        Press(f.btnSaveStatsF)
        Dim x = Saved()
        Assert.Equal({"100", "200", "3"}, {1, 4, 6}.Select(Function(n) Field(x, "/LEAGUEDATA/PLAYERDATA/PLAYER[3]/FIELD/STATS[7]", n)).ToArray())
    End Sub
End Class
