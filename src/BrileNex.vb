' Lets the stats form step backward through a league schedule's box scores, jump to a day picked
' from a pop-up schedule or set a start and end day range, and launch team and league comparison
' reports. ShowBox turns one schedule day from xmlBB into game stats-file paths in SchedStorage
' slots 1 to 50 and records how many games it found. The Prev handler walks SchedCurrentGame and
' SchedCurrentRecord backward over those slots until it finds an existing file for a game
' involving TeamCurrentRecord, then triggers a display button. The schedule handler drives the
' pop-up dialog and, for a single day, hands off to the Next button. Shared program state lives in
' the Global module, and a generated module lazily supplies the resource manager.
Imports System.Math
Imports System.IO
Imports System.Xml
Imports Microsoft.Win32
Imports System.Drawing.Drawing2D


Partial Public Class frmStats
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Passed to all three team comparison reports alongside chkPitcherHitting and chkTeamOnly.
    ''' </summary>
    Friend WithEvents chkAllTeamPlayers As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Clicked from code by the schedule handler to show a game from a newly chosen day.
    ''' </summary>
    Friend WithEvents tbBtnBoxNext As System.Windows.Forms.ToolStripButton

    ''' <summary>
    ''' Number of GAME nodes found by the last ShowBox call, day-off entries included; the Prev
    ''' handler uses it to land on the final game of an earlier day.
    ''' </summary>
    Dim SchedGameLast As Int16

    ''' <summary>
    ''' Searches backward, game by game and then day by day, for the nearest earlier game involving
    ''' TeamCurrentRecord whose stats file exists. It then shows that game in the full box or the
    ''' mini box score. Example: on day 10 at game 1, the first step drops to game 0, so day 9 is
    ''' loaded and the search resumes at its last game.
    ''' </summary>
    Private Sub tbBtnBoxPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbBtnBoxPrev.Click, tbBtnBoxMiniPrev.Click
        Dim awayTeam, homeTeam As Int16
        ' Restored if the search steps before day 1, so the day index never ends below 1.
        Dim saveCurrent As Int16 = SchedCurrentRecord
        ' Reloads the slots for the current day, because SchedStorage may still hold another day's
        ' paths.
        ShowBox(SchedCurrentRecord)

        Do
            SchedCurrentGame -= 1
            If SchedCurrentGame < 1 Then
                SchedCurrentRecord -= 1
                ' Stepping before the first day ends the search without showing a game.
                If SchedCurrentRecord < 1 Then
                    SchedCurrentRecord = saveCurrent
                    Exit Do
                End If
                ShowBox(SchedCurrentRecord)
                ' must be at least one, already checked for < 1 so now set to last game
                If SchedCurrentGame < 1 Then SchedCurrentGame = SchedGameLast
            End If
            ' Cleared slots hold Nothing, which VB string comparison treats as equal to "", so
            ' they are skipped like empty ones.
            If SchedStorage(SchedCurrentGame) <> "" Then ' there is something in this slot
                StatsFile = SchedStorage(SchedCurrentGame)
                If IO.File.Exists(StatsFile) Then
                    xmlStats.Load(StatsFile)
                    ' The team test reads the schedule in xmlBB, not the stats just loaded into
                    ' xmlStats.
                    awayTeam = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & SchedCurrentRecord & "]/GAME[" & SchedCurrentGame & "]").Attributes("VIS").InnerText.Trim)
                    homeTeam = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & SchedCurrentRecord & "]/GAME[" & SchedCurrentGame & "]").Attributes("HOM").InnerText.Trim)
                    ' Either side matching counts, so both home and away games of the current team
                    ' are found.
                    If awayTeam = TeamCurrentRecord Or homeTeam = TeamCurrentRecord Then
                        ' The two toolbar buttons are told apart by their Tag: "Box" opens the
                        ' full stats view, and any other Tag opens the mini box score.
                        If sender.tag = "Box" Then
                            mnuDisplayStats.PerformClick()
                        Else
                            tbBtnMiniBoxScore.PerformClick()
                        End If
                        Exit Do
                    End If
                End If
            End If
        Loop Until SchedCurrentRecord >= 365
    End Sub

    ''' <summary>
    ''' Fills SchedStorage with the stats-file path of each game on schedule day d and shows that
    ''' day's date in tbTxtInfo. Example: visitor 3 with initials AB, home 7 with CD, and game text
    ''' 12 give FilePath &amp; LeagueName &amp; "\Games\AB3-CD7-12STATS.XGC".
    ''' </summary>
    Private Sub ShowBox(ByRef d As Int16)
        Dim gameName As String = ""
        ' set date to top left corner
        Dim hDate As Date
        ' Array.Clear sets indices 0 to 49 to Nothing; slots for games with a zero team number are
        ' not written below, so they keep this cleared value.
        Array.Clear(SchedStorage, 0, 50)
        SchedGameLast = 0
        For i As Int16 = 1 To 50
            Try
                Dim gameNode As XmlElement
                ' Read on every pass; THISDATE text is converted implicitly to Date, and a missing
                ' TODAY node makes this line throw, which the Catch reports.
                hDate = xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & d & "]").Attributes("THISDATE").InnerText.Trim
                ' Shown as month/day/year without zero padding.
                tbTxtInfo.Text = hDate.Month.ToString & "/" & hDate.Day.ToString & "/" & hDate.Year.ToString

                gameNode = xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & d & "]/GAME[" & i & "]")
                If Not gameNode Is Nothing Then
                    ' GAME positions are consecutive, so this count equals the last position
                    ' found, day-off entries included.
                    SchedGameLast += 1
                    Dim TVIS As Int16 = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & d & "]/GAME[" & i & "]").Attributes("VIS").InnerText.Trim)
                    Dim THOM As Int16 = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & d & "]/GAME[" & i & "]").Attributes("HOM").InnerText.Trim)
                    ' Val returns 0 for empty or non-numeric text, so such entries also get no
                    ' path.
                    If TVIS <> 0 And THOM <> 0 Then
                        gameName = TeamInitials(TVIS) & TVIS.ToString & "-"
                        gameName = gameName & TeamInitials(THOM) & THOM.ToString & "-"
                        gameName = gameName & xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & d & "]/GAME[" & i & "]").InnerText.Trim
                        ' The suffix is appended only when the game text lacks it, so both forms
                        ' of schedule entry map to the same file name.
                        If InStr(gameName, "STATS.XGC") = 0 Then
                            gameName = FilePath & LeagueName & "\Games\" & gameName.Trim & "STATS.XGC"
                        Else
                            gameName = FilePath & LeagueName & "\Games\" & gameName.Trim
                        End If
                        SchedStorage(i) = gameName
                    End If ' They are teams (not day off etc)
                Else ' set to blank name so cycling does not come up
                    SchedStorage(i) = ""
                End If ' game node not nothing
            Catch ex As Exception
                ' A failure is shown in a message box, and the loop continues with the next slot.
                MsgBox(ex.ToString)
            End Try
        Next i
    End Sub

    ''' <summary>
    ''' SchedSetRange(0) acts as a mode: 0 picks one day to view, and 1 stores the range start and
    ''' switches to 2. Mode 2 then stores the range end and returns to 0. In mode 1 the outer loop
    ''' runs again, so one click gathers both days.
    ''' </summary>
    Private Sub tbBtnSchedule_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbBtnSchedule.Click
        Dim theDay As String = ""

        Do
            frmPopUpSchedule.showScheduleCurrentRecord = SchedCurrentRecord
            Select Case SchedSetRange(0)
                Case 0
                    frmPopUpSchedule.Text = "Pop-up Schedule"
                Case 1
                    frmPopUpSchedule.Text = "Select Start Date"
                Case 2
                    frmPopUpSchedule.Text = "Select End Date"
            End Select
            Dim result As DialogResult
            ' The dialog reopens while it returns OK with a Note containing "-"; only a Note
            ' without "-" is taken as a day number through Val. Cancelling leaves
            ' SchedCurrentRecord unchanged, and the mode handling below still runs.
            Do
                result = frmPopUpSchedule.ShowDialog()
                If result = DialogResult.OK Then
                    theDay = frmPopUpSchedule.Note
                    If InStr(theDay, "-") < 1 Then SchedCurrentRecord = Val(theDay)
                End If
            Loop While result = DialogResult.OK AndAlso InStr(theDay, "-") >= 1

            Select Case SchedSetRange(0)
                Case 2
                    SchedSetRange(2) = SchedCurrentRecord
                    SchedSetRange(0) = 0 ' finished set up
                    Exit Do
                Case 0
                    ' Loads the chosen day, then lets the Next button handler pick a game from it,
                    ' starting before its first game (Next adds one to SchedCurrentGame first).
                    ShowBox(SchedCurrentRecord)
                    SchedCurrentGame = 0
                    tbBtnBoxNext.PerformClick()
                    Exit Do
                Case 1
                    SchedSetRange(1) = SchedCurrentRecord
                    SchedSetRange(0) = 2 ' now set end date of range
                ' Any other mode value ends the loop with nothing stored.
                Case Else
                    Exit Do
            End Select
        Loop
    End Sub

    ''' <summary>
    ''' Each team comparison passes the progress bar, text box, browser and three checkbox options
    ''' to its report routine, then switches to the first tab and clears the date text.
    ''' </summary>
    Private Sub mnuCompareHittingTeam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCompareHittingTeam.Click
        ShowStatsCompareHittingHTML(ToolStripProgressBar1, TextBox1, WebBrowser1, _
                                    chkPitcherHitting, chkTeamOnly, chkAllTeamPlayers)
        TabControl1.SelectedTab = TabControl1.TabPages(0)
        tbTxtInfo.Clear()

    End Sub

    Private Sub mnuComparePitchingTeam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuComparePitchingTeam.Click
        ShowStatsComparePitchingHTML(ToolStripProgressBar1, TextBox1, WebBrowser1, _
                                    chkPitcherHitting, chkTeamOnly, chkAllTeamPlayers)
        TabControl1.SelectedTab = TabControl1.TabPages(0)
        tbTxtInfo.Clear()
    End Sub

    Private Sub mnuCompareFieldingTeam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCompareFieldingTeam.Click
        ShowStatsCompareFieldingHTML(ToolStripProgressBar1, TextBox1, WebBrowser1, _
                                chkPitcherHitting, chkTeamOnly, chkAllTeamPlayers)
        TabControl1.SelectedTab = TabControl1.TabPages(0)
        tbTxtInfo.Clear()
    End Sub

    ''' <summary>
    ''' The league comparisons pass True to the shared league display routines.
    ''' </summary>
    Private Sub mnuCompareHittingLeague_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCompareHittingLeague.Click
        DisplayLgBatting(True)
    End Sub

    Private Sub mnuComparePitchingLeague_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuComparePitchingLeague.Click
        DisplayLgPitching(True)
    End Sub

    Private Sub mnuCompareFieldingLeague_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCompareFieldingLeague.Click
        DisplayLgFielding(True)
    End Sub
End Class

''' <summary>
''' Program-wide state shared across forms: loaded XML documents, file paths, team tables, lineups
''' and current indexes. VB array bounds are inclusive, so TeamInitials(80) has indices 0 to 80 and
''' SchedNumber(365) has 366 entries.
''' </summary>
Friend Module [Global]
    Public BBFile, ImportBBFile, StatsFile, BallparkGridFile, HelpFile, UserFile, UserPath As String
    ''' <summary>
    ''' The schedule code queries this document as
    ''' /LEAGUEDATA/&lt;SchedString&gt;/TODAY[day]/GAME[game], using the VIS, HOM and THISDATE
    ''' attributes.
    ''' </summary>
    Public xmlBB As New XmlDocument
    Public xmlBBImport As New XmlDocument
    Public xmlStats As New XmlDocument
    Public xmlBallparkGrid As New XmlDocument
    Public xmlExport As New XmlDocument
    Public xmlImport As New XmlDocument
    Public xmlHelp As New XmlDocument
    Public xmlPBP As New XmlDocument
    Public xmlUser As New XmlDocument
    Public TypeOfGame As String = ""
    Public HLineup(20), VLineup(20), VBench(100), HBench(100), VBullpen(100), HBullpen(100) As Int16
    Public Rosters(2, 100) As Int16
    Public PlayerLast, PlayerCurrentRecord As Int16
    Public ImportPlayerLast, ImportPlayerCurrentRecord As Int16
    ''' <summary>
    ''' Indexed by team number, as ShowBox does with the VIS and HOM values.
    ''' </summary>
    Public TeamNames(80), TeamInitials(80), RetroInitials(80) As String
    Public ProgramType As String = ""
    Public TeamCurrentRecord, LeagueCurrentRecord As Int16
    Public LeagueName, LeagueInitials As String
    Public LineupCurrentRecord As Int16
    ''' <summary>
    ''' SchedCurrentRecord and SchedCurrentGame are used as 1-based XPath positions of the TODAY and
    ''' GAME nodes.
    ''' </summary>
    Public SchedCurrentRecord, SchedCurrentGame, StatsCurrentRecord, StatsLastRecord, SeasonStatsCurrentRecord As Int16
    Public StartDate, EndDate, GameDate As Date
    Public DayNight As Int16
    Public FilePath, ImportFilePath As String
    Public SSFile As String = ""
    Public BC As String = ""
    Public Visitor, Home As Int16
    Public EditLineup As Boolean
    Public DivisionCurrentRecord As Int16
    Public NetFileID, VCoachFile, HCoachFile, HostIs, RemoteIs, Dressed As String
    Public HelpTopic As Int16
    Public SchedNumber(365) As Int16
    Public UseAsPlayedSched As Boolean = False
    Public StatsCount, SSRecords As Integer
    Public SSNum As Int16
    Public AlphaOrder(26) As Int16
    ''' <summary>
    ''' Element name under LEAGUEDATA in every schedule query, so changing it changes which schedule
    ''' is read.
    ''' </summary>
    Public SchedString As String = "SCHEDDATA"
    Public BatterMin As Int16 = 50
    Public BatterGmsMin As Int16 = 20
    Public PitcherMin As Int16 = 20
    Public PitcherGSMin As Int16 = 5
    Public PitcherGmsMin As Int16 = 10
    Public BatterMin2 As Int16 = 20
    Public BatterGmsMin2 As Int16 = 5
    Public PitcherMin2 As Int16 = 10
    Public PitcherGSMin2 As Int16 = 1
    Public PitcherGmsMin2 As Int16 = 1
    Public CurrentFont As Font
    Public ChangeOutcomeDist As Int16 = 0
End Module

Namespace My.Resources
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        ''' <summary>
        ''' Created on first use by the ResourceManager property, then reused.
        ''' </summary>
        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                ' Lazy creation; the base name must match the embedded resource name, or later
                ' lookups fail.
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("BrileNex.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                ' Stays Nothing until it is set.
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property
    End Module
End Namespace
