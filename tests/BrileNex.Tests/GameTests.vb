Imports System.Windows.Forms

' The game board (frmGame): whole games played by the computer and by hand, resume, AutoPlay through
' an inning, quitting, and rules of the AI coach and the board layout. Each test makes its own
' small league and user file under the temp folder, sets the globals Form1 and frmGameOptions set,
' opens the board and works it through its own buttons; no dialog is on any path.
Public Class GameTests
    Implements IDisposable

    Private Shared ReadOnly Folders As New List(Of String)

    ' The leagues made for the test are removed with it.
    Public Sub Dispose() Implements IDisposable.Dispose
        For Each d In Folders
            Try
                Directory.Delete(d, True)
            Catch ex As IOException
            End Try
        Next
        Folders.Clear()
    End Sub

    Private Shared ReadOnly Settings As String() = {
        "UpdateCheck=v1", "FbBrkBonus=2", "DeadBallEra=0", "UseAsPlayedSchedule=0", "IDDate=na", "SizePBPFont=10",
        "SizePBPHighlight=10", "PBPDelay=0", "PBPDelayAutoPlay=0", "PBPDelaySchedule=0", "CompileStats=0", "DeleteStats=0",
        "AutoPlace=1", "AutoHold=1", "DisplayFirst=1", "DisplayFielder=1", "DisplayPitcher=1", "DisplayPitcherPos=2",
        "UseScheduleLineups=1", "ManualDiceRoll=0", "UseWeatherOuts=0", "UseInjuries=0", "UseBallStrikeInfluence=1",
        "UseAutoPlayGraphics=0"}

    ' The board reads pbp.xml, BallparkLocationGrid.XML and Pics\ from the program folder
    ' (Application.StartupPath, the test host's folder here): the shipped ones are put there for the
    ' test and removed afterwards (only what was not there before).
    Private Shared Function PutProgramFiles() As List(Of String)
        Dim made As New List(Of String)
        Dim src As String = AppDomain.CurrentDomain.BaseDirectory
        Dim names As New List(Of String) From {"pbp.xml", "BallparkLocationGrid.XML"}
        For Each p In Directory.GetFiles(Path.Combine(src, "Pics"), "*", SearchOption.AllDirectories)
            names.Add(p.Substring(src.Length).TrimStart(Path.DirectorySeparatorChar))
        Next
        For Each n In names
            Dim target As String = Path.Combine(Application.StartupPath, n)
            Dim folder As String = Path.GetDirectoryName(target)
            Do While Not Directory.Exists(folder)
                Dim missing As String = folder
                Do While Not Directory.Exists(Path.GetDirectoryName(missing))
                    missing = Path.GetDirectoryName(missing)
                Loop
                Directory.CreateDirectory(missing)
                made.Insert(0, missing)
            Loop
            If Not File.Exists(target) Then
                File.Copy(Path.Combine(src, n), target)
                made.Insert(0, target)
            End If
        Next
        Return made
    End Function

    Private Shared Sub RemoveProgramFiles(made As List(Of String))
        For Each p In made
            If File.Exists(p) Then File.Delete(p) Else If Directory.Exists(p) Then Directory.Delete(p)
        Next
    End Sub

    ' A league of 4 teams and a DEMO10 user file in a new folder; the globals of an opened league.
    Private Shared Function NewLeague(Optional days As Integer = 1) As String
        Dim dir As String = Path.Combine(Path.GetTempPath(), "brilenex-game-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Folders.Add(dir)
        Dim bb As String = MakeLeague(dir, 4, days)
        Dim u As New Text.StringBuilder("<USER><REGISTRATION><Registered></Registered><IDCode>DEMO10</IDCode><KeyCode></KeyCode><Version>1.0.0</Version></REGISTRATION><SETTINGS>")
        For Each s In Settings
            Dim kv = s.Split("="c)
            u.Append("<" & kv(0) & If(kv(0) = "ManualDiceRoll", " displayRNonWinningPlayer=""0""", "") & ">" & kv(1) & "</" & kv(0) & ">")
        Next
        u.Append("</SETTINGS></USER>")
        [Global].UserFile = Path.Combine(dir, "UserFile.xml")
        File.WriteAllText([Global].UserFile, u.ToString)
        [Global].xmlUser.Load([Global].UserFile)
        [Global].BBFile = bb
        [Global].xmlBB.Load(bb)
        [Global].xmlBallparkGrid.Load(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "BallparkLocationGrid.XML"))
        [Global].SchedString = "SCHEDDATA"
        [Global].FilePath = dir & "\"
        [Global].LeagueName = "Game League"
        [Global].LeagueInitials = "GL"
        [Global].LeagueCurrentRecord = 1
        [Global].PlayerLast = [Global].xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA").ChildNodes.Count
        [Global].TeamCurrentRecord = 0
        [Global].xmlStats.RemoveAll()
        Return dir
    End Function

    ' Team 1 at team 2 with the lineups frmGameOptions hands over: fielders 11-18 bat 1-8 at positions
    ' 2-9, the starter bats 9th, no DH; the 25 dressed players of each team.
    Private Shared Sub PickGame(typeOfGame As String, programType As String, coach As String)
        [Global].Visitor = 1
        [Global].Home = 2
        [Global].Dressed = 25
        For k = 1 To 25
            [Global].Rosters(1, k) = k
            [Global].Rosters(2, k) = 25 + k
        Next
        For s = 1 To 8
            [Global].VLineup(s) = 10 + s : [Global].VLineup(s + 10) = s + 1
            [Global].HLineup(s) = 35 + s : [Global].HLineup(s + 10) = s + 1
        Next
        [Global].VLineup(9) = 1 : [Global].VLineup(19) = 1 : [Global].VLineup(10) = 1 : [Global].VLineup(20) = 1
        [Global].HLineup(9) = 26 : [Global].HLineup(19) = 1 : [Global].HLineup(10) = 26 : [Global].HLineup(20) = 1
        [Global].TypeOfGame = typeOfGame
        [Global].StatsFile = If(typeOfGame = "SCHEDULE", "GL101", "")
        [Global].SchedCurrentRecord = 1
        [Global].SchedCurrentGame = 1
        [Global].GameDate = #4/1/2026#
        [Global].DayNight = 1
        [Global].ProgramType = programType
        [Global].VCoachFile = coach
        [Global].HCoachFile = coach
        [Global].BC = ""
    End Sub

    ' Shows the board and lets its start timer run (it acts on its fourth tick).
    Private Shared Made As New List(Of String)

    Private Shared Function OpenBoard() As frmGame
        Made.AddRange(PutProgramFiles())
        Dim f As New frmGame
        f.Show()
        Pump(1.5)
        Return f
    End Function

    ' Closes the board and takes the program files away again.
    Private Shared Sub CloseBoard(f As frmGame)
        f.Dispose()
        RemoveProgramFiles(Made)
        Made.Clear()
    End Sub

    ' Plays a new exhibition by hand until done(board), leaves it unfinished and returns its
    ' save file.
    Private Shared Function LeftGame(done As Func(Of frmGame, Boolean), maxSteps As Integer) As String
        NewLeague()
        PickGame("EXHIBITION", "NORMAL", "AI")
        Dim f As frmGame = OpenBoard()
        Try
            PlayByHand(f, Function() done(f), maxSteps)
            Return [Global].StatsFile
        Finally
            CloseBoard(f)
        End Try
    End Function

    ' Shows the board on save file saved, as Resume does.
    Private Shared Function ResumedBoard(saved As String) As frmGame
        [Global].StatsFile = saved
        [Global].BC = "RESUME"
        xmlStats.Load(saved)
        Return OpenBoard()
    End Function

    Private Shared Sub Pump(seconds As Double)
        Dim t As Date = Now.AddSeconds(seconds)
        Do While Now < t
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    ' Plays by hand: double-clicks the first choice of a shown play list, or clicks the shown
    ' command button, until done() or the step limit.
    Private Shared Sub PlayByHand(f As frmGame, done As Func(Of Boolean), maxSteps As Integer)
        Dim dbl = GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        For i = 1 To maxSteps
            If done() Then Exit Sub
            Application.DoEvents()
            Dim acted As Boolean = False
            For Each lb In {f.lstOStrategySteal, f.lstDStrategySteal, f.lstOStrategy3, f.lstOStrategy2, f.lstDStrategy2, f.lstOStrategy, f.lstDStrategy, f.lstResultNumber}
                If lb.Visible AndAlso lb.Items.Count > 0 Then
                    lb.SelectedIndex = 0
                    dbl.Invoke(lb, {EventArgs.Empty})
                    acted = True
                    Exit For
                End If
            Next
            If Not acted Then
                For Each b In {f.btnBegin, f.btnGetCount, f.btnRollDice, f.btnRoll1, f.btnRunPlay, f.btnContinue, f.btnReset}
                    If b.Visible Then b.PerformClick() : Exit For
                Next
            End If
        Next
    End Sub

    Private Shared Function GamesFolder(dir As String) As String
        Return Path.Combine(dir, "Game League", "Games")
    End Function

    Private Shared Function Field(f As frmGame, name As String) As Object
        Return GetType(frmGame).GetField(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic).GetValue(f)
    End Function

    Private Shared Sub SetField(f As frmGame, name As String, value As Object)
        GetType(frmGame).GetField(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic).SetValue(f, value)
    End Sub

    ' J2: the schedule run from the board (RunSched) plays the picked game and then every game
    ' marked to play up to the play-through day; each gets its stats file (renamed .XGS, no
    ' compile), its schedule date and PLAY=0, and the games of the day after are left alone. The
    ' run ends with the box "All scheduled games completed.", which a timer here closes.
    <Fact>
    Public Sub RunScheduleStopsAtPlayThroughDay()
        Dim dir As String = NewLeague(3)
        [Global].xmlBB.SelectSingleNode("/LEAGUEDATA/SCHEDDATA/PLAYTHROUGH").InnerText = "2"
        PickGame("SCHEDULE", "RunSched", "AI")
        Dim f As frmGame = OpenBoard()
        Try
            Assert.True(f.btnBegin.Visible)
            Dim boxes As List(Of String) = DialogsOpenedBy(Sub() f.btnBegin.PerformClick(), AddressOf BoxText)
            Assert.Single(boxes)
            Assert.Contains("All scheduled games completed.", boxes(0))
            Dim league As New XmlDocument
            league.Load([Global].BBFile)
            For d = 1 To 3
                For g = 1 To 2
                    Dim statsFile As String = Path.Combine(GamesFolder(dir), "T" & (2 * g - 1) & (2 * g - 1) & "-T" & (2 * g) & (2 * g) & "-GL" & g & "0" & d & "STATS.XGS")
                    Assert.Equal(If(d <= 2, "0", "1"), league.SelectSingleNode("/LEAGUEDATA/SCHEDDATA/TODAY[" & d & "]/GAME[" & g & "]").Attributes("PLAY").Value)
                    Assert.Equal(d <= 2, File.Exists(statsFile))
                    If d <= 2 Then
                        Dim x As New XmlDocument
                        x.Load(statsFile)
                        Assert.Equal("True", x.SelectSingleNode("/STATSDATA/SETTINGSDATA/WEATHER").Attributes("gameEnd").Value)
                        Assert.Equal("4/" & d & "/2026", x.SelectSingleNode("/STATSDATA/GAMEDATE").InnerText)
                    End If
                Next
            Next
            Assert.Equal(4, Directory.GetFiles(GamesFolder(dir)).Length)
        Finally
            CloseBoard(f)
        End Try
    End Sub

    ' J6 (P Slot): giving up the DH (its slot gets a fielding position, both boxes answered OK) makes
    ' the board wait with the P Slot button; a click on a slot button with nothing picked puts the
    ' pitcher in that slot as P, and P Slot goes on with the game. (The wait state used to loop
    ' without end.)
    <Fact>
    Public Sub ForfeitedDHPutsPitcherInPickedSlot()
        NewLeague()
        [Global].xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[2]").Attributes("optionDH").Value = "Y"
        PickGame("EXHIBITION", "NORMAL", "Human")
        [Global].VLineup(9) = 19 : [Global].VLineup(19) = 10
        [Global].HLineup(9) = 44 : [Global].HLineup(19) = 10
        Dim f As frmGame = OpenBoard()
        Try
            f.btnBegin.PerformClick()
            Assert.True(f.btnGetCount.Visible)
            f.cboPosV9.SelectedIndex = f.cboPosV9.Items.IndexOf("LF")
            Dim boxes As List(Of String) = DialogsOpenedBy(Sub() GetType(ComboBox).GetMethod("OnSelectionChangeCommitted", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f.cboPosV9, {EventArgs.Empty}), AddressOf BoxText, DialogResult.OK)
            Assert.Equal(2, boxes.Count)
            Assert.Contains("forfeit the DH", boxes(0))
            Assert.Equal(15S, CShort(Field(f, "CBS")))
            Assert.True(f.btnPHitSlot.Visible)
            f.btnV9.PerformClick()
            Assert.Equal(1S, [Global].VLineup(9))
            Assert.Equal(1S, [Global].VLineup(19))
            f.btnPHitSlot.PerformClick()
            Assert.Equal(1S, CShort(Field(f, "CBS")))
            Assert.True(f.btnReset.Visible)
            PlayByHand(f, Function() xmlStats.SelectNodes("/STATSDATA/PLAYDATA").Count >= 1, 200)
            Dim slot9 As XmlNode = xmlStats.SelectNodes("/STATSDATA/PLAYDATA[1]/VLINEUP")(8)
            Assert.Equal("1", slot9.InnerText)
            Assert.Equal("1", slot9.Attributes("pos").Value)
        Finally
            CloseBoard(f)
        End Try
    End Sub

    ' The lineup check before a game, with the catcher listed at DH in a game without one and a
    ' catcher on the bench: the pitcher stays in the pitcher's slot and the catcher goes back to
    ' catching.
    <Fact>
    Public Sub LineupFixWithCatcherAtDHKeepsPitcher()
        NewLeague()
        PickGame("EXHIBITION", "NORMAL", "AI")
        [Global].VLineup(11) = 10
        For k = 19 To 25
            [Global].VBench(k - 18) = CShort(k)
            [Global].HBench(k - 18) = CShort(25 + k)
        Next
        stuff.XXAutoFixDefense()
        Assert.Equal(1S, [Global].VLineup(10))
        Assert.Equal(1S, [Global].VLineup(20))
        Assert.Equal(2S, [Global].VLineup(11))
    End Sub

    ' J1: a scheduled game played by the computer for both teams.
    <Fact>
    Public Sub AutoPlayGameWritesStatsFileAndMarksGamePlayed()
        Dim dir As String = NewLeague()
        PickGame("SCHEDULE", "AutoPlay", "AI")
        Dim f As frmGame = OpenBoard()
        Try
            Assert.True(f.btnBegin.Visible)
            f.btnBegin.PerformClick()
            Assert.Equal("True", f.GameEnd)
            Dim statsFile As String = Path.Combine(GamesFolder(dir), "T11-T22-GL101STATS.XGS")
            Assert.True(File.Exists(statsFile), "no " & statsFile)
            Dim x As New XmlDocument
            x.Load(statsFile)
            Assert.Equal("True", x.SelectSingleNode("/STATSDATA/SETTINGSDATA/WEATHER").Attributes("gameEnd").Value)
            Assert.True(Val(x.SelectSingleNode("/STATSDATA/SETTINGSDATA/INNING").InnerText) >= 9)
            Assert.True(x.SelectNodes("/STATSDATA/PLAYDATA").Count >= 51)
            Dim league As New XmlDocument
            league.Load([Global].BBFile)
            Assert.Equal("0", league.SelectSingleNode("/LEAGUEDATA/SCHEDDATA/TODAY[1]/GAME[1]").Attributes("PLAY").Value)
            Assert.Equal("1", league.SelectSingleNode("/LEAGUEDATA/SCHEDDATA/TODAY[1]/GAME[2]").Attributes("PLAY").Value)
        Finally
            CloseBoard(f)
        End Try
    End Sub

    ' With CompileStats set, the finished game is compiled into the season stats: the game file
    ' becomes .XGC and the teams' season totals count the game.
    <Fact>
    Public Sub AutoPlayGameIsCompiledWhenCompileStatsIsSet()
        Dim dir As String = NewLeague()
        [Global].xmlUser.SelectSingleNode("/USER/SETTINGS/CompileStats").InnerText = "1"
        [Global].xmlUser.Save([Global].UserFile)
        Dim before As String = [Global].xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA").OuterXml
        PickGame("SCHEDULE", "AutoPlay", "AI")
        Dim f As frmGame = OpenBoard()
        Try
            f.btnBegin.PerformClick()
            Assert.Equal("True", f.GameEnd)
            Assert.True(File.Exists(Path.Combine(GamesFolder(dir), "T11-T22-GL101STATS.XGC")))
            Assert.False(File.Exists(Path.Combine(GamesFolder(dir), "T11-T22-GL101STATS.XGS")))
            Dim league As New XmlDocument
            league.Load([Global].BBFile)
            Assert.NotEqual(before, league.SelectSingleNode("/LEAGUEDATA/STATSDATA").OuterXml)
        Finally
            CloseBoard(f)
        End Try
    End Sub

    ''' <summary>The board of a computer exhibition game (AutoPlay) with UseAutoPlayGraphics=1 in the user file.</summary>
    Private Function AutoPlayBoardWithGraphics() As frmGame
        NewLeague()
        [Global].xmlUser.SelectSingleNode("/USER/SETTINGS/UseAutoPlayGraphics").InnerText = "1"
        [Global].xmlUser.Save([Global].UserFile)
        PickGame("EXHIBITION", "AutoPlay", "AI")
        Return OpenBoard()
    End Function

    ' J1 with the user file's default UseAutoPlayGraphics=1: the panels over the field get their
    ' windows with the board, so their labels' windows (made early when the code fits a label's
    ' font) sit inside them; otherwise Mono raised X BadMatch errors mid-game.
    <Fact>
    Public Sub AutoPlayGameWithGraphicsRunsToItsEnd()
        Dim f As frmGame = AutoPlayBoardWithGraphics()
        Try
            For Each p In {f.pnlRunner1, f.pnlRunner2, f.pnlRunner3, f.pnlBatterL, f.pnlBatterR, f.pnlPitcher, f.pnlFielder}
                Assert.True(p.IsHandleCreated, p.Name)
            Next
            f.btnBegin.PerformClick()
            Assert.Equal("True", f.GameEnd)
        Finally
            CloseBoard(f)
        End Try
    End Sub

    ' With no play-by-play delay, a computer game shown with graphics writes each announced line
    ' (here a final score line) to the box at once.
    <Fact>
    Public Sub AutoPlayWithoutDelayShowsAnnouncedLine()
        Dim f As frmGame = AutoPlayBoardWithGraphics()
        Try
            Assert.Equal(1S, f.UseAutoPlayGraphics)
            GetType(frmGame).GetMethod("PBPAnnouncer", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f, {vbCrLf & "Final score, Team2 3, Team1 1"})
            Assert.Contains("Final score, Team2 3, Team1 1", f.rtfPBP.Text)
        Finally
            CloseBoard(f)
        End Try
    End Sub

    ' J4: plate appearances played by hand for both teams (pitch choices, dice, next batter); each
    ' play is added to the game's stats file.
    <Fact>
    Public Sub GamePlayedByHandRecordsEachPlay()
        Dim dir As String = NewLeague()
        PickGame("EXHIBITION", "NORMAL", "Human")
        Dim f As frmGame = OpenBoard()
        Try
            PlayByHand(f, Function() xmlStats.SelectNodes("/STATSDATA/PLAYDATA").Count >= 12, 2000)
            Dim saved As String = Directory.GetFiles(GamesFolder(dir), "*.XGM").Single()
            Dim x As New XmlDocument
            x.Load(saved)
            Assert.True(x.SelectNodes("/STATSDATA/PLAYDATA").Count >= 12)
            Assert.Equal("False", x.SelectSingleNode("/STATSDATA/SETTINGSDATA/WEATHER").Attributes("gameEnd").Value)
            Assert.Equal("NORMAL", x.SelectSingleNode("/STATSDATA/TYPEOFGAME").Attributes("ProgramType").Value)
            Assert.Equal("Human", x.SelectSingleNode("/STATSDATA/GAMEOPTIONS/VCOACH").InnerText)
        Finally
            CloseBoard(f)
        End Try
    End Sub

    ' J3: a game left unfinished is resumed from its .XGM file where it stopped and goes on in the
    ' same file.
    <Fact>
    Public Sub ResumedGameGoesOnWhereItStopped()
        Dim saved As String = LeftGame(Function(f) Val(f.lblInning.Text) >= 2 And xmlStats.SelectNodes("/STATSDATA/PLAYDATA").Count >= 10, 2000)
        Dim plays As Integer = xmlStats.SelectNodes("/STATSDATA/PLAYDATA").Count
        Dim inning As String = xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/INNING").InnerText.Trim

        [Global].Visitor = 0
        [Global].Home = 0
        Dim g As frmGame = ResumedBoard(saved)
        Try
            Assert.Equal(1, CInt([Global].Visitor))
            Assert.Equal(2, CInt([Global].Home))
            Assert.Equal(inning, g.lblInning.Text)
            Assert.Equal("Team1", g.lblScoreBoardV.Text.Trim)
            PlayByHand(g, Function() xmlStats.SelectNodes("/STATSDATA/PLAYDATA").Count >= plays + 3, 500)
            Dim x As New XmlDocument
            x.Load(saved)
            Assert.True(x.SelectNodes("/STATSDATA/PLAYDATA").Count >= plays + 3)
        Finally
            CloseBoard(g)
        End Try
    End Sub

    ' A resumed game keeps the game-time temperature its save file holds.
    <Fact>
    Public Sub ResumedGameKeepsSavedTemperature()
        Dim saved As String = LeftGame(Function(f) xmlStats.SelectNodes("/STATSDATA/PLAYDATA").Count >= 2, 500)
        xmlStats.Load(saved)
        Dim temp As String = xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/WEATHER").Attributes("gtTemp").Value
        Dim g As frmGame = ResumedBoard(saved)
        Try
            Assert.NotEqual("", temp)
            Assert.Equal("Temp: " & temp, g.ToolTip1.GetToolTip(g.picWeatherTemp))
        Finally
            CloseBoard(g)
        End Try
    End Sub

    ' A game stopped while the home team bats is resumed with the visitors' pitcher in the pitcher
    ' box, the one who pitches to the next batter. The plays recorded after it keep the home
    ' pitcher as the other pitcher (PITCHEROTHER, the batting team's pitcher, which the compile
    ' offers the win), as the plays before the stop did.
    <Fact>
    Public Sub ResumedGameInBottomHalfKeepsVisitorsPitcherPitching()
        Dim saved As String = LeftGame(Function(f) xmlStats.SelectSingleNode("(/STATSDATA/PLAYDATA)[last()]/POSSESSION") IsNot Nothing AndAlso xmlStats.SelectSingleNode("(/STATSDATA/PLAYDATA)[last()]/POSSESSION").InnerText.Trim = "Team2", 2000)
        Dim plays As Integer = xmlStats.SelectNodes("/STATSDATA/PLAYDATA").Count
        Assert.Equal("26", xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & plays & "]/PITCHEROTHER").InnerText.Trim)
        Dim g As frmGame = ResumedBoard(saved)
        Try
            Assert.Equal("Team2", g.Possession)
            Assert.Equal(1, CInt(Field(g, "Pitcher")))
            Assert.Equal("F1 Player1", g.lblPitcher.Text)
            PlayByHand(g, Function() xmlStats.SelectNodes("/STATSDATA/PLAYDATA").Count > plays, 500)
            Assert.Equal("Team2", xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & plays + 1 & "]/POSSESSION").InnerText.Trim)
            Assert.Equal("26", xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & plays + 1 & "]/PITCHEROTHER").InnerText.Trim)
        Finally
            CloseBoard(g)
        End Try
    End Sub

    ' J8: AutoPlay through inning 3 hands the game back to play by hand (the mode asked for) after
    ' the third inning.
    <Fact>
    Public Sub AutoPlayThroughInningRevertsAfterThatInning()
        Dim dir As String = NewLeague()
        PickGame("EXHIBITION", "AutoPlay", "AI")
        Dim f As frmGame = OpenBoard()
        Try
            f.AutoPlayThroughInning = 3
            f.AutoPlayRevertTo = "NORMAL"
            f.btnBegin.PerformClick()
            Assert.Equal("NORMAL", [Global].ProgramType)
            Assert.Equal("False", f.GameEnd)
            Assert.Equal(4S, CShort(Field(f, "Inning")))
        Finally
            CloseBoard(f)
        End Try
    End Sub

    ' J16: quitting a finished game clears the teams and closes the board.
    <Fact>
    Public Sub QuitAfterGameClosesBoard()
        Dim dir As String = NewLeague()
        PickGame("EXHIBITION", "AutoPlay", "AI")
        Dim f As frmGame = OpenBoard()
        Try
            f.btnBegin.PerformClick()
            Assert.Equal("True", f.GameEnd)
            f.tbBtnExit.PerformClick()
            Assert.True(f.IsDisposed)
            Assert.Equal(0, CInt([Global].Visitor))
            Assert.Single(Directory.GetFiles(GamesFolder(dir), "*.XGS"))
        Finally
            CloseBoard(f)
        End Try
    End Sub

    ' J3 from the main window's Resume: each resume shows a board of its own, so a board closed
    ' by its close box is not shown again, with its game, for the next one.
    <Fact>
    Public Sub ResumeFromMainWindowShowsANewBoardEachTime()
        Dim saved As String = LeftGame(Function(f) xmlStats.SelectNodes("/STATSDATA/PLAYDATA").Count >= 3, 500)
        [Global].DivisionCurrentRecord = 1
        Made.AddRange(PutProgramFiles())
        Dim boards As New List(Of frmGame)
        Dim closer As New Timer With {.Interval = 20}
        AddHandler closer.Tick, Sub()
                                    For Each b In Application.OpenForms.OfType(Of frmGame)().Where(Function(x) x.Visible).ToList()
                                        boards.Add(b)
                                        b.Close()
                                    Next
                                End Sub
        Dim main As New Form1
        Try
            closer.Start()
            For k = 1 To 2
                Using d As New DialogWatch
                    d.Answers.Enqueue({"Open", saved})
                    GetType(Form1).GetMethod("btnResume_Click", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(main, {main.btnResume, EventArgs.Empty})
                    Assert.Empty(d.Unexpected)
                End Using
            Next
            Assert.Equal(2, boards.Count)
            Assert.NotSame(boards(0), boards(1))
        Finally
            closer.Dispose()
            main.Dispose()
            RemoveProgramFiles(Made)
            Made.Clear()
        End Try
    End Sub

    ' The AI fielding coach throws home on a runner from third late in the game only when the
    ' score is tied; with a 5-0 lead it keeps its own choice.
    <Fact>
    Public Sub CoachThrowsThroughLateOnlyInTiedGame()
        NewLeague()
        PickGame("EXHIBITION", "AutoPlay", "AI")
        Dim f As frmGame = OpenBoard()
        Try
            f.Runners(3) = 11
            SetField(f, "RunnerBonus", CShort(10))
            SetField(f, "SendRunner123", CShort(3))
            SetField(f, "CBS", CShort(7))
            f.Score(1, 1) = 5
            f.lblScoreVT.Text = "5"
            f.lblScoreHT.Text = "0"
            Dim coachDThrow = GetType(frmGame).GetMethod("CoachDThrow", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
            SetField(f, "Inning", CShort(6))
            coachDThrow.Invoke(f, Nothing)
            Dim early As String = Field(f, "DPlay2")
            SetField(f, "Inning", CShort(8))
            coachDThrow.Invoke(f, Nothing)
            Assert.Equal("Cut Throw", early)
            Assert.Equal(early, Field(f, "DPlay2"))
            f.Score(1, 1) = 0
            f.lblScoreVT.Text = "0"
            coachDThrow.Invoke(f, Nothing)
            Assert.Equal("Throw Through", Field(f, "DPlay2"))
        Finally
            CloseBoard(f)
        End Try
    End Sub

    ' The defense panel goes to the fielding team's lineup table and spans its rows there.
    <Fact>
    Public Sub DefensePanelMovesToFieldingTeam()
        NewLeague()
        PickGame("EXHIBITION", "NORMAL", "AI")
        Dim f As frmGame = OpenBoard()
        Try
            Assert.Same(f.tblHomeNew, f.tblDefense.Parent)
            PlayByHand(f, Function() f.tblDefense.Parent Is f.tblVisitorNew, 2000)
            Assert.Same(f.tblVisitorNew, f.tblDefense.Parent)
            Assert.Equal(15, f.tblVisitorNew.GetRowSpan(f.tblDefense))
            Assert.Equal(6, f.tblVisitorNew.GetColumn(f.tblDefense))
        Finally
            CloseBoard(f)
        End Try
    End Sub

    ' Runs a board action that shows modal dialogs; a timer reads each dialog (what; Nothing while
    ' the dialog is not ready yet) and ends it with the dialog result given.
    Private Shared Function DialogsOpenedBy(action As Action, what As Func(Of Form, String), Optional result As DialogResult = DialogResult.Cancel) As List(Of String)
        Dim seen As New List(Of String)
        Dim closer As New Timer With {.Interval = 200}
        AddHandler closer.Tick, Sub()
                                    For Each d In Application.OpenForms.Cast(Of Form)().Where(Function(o) o.Visible AndAlso o.Modal AndAlso o.DialogResult = DialogResult.None).ToList()
                                        Dim w As String = what(d)
                                        If w Is Nothing Then Continue For
                                        seen.Add(w)
                                        d.DialogResult = result
                                    Next
                                End Sub
        closer.Start()
        Try
            action()
        Finally
            closer.Dispose()
        End Try
        Return seen
    End Function

    ' The text of a message box: its string fields.
    Private Shared Function BoxText(b As Form) As String
        Return String.Join(" ", b.GetType().GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Where(Function(fi) fi.FieldType Is GetType(String)).Select(Function(fi) CStr(fi.GetValue(b))))
    End Function

    ' J9: player cards. A bullpen pitcher picked with one click and shown with the Player button
    ' gets his card; a lineup name double-clicked after that gets the batter's card, not the pick's.
    <Fact>
    Public Sub PlayerCardsShowThePickedPlayer()
        NewLeague()
        PickGame("EXHIBITION", "NORMAL", "Human")
        Dim f As frmGame = OpenBoard()
        Try
            f.btnBegin.PerformClick()
            Dim flags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
            Dim card As Func(Of Form, String) = Function(d) DirectCast(d, frmDisplayPlayer).TextBox1.Text
            f.lstBullpenH.SelectedIndex = 1
            GetType(Control).GetMethod("OnClick", flags).Invoke(f.lstBullpenH, {EventArgs.Empty})
            Dim cards As List(Of String) = DialogsOpenedBy(Sub() f.btnDisplayPlayer.PerformClick(), card)
            cards.AddRange(DialogsOpenedBy(Sub() GetType(Control).GetMethod("OnDoubleClick", flags).Invoke(f.lblPlatoon3V, {EventArgs.Empty}), card))
            Assert.Equal(2, cards.Count)
            Assert.Contains(">F28 Player28<", cards(0))
            Assert.Contains(">F13 Player13<", cards(1))
        Finally
            CloseBoard(f)
        End Try
    End Sub

    ' J10: the stat views under the batter and the pitcher: each click goes on to the next view
    ' (in-game line, actual stats of the league file, season line) and names it in the tooltip.
    <Fact>
    Public Sub StatViewsCycleThroughGameActualAndSeason()
        NewLeague()
        Dim bat As XmlElement = [Global].xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[11]/STATS")
        bat.SetAttribute("AVG", ".311") : bat.SetAttribute("HR", "11") : bat.SetAttribute("RBI", "44")
        Dim pit As XmlElement = [Global].xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[26]/STATS")
        pit.SetAttribute("ERA", "4.05") : pit.SetAttribute("IP", "160") : pit.SetAttribute("HA", "170") : pit.SetAttribute("BBA", "40")
        PickGame("EXHIBITION", "NORMAL", "Human")
        Dim f As frmGame = OpenBoard()
        Try
            f.btnBegin.PerformClick()
            f.btnGetCount.PerformClick()
            Dim click = GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
            Dim views As New List(Of String)
            For Each l In {f.lblBatterLAdjustments, f.lblBatterLAdjustments, f.lblBatterLAdjustments, f.lblPitcherAdjustments, f.lblPitcherAdjustments}
                click.Invoke(l, {EventArgs.Empty})
                views.Add(l.Text.Trim & " | " & f.ToolTip1.GetToolTip(l))
            Next
            Assert.Equal({"0-0 | in-game stats; Avg-HR-RBI", ".311 11 44 | actual stats; Avg-HR-RBI", "NaN  0  0 | season stats; Avg-HR-RBI",
                          "0.0 0 0 0 0 | in-game stats; IP R H BB SO", "4.05 160 1.31 | actual stats; ERA IP WHIP"}, views)
        Finally
            CloseBoard(f)
        End Try
    End Sub

    ' J12: the result-number chart covers the board with its menus off; its close box puts the
    ' board back.
    <Fact>
    Public Sub ResultNumberChartOpensOverBoardAndCloses()
        NewLeague()
        PickGame("EXHIBITION", "NORMAL", "Human")
        Dim f As frmGame = OpenBoard()
        Try
            f.tbBtnDisplayRN.PerformClick()
            Assert.Equal(0, f.Controls.GetChildIndex(f.pnlWeb))
            Assert.Equal(f.tblMain.Width, f.pnlWeb.Width)
            Assert.False(f.MenuItem1.Enabled Or f.MenuItem2.Enabled)
            f.tbBtnCloseBox.PerformClick()
            Assert.Equal(f.Controls.Count - 1, f.Controls.GetChildIndex(f.pnlWeb))
            Assert.True(f.MenuItem1.Enabled And f.MenuItem2.Enabled)
        Finally
            CloseBoard(f)
        End Try
    End Sub

    ' J14: the board's other windows. Stats opens on the box score of the game being played,
    ' Rotations on both teams' rotations, Help on topic 301.
    <Fact>
    Public Sub StatsRotationsAndHelpOpenFromTheBoard()
        NewLeague()
        xmlHelp = New XmlDocument
        xmlHelp.Load(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "BBHelp.XML"))
        ' the team names Form1 keeps for an opened league (the stats window lists them)
        For t = 1 To 80
            TeamNames(t) = [Global].xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t & "]/TEAMNAME").InnerText
        Next
        PickGame("EXHIBITION", "NORMAL", "Human")
        Dim f As frmGame = OpenBoard()
        Dim page = Function(n As String) File.ReadAllText(Path.Combine(Application.StartupPath, n))
        Try
            PlayByHand(f, Function() xmlStats.SelectNodes("/STATSDATA/PLAYDATA").Count >= 1, 200)
            Assert.Equal({"frmStats"}, DialogsOpenedBy(Sub() f.tbBtnStats.PerformClick(), Function(d) If(DirectCast(d, frmStats).tbBtnExit.Enabled, d.GetType().Name, Nothing)))
            Assert.Contains("<TITLE>T1 " & f.lblScoreVT.Text.Trim & " at T2 " & f.lblScoreHT.Text.Trim & "</TITLE>", page("tmpp.htm"))
            Assert.Equal({"frmDisplayRotations"}, DialogsOpenedBy(Sub() f.tbBtnRotations.PerformClick(), Function(d) d.GetType().Name))
            Assert.Contains("Team1 Rotation", page("tmp.htm"))
            Assert.Contains("F1 Player1", page("tmp.htm"))
            Assert.Contains("F26 Player26", page("tmpp.htm"))
            Assert.Equal({"Game"}, DialogsOpenedBy(Sub() f.tbBtnHelp.PerformClick(), Function(d) DirectCast(d, frmHelp).txtLabel.Text))
            Assert.Equal(301, HelpTopic)
        Finally
            CloseBoard(f)
        End Try
    End Sub

    ' The play-by-play milestones name ordinals in words.
    <Fact>
    Public Sub OrdinalsInWords()
        Assert.Equal("first", NumToWord(1))
        Assert.Equal("twelfth", NumToWord(12))
        Assert.Equal("twentieth", NumToWord(20))
        Assert.Equal("twenty-first", NumToWord(21))
        Assert.Equal("one hundred third", NumToWord(103))
    End Sub

    ' A play's play-by-play text is queued line by line, the last line too when the text ends
    ' with a carriage return.
    <Fact>
    Public Sub PlayByPlayQueuesLastLineEndingInReturn()
        Dim q As New Collections.Queue
        stuff.PBPHasher("Strike one." & vbCr & "Smith singles." & vbCr, q)
        Assert.Equal({"Strike one.", "Smith singles."}, q.Cast(Of String)().ToArray())
    End Sub

    ' J13: the play-by-play tools of a game played by hand. Copy PBP puts the shown play-by-play
    ' on the clipboard; Replay shows the last batter's again after the next batter cleared it;
    ' Pause waits until Cancel (or Pause again) is pressed, and Cancel marks the game to be stopped.
    <Fact>
    Public Sub PlayByPlayCopyReplayPauseAndCancel()
        NewLeague()
        PickGame("EXHIBITION", "NORMAL", "Human")
        Dim f As frmGame = OpenBoard()
        Try
            PlayByHand(f, Function() xmlStats.SelectNodes("/STATSDATA/PLAYDATA").Count >= 2 AndAlso f.btnReset.Visible, 2000)
            Pump(0.5)
            Dim shown As String = f.rtfPBP.Text
            Assert.NotEqual("", shown)
            f.tbBtnCopyPBP.PerformClick()
            Assert.Equal(shown, Clipboard.GetText())
            f.btnReset.PerformClick()
            Pump(0.5)
            Assert.Equal("", f.rtfPBP.Text)
            f.tbBtnCopyPBP.PerformClick()
            Assert.Equal("", Clipboard.GetText())
            f.btnReplay.PerformClick()
            Assert.Equal(shown, f.rtfPBP.Text)

            Dim pausedThen As Boolean = False
            Dim cancel As New Timer With {.Interval = 300}
            AddHandler cancel.Tick, Sub()
                                        cancel.Stop()
                                        pausedThen = CBool(Field(f, "PauseFlag"))
                                        GetType(frmGame).GetMethod("btnCancel_Click", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f, {f.btnCancel, EventArgs.Empty})
                                    End Sub
            cancel.Start()
            GetType(frmGame).GetMethod("btnPause_Click", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f, {f.btnPause, EventArgs.Empty})
            cancel.Dispose()
            Assert.True(pausedThen)
            Assert.False(CBool(Field(f, "PauseFlag")))
            Assert.True(CBool(Field(f, "CancelFlag")))
        Finally
            CloseBoard(f)
        End Try
    End Sub

    ' A new league with ManualDiceRoll=1 and a game picked by hand; a timer records the title of
    ' each manual dice box the board opens, lets pick choose its dice and presses its button.
    Private Shared Function ManualDiceGame(asked As List(Of String), pick As Action(Of frmManualDice)) As Timer
        NewLeague()
        [Global].xmlUser.SelectSingleNode("/USER/SETTINGS/ManualDiceRoll").InnerText = "1"
        [Global].xmlUser.Save([Global].UserFile)
        PickGame("EXHIBITION", "NORMAL", "Human")
        Dim answer As New Timer With {.Interval = 50}
        AddHandler answer.Tick, Sub()
                                    For Each md In Application.OpenForms.OfType(Of frmManualDice)().Where(Function(d) d.Visible).ToList()
                                        asked.Add(md.Text)
                                        pick(md)
                                        md.btnManualGo.PerformClick()
                                    Next
                                End Sub
        answer.Start()
        Return answer
    End Function

    ' A game played by hand with ManualDiceRoll=1: each roll (the weather at the start, the count,
    ' the play) is asked in the manual dice box, and the play is recorded with the dice entered.
    <Fact>
    Public Sub ManualDiceAreAskedForEachRollAndRecorded()
        Dim asked As New List(Of String)
        Dim answer As Timer = ManualDiceGame(asked, Sub(md)
                                                       Dim dice = {md.cboManual10a, md.cboManual10b, md.cboManual20, md.cboManual6a, md.cboManual6b}
                                                       Dim values = {"3", "5", "12", "2", "4"}
                                                       For k = 0 To 4
                                                           If dice(k).Enabled Then dice(k).Text = values(k)
                                                       Next
                                                   End Sub)
        Dim f As frmGame = OpenBoard()
        Try
            PlayByHand(f, Function() xmlStats.SelectNodes("/STATSDATA/PLAYDATA").Count >= 2, 2000)
            Assert.Equal({"Weather...Wind", "Weather...Temp", "Weather...Precip", "Get Count"}, asked.Take(4))
            Assert.Contains("Run Play", asked)
            Dim dice As XmlElement = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[1]/DICE")
            Assert.Equal("2", dice.GetAttribute("d6a"))
            Assert.Equal("4", dice.GetAttribute("d6b"))
        Finally
            answer.Dispose()
            CloseBoard(f)
        End Try
    End Sub

    ' The board opened from the main window's toolbar (Board Game) after a visitor (Team3) and a
    ' home team (Team4, the team picked last) were chosen: it shows these teams and, with no
    ' lineups made, does not begin but names the first team's missing slot.
    <Fact>
    Public Sub BoardFromToolbarShowsThePickedTeams()
        Dim dir As String = NewLeague()
        Array.Clear(VLineup, 0, VLineup.Length)
        Array.Clear(HLineup, 0, HLineup.Length)
        [Global].Visitor = 3
        [Global].TeamCurrentRecord = 4
        [Global].TypeOfGame = "EXHIBITION"
        [Global].StatsFile = ""
        [Global].ProgramType = "HELPER"
        [Global].BC = ""
        OnBoardFromToolbar(Sub(f)
                               Assert.Equal(4, CInt([Global].Home))
                               Assert.Equal("Team3", f.lblScoreBoardV.Text.Trim)
                               Assert.Equal("Team4", f.lblScoreBoardH.Text.Trim)
                               Assert.True(f.btnBegin.Visible)
                               f.btnBegin.PerformClick()
                               Assert.Equal("Team3 lineup is not ready at slot 10", f.tbLblInfo.Text)
                               Assert.Empty(Directory.GetFiles(GamesFolder(dir)))
                           End Sub)
    End Sub

    ' Presses the main window's toolbar Board Game and runs check on the board it opens.
    Private Shared Sub OnBoardFromToolbar(check As Action(Of frmGame))
        Made.AddRange(PutProgramFiles())
        Dim main As New Form1
        Try
            GetType(Form1).GetMethod("tbBtnBoardGame_Click", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(main, {main.tbBtnBoardGame, EventArgs.Empty})
            Dim f As frmGame = Application.OpenForms.OfType(Of frmGame)().Single()
            Pump(1.5)
            Try
                check(f)
            Finally
                CloseBoard(f)
            End Try
        Finally
            main.Dispose()
        End Try
    End Sub

    ' A league made by Organization > Create New, with the scripted league's players on
    ' teams 1 and 2, goes through the game options (home double-header innings 7, not the 9 innings)
    ' to an AutoPlay exhibition that plays to its end and is compiled.
    <Fact>
    Public Sub NewLeagueFromCreateNewPlaysAutoPlayGameToCompiledStats()
        Dim dir As String = NewLeague()
        [Global].xmlUser.SelectSingleNode("/USER/SETTINGS/CompileStats").InnerText = "1"
        [Global].xmlUser.Save([Global].UserFile)
        Dim scripted As XmlDocument = [Global].xmlBB
        Dim made As String = Path.Combine(dir, "New2026.X4BB")
        Using d As New DialogWatch, ed As New frmPlayerEditor
            ed.SaveFileDialog1.FileName = made
            d.Answers.Enqueue({"OK", "2026"})
            d.Answers.Enqueue({"Save", made})
            d.Answers.Enqueue({"OK"})
            ed.CreateNewLeague()
        End Using
        Dim x As New XmlDocument
        x.Load(made)
        x.DocumentElement.ReplaceChild(x.ImportNode(scripted.SelectSingleNode("/LEAGUEDATA/PLAYERDATA"), True), x.SelectSingleNode("/LEAGUEDATA/PLAYERDATA"))
        Dim stats As XmlNode = x.SelectSingleNode("/LEAGUEDATA/STATSDATA")
        stats.ReplaceChild(x.ImportNode(scripted.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA"), True), stats.SelectSingleNode("PLAYERDATA"))
        For t = 1 To 2
            Dim team As XmlNode = x.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t & "]")
            For Each n In {"TEAMNAME", "TEAMINITIALS", "PLAYERS"}
                team.ReplaceChild(x.ImportNode(scripted.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t & "]/" & n), True), team.SelectSingleNode(n))
            Next
        Next
        x.Save(made)
        [Global].BBFile = made
        [Global].xmlBB = x
        PickGame("EXHIBITION", "NORMAL", "Human")
        [Global].SchedCurrentGame = 0
        [Global].BC = "NEWGAME"
        Using d As New DialogWatch, o As New frmGameOptions
            d.Forms.Add(o)
            o.Show()
            Pump(0.3)
            PickGame("EXHIBITION", "NORMAL", "Human")
            [Global].SchedCurrentGame = 0
            Assert.Equal(9D, o.numInningsDoubleHeader.Value)
            o.numInningsDoubleHeader.Value = 7
            o.rdoGameAuto.Checked = True
            o.btnOK.PerformClick()
            Pump(0.3)
            Assert.Empty(d.Unexpected)
        End Using
        Dim f As frmGame = OpenBoard()
        Try
            f.btnBegin.PerformClick()
            Assert.Equal("True", f.GameEnd)
            Dim compiled As String = Directory.GetFiles(GamesFolder(dir), "*.XGC").Single()
            Dim s As New XmlDocument
            s.Load(compiled)
            Assert.True(Val(s.SelectSingleNode("/STATSDATA/SETTINGSDATA/INNING").InnerText) >= 9)
        Finally
            CloseBoard(f)
        End Try
    End Sub

    ' The toolbar's Board Game after a game, whose stats file path StatsFile still holds
    ' and whose lineups the game options left, starts a new exhibition that plays to its end.
    <Fact>
    Public Sub BoardFromToolbarAfterAGamePlaysANewOne()
        Dim dir As String = NewLeague()
        PickGame("SCHEDULE", "AutoPlay", "AI")
        [Global].StatsFile = Path.Combine(GamesFolder(dir), "T11-T22-GL101STATS.XGM")
        [Global].TeamCurrentRecord = 2
        OnBoardFromToolbar(Sub(f)
                               f.btnBegin.PerformClick()
                               Assert.Equal("True", f.GameEnd)
                               Assert.StartsWith("T11-T22-GL-", Path.GetFileName(Directory.GetFiles(GamesFolder(dir), "*.XGS").Single()))
                           End Sub)
    End Sub

    Private Shared Function Zeros(n As Integer) As String
        Dim sb As New System.Text.StringBuilder
        For i = 0 To n - 1
            sb.Append("0~")
        Next
        Return sb.ToString
    End Function

    Private Shared Function MakeLeague(folder As String, nTeams As Integer, Optional days As Integer = 1) As String
        Dim base401 = Zeros(401), b11 = Zeros(11), b13 = Zeros(13), b41 = Zeros(41)
        Dim w As New System.Text.StringBuilder
        Dim L = Sub(s As String) w.AppendLine(s)
        Dim sits() As String = {"000", "100", "010", "001", "110", "101", "011", "111"}
        Dim perTeam As Integer = 25
        Dim nPlayers As Integer = nTeams * perTeam
        L("<?xml version='1.0' encoding='ISO-8859-1'?>")
        L("<LEAGUEDATA version=""3.1"">")
        L("  <SEASON>2026</SEASON>")
        L("  <COPYRIGHT>2026</COPYRIGHT>")
        L("  <LEAGUE num=""1"" name=""Game League"" locked=""NO"" initials=""GL"" wildCardLg1=""0"" wildCardLg2=""0"">")
        L("    <DIVISIONS>")
        For i = 1 To 8 : L("      <DIVISION num=""" & i & """>" & If(i = 1, "East", "") & "</DIVISION>") : Next
        L("    </DIVISIONS>")
        L("    <BASELINES>")
        L("      <LGBASELINE>" & base401 & "</LGBASELINE>")
        Dim coachBlock = Sub(indent As String, ibb As String)
                             L(indent & "<BUNT inning=""1"" out1=""0"" proficiency=""0"">")
                             For Each s In sits : L(indent & "  <SIT" & s & ">" & b11 & "</SIT" & s & ">") : Next
                             L(indent & "</BUNT>")
                             L(indent & "<HITRUN out1=""0"" proficiency=""0"" runnerProficiency=""0"" out2=""0"">")
                             For Each s In sits : L(indent & "  <SIT" & s & ">" & b11 & "</SIT" & s & ">") : Next
                             L(indent & "  <COUNT>" & b13 & "</COUNT>")
                             L(indent & "</HITRUN>")
                             L(indent & "<STEAL out0=""0"" out1=""0"" out2=""0"" proficiency=""0"">")
                             For Each s In sits : L(indent & "  <SIT" & s & ">" & b11 & "</SIT" & s & ">") : Next
                             L(indent & "  <COUNT>" & b13 & "</COUNT>")
                             L(indent & "</STEAL>")
                             L(indent & "<RUN out0=""0"" out1=""0"" out2=""0"" proficiency=""0"" tot=""0"">")
                             L(indent & "  <PROFICIENCY>" & b11 & "</PROFICIENCY>")
                             L(indent & "</RUN>")
                             L(indent & "<DEFENSE>")
                             For Each s In {"IN001", "IN101", "IN011", "IN111", "POSITIONFIELDERS", "HOLD1", "HOLD2", "HOLD3"}
                                 L(indent & "  <" & s & ">" & b11 & "</" & s & ">")
                             Next
                             L(indent & "</DEFENSE>")
                             L(indent & "<PITCHING>")
                             L(indent & "  <STARTER>" & b11 & "</STARTER>")
                             L(indent & "  <CLOSER>" & b11 & "</CLOSER>")
                             L(indent & "  <IBB>" & ibb & "</IBB>")
                             L(indent & "</PITCHING>")
                         End Sub
        coachBlock("      ", b11)
        L("    </BASELINES>")
        For t = 1 To 80
            Dim named As Boolean = t <= nTeams
            L("    <TEAMDATA num=""" & t & """ optionInn=""9"" optionDH=""N"" optionFat=""pitches"" optionDress=""25"" optionInj=""Y"" optionInningsDoubleHeader=""9"">")
            L("      <TEAMNAME>" & If(named, "Team" & t, "") & "</TEAMNAME>")
            L("      <TEAMINITIALS retro="""">" & If(named, "T" & t, "") & "</TEAMINITIALS>")
            L("      <CITY>" & If(named, "City" & t, "") & "</CITY>")
            L("      <NICKNAME>" & If(named, "Nick" & t, "") & "</NICKNAME>")
            L("      <LEAGUE>1</LEAGUE>")
            L("      <NUMBER>" & t & "</NUMBER>")
            L("      <BGKOLOR>16777215</BGKOLOR>")
            L("      <FGKOLOR alt=""0"">255</FGKOLOR>")
            L("      <HELMET></HELMET>")
            L("      <LOGO></LOGO>")
            L("      <STADIUM picFile="""">")
            L("        <NAME>Park" & t & "</NAME>")
            L("        <FENCECOLOR>0</FENCECOLOR>")
            L("        <HOT>90</HOT><COLD>40</COLD><WIND>0</WIND><PRECIPITATION>0</PRECIPITATION><TURF>0</TURF>")
            For Each ln In "ABCDEFGHIJKLMNO"
                L("        <DIMENSIONS lane=""" & ln & """ height=""1"" shade=""0"" distance=""0"">15</DIMENSIONS>")
            Next
            L("        <WEATHER StType=""0"">")
            For m = 1 To 12
                L("          <MONTH num=""" & m & """ THi=""80"" TLo=""60"" TAvg=""70"" Rain=""0"" Wind=""0""></MONTH>")
            Next
            L("        </WEATHER>")
            L("      </STADIUM>")
            L("      <PLAYERS>")
            For k = 1 To 100
                Dim p As Integer = If(named And k <= perTeam, (t - 1) * perTeam + k, 0)
                L("        <PLAYER num=""" & k & """ retro=""" & If(p > 0, "p" & p, "0") & """ active=""" & If(p > 0, "Y", "N") & """ fatigue=""0"" sfatigue=""0"" lastplayed=""0"">" & p & "</PLAYER>")
            Next
            L("      </PLAYERS>")
            L("      <LINEUPS>")
            For n = 1 To 10
                L("        <LINEUP num=""" & n & """ name=""" & If(named And n = 1, "Main", "") & """ freqL=""0"" freqR=""0"" frqL=""0"" frqR=""0"">")
                For s = 1 To 9
                    ' fielders 11..19 of the team play positions 2..9 and DH-less slot 9 is the pitcher
                    Dim p As Integer = 0, pos As Integer = 0
                    If named And n = 1 Then
                        If s <= 8 Then p = (t - 1) * perTeam + 10 + s : pos = s + 1 Else p = (t - 1) * perTeam + 1 : pos = 1
                    End If
                    L("          <SLOT num=""" & s & """ pos=""" & pos & """>" & If(p > 0, "p" & p, "0") & "</SLOT>")
                Next
                L("        </LINEUP>")
            Next
            L("      </LINEUPS>")
            L("      <ROTATION days=""5"">")
            For n = 1 To 20
                L("        <PITCHER num=""" & n & """>" & If(named And n <= 5, "p" & ((t - 1) * perTeam + n), "0") & "</PITCHER>")
            Next
            L("      </ROTATION>")
            L("      <COACH name="""">")
            L("        <TMBASELINE>" & base401 & "</TMBASELINE>")
            coachBlock("        ", b13)
            L("      </COACH>")
            L("    </TEAMDATA>")
        Next
        L("  </LEAGUE>")
        For Each sd In {"SCHEDDATA", "SCHEDDATAB"}
            L("  <" & sd & " jump=""1"">")
            L("    <SEASON>2026</SEASON>")
            L("    <BEGINDATE>4/1/2026 12:00:00 AM</BEGINDATE>")
            L("    <ENDDATE>4/1/2027 12:00:00 AM</ENDDATE>")
            L("    <FIRSTGAME>1</FIRSTGAME>")
            L("    <PLAYTHROUGH>1</PLAYTHROUGH>")
            For d = 1 To 365
                Dim dt As Date = #4/1/2026#.AddDays(d - 1)
                L("    <TODAY NUM=""" & d & """ THISDATE=""" & dt.ToString("M/d/yyyy") & " 12:00:00 AM"">")
                If d <= days Then
                    For g = 1 To nTeams \ 2
                        L("      <GAME NUM=""" & g & """ VIS=""" & (2 * g - 1) & """ HOM=""" & (2 * g) & """ PLAY=""1"" DAYNIGHT=""1"" vLineup="""" hLineup="""">GL" & g & d.ToString("00") & "</GAME>")
                    Next
                End If
                L("    </TODAY>")
            Next
            L("  </" & sd & ">")
        Next
        L("  <PLAYERDATA hit=""1"" pit=""1"" fld1=""1"" fld2=""1"" fld3=""1"" fld4=""1"" fld5=""1"" fld6=""1"" fld7=""1"" fld8=""1"" fld9=""1"">")
        Dim batCard As String = "10~0~47~23~13~17~58~43~18~64~19~44~48~"
        Dim pitCard As String = "10~0~43~53~63~58~11~21~22~57~64~44~13~"
        Dim fldCard As String = "8~0~53~63~64~17~56~59~18~66~65~54~55~"
        Dim cnt As String = "c0-0=""30"" c0-1=""45"" c0-2=""55"" c1-0=""65"" c1-1=""75"" c1-2=""82"" c2-0=""87"" c2-1=""92"" c2-2=""95"" c3-0=""97"" c3-1=""98"" c3-2=""99"" cpit=""4"""
        For p = 1 To nPlayers
            Dim k As Integer = (p - 1) Mod perTeam + 1
            Dim isP As Boolean = k <= 10
            Dim fpos As Integer = If(isP, 1, If(k <= 18, k - 9, (k - 19) Mod 8 + 2))
            L("    <PLAYER num=""" & p & """ first=""F" & p & """ last=""Player" & p & """ MLB=""T" & ((p - 1) \ perTeam + 1) & """ MLB2="""" MLB3="""" pos1=""" & If(isP, 1, 0) & """ pos2=""0"" pos3=""0"" pos4=""0"" pos5=""0"" pos6=""0"" pos7=""0"" pos8=""0"" pos9=""0"" retro=""p" & p & """ bats=""" & If(p Mod 3 = 0, "L", "R") & """ throws=""" & If(p Mod 4 = 0, "L", "R") & """ arm=""0"" status1=""N"" status2=""A"" status3=""A"" status4=""A"" status5=""A"" inj=""+0"" league=""GL"" season=""2026"" age=""27"" armC=""+5"">")
            L("      <COUNT " & cnt & "></COUNT>")
            L("      <COUNTB " & cnt & "></COUNTB>")
            L("      <MATCH LPw=""3"" LP=""8"" LC=""12"" L1B=""20"" L2B=""30"" L3B=""38"" LSS=""48"" LLF=""58"" LCF=""68"" LRF=""78"" LvsP=""96"" LPrk=""99"" RPw=""3"" RP=""8"" RC=""12"" R1B=""20"" R2B=""30"" R3B=""38"" RSS=""48"" RLF=""58"" RCF=""68"" RRF=""78"" RvsP=""96"" RPrk=""99""></MATCH>")
            L("      <PITCH hold=""+0"" clutch=""+0"" enduranceRelief=""3"" enduranceStart=""7"" pitchCountRelief=""35"" pitchCountStart=""100"" closer=""+0"" bb1="""" bb2="""">")
            For Each r In {"vsLHBFast", "vsLHBBrk", "vsRHBFast", "vsRHBBrk"}
                L("        <" & r & ">" & If(isP, pitCard, b13) & "</" & r & ">")
            Next
            L("        <STATSvsLHB>" & b13 & "</STATSvsLHB>")
            L("        <STATSvsRHB>" & b13 & "</STATSvsRHB>")
            L("      </PITCH>")
            L("      <HIT run=""10"" jump=""5"" steal=""5"" clutch=""+0"" LPull=""+0"" RPull=""+0"">")
            For Each r In {"vsLHP", "vsLIF", "vsLOF", "vsLPwr", "vsRHP", "vsRIF", "vsROF", "vsRPwr", "Bunt", "HnR"}
                L("        <" & r & ">" & batCard & "</" & r & ">")
            Next
            L("        <STATSvsLHP>" & base401 & "</STATSvsLHP>")
            L("        <STATSvsRHP>" & base401 & "</STATSvsRHP>")
            L("        <STATSLg>" & base401 & "</STATSLg>")
            L("      </HIT>")
            L("      <FIELD>")
            For n = 1 To 9
                Dim extra As String = If(n = 2, " callGame=""+0"" armByPos=""+5""", If(n >= 7, " armByPos=""+5""", ""))
                L("       <POS pos=""" & n & """" & extra & ">" & If(n = fpos, fldCard, b13) & "</POS>")
            Next
            For n = 1 To 9
                L("       <STATS pos=""" & n & """" & If(n = 2, " cERA=""0""", "") & ">" & b41 & "</STATS>")
            Next
            L("      </FIELD>")
            L("      <STATS ERA=""NaN"" G=""" & If(isP, 10, 0) & """ IP=""0"" GS=""" & If(isP And k <= 5, 6, 0) & """ W=""0"" L=""0"" SV=""0"" HA=""0"" BBA=""0"" SOA=""0"" HRA=""0"" AVG=""0"" OBP=""0"" SLG=""0"" OPS=""0"" AB=""0"" DO=""0"" TR=""0"" HR=""0"" RBI=""0"" SB=""0"" CS=""0"" BB=""0"" SO=""0""></STATS>")
            L("      <NOTES></NOTES>")
            L("    </PLAYER>")
        Next
        L("  </PLAYERDATA>")
        L("  <STATSDATA notes="""">")
        L("    <TEAMDATA>")
        For t = 1 To 80
            L("      <TEAM num=""" & t & """ name="""" teaminitials="""" streak=""" & b11 & """ lastcompiled=""1"">")
            L("        <STATS>" & base401 & "</STATS>")
            L("      </TEAM>")
        Next
        L("    </TEAMDATA>")
        L("    <PLAYERDATA>")
        For p = 1 To nPlayers
            L("      <STATS num=""" & p & """ first=""F" & p & """ last=""Player" & p & """ retro=""p" & p & """ team=""0"">")
            L("        <TOTAL>" & base401 & "</TOTAL>")
            L("      </STATS>")
        Next
        L("    </PLAYERDATA>")
        L("    <LGDATA>")
        L("      <STATS>" & base401 & "</STATS>")
        L("    </LGDATA>")
        L("  </STATSDATA>")
        L("</LEAGUEDATA>")
        Directory.CreateDirectory(Path.Combine(folder, "Game League", "Games"))
        Dim bbPath As String = Path.Combine(folder, "GameLeague.X4BB")
        File.WriteAllText(bbPath, w.ToString, System.Text.Encoding.GetEncoding("ISO-8859-1"))
        Return bbPath
    End Function

    ' With manual dice, the first dice box (weather) answered OK with no die chosen comes
    ' back, and the board is built once the dice are given.
    <Fact>
    Public Sub ManualDiceBoxLeftUnchosenIsAskedAgain()
        Dim asked As New List(Of String)
        Dim answer As Timer = ManualDiceGame(asked, Sub(md)
                                                       If asked.Count > 1 Then
                                                           For Each c In {md.cboManual10a, md.cboManual10b, md.cboManual20, md.cboManual6a, md.cboManual6b}.Where(Function(d) d.Enabled)
                                                               c.SelectedIndex = 1
                                                           Next
                                                       End If
                                                   End Sub)
        Dim f As frmGame = OpenBoard()
        Try
            Assert.Equal({"Weather...Wind", "Weather...Wind", "Weather...Temp"}, asked.Take(3))
            Assert.True(f.btnBegin.Visible)
        Finally
            answer.Dispose()
            CloseBoard(f)
        End Try
    End Sub

    ' The schedule's eligibility check takes a player out for games off the dressed list, and the
    ' packed list keeps no old entry in its last slots.
    <Fact>
    Public Sub PlayerOutForGamesIsNotLeftDressed()
        NewLeague()
        PickGame("SCHEDULE", "NORMAL", "Human")
        [Global].xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[25]").Attributes("status1").Value = "G3"
        Using f As New frmGame
            Dim lr = CType(Field(f, "ListRosters"), Short(,))
            For k = 1 To 25 : lr(1, k) = CShort(k) : Next
            GetType(frmGame).GetMethod("CheckEligibleSched", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f, {CShort(1), [Global].VLineup})
            For k = 1 To 25
                Assert.NotEqual(CShort(25), lr(1, k))
            Next
        End Using
    End Sub

    ' With a runner on third, the infield in and no contact play, a 63 is a 3-unassisted
    ' putout of the batter: the out is added and the runner holds.
    <Fact>
    Public Sub GroundoutToFirstWithInfieldInAddsTheOut()
        NewLeague()
        PickGame("EXHIBITION", "NORMAL", "Human")
        Dim f As frmGame = OpenBoard()
        Try
            f.btnBegin.PerformClick()
            f.Runners(1) = 0 : f.Runners(2) = 0 : f.Runners(3) = 11
            CType(Field(f, "FielderDepth"), Short())(3) = 1
            SetField(f, "Outs", CShort(0))
            SetField(f, "Balls", CShort(0))
            SetField(f, "Strikes", CShort(0))
            SetField(f, "ResultNumber", CShort(63))
            SetField(f, "Defender", CShort(3))
            SetField(f, "OPlay", "")
            f.FindResult001()
            Assert.Equal(CShort(1), Field(f, "Outs"))
            Assert.Equal(11S, f.Runners(3))
        Finally
            CloseBoard(f)
        End Try
    End Sub

    ' An extra inning after the ninth hitter made the last out starts with slot 1 at bat, so the
    ' runner put on second is slot 9.
    <Fact>
    Public Sub ExtraInningRunnerAfterNinthHitterIsSlotNine()
        NewLeague()
        PickGame("EXHIBITION", "NORMAL", "Human")
        Using f As New frmGame
            f.OptionExtraInningsRunner2nd = True
            SetField(f, "Inning", CShort(10))
            SetField(f, "BatterV", CShort(1))
            GetType(frmGame).GetMethod("CheckExtraInningRunner2nd", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f, {"V"})
            Assert.Equal([Global].VLineup(9), f.Runners(2))
        End Using
    End Sub
End Class
