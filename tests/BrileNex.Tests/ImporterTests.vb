Imports System.Reflection
Imports System.Text
Imports System.Windows.Forms

' The data importer (CSV statistics into the open league) and meld (a league built from players
' of other league files). Both forms are hidden in the demo edition, so they are created directly.
' Their file dialogs are not opened: the tests do what the Open handlers do once a file is chosen
' and then press the form's own buttons.
Public Class ImporterTests
    Implements IDisposable

    ''' <summary>
    ''' Instance and NonPublic are both included so the helpers below can reach the forms' private
    ''' fields and methods, such as the private handlers that these tests invoke by name.
    ''' </summary>
    Private Const BF As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance
    ''' <summary>
    ''' A folder unique to this test object, made from a fresh GUID. The league, meld, CSV and new
    ''' files of a test are all written here, and the dialogs' file answers point here too.
    ''' </summary>
    Private ReadOnly Dir As String

    ''' <summary>
    ''' xUnit builds a new instance of the class for each test, so each test gets an empty folder of
    ''' its own and cannot see files left by another test.
    ''' </summary>
    Public Sub New()
        Dir = Path.Combine(Path.GetTempPath(), "brilenex-importer-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Dir)
    End Sub

    ''' <summary>
    ''' Recursive delete of everything the test wrote. An IOException, such as one from a file still
    ''' held open, is swallowed so that it does not hide the test's own result.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Try
            Directory.Delete(Dir, True)
        Catch ex As IOException
        End Try
    End Sub

#Region "Helpers"

    ''' <summary>
    ''' GetField returns Nothing for an unknown name, so a misspelt field name fails here with a
    ''' NullReferenceException rather than with a clear message. The value comes back as Object and
    ''' callers cast it.
    ''' </summary>
    Private Shared Function GetF(o As Object, name As String) As Object
        Return o.GetType().GetField(name, BF).GetValue(o)
    End Function

    Private Shared Sub SetF(o As Object, name As String, v As Object)
        o.GetType().GetField(name, BF).SetValue(o, v)
    End Sub

    ''' <summary>
    ''' Invokes the named method with the given arguments. A method that throws surfaces as a
    ''' TargetInvocationException that wraps the real error.
    ''' </summary>
    Private Shared Function CallM(o As Object, name As String, ParamArray a() As Object) As Object
        Return o.GetType().GetMethod(name, BF).Invoke(o, a)
    End Function

    ''' <summary>
    ''' One player row for MakeLeague. Pos is the only fielding position (1-9) that gets Rating.
    ''' Stats is raw XML attribute text that is spliced into the player's STATS element.
    ''' </summary>
    Private Class P
        Public First, Last, Retro, Team As String
        Public Pos As Integer, Rating As Integer
        Public Stats As String = ""
        Sub New(first As String, last As String, retro As String, team As String, pos As Integer, rating As Integer, Optional stats As String = "")
            Me.First = first : Me.Last = last : Me.Retro = retro : Me.Team = team : Me.Pos = pos : Me.Rating = rating : Me.Stats = stats
        End Sub
    End Class

    ''' <summary>
    ''' Gives n fields, each followed by "~". Splitting the result on "~" gives n+1 parts, the last
    ''' one empty. For example, Zeros(2) is "0~0~", which splits into "0", "0" and "".
    ''' </summary>
    Private Shared Function Zeros(n As Integer) As String
        Return String.Concat(Enumerable.Repeat("0~", n))
    End Function

    ' A league file in the program's layout, holding only the parts these jobs read.
    Private Function MakeLeague(name As String, season As String, divisions As String(), teams As Tuple(Of String, String, Integer(), String)(), players As P()) As String
        ' The sizes are fixed whatever is passed in: 8 divisions, 80 teams of 100 roster slots, 10
        ' lineups of 9 slots, and a 20-man rotation. Tests therefore index teams and slots beyond
        ' the ones they fill.
        Dim sb As New StringBuilder
        sb.AppendLine("<?xml version='1.0' encoding='ISO-8859-1'?>")
        sb.AppendLine("<LEAGUEDATA version=""3.1""><SEASON>" & season & "</SEASON>")
        sb.AppendLine("<LEAGUE num=""1"" name=""League " & season & """ locked=""NO"" initials=""L" & season & """><DIVISIONS>")
        ' Divisions past the array length are written empty. With {"East"}, DIVISION 1 holds East
        ' and divisions 2-8 are blank.
        For d = 1 To 8
            sb.Append("<DIVISION num=""" & d & """>" & If(d <= divisions.Length, divisions(d - 1), "") & "</DIVISION>")
        Next
        sb.AppendLine("</DIVISIONS>")
        ' A tuple holds the team name, the initials, the 1-based player numbers on the roster and
        ' the retro code. Teams past the array get empty values and an empty roster.
        For t = 1 To 80
            Dim tm = If(t <= teams.Length, teams(t - 1), Tuple.Create("", "", New Integer() {}, ""))
            sb.Append("<TEAMDATA num=""" & t & """><TEAMNAME>" & tm.Item1 & "</TEAMNAME><TEAMINITIALS retro=""" & tm.Item4 & """>" & tm.Item2 & "</TEAMINITIALS><PLAYERS>")
            For s = 1 To 100
                ' Slot s holds player number p (0 for an empty slot), with that player's retro id
                ' copied onto the slot. A p of 0 writes retro "0", not an empty string.
                Dim p = If(s <= tm.Item3.Length, tm.Item3(s - 1), 0)
                sb.Append("<PLAYER num=""" & s & """ retro=""" & If(p = 0, "0", players(p - 1).Retro) & """ active=""N"" fatigue=""0"" sfatigue=""0"" lastplayed=""0"">" & p & "</PLAYER>")
            Next
            sb.Append("</PLAYERS><LINEUPS>")
            For l = 1 To 10
                sb.Append("<LINEUP num=""" & l & """ name="""" frqL=""0"" frqR=""0"">")
                For s = 1 To 9
                    sb.Append("<SLOT num=""" & s & """ pos=""0"">0</SLOT>")
                Next
                sb.Append("</LINEUP>")
            Next
            sb.Append("</LINEUPS><ROTATION days=""5"">")
            For r = 1 To 20
                sb.Append("<PITCHER num=""" & r & """>0</PITCHER>")
            Next
            ' Team STATS get only the three PITCH lines of 81 fields. The HIT and FIELD lines that
            ' some tests check appear only after UpdateBBFile or after the meld form opens the
            ' file.
            sb.AppendLine("</ROTATION><STATS><PITCH>" & Zeros(81) & "</PITCH><PITCH>" & Zeros(81) & "</PITCH><PITCH>" & Zeros(81) & "</PITCH></STATS></TEAMDATA>")
        Next
        ' Three league STATS blocks follow the 80 teams, each with three PITCH lines.
        For l = 1 To 3
            sb.AppendLine("<STATS><PITCH>" & Zeros(81) & "</PITCH><PITCH>" & Zeros(81) & "</PITCH><PITCH>" & Zeros(81) & "</PITCH></STATS>")
        Next
        sb.AppendLine("</LEAGUE><SCHEDDATA jump=""1""><PLAYTHROUGH>365</PLAYTHROUGH></SCHEDDATA><PLAYERDATA>")
        For i = 1 To players.Length
            Dim p = players(i - 1)
            ' Every player is written as batting and throwing right, with status1 "A" and league
            ' "AL". Tests that need a left-hander change throws afterwards in the loaded document.
            sb.Append("<PLAYER num=""" & i & """ first=""" & p.First & """ last=""" & p.Last & """ MLB=""" & p.Team & """ MLB2="""" MLB3="""" retro=""" & p.Retro & """ bats=""R"" throws=""R"" status1=""A"" league=""AL"" season="""" age=""0"">")
            sb.Append("<PITCH hold=""+0""><STATSvsLHB>" & Zeros(81) & "</STATSvsLHB><STATSvsRHB>" & Zeros(81) & "</STATSvsRHB></PITCH>")
            sb.Append("<HIT><STATSvsLHP>" & Zeros(81) & "</STATSvsLHP><STATSvsRHP>" & Zeros(81) & "</STATSvsRHP></HIT><FIELD>")
            For k = 1 To 9
                ' Each of the 9 POS entries is a rating followed by 12 zeros. Only the player's
                ' own position carries the rating, so Yan (pos 8, rating 7) has "7~" in POS 8.
                sb.Append("<POS pos=""" & k & """>" & If(k = p.Pos, p.Rating, 0) & "~" & Zeros(12) & "</POS>")
            Next
            For k = 1 To 9
                ' The nine per-position STATS rows each have 41 fields. Only the catcher row (pos
                ' 2) gets a cERA attribute, which starts at "0".
                sb.Append("<STATS pos=""" & k & """" & If(k = 2, " cERA=""0""", "") & ">" & Zeros(41) & "</STATS>")
            Next
            Dim st As String = p.Stats
            ' Any of the 14 summary attributes missing from Stats is added as "0". The leading
            ' space in the test keeps "G=" from matching inside "GS=": for Zed's text, " G=" is
            ' found and so is " GS=", and both are kept as given.
            For Each a In {"G", "GS", "IP", "ERA", "W", "L", "SV", "AVG", "DO", "TR", "HR", "RBI", "SB", "AB"}
                If Not (" " & st).Contains(" " & a & "=") Then st &= " " & a & "=""0"""
            Next
            sb.AppendLine("</FIELD><STATS " & st.Trim & "></STATS><NOTES></NOTES></PLAYER>")
        Next
        sb.AppendLine("</PLAYERDATA><STATSDATA notes=""""><PLAYERDATA>")
        ' The STATSDATA entries repeat the player's num, name, retro and team, with a TOTAL line
        ' of 401 zero fields.
        For i = 1 To players.Length
            Dim p = players(i - 1)
            sb.AppendLine("<STATS num=""" & i & """ first=""" & p.First & """ last=""" & p.Last & """ retro=""" & p.Retro & """ team=""" & p.Team & """><TOTAL>" & Zeros(401) & "</TOTAL></STATS>")
        Next
        sb.AppendLine("</PLAYERDATA></STATSDATA></LEAGUEDATA>")
        Dim file As String = Path.Combine(Dir, name)
        IO.File.WriteAllText(file, sb.ToString())
        Return file
    End Function

    ' The open league: three players of the New York team.
    Private Function OpenLeague() As String
        ' The league has one division, East, and New York (initials NYY, retro NYA) holding
        ' players 1-3. Roe is the pitcher (pos 1), Doe is at 6 and Poe is the catcher (pos 2).
        Dim file = MakeLeague("league.X4BB", "1960", {"East"},
            {Tuple.Create("New York", "NYY", New Integer() {1, 2, 3}, "NYA")},
            {New P("Rick", "Roe", "roer001", "NYY", 1, 5),
             New P("John", "Doe", "doej001", "NYY", 6, 6),
             New P("Sam", "Poe", "poes001", "NYY", 2, 5)})
        ' The forms read the open league from these shared globals rather than from a parameter,
        ' so this setup must run before a form is created.
        [Global].BBFile = file
        [Global].FilePath = Dir
        [Global].SchedString = "SCHEDDATA"
        [Global].xmlBB.Load(file)
        ' PlayerLast is the player count, 3 here. OpenCsv uses it as the bound when it fills the
        ' importer's player list.
        [Global].PlayerLast = CShort([Global].xmlBB.SelectNodes("/LEAGUEDATA/PLAYERDATA/PLAYER").Count)
        ' The only registration given is this demo code. ImporterHidesMasterButtonsForDemoUser
        ' depends on it for the master buttons to be hidden.
        [Global].xmlUser.LoadXml("<USER><REGISTRATION><IDCode>DEMO10</IDCode></REGISTRATION></USER>")
        Return file
    End Function

    ' A source league: Boston (Zed, Yan) and Detroit (Xu, Doe) in division "American".
    Private Function SourceLeague() As String
        ' Doe in Detroit has the same retro id as Doe in the open league. Zed and Yan carry
        ' summary stats, and their tooltips in the meld list are built from them.
        Return MakeLeague("source.X4BB", "1961", {"American"},
            {Tuple.Create("Boston", "BOS", New Integer() {1, 2}, "BOS"), Tuple.Create("Detroit", "DET", New Integer() {3, 4}, "DET")},
            {New P("Al", "Zed", "zeda001", "BOS", 1, 6, "G=""33"" GS=""33"" IP=""250"" ERA=""2.90"" W=""18"" L=""9"" SV=""0"""),
             New P("Bo", "Yan", "yanb001", "BOS", 8, 7, "G=""155"" AVG="".301"" HR=""20"""),
             New P("Cy", "Xu", "xuc0001", "DET", 5, 5),
             New P("John", "Doe", "doej001", "DET", 6, 6)})
    End Function

    ' A new meld file holds one blank player, as CreateNewMeldFile writes it.
    Private Function NewMeldFile() As String
        ' Seasons, divisions and teams are all empty. The single blank player is the one a first
        ' transfer overwrites, which is why the transfer tests find their first player at
        ' PLAYER[1].
        Return MakeLeague("meld.X4BB", "1962", {}, {}, {New P("", "", "", "", 0, 0)})
    End Function

    ' What tbBtnOpenSourceFile_Click does once its dialog returns a file.
    Private Shared Sub OpenSource(f As frmMeld, file As String)
        ' The private source document is loaded in place. The division is reset to 1 before
        ' ShowSourceLeague, so the first division's teams are listed.
        CType(GetF(f, "xmlSource"), XmlDocument).Load(file)
        SetF(f, "SourceDivisionCurrent", CShort(1))
        f.ShowSourceLeague()
    End Sub

    ' What tbBtnOpenMeldFile_Click does once its dialog returns a file.
    Private Shared Sub OpenMeld(f As frmMeld, file As String)
        ' The meld document, its path, its player count and the code list must all agree before
        ' the lists are drawn. ShowMeldPlayers is private, so it is reached by reflection after
        ' ShowLeague.
        Dim xm As XmlDocument = GetF(f, "xmlMeld")
        xm.Load(file)
        SetF(f, "xmlBBnew", file)
        SetF(f, "MeldPlayerLast", CShort(xm.SelectNodes("/LEAGUEDATA/PLAYERDATA/PLAYER").Count))
        ' The code array is used from index 1, and XPath positions are 1-based too, so player i of
        ' the file fills codes(i). Transfers compare retro ids against this array to skip players
        ' already melded.
        Dim codes As String() = GetF(f, "MeldPlayerCodeList")
        For i = 1 To xm.SelectNodes("/LEAGUEDATA/PLAYERDATA/PLAYER").Count
            codes(i) = xm.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & i & "]").Attributes("retro").InnerText.Trim
        Next
        SetF(f, "MeldDivisionCurrent", CShort(1))
        f.ShowLeague()
        CallM(f, "ShowMeldPlayers")
    End Sub

    Private Shared Function Names(l As ListView) As String()
        ' Only the item texts are returned, in list order, so assertions compare both the set of
        ' players and their order.
        Return l.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray()
    End Function

    ' The import closed its CSV: the file opens with no sharing.
    Private Shared Sub AssertClosed(csv As String)
        ' FileShare.None fails with an IOException while any other handle is open, so the test
        ' fails if the import left its reader open.
        IO.File.Open(csv, IO.FileMode.Open, IO.FileAccess.ReadWrite, IO.FileShare.None).Dispose()
    End Sub

    ' What OpenCSVUniversal does once its dialog returns a file: the headings of line 1 mapped by
    ' the form's FindStatsNumberValue, the number of columns and of records,
    ' and the players' retro ids.
    Private Function OpenCsv(f As frmDataImporter, name As String, ParamArray lines As String()) As String
        Dim file = Path.Combine(Dir, name)
        ' Lines are joined with CRLF and the file ends with one, as a CSV saved on Windows does.
        IO.File.WriteAllText(file, String.Join(vbCrLf, lines) & vbCrLf)
        Dim heads = lines(0).Split(","c)
        ' Index 0 is unused: the heading of column i is mapped into sn(i), from 1 up to the column
        ' count. The size 400 bounds how many columns a test can give.
        Dim sn(400) As Integer
        ' The found-labels box is emptied first, so what FindStatsNumberValue writes into it
        ' during mapping reflects only this file's headings. RegularImport tests check that box.
        f.txtFoundLabels.Clear()
        For i = 1 To heads.Length
            sn(i) = CInt(CallM(f, "FindStatsNumberValue", heads(i - 1)))
        Next
        SetF(f, "StatsNumber", sn)
        SetF(f, "StatsCount", CShort(heads.Length))
        ' Records counts every line, the heading included, and for the BRef files also the tick
        ' line under the heading.
        SetF(f, "Records", CSng(lines.Length))
        SetF(f, "SSFile", file)
        ' The importer matches CSV retro ids against this list. Index n holds player n's retro id,
        ' the same order as PLAYER[n] in the league.
        Dim players As String() = GetF(f, "PlayerList")
        For n = 1 To [Global].PlayerLast
            players(n) = stuff.ExtractRetro(CShort(n))
        Next
        Return file
    End Function

    Private Shared Function Saved(file As String, xpath As String, Optional attr As String = "") As String
        Dim x As New XmlDocument
        x.Load(file)
        ' The file is read again from disk, so assertions check what was saved rather than the
        ' in-memory document. A path that matches nothing gives Nothing, which lets tests assert
        ' that a player or node was not written.
        Dim n As XmlElement = x.SelectSingleNode(xpath)
        If n Is Nothing Then Return Nothing
        Return If(attr = "", n.InnerText, n.GetAttribute(attr))
    End Function

    Private Shared Function Field(line As String, n As Integer) As String
        ' n is 0-based. Field("5~7~", 1) is "7".
        Return line.Split("~"c)(n)
    End Function

    Private Function ShowImporter() As frmDataImporter
        ' The league is opened before the form exists so that its load can read the season and the
        ' globals. DoEvents lets the window messages posted by Show run before the test acts.
        OpenLeague()
        Dim f As New frmDataImporter
        f.Show()
        Application.DoEvents()
        Return f
    End Function

#End Region

#Region "Meld"

    <Fact>
    Public Sub MeldListsPlayersOfSourceLeagueFile()
        ' The player list and tooltips are built from the source file's STATS attributes and
        ' positions. The first team of division 1 is Boston, so its two players are listed first.
        OpenLeague()
        Dim f As New frmMeld
        Try
            f.Show()
            OpenSource(f, SourceLeague())
            ' A team row's text is its team number followed by its name.
            Assert.Equal("1 Boston", Names(f.lstViewSourceTeams)(0))
            Assert.Equal({"Al Zed", "Bo Yan"}, Names(f.lstViewSourcePlayers))
            ' Summary attributes are shown as name-value pairs. The tooltip also carries the retro
            ' id and the position rating, such as CF-7 for Yan (position 8, rating 7).
            Assert.Contains("G-33 GS-33 IP-250 ERA-2.90 W-18 L-9", f.lstViewSourcePlayers.Items(0).ToolTipText)
            Assert.Contains("zeda001", f.lstViewSourcePlayers.Items(0).ToolTipText)
            Assert.Contains("CF-7", f.lstViewSourcePlayers.Items(1).ToolTipText)

            ' another team of the division
            f.lstViewSourceTeams.Items(1).Focused = True
            ' ListView has no PerformClick, so the private click handler is invoked with the
            ' second row focused, the same state a click on Detroit would leave.
            CallM(f, "lstViewSourceTeams_Click", f.lstViewSourceTeams, EventArgs.Empty)
            Assert.Equal({"Cy Xu", "John Doe"}, Names(f.lstViewSourcePlayers))

            ' every player of the file
            f.TabControl1.SelectedTab = f.TabPage2
            ' DoEvents lets the tab switch complete before the all-players button is pressed. The
            ' list then holds every player of the file in file order, from both teams.
            Application.DoEvents()
            f.btnAllPlayers.PerformClick()
            Assert.Equal({"Al Zed", "Bo Yan", "Cy Xu", "John Doe"}, Names(f.lstViewSourcePlayers))
            ' The button's colour marks that the all-players view is on.
            Assert.Equal(Drawing.Color.SaddleBrown, f.btnAllPlayers.BackColor)

            ' Select-all and select-none check and uncheck all four rows, not just one team's
            ' players.
            f.btnSourcePlayersSelectAll.PerformClick()
            Assert.Equal(4, f.lstViewSourcePlayers.CheckedItems.Count)
            f.btnSourcePlayersSelectNone.PerformClick()
            Assert.Equal(0, f.lstViewSourcePlayers.CheckedItems.Count)
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub MeldTransferCopiesCheckedPlayersIntoMeldFile()
        ' The shared setup of the meld tests: open the meld file first, then the source file.
        ' Select-all checks only Boston's two players, which are the ones shown.
        OpenLeague()
        Dim meld = NewMeldFile()
        Dim f As New frmMeld
        Try
            f.Show()
            OpenMeld(f, meld)
            OpenSource(f, SourceLeague())
            f.btnSourcePlayersSelectAll.PerformClick()
            f.btnTransfer.PerformClick()

            Assert.Equal("2 players transferred", f.lblTransferInfo.Text)
            Assert.Equal({"Al Zed", "Bo Yan"}, Names(f.lstViewMeldPlayers))
            ' the blank player of the new file is replaced, the second one appended
            Assert.Equal("Zed", Saved(meld, "/LEAGUEDATA/PLAYERDATA/PLAYER[1]", "last"))
            ' The blank player keeps its slot: Zed becomes player 1 with num "1", and a plain
            ' transfer sets status1 to "A". Zed's IP of 250 is carried over from the source STATS.
            Assert.Equal("1", Saved(meld, "/LEAGUEDATA/PLAYERDATA/PLAYER[1]", "num"))
            Assert.Equal("A", Saved(meld, "/LEAGUEDATA/PLAYERDATA/PLAYER[1]", "status1"))
            Assert.Equal("2", Saved(meld, "/LEAGUEDATA/PLAYERDATA/PLAYER[2]", "num"))
            Assert.Equal("250", Saved(meld, "/LEAGUEDATA/PLAYERDATA/PLAYER[1]/STATS", "IP"))
            Assert.Null(Saved(meld, "/LEAGUEDATA/PLAYERDATA/PLAYER[3]"))
            ' each has its stats entry with a zeroed TOTAL line
            Assert.Equal("Yan", Saved(meld, "/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[2]", "last"))
            ' Each transferred player also gets a STATSDATA entry with its team initials and a
            ' TOTAL line of 401 zeros.
            Assert.Equal("BOS", Saved(meld, "/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[2]", "team"))
            Assert.Equal(Zeros(401), Saved(meld, "/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[2]/TOTAL"))

            ' players already in the meld file (same retro id) are not copied again
            f.btnTransfer.PerformClick()
            ' The retro ids recorded at open and at transfer make the second press find both
            ' players already present, so the count is 0 and no PLAYER[3] appears.
            Assert.Equal("0 players transferred", f.lblTransferInfo.Text)
            Assert.Null(Saved(meld, "/LEAGUEDATA/PLAYERDATA/PLAYER[3]"))
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub MeldTransferToTeamFillsFirstEmptyRosterSlots()
        ' Detroit is shown and only its second row, Doe, is checked. A transfer to a team both
        ' melds the player and places him on the chosen roster.
        OpenLeague()
        Dim meld = NewMeldFile()
        Dim f As New frmMeld
        Try
            f.Show()
            OpenMeld(f, meld)
            OpenSource(f, SourceLeague())
            f.lstViewSourceTeams.Items(1).Focused = True
            CallM(f, "lstViewSourceTeams_Click", f.lstViewSourceTeams, EventArgs.Empty)
            f.lstViewSourcePlayers.Items(1).Checked = True

            ' the third team of meld division 2
            f.btnMeldDiv2.PerformClick()
            ' Division 2 lists teams 11-20, so its third row is team 13, which the label below
            ' reports.
            f.lstViewMeldTeams.Items(2).Focused = True
            CallM(f, "lstViewMeldTeams_Click", f.lstViewMeldTeams, EventArgs.Empty)
            f.btnTransferToTeam.PerformClick()
            ' Doe overwrites the blank player, so he is player 1. A transfer to a team sets
            ' status1 to "N", while a plain transfer sets "A". The team's first roster slot holds
            ' his meld number and retro id.
            Assert.Equal("1 players on team 13", f.lblTransferInfo.Text)
            Assert.Equal("Doe", Saved(meld, "/LEAGUEDATA/PLAYERDATA/PLAYER[1]", "last"))
            Assert.Equal("N", Saved(meld, "/LEAGUEDATA/PLAYERDATA/PLAYER[1]", "status1"))
            Assert.Equal("1", Saved(meld, "/LEAGUEDATA/LEAGUE/TEAMDATA[13]/PLAYERS/PLAYER[1]"))
            Assert.Equal("doej001", Saved(meld, "/LEAGUEDATA/LEAGUE/TEAMDATA[13]/PLAYERS/PLAYER[1]", "retro"))

            ' Doe, already melded and on the team, is neither copied nor placed again
            f.lstViewSourcePlayers.Items(0).Checked = True
            ' With Doe still checked and Xu now checked too, only Xu is added, as player 2, and he
            ' goes into the next empty slot. Slot 3 stays "0", so Doe is not placed twice.
            f.btnTransferToTeam.PerformClick()
            Assert.Equal("Xu", Saved(meld, "/LEAGUEDATA/PLAYERDATA/PLAYER[2]", "last"))
            Assert.Null(Saved(meld, "/LEAGUEDATA/PLAYERDATA/PLAYER[3]"))
            Assert.Equal("2", Saved(meld, "/LEAGUEDATA/LEAGUE/TEAMDATA[13]/PLAYERS/PLAYER[2]"))
            Assert.Equal("0", Saved(meld, "/LEAGUEDATA/LEAGUE/TEAMDATA[13]/PLAYERS/PLAYER[3]"))
        Finally
            f.Dispose()
        End Try
    End Sub

    ' Answers the dialogs the action opens, in order: the button to press, then the text or file
    ' name to fill in. A dialog with no answer left is closed. Returns the answers left over plus
    ' the dialogs closed unanswered, so 0 means each dialog came as expected and none more.
    Private Shared Function Answering(action As Action, ParamArray answers As String()()) As Integer
        ' Every answer is queued before the action runs, because the dialogs open modally inside
        ' it. The counts are read before the watch is disposed.
        Using w As New DialogWatch
            For Each a In answers
                w.Answers.Enqueue(a)
            Next
            action()
            ' For example, with answers {"OK","1981"}, {"Save",file} and {"OK"}, three dialogs
            ' that each take one answer leave 0 in the queue and 0 unexpected, so the test asserts
            ' 0.
            Return w.Answers.Count + w.Unexpected.Count
        End Using
    End Function

    <Fact>
    Public Sub ImporterCreateNewPlayerFileWritesBlankLeague()
        ' Three dialogs appear in order: the year prompt, the save dialog and a final message. The
        ' new file is written at the chosen path and its name is shown in the info box.
        Dim f = ShowImporter()
        Try
            Dim file = Path.Combine(Dir, "players1981.X4BB")
            Assert.Equal(0, Answering(Sub() f.CreateNewPlayerFileToolStripMenuItem.PerformClick(), {"OK", "1981"}, {"Save", file}, {"OK"}))
            Assert.Equal(file, f.tbTxtInfo.Text)
            Assert.Equal("1981", Saved(file, "/LEAGUEDATA/SEASON"))
            Assert.Equal("", Saved(file, "/LEAGUEDATA/PLAYERDATA/PLAYER[1]", "last"))
            ' the team and league STATS nodes are added (UpdateBBFile)
            Assert.NotNull(Saved(file, "/LEAGUEDATA/LEAGUE/TEAMDATA[80]/STATS/FIELD[10]"))
            ' The new file has the added STATS nodes down to the last team and the third league
            ' block. The global league still says 1960, so the new file was built in a separate
            ' document.
            Assert.NotNull(Saved(file, "/LEAGUEDATA/LEAGUE/STATS[3]/PITCH[3]"))
            ' the open league is left as it was
            Assert.Equal("1960", [Global].xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText)
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub MeldCreateNewFileLoadsItAndCancelKeepsIt()
        ' Creating a meld file takes four dialogs: year, save, and two messages. It also loads the
        ' file as the current meld, both in memory and as the path in xmlBBnew.
        OpenLeague()
        Dim f As New frmMeld
        Try
            f.Show()
            Dim file = Path.Combine(Dir, "meld1976.X4BB")
            Assert.Equal(0, Answering(Sub() f.tbBtnCreateNewFile.PerformClick(), {"OK", "1976"}, {"Save", file}, {"OK"}, {"OK"}))
            Assert.Equal(file, GetF(f, "xmlBBnew"))
            Assert.Equal("Meld File: " & file, f.lblMeldFile.Text)
            Assert.Equal("1976", CType(GetF(f, "xmlMeld"), XmlDocument).SelectSingleNode("/LEAGUEDATA/SEASON").InnerText)
            Assert.Equal("1976", Saved(file, "/LEAGUEDATA/SEASON"))
            Assert.NotNull(Saved(file, "/LEAGUEDATA/LEAGUE/TEAMDATA[80]/STATS/FIELD[10]"))

            ' no year: only the program's own message, and the meld file stays the same
            Assert.Equal(0, Answering(Sub() f.CreateNewMeldFileToolStripMenuItem.PerformClick(), {"Cancel"}, {"OK"}))
            ' A cancelled year prompt produces one OK message and leaves xmlBBnew on the earlier
            ' file.
            Assert.Equal(file, GetF(f, "xmlBBnew"))
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub MeldOpenMeldFileShowsTeamsAndPlayersAndUpdatesIt()
        OpenLeague()
        ' The meld file has one division named East and one team, Aces, with two players. Its
        ' retro code is empty, unlike the source files.
        Dim meld = MakeLeague("meld.X4BB", "1962", {"East"},
            {Tuple.Create("Aces", "ACE", New Integer() {1, 2}, "")},
            {New P("Al", "Zed", "zeda001", "ACE", 1, 6), New P("Bo", "Yan", "yanb001", "ACE", 8, 7)})
        Dim f As New frmMeld
        Try
            f.Show()
            Assert.Equal(0, Answering(Sub() f.tbBtnOpenMeldFile.PerformClick(), {"Open", meld}))
            Assert.Equal("Meld File: " & meld, f.lblMeldFile.Text)
            ' A division always lists 10 team rows, even when only one of them is named.
            Assert.Equal(10, f.lstViewMeldTeams.Items.Count)
            Assert.Equal("1 Aces", Names(f.lstViewMeldTeams)(0))
            Assert.Equal("East", f.txtMeldDivisionName.Text)
            Assert.Equal({"Al Zed", "Bo Yan"}, Names(f.lstViewMeldPlayers))
            ' opening brings the file up to date: team STATS get HIT and FIELD lines
            Assert.NotNull(Saved(meld, "/LEAGUEDATA/LEAGUE/TEAMDATA[1]/STATS/FIELD[10]"))
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub MeldTransferTeamNamesCopiesSourceDivisionToMeldDivision()
        OpenLeague()
        Dim meld = NewMeldFile()
        Dim f As New frmMeld
        Try
            f.Show()
            OpenMeld(f, meld)
            OpenSource(f, SourceLeague())
            f.btnMeldDiv2.PerformClick()
            ' The Yes answers the confirmation and " 61" is the suffix text. It is appended as
            ' typed, leading space included, so "American" becomes "American 61".
            Assert.Equal(0, Answering(Sub() f.btnTransferTeamNames.PerformClick(), {"Yes"}, {"OK", " 61"}))

            ' Source division 1 goes into meld division 2, the one chosen by btnMeldDiv2. Its
            ' first two teams land in teams 11 and 12, and the suffix is added to the names and
            ' initials.
            Assert.Equal("American 61", Saved(meld, "/LEAGUEDATA/LEAGUE/DIVISIONS/DIVISION[2]"))
            Assert.Equal("Boston 61", Saved(meld, "/LEAGUEDATA/LEAGUE/TEAMDATA[11]/TEAMNAME"))
            Assert.Equal("BOS 61", Saved(meld, "/LEAGUEDATA/LEAGUE/TEAMDATA[11]/TEAMINITIALS"))
            ' The retro attribute is copied without the suffix.
            Assert.Equal("DET", Saved(meld, "/LEAGUEDATA/LEAGUE/TEAMDATA[12]/TEAMINITIALS", "retro"))
            ' rosters are cleared
            Assert.Equal("0", Saved(meld, "/LEAGUEDATA/LEAGUE/TEAMDATA[11]/PLAYERS/PLAYER[1]"))
            ' Copied teams start with empty rosters: each slot holds "0" with an empty retro id.
            Assert.Equal("", Saved(meld, "/LEAGUEDATA/LEAGUE/TEAMDATA[11]/PLAYERS/PLAYER[1]", "retro"))
            ' an empty source team stays empty (no team named by the extension alone)
            Assert.Equal("", Saved(meld, "/LEAGUEDATA/LEAGUE/TEAMDATA[13]/TEAMNAME"))
            ' The source has only two teams, so team 13 gets neither a name nor initials, not even
            ' the bare suffix.
            Assert.Equal("", Saved(meld, "/LEAGUEDATA/LEAGUE/TEAMDATA[13]/TEAMINITIALS"))
            Assert.Equal("11 Boston 61", Names(f.lstViewMeldTeams)(0))
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub MeldTransfersPlayersCheckedInTheAllPlayersList()
        OpenLeague()
        Dim meld = NewMeldFile()
        Dim f As New frmMeld
        Try
            f.Show()
            OpenMeld(f, meld)
            OpenSource(f, SourceLeague())
            ' This transfer starts from the all-players view. Toggling the selection all, none,
            ' all leaves all four checked, and all four are melded in file order.
            f.TabControl1.SelectedTab = f.TabPage2
            Application.DoEvents()
            f.btnAllPlayers.PerformClick()
            f.btnSourcePlayersSelectAll.PerformClick()
            f.btnSourcePlayersSelectNone.PerformClick()
            f.btnSourcePlayersSelectAll.PerformClick()
            f.btnTransfer.PerformClick()
            Assert.Equal("4 players transferred", f.lblTransferInfo.Text)
            Assert.Equal({"Al Zed", "Bo Yan", "Cy Xu", "John Doe"}, Names(f.lstViewMeldPlayers))
            Assert.Equal("Doe", Saved(meld, "/LEAGUEDATA/PLAYERDATA/PLAYER[4]", "last"))
            Assert.Equal("4", Saved(meld, "/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[4]", "num"))
        Finally
            f.Dispose()
        End Try
    End Sub

#End Region

#Region "Data importer"

    <Fact>
    Public Sub ImporterHidesMasterButtonsForDemoUser()
        Dim f = ShowImporter()
        Try
            ' The season box is filled from the open league's SEASON when the form is shown.
            Assert.Equal("1960", f.txtSeason.Text)
            Assert.True(f.tbBtnRegular.Available)
            Assert.False(f.tbBtnUBR.Available)
            Assert.False(f.tbBtnUZR.Available)
            Assert.False(f.tbBtnXtraBaseTaken.Available)
        Finally
            f.Dispose()
        End Try
    End Sub

    ' Boston as team 2 (retro BOS), and the team initials Form1 caches when it shows the league.
    Private Shared Sub AddBoston()
        ' Team 2 gets both its initials and its retro code as BOS, so CSV rows naming BOS can be
        ' matched to a league team.
        Dim ti As XmlElement = [Global].xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[2]/TEAMINITIALS")
        ti.InnerText = "BOS"
        ti.SetAttribute("retro", "BOS")
        ' The cached initials arrays are indexed by team number, from 1 to 80. Team 1 caches NYY
        ' and NYA from OpenLeague, and the empty teams cache empty strings.
        For i = 1 To 80
            ti = [Global].xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & i & "]/TEAMINITIALS")
            [Global].TeamInitials(i) = ti.InnerText.Trim
            [Global].RetroInitials(i) = ti.GetAttribute("retro").Trim
        Next
        ' This value is the prefix of the GAME texts that AddSchedule is given in these tests.
        [Global].LeagueInitials = "L1960"
    End Sub

    ' The 365 days of SCHEDDATA and SCHEDDATAB, as a new league has them, holding the given games
    ' (day, GAME text).
    Private Shared Sub AddSchedule(ParamArray games As Tuple(Of Integer, String)())
        ' The same games are written into both schedules. Tests read some games from SCHEDDATA and
        ' others from SCHEDDATAB.
        Dim x = [Global].xmlBB
        For Each root In {"SCHEDDATA", "SCHEDDATAB"}
            Dim sd As XmlNode = x.SelectSingleNode("/LEAGUEDATA/" & root)
            ' MakeLeague writes SCHEDDATA but not SCHEDDATAB, so SCHEDDATAB is created and placed
            ' right after SCHEDDATA. The order of the two loop entries matters, because this
            ' insertion needs SCHEDDATA to exist.
            If sd Is Nothing Then sd = x.DocumentElement.InsertAfter(x.CreateElement(root), x.SelectSingleNode("/LEAGUEDATA/SCHEDDATA"))
            For d = 1 To 365
                ' SCHEDDATA already holds a PLAYTHROUGH child. XPath TODAY[d] counts only TODAY
                ' elements, so day d is still TODAY[d].
                Dim today = sd.AppendChild(x.CreateElement("TODAY"))
                For Each g In games
                    ' Games of the same day keep their argument order. Two games on day 4 become
                    ' GAME[1] and GAME[2].
                    If g.Item1 = d Then today.AppendChild(x.CreateElement("GAME")).InnerText = g.Item2
                Next
            Next
        Next
    End Sub

    <Fact>
    Public Sub TeamImportTalliesTeamPitchingHittingAndFieldingOnce()
        Dim f = ShowImporter()
        Try
            AddBoston()
            ' UpdateBBFile adds the team HIT and FIELD lines that MakeLeague leaves out. Without
            ' them, the HIT and FIELD paths below would return Nothing.
            stuff.UpdateBBFile([Global].xmlBB, [Global].BBFile, f.tbTxtInfo, f.ProgressBar1)
            ' top of the 1st: Roe (NYA) gets three Boston batters out; bottom: Doe homers, walks, reaches on an error
            OpenCsv(f, "team.csv",
                "RETRO GAME ID,RETRO VIS,RETRO BATTING TEAM,RETRO INNING,RETRO BATTER,RETRO BATTER HAND,RETRO PITCHER,RETRO PITCHER HAND,RETRO RESULT CODE,RETRO DP,RETRO RBI,RETRO BATTED BALL TYPE,RETRO PUTOUT1,RETRO PUTOUT2,RETRO ASSIST1,RETRO ERROR1",
                "NYA196004120,BOS,0,1,bosa001,L,roer001,R,20,F,0,L,0,0,0,0",
                "NYA196004120,BOS,0,1,bosb001,L,roer001,R,3,F,0,,2,0,0,0",
                "NYA196004120,BOS,0,1,bosa001,L,roer001,R,2,T,0,G,4,3,6,0",
                "NYA196004120,BOS,1,1,doej001,R,bosp001,L,23,F,1,F,0,0,0,0",
                "NYA196004120,BOS,1,1,doej001,R,bosp001,L,14,F,0,,0,0,0,0",
                "NYA196004120,BOS,1,1,doej001,R,bosp001,L,18,F,0,G,0,0,0,6")
            ' The first three rows have Boston batting (batting team 0) against Roe. The last
            ' three have New York batting against bosp001, who throws left.
            f.tbBtnTeamImport.PerformClick()

            Dim tm = "/LEAGUEDATA/LEAGUE/TEAMDATA[1]/STATS/"
            Dim p3 = Saved([Global].BBFile, tm & "PITCH[3]")
            ' outs, AB, H, SO, G, GS
            Assert.Equal({"3", "3", "1", "1", "1", "1"}, {Field(p3, 0), Field(p3, 5), Field(p3, 1), Field(p3, 9), Field(p3, 17), Field(p3, 19)})
            ' All three Boston batters hit left, so the 3 at-bats show up both in the vs-left line
            ' PITCH[1] and in the total line PITCH[3].
            Assert.Equal("3", Field(Saved([Global].BBFile, tm & "PITCH[1]"), 5))
            ' New York's hitting against a left-hander goes to HIT[1]. Of Doe's three rows, the
            ' walk adds no at-bat, so AB is 2 and BB is 1.
            Dim h1 = Saved([Global].BBFile, tm & "HIT[1]")
            ' vs the left-handed pitcher: AB, H, HR, RBI, BB, G
            Assert.Equal({"2", "1", "1", "1", "1", "1"}, {Field(h1, 5), Field(h1, 1), Field(h1, 4), Field(h1, 7), Field(h1, 8), Field(h1, 15)})
            ' fielding: each putout, assist, double play and game counted once
            Assert.Equal({"1", "1", "3"}, {Field(Saved([Global].BBFile, tm & "FIELD[1]"), 1), Field(Saved([Global].BBFile, tm & "FIELD[2]"), 4), Field(Saved([Global].BBFile, tm & "FIELD[1]"), 3)})
            Assert.Equal({"1", "1"}, {Field(Saved([Global].BBFile, tm & "FIELD[6]"), 5), Field(Saved([Global].BBFile, tm & "FIELD[4]"), 7)})
            ' The error in the last row (ERROR1 = 6) comes while Boston is fielding, so it is
            ' charged to Boston's FIELD[6], not New York's.
            Dim bosSS = Saved([Global].BBFile, "/LEAGUEDATA/LEAGUE/TEAMDATA[2]/STATS/FIELD[6]")
            Assert.Equal({"1", "1"}, {Field(bosSS, 1), Field(bosSS, 6)})
            ' The league's third STATS block totals the same 3 outs as the team's PITCH[3].
            Assert.Equal("3", Field(Saved([Global].BBFile, "/LEAGUEDATA/LEAGUE/STATS[3]/PITCH[3]"), 0))
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub TeamImportCreditsWildPitchToTheCatcherWhateverTheBatterHand()
        Dim f = ShowImporter()
        Try
            AddBoston()
            stuff.UpdateBBFile([Global].xmlBB, [Global].BBFile, f.tbTxtInfo, f.ProgressBar1)
            OpenCsv(f, "wp.csv",
                "RETRO GAME ID,RETRO VIS,RETRO BATTING TEAM,RETRO INNING,RETRO BATTER,RETRO BATTER HAND,RETRO PITCHER,RETRO PITCHER HAND,RETRO RESULT CODE",
                "NYA196004120,BOS,0,1,bosa001,L,roer001,R,9",
                "NYA196004120,BOS,0,1,bosb001,R,roer001,R,9")
            ' The two rows differ only in the batter's hand, L then R.
            f.tbBtnTeamImport.PerformClick()

            Dim tm = "/LEAGUEDATA/LEAGUE/TEAMDATA[1]/STATS/"
            ' Both wild pitches are credited to the catcher's FIELD[2] (field 12 is 2), and the
            ' pitcher's FIELD[1] gets none, whatever the batter's hand.
            Assert.Equal({"2", "0"}, {Field(Saved([Global].BBFile, tm & "FIELD[2]"), 12), Field(Saved([Global].BBFile, tm & "FIELD[1]"), 12)})
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub GameStartersImportWritesLineupsOfScheduledGames()
        Dim f = ShowImporter()
        Try
            AddBoston()
            ' Day 3 has one game and day 4 has two, written into both schedules. The CSV gives
            ' starters for the day-3 game and for game 2 of day 4 only.
            AddSchedule(Tuple.Create(3, "L1960-196004120201011"), Tuple.Create(4, "L1960-196004130201011"), Tuple.Create(4, "L1960-196004130201021"))
            OpenCsv(f, "starters.csv",
                "RETRO DATE,RETRO GAME NUMBER,RETRO VIS,RETRO HOM,RETRO VIS LINEUP 1,RETRO VIS POSITION 1,RETRO VIS STARTING PITCHER,RETRO HOM LINEUP 1,RETRO HOM POSITION 1,RETRO HOM STARTING PITCHER",
                "19600412,0,BOS,NYA,bosa001,8,bosp001,doej001,6,roer001",
                "19600413,2,BOS,NYA,bosb001,9,bosq001,poes001,2,roer001")
            f.tbBtnGmStarters.PerformClick()

            ' batters 1-9 and the starter, positions 1-9, then the starter's position
            Dim g = "/LEAGUEDATA/SCHEDDATA/TODAY[3]/GAME[1]"
            ' The lineup is "x", then ten ids (lineup slots 1-9, with only slot 1 filled here,
            ' then the starter), then ten positions (slots 1-9 and the starter's, 1). That is 21
            ' fields after splitting.
            Assert.Equal("x~bosa001~" & Zeros(8) & "bosp001~8~" & Zeros(8) & "1~", Saved([Global].BBFile, g, "vLineup"))
            Assert.Equal("x~doej001~" & Zeros(8) & "roer001~6~" & Zeros(8) & "1~", Saved([Global].BBFile, g, "hLineup"))
            Assert.Equal("x~poes001~" & Zeros(8) & "roer001~2~" & Zeros(8) & "1~", Saved([Global].BBFile, "/LEAGUEDATA/SCHEDDATAB/TODAY[4]/GAME[2]", "hLineup"))
            ' Game 1 of day 4 has no CSV row, so its home lineup stays empty. Game number 2 writes
            ' into GAME[2] of that day.
            Assert.Equal("", Saved([Global].BBFile, "/LEAGUEDATA/SCHEDDATA/TODAY[4]/GAME[1]", "hLineup"))
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub RostersImportListsPlayersOfEachGameIncludingDoubleheaderAndLastRow()
        Dim f = ShowImporter()
        Try
            AddBoston()
            AddSchedule(Tuple.Create(3, "L1960-196004120201011"), Tuple.Create(4, "L1960-196004130201011"), Tuple.Create(4, "L1960-196004130201021"))
            ' The game ids end in 0, 1 and 2 for a single game and the two halves of a
            ' doubleheader. Doe is a runner only in the last row.
            OpenCsv(f, "rosters.csv",
                "RETRO GAME ID,RETRO GAME NUMBER,RETRO VIS,RETRO BATTING TEAM,RETRO BATTER,RETRO PITCHER,RETRO C,RETRO SS,RETRO RUNNER1",
                "NYA196004120,0,BOS,0,bosa001,roer001,poes001,doej001,",
                "NYA196004131,1,BOS,1,doej001,bosp001,,,",
                "NYA196004132,2,BOS,0,bosa001,roer001,,,",
                "NYA196004132,2,BOS,1,poes001,bosp001,,,doej001")
            f.tbBtnRosters.PerformClick()

            ' league players only: fielders, pitcher, batter and runners of the home team
            Assert.Equal("x~poes001~doej001~roer001~" & Zeros(37), Saved([Global].BBFile, "/LEAGUEDATA/SCHEDDATA/TODAY[3]/GAME[1]", "hRoster"))
            ' Boston has no league players, so its roster keeps all 40 zero fields after "x".
            Assert.Equal("x~" & Zeros(40), Saved([Global].BBFile, "/LEAGUEDATA/SCHEDDATA/TODAY[3]/GAME[1]", "vRoster"))
            ' In the first game of the doubleheader New York bats (batting team 1), so batter Doe
            ' is listed for the home side.
            Assert.Equal("x~doej001~" & Zeros(39), Saved([Global].BBFile, "/LEAGUEDATA/SCHEDDATA/TODAY[4]/GAME[1]", "hRoster"))
            ' The last row's runner Doe is included, so the final row of the file is read. Roe and
            ' Poe come from the earlier row of that game.
            Assert.Equal("x~roer001~poes001~doej001~" & Zeros(37), Saved([Global].BBFile, "/LEAGUEDATA/SCHEDDATAB/TODAY[4]/GAME[2]", "hRoster"))
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub LineupSlotsImportCountsBattingOrderByPitcherHand()
        Dim f = ShowImporter()
        Try
            ' Poe is made left-handed and Doe's first vs-left field is preset to 12, which the
            ' assertions later expect to be kept.
            [Global].xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[3]").Attributes("throws").Value = "L"
            [Global].xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[2]/HIT/STATSvsLHP").InnerText = "12~" & Zeros(80)
            OpenCsv(f, "slots.csv", "RETRO BATTER,RETRO PITCHER,RETRO LINEUP SLOT,RETRO BATTER EVENT FLAG",
                "doej001,poes001,2,T", "doej001,poes001,2,F", "doej001,roer001,4,T", "doej001,roer001,4,T", "poes001,roer001,9,T")
            ' Only rows flagged T count. Slot 2 against Poe (L) puts 1 in field 33 of the vs-left
            ' line. Slot 4 twice against Roe (R) puts 2 in field 35 of the vs-right line.
            f.tbBtnLineupSlots.PerformClick()

            ' slot n is field 31+n; the other fields are kept
            Dim lhp = Saved([Global].BBFile, "/LEAGUEDATA/PLAYERDATA/PLAYER[2]/HIT/STATSvsLHP")
            Dim rhp = Saved([Global].BBFile, "/LEAGUEDATA/PLAYERDATA/PLAYER[2]/HIT/STATSvsRHP")
            Assert.Equal({"12", "1", "0"}, {Field(lhp, 0), Field(lhp, 33), Field(lhp, 35)})
            Assert.Equal({"0", "2"}, {Field(rhp, 33), Field(rhp, 35)})
            ' Poe batting ninth against a right-hander lands in field 31+9 = 40 of his vs-right
            ' line.
            Assert.Equal("1", Field(Saved([Global].BBFile, "/LEAGUEDATA/PLAYERDATA/PLAYER[3]/HIT/STATSvsRHP"), 40))
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ManagerProfileCountsSituationsForBattingAndFieldingTeams()
        Dim f = ShowImporter()
        Try
            AddBoston()
            Dim x = [Global].xmlBB
            ' The league and team baseline nodes are created here, so the profile import has
            ' targets to write into.
            x.SelectSingleNode("/LEAGUEDATA/LEAGUE").AppendChild(x.CreateElement("BASELINES")).AppendChild(x.CreateElement("LGBASELINE"))
            For t = 1 To 80
                x.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t & "]").AppendChild(x.CreateElement("COACH")).AppendChild(x.CreateElement("TMBASELINE"))
            Next
            OpenCsv(f, "manager.csv",
                "RETRO GAME ID,RETRO VIS,RETRO HOM,RETRO BATTING TEAM,RETRO INNING,RETRO OUTS,RETRO VIS SCORE,RETRO HOME SCORE,RETRO RESULT CODE,RETRO SH,RETRO RUNNER1,RETRO RUNNER2,RETRO RUNNER3,RETRO SB1,RETRO RUNNERDEST1",
                "NYA196004120,BOS,NYA,0,1,0,0,0,20,F,bosa001,,,F,3",
                "NYA196004120,BOS,NYA,1,2,1,1,0,15,F,,doej001,,F,0",
                "NYA196004120,BOS,NYA,0,7,2,1,0,2,T,bosa001,,,T,0",
                "NYA196004120,BOS,NYA,0,8,0,1,2,15,F,,,,F,0")
            f.tbBtnManagerProfile.PerformClick()

            ' field (((action*3+outs)*3+inning)*8+runners)*11+score; score 6 = batting team one run behind
            Dim nya = Saved([Global].BBFile, "/LEAGUEDATA/LEAGUE/TEAMDATA[1]/COACH/TMBASELINE")
            Dim bos = Saved([Global].BBFile, "/LEAGUEDATA/LEAGUE/TEAMDATA[2]/COACH/TMBASELINE")
            ' The formula gives 6×3×3×8×11 = 4752 fields, each ending in "~", so counting the
            ' separators gives the field count.
            Assert.Equal(4752, nya.Split("~"c).Length - 1)
            ' NYA bats (1 out, runner on 2nd) and gives the 8th-inning walk; BOS gives the 2nd-inning one
            Assert.Equal({"1", "1", "0"}, {Field(nya, 292), Field(nya, 4142), Field(nya, 4252)})
            ' Row 2, with New York batting in the 2nd, 1 out, Doe on 2nd and down 1-0, gives
            ' ((0×3+1)×3+0)×8+2 = 26, and 26×11+6 = 292 in New York's line. The walk in that row
            ' counts under the fielding team, Boston, at 4252.
            Assert.Equal({"1", "0", "1"}, {Field(bos, 4252), Field(bos, 4142), Field(bos, 182)})
            ' BOS: runner from 1st to 3rd on a single (chance and taken), sacrifice, steal
            Assert.Equal({"1", "1", "1", "1"}, {Field(bos, 1584), Field(bos, 1848), Field(bos, 1508), Field(bos, 3092)})
            Dim lg = Saved([Global].BBFile, "/LEAGUEDATA/LEAGUE/BASELINES/LGBASELINE")
            ' The league baseline receives both walks, at 4142 and 4252, whichever team gave them.
            Assert.Equal({"1", "1"}, {Field(lg, 4142), Field(lg, 4252)})
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub RegularImportWritesSplitsFromVsRows()
        Dim f = ShowImporter()
        Try
            ' One player has two rows, split by VS. The L row fills the vs-left-pitcher line and
            ' the R row the vs-right one.
            OpenCsv(f, "regular.csv",
                "LAST,FIRST,TEAM,VS,H-AB,H-H,H-2B,H-3B,H-HR,H-RBI,H-BB,H-SO,AGE,BATS,THROWS,LEAGUE",
                "Doe,John,BOS,L,100,30,5,1,4,15,10,20,27,L,R,NL",
                "Doe,John,BOS,R,300,85,15,2,10,45,30,60,27,L,R,NL")
            ' Mapping the headings in OpenCsv has already written the recognised names into this
            ' box.
            Assert.Contains("H-AB", f.txtFoundLabels.Text)
            f.tbBtnRegular.PerformClick()

            Dim lhp = Saved([Global].BBFile, "/LEAGUEDATA/PLAYERDATA/PLAYER[2]/HIT/STATSvsLHP")
            Dim rhp = Saved([Global].BBFile, "/LEAGUEDATA/PLAYERDATA/PLAYER[2]/HIT/STATSvsRHP")
            Assert.Equal({"100", "30", "5", "1", "4", "15", "10", "20"}, {Field(lhp, 5), Field(lhp, 1), Field(lhp, 2), Field(lhp, 3), Field(lhp, 4), Field(lhp, 7), Field(lhp, 8), Field(lhp, 9)})
            Assert.Equal({"300", "85", "45", "60"}, {Field(rhp, 5), Field(rhp, 1), Field(rhp, 7), Field(rhp, 9)})
            Assert.Equal("27", Saved([Global].BBFile, "/LEAGUEDATA/PLAYERDATA/PLAYER[2]", "age"))
            Assert.Equal("L", Saved([Global].BBFile, "/LEAGUEDATA/PLAYERDATA/PLAYER[2]", "bats"))
            ' Age, bats and league are taken from the CSV. The second team comes from the TEAM
            ' column, BOS, because Doe's MLB team is NYY.
            Assert.Equal("NL", Saved([Global].BBFile, "/LEAGUEDATA/PLAYERDATA/PLAYER[2]", "league"))
            ' a team other than MLB is kept as the second team
            Assert.Equal("BOS", Saved([Global].BBFile, "/LEAGUEDATA/PLAYERDATA/PLAYER[2]", "MLB2"))
            ' players missing from the file are zeroed
            Assert.Equal(Zeros(81), Saved([Global].BBFile, "/LEAGUEDATA/PLAYERDATA/PLAYER[3]/HIT/STATSvsLHP"))
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub RegularImportReadsSplitHeadingsAndSeason()
        Dim f = ShowImporter()
        Try
            OpenCsv(f, "split.csv",
                "LAST,FIRST,H-AB vsLHP,H-H vsLHP,H-AB vsRHP,H-H vsRHP,SEASON",
                "doe,john,100,30,300,85,1960")
            ' Headings that carry their split (vsLHP or vsRHP) are mapped, and lower-case names
            ' still find Doe.
            Assert.Contains("H-AB vsRHP", f.txtFoundLabels.Text)
            f.tbBtnRegular.PerformClick()

            Dim lhp = Saved([Global].BBFile, "/LEAGUEDATA/PLAYERDATA/PLAYER[2]/HIT/STATSvsLHP")
            Dim rhp = Saved([Global].BBFile, "/LEAGUEDATA/PLAYERDATA/PLAYER[2]/HIT/STATSvsRHP")
            Assert.Equal({"100", "30"}, {Field(lhp, 5), Field(lhp, 1)})
            Assert.Equal({"300", "85"}, {Field(rhp, 5), Field(rhp, 1)})
            ' The SEASON column is stored on the player.
            Assert.Equal("1960", Saved([Global].BBFile, "/LEAGUEDATA/PLAYERDATA/PLAYER[2]", "season"))
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ImporterReadsPitchRatingHeadingsInAnyCase()
        Dim f = ShowImporter()
        Try
            OpenCsv(f, "ratings.csv", "LAST,FIRST,P-RAT Pw L,P-RAT vsP L,P-RAT Prk L,P-RAT Pw R,P-RAT vsP R,P-RAT Prk R", "doe,john,1,2,3,4,5,6")
            ' Index 0 is unused and LAST and FIRST are columns 1 and 2, so Skip(3).Take(6) reads
            ' the mappings of columns 3 to 8, the six P-RAT headings.
            Assert.Equal({630, 640, 641, 650, 660, 661}, CType(GetF(f, "StatsNumber"), Integer()).Skip(3).Take(6).ToArray())
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub RegularImportCountsPitcherPassedBallsOnceWhenRowsAddUp()
        Dim f = ShowImporter()
        Try
            OpenCsv(f, "pb.csv", "LAST,FIRST,VS,POS,PB,RETRO GAME ID", "Roe,Rick,L,P,2,NYA196004120")
            f.tbBtnRegular.PerformClick()
            ' One row of 2 passed balls for Roe as pitcher lands in field 8 of his pitcher row as
            ' 2, added once and not doubled.
            Assert.Equal("2", Field(Saved([Global].BBFile, "/LEAGUEDATA/PLAYERDATA/PLAYER[1]/FIELD/STATS[1]"), 8))
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub MasterImportReadsPitcherRows()
        Dim f = ShowImporter()
        Try
            OpenCsv(f, "pitch.csv",
                "LAST,FIRST,VS,P-G,P-GS,IP,ER,P-W,P-L,P-SV,P-AB,P-H,P-HR,P-BB,P-SO",
                "Roe,Rick,R,30,30,0,0,15,8,0,175,40,4,13,35",
                "Roe,Rick,L,30,30,200.1,70,15,8,0,175,40,4,12,35")
            ' Two VS rows for Roe. The walks differ (L 12, R 13), so the assertions can tell which
            ' side each row went to.
            f.tbBtnMasterImport.PerformClick()

            Dim st = "/LEAGUEDATA/PLAYERDATA/PLAYER[1]/STATS"
            Assert.Equal("200.1", Saved([Global].BBFile, st, "IP"))
            ' ERA comes from 70 earned runs over 200.1 innings, read as 200 1/3. That gives
            ' 70×9/200.333 = 3.14.
            Assert.Equal("3.14", Saved([Global].BBFile, st, "ERA"))
            Assert.Equal("30", Saved([Global].BBFile, st, "G"))
            Assert.Equal("15", Saved([Global].BBFile, st, "W"))
            Dim lhb = Saved([Global].BBFile, "/LEAGUEDATA/PLAYERDATA/PLAYER[1]/PITCH/STATSvsLHB")
            Dim rhb = Saved([Global].BBFile, "/LEAGUEDATA/PLAYERDATA/PLAYER[1]/PITCH/STATSvsRHB")
            Assert.Equal({"175", "40", "12", "35"}, {Field(lhb, 5), Field(lhb, 1), Field(lhb, 8), Field(lhb, 9)})
            Assert.Equal({"175", "40", "13", "35"}, {Field(rhb, 5), Field(rhb, 1), Field(rhb, 8), Field(rhb, 9)})
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub WlsImportCountsWinsLossesAndSaves()
        Dim f = ShowImporter()
        Try
            OpenCsv(f, "wls.csv",
                "RETRO GAME ID,RETRO VIS,RETRO HOM,RETRO VIS SCORE,RETRO HOME SCORE,RETRO WINNING PITCHER,RETRO LOSING PITCHER,RETRO SAVING PITCHER,RETRO VIS STARTING PITCHER,RETRO HOM STARTING PITCHER",
                "NYA196004120,BOS,NYA,2,5,roer001,zedb001,doej001,zedb001,roer001",
                "NYA196004130,BOS,NYA,3,1,zedb001,roer001,,zedb001,roer001",
                "NYA196004140,BOS,NYA,0,4,roer001,zedb001,,zedb001,roer001")
            ' Three home games for New York. Roe wins two and loses one, and Doe saves the first.
            f.tbBtnWLS.PerformClick()

            Dim st = "/LEAGUEDATA/PLAYERDATA/PLAYER[1]/STATS"
            Assert.Equal({"2", "1", "0"}, {Saved([Global].BBFile, st, "W"), Saved([Global].BBFile, st, "L"), Saved([Global].BBFile, st, "SV")})
            Assert.Equal("1", Saved([Global].BBFile, "/LEAGUEDATA/PLAYERDATA/PLAYER[2]/STATS", "SV"))
            ' the home team (retro NYA) won twice, once by a shutout, and lost once
            Dim team = Saved([Global].BBFile, "/LEAGUEDATA/LEAGUE/TEAMDATA[1]/STATS/PITCH[3]")
            ' The team line holds the two wins, one loss and the shutout of the 4-0 game. The
            ' assertions include field 23 as well.
            Assert.Equal({"2", "1", "1", "1"}, {Field(team, 21), Field(team, 22), Field(team, 23), Field(team, 29)})
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub WlsImportLeavesHandSplitsOfAnUnlistedStarterUncounted()
        Dim f = ShowImporter()
        Try
            ' New York (retro NYA) visits and wins twice: first with Roe (throws R), then with a starter not in the league
            OpenCsv(f, "wlshand.csv",
                "RETRO GAME ID,RETRO VIS,RETRO HOM,RETRO VIS SCORE,RETRO HOME SCORE,RETRO VIS STARTING PITCHER,RETRO HOM STARTING PITCHER",
                "BOS196004120,NYA,BOS,5,2,roer001,zedb001",
                "BOS196004130,NYA,BOS,3,1,xxxx001,zedb001")
            ' New York is the visitor in both games. The winning starter is Roe in the first and
            ' an id outside the league in the second.
            f.tbBtnWLS.PerformClick()

            Dim l = Saved([Global].BBFile, "/LEAGUEDATA/LEAGUE/TEAMDATA[1]/STATS/PITCH[1]")
            Dim r = Saved([Global].BBFile, "/LEAGUEDATA/LEAGUE/TEAMDATA[1]/STATS/PITCH[2]")
            ' Roe throws right, so his win goes to the right-hand line PITCH[2]. The second win
            ' has no known hand and goes to neither PITCH[1] nor PITCH[2].
            Assert.Equal({"0", "1"}, {Field(l, 21), Field(r, 21)})
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub TeamInitialsImportSetsRetroCodeOfMatchingTeam()
        Dim f = ShowImporter()
        Try
            OpenCsv(f, "initials.csv", "RETRO TEAM INITIALS,COMMON TEAM INITIALS", "NY1,NYY", "BOS,XXX")
            ' Rows are matched to teams by their common initials. NYY matches team 1. XXX matches
            ' no team, so team 2's retro code stays empty.
            f.tbBtnTeamInitials.PerformClick()
            Assert.Equal("NY1", Saved([Global].BBFile, "/LEAGUEDATA/LEAGUE/TEAMDATA[1]/TEAMINITIALS", "retro"))
            Assert.Equal("", Saved([Global].BBFile, "/LEAGUEDATA/LEAGUE/TEAMDATA[2]/TEAMINITIALS", "retro"))
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub CeraImportSetsCatcherEraAndListsUnknownNames()
        Dim f = ShowImporter()
        Try
            OpenCsv(f, "cera.csv", "LAST,FIRST,CERA", "Poe,Sam,3.45", "Nobody,Known,4.00")
            ' The cERA is written on the catcher row of the matched player. Doe's stays at
            ' MakeLeague's "0". Unmatched names are listed in the nameless box as last, first.
            f.tbBtnCERA.PerformClick()
            Assert.Equal("3.45", Saved([Global].BBFile, "/LEAGUEDATA/PLAYERDATA/PLAYER[3]/FIELD/STATS[2]", "cERA"))
            Assert.Equal("0", Saved([Global].BBFile, "/LEAGUEDATA/PLAYERDATA/PLAYER[2]/FIELD/STATS[2]", "cERA"))
            Assert.Contains("Nobody, Known", f.txtNameless.Text)
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub UbrImportWritesBaseRunningAndSpeed()
        Dim f = ShowImporter()
        Try
            OpenCsv(f, "ubr.csv", "LAST,FIRST,FG UBR,FG SPD", "Doe,John,3,6", "Nobody,Known,1,1")
            f.tbBtnUBR.PerformClick()
            Dim lhp = Saved([Global].BBFile, "/LEAGUEDATA/PLAYERDATA/PLAYER[2]/HIT/STATSvsLHP")
            Assert.Equal({"3", "6"}, {Field(lhp, 70), Field(lhp, 71)})
            ' This import lists an unmatched name with no comma, unlike the CERA and BRef imports.
            Assert.Contains("Nobody Known", f.txtNameless.Text)
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub SprintSpeedImportWritesSpeed()
        Dim f = ShowImporter()
        Try
            OpenCsv(f, "sprint.csv", "LAST,FIRST,SPRINT SPEED", "Doe,John,28.4")
            f.tbBtnSprintSpeed.PerformClick()
            ' Sprint speed goes to field 72 of the vs-left line, the same field the XBT test
            ' presets.
            Assert.Equal("28.4", Field(Saved([Global].BBFile, "/LEAGUEDATA/PLAYERDATA/PLAYER[2]/HIT/STATSvsLHP"), 72))
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub UzrImportFillsFanGraphsFieldsOfThePosition()
        Dim f = ShowImporter()
        Try
            OpenCsv(f, "uzr.csv", "LAST,FIRST,TANGO POS,FG FSR,FG RPP,FG ARM,FG UZR,FG DPR,FG UBR,FG TZL", "Doe,John,SS,1,2,3,4,5,6,7")
            f.tbBtnUZR.PerformClick()
            Dim ss = Saved([Global].BBFile, "/LEAGUEDATA/PLAYERDATA/PLAYER[2]/FIELD/STATS[6]")
            ' fields 14-19 are FSR, RPP, ARM, UZR, DPR and TZL (as the player editor shows them)
            Assert.Equal({"1", "2", "3", "4", "5", "7"}, Enumerable.Range(14, 6).Select(Function(n) Field(ss, n)).ToArray())
            ' Only the SS row (STATS[6]) is filled, with the FG UBR value 6 skipped. The 3B row of
            ' the same player keeps 0 in field 14.
            Assert.Equal("0", Field(Saved([Global].BBFile, "/LEAGUEDATA/PLAYERDATA/PLAYER[2]/FIELD/STATS[5]"), 14))
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub FxImportWritesPitchMix()
        Dim f = ShowImporter()
        Try
            OpenCsv(f, "fx.csv", "LAST,FIRST,FX FB SP,FX FB PCT,FX SL SP,FX PITCHOUT", "Roe,Rick,93,55,84,1")
            f.tbBtnFX.PerformClick()
            Dim lhb = Saved([Global].BBFile, "/LEAGUEDATA/PLAYERDATA/PLAYER[1]/PITCH/STATSvsLHB")
            ' Fields 32, 33, 34 and 47 take FB speed, FB percent, SL speed and pitchouts. Field 35
            ' stays 0 because the file has no SL percent column.
            Assert.Equal({"93", "55", "84", "0", "1"}, {Field(lhb, 32), Field(lhb, 33), Field(lhb, 34), Field(lhb, 35), Field(lhb, 47)})
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub BRefHitImportAddsTotalsOfTheTickedColumns()
        Dim f = ShowImporter()
        Try
            ' line 2 ticks the columns to use; the ID links the player for later imports
            Dim csv = OpenCsv(f, "bref.csv", "LAST,FIRST,BREF ID,BREF H-G,BREF H-H,BREF H-AB", "x,x,FALSE,TRUE,FALSE,TRUE", "Doe,John,doejo01,150,115,400", "Nobody,Known,nob01,1,1,1")
            ' Only the ticked columns are imported: G (150) and AB (400). H is not ticked, so
            ' field 1 stays 0 although the row has 115.
            f.tbBtnLahmanHit.PerformClick()
            Dim lhp = Saved([Global].BBFile, "/LEAGUEDATA/PLAYERDATA/PLAYER[2]/HIT/STATSvsLHP")
            ' The BREF ID column is stored as the player's bref attribute.
            Assert.Equal({"150", "400", "0"}, {Field(lhp, 15), Field(lhp, 5), Field(lhp, 1)})
            Assert.Equal("doejo01", Saved([Global].BBFile, "/LEAGUEDATA/PLAYERDATA/PLAYER[2]", "bref"))
            Assert.Contains("Nobody, Known", f.txtNameless.Text)
            AssertClosed(csv)
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub BRefHitImportPutsIntentionalWalksInTheirOwnField()
        Dim f = ShowImporter()
        Try
            OpenCsv(f, "bref.csv", "LAST,FIRST,BREF ID,BREF H-IBB", "x,x,FALSE,TRUE", "Doe,John,doejo01,7")
            f.tbBtnLahmanHit.PerformClick()
            ' intentional walks are field 17; field 11 holds sacrifice hits
            Dim lhp = Saved([Global].BBFile, "/LEAGUEDATA/PLAYERDATA/PLAYER[2]/HIT/STATSvsLHP")
            ' With only H-IBB ticked, the 7 goes to field 17 and field 11 stays 0.
            Assert.Equal({"7", "0"}, {Field(lhp, 17), Field(lhp, 11)})
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub DefenseImportCreditsFieldersFromPlayByPlay()
        Dim f = ShowImporter()
        Try
            ' Roe pitches, Poe catches and Doe plays 1B to RF, in two games
            Dim t = ",roer001,poes001" & String.Concat(Enumerable.Repeat(",doej001", 7))
            Dim csv = OpenCsv(f, "defense.csv",
                "RETRO GAME ID,RETRO RESULT CODE,RETRO BATTER,RETRO PITCHER,RETRO C,RETRO 1B,RETRO 2B,RETRO 3B,RETRO SS,RETRO LF,RETRO CF,RETRO RF,RETRO FIELDED BY,RETRO RUNNER1,RETRO RUNNER2,RETRO RUNNER3,RETRO DP,RETRO PB,RETRO SB1,RETRO CS1,RETRO PKO1,RETRO PITCH SEQUENCE,RETRO PUTOUT1,RETRO PUTOUT2,RETRO ASSIST1,RETRO ERROR1",
                "NYA196004120,2,bat0001" & t & ",6,,,,F,F,F,F,F,BX,3,0,6,0",
                "NYA196004120,20,doej001" & t & ",8,,,,F,F,F,F,F,X,0,0,0,0",
                "NYA196004120,2,bat0001" & t & ",4,doej001,,,T,F,F,F,F,X,6,3,4,0",
                "NYA196004130,3,bat0001" & t & ",0,doej001,,,F,T,F,F,T,CB*S,2,0,0,0",
                "NYA196004130,21,doej001" & t & ",7,,bat0001,,F,F,F,F,F,X,0,0,0,7",
                "NYA196004130,2,bat0001" & t & ",1,doej001,,,F,F,T,F,F,X,3,0,1,0")
            ' Roe pitches and Poe catches in every row. Doe plays every other position, so
            ' whichever position makes a play, the credit goes to one of his position rows.
            f.tbBtnDefense.PerformClick()

            Dim pl = "/LEAGUEDATA/PLAYERDATA/PLAYER["
            ' games, innings (5 outs), assists, PB, SB, pickoffs, fielded, chances
            Dim p = Saved([Global].BBFile, pl & "1]/FIELD/STATS[1]")
            Assert.Equal({"2", "1", "1", "1", "1", "1", "1", "5"}, {Field(p, 1), Field(p, 3), Field(p, 5), Field(p, 8), Field(p, 9), Field(p, 11), Field(p, 34), Field(p, 35)})
            ' the catcher's putout, block, pickoff and plays with runners on, in his catcher row
            Dim c = Saved([Global].BBFile, pl & "3]/FIELD/STATS[2]")
            Assert.Equal({"1", "1", "1", "3"}, {Field(c, 4), Field(c, 11), Field(c, 39), Field(c, 40)})
            ' Poe's counts go only to his catcher row, and his pitcher row stays all zeros.
            Assert.Equal(Zeros(41), Saved([Global].BBFile, pl & "3]/FIELD/STATS[1]"))
            ' 1B putouts, 2B double play and pull-side weight, LF error and hit
            Assert.Equal({"3", "1", "0.8", "1", "1"}, {Field(Saved([Global].BBFile, pl & "2]/FIELD/STATS[3]"), 4), Field(Saved([Global].BBFile, pl & "2]/FIELD/STATS[4]"), 7),
                Field(Saved([Global].BBFile, pl & "2]/FIELD/STATS[4]"), 34), Field(Saved([Global].BBFile, pl & "2]/FIELD/STATS[7]"), 6), Field(Saved([Global].BBFile, pl & "2]/FIELD/STATS[7]"), 36)})

            ' the file is closed, and a second run replaces the counts
            AssertClosed(csv)
            ' The second run over the same file yields the same counts, not doubled ones, so the
            ' import replaces earlier values instead of adding to them.
            f.tbBtnDefense.PerformClick()
            c = Saved([Global].BBFile, pl & "3]/FIELD/STATS[2]")
            Assert.Equal({"1", "1", "3"}, {Field(c, 4), Field(c, 39), Field(c, 40)})
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub DefenseImportLeavesAnUnknownFielderOutOfAnEarlierRowsFielderInnings()
        Dim f = ShowImporter()
        Try
            ' Doe plays 1B to CF in both plays, and RF in the first only: a man not in the league plays it in the second
            Dim t = ",roer001,poes001" & String.Concat(Enumerable.Repeat(",doej001", 6))
            OpenCsv(f, "unknown.csv",
                "RETRO GAME ID,RETRO RESULT CODE,RETRO BATTER,RETRO PITCHER,RETRO C,RETRO 1B,RETRO 2B,RETRO 3B,RETRO SS,RETRO LF,RETRO CF,RETRO RF,RETRO FIELDED BY",
                "NYA196004120,2,bat0001" & t & ",doej001,6",
                "NYA196004120,2,bat0001" & t & ",zedz001,6")
            f.tbBtnDefense.PerformClick()

            Dim pl = "/LEAGUEDATA/PLAYERDATA/PLAYER[2]/FIELD/STATS["
            ' The SS row gets 2 in field 35 while the RF row gets 1, because the second row's
            ' right fielder is not a league player.
            Assert.Equal({"2", "1"}, {Field(Saved([Global].BBFile, pl & "6]"), 35), Field(Saved([Global].BBFile, pl & "9]"), 35)})
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub WpPbImportCountsEventsAndOpportunitiesByBases()
        Dim f = ShowImporter()
        Try
            ' a double play with a runner on 1st, a wild pitch with a runner on 3rd, a balk and a passed ball with two on and two out
            Dim csv = OpenCsv(f, "wppb.csv",
                "RETRO RESULT CODE,RETRO BATTER,RETRO BATTER HAND,RETRO PITCHER,RETRO PITCHER HAND,RETRO C,RETRO OUTS,RETRO RUNNER1,RETRO RUNNER2,RETRO RUNNER3,RETRO DP,RETRO BATTED BALL TYPE,RETRO WP,RETRO PB",
                "2,doej001,R,roer001,R,poes001,0,r1,,,T,G,F,F",
                "14,doej001,L,roer001,R,poes001,1,,,r3,F,,T,F",
                "11,doej001,R,roer001,R,poes001,2,r1,r2,,F,,F,T")
            ' Only the three rows of this file count. The second run below checks that the counts
            ' are replaced.
            f.tbBtnWPPB.PerformClick()

            ' pitcher: WP, balks, GDP, GDP and SF chances; plays with runners on by batter hand
            Dim lhb = Saved([Global].BBFile, "/LEAGUEDATA/PLAYERDATA/PLAYER[1]/PITCH/STATSvsLHB")
            Assert.Equal({"1", "1", "1", "1", "1", "1"}, {Field(lhb, 13), Field(lhb, 14), Field(lhb, 18), Field(lhb, 78), Field(lhb, 79), Field(lhb, 80)})
            ' Two of the three rows have a right-handed batter, so the vs-right line gets 2 in
            ' field 80 and the vs-left line gets 1.
            Assert.Equal("2", Field(Saved([Global].BBFile, "/LEAGUEDATA/PLAYERDATA/PLAYER[1]/PITCH/STATSvsRHB"), 80))
            ' batter: GDP, GDP and SF chances
            Dim lhp = Saved([Global].BBFile, "/LEAGUEDATA/PLAYERDATA/PLAYER[2]/HIT/STATSvsLHP")
            Assert.Equal({"1", "1", "1"}, {Field(lhp, 16), Field(lhp, 18), Field(lhp, 19)})
            ' passed ball for pitcher and catcher, the wild pitch for the catcher
            Assert.Equal("1", Field(Saved([Global].BBFile, "/LEAGUEDATA/PLAYERDATA/PLAYER[1]/FIELD/STATS[1]"), 8))
            Dim c = Saved([Global].BBFile, "/LEAGUEDATA/PLAYERDATA/PLAYER[3]/FIELD/STATS[2]")
            Assert.Equal({"1", "1"}, {Field(c, 8), Field(c, 12)})

            ' the file is closed, and a second run replaces the counts
            AssertClosed(csv)
            ' After the second run the GDP chance fields are still 1, not 2.
            f.tbBtnWPPB.PerformClick()
            lhb = Saved([Global].BBFile, "/LEAGUEDATA/PLAYERDATA/PLAYER[1]/PITCH/STATSvsLHB")
            Assert.Equal({"1", "1"}, {Field(lhb, 78), Field(lhb, 79)})
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub BRefPitchImportCopiesTickedColumnsAndSplitsTotals()
        Dim f = ShowImporter()
        Try
            ' The stored at-bats are 300 against lefties and 400 against righties, 700 in all.
            ' Strikeouts stay at zero so the split of SO can be seen.
            [Global].xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[1]/PITCH/STATSvsLHB").InnerText = "0~0~0~0~0~300~" & Zeros(75)
            [Global].xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[1]/PITCH/STATSvsRHB").InnerText = "0~0~0~0~0~400~" & Zeros(75)
            ' line 2 ticks the columns to use (not HR)
            Dim csv = OpenCsv(f, "brefp.csv", "LAST,FIRST,BREF ID,BREF P-W,BREF P-G,BREF P-GS,BREF P-IP,BREF P-AB,BREF P-HR,BREF P-SO",
                "x,x,x,TRUE,TRUE,TRUE,TRUE,TRUE,FALSE,TRUE", "Roe,Rick,roeri01,15,30,29,200.1,800,20,120", "Nobody,Known,nobod01,1,1,1,1,1,1,1")
            ' AB 800 less the stored 700 leaves 100 to split 300:400. That is 100×3/7 ≈ 43 and
            ' 100×4/7 ≈ 57, giving 343 and 457.
            f.tbBtnLahmanPitch.PerformClick()

            Dim st = "/LEAGUEDATA/PLAYERDATA/PLAYER[1]/STATS"
            Assert.Equal({"15", "30", "29", "200.1"}, {Saved([Global].BBFile, st, "W"), Saved([Global].BBFile, st, "G"), Saved([Global].BBFile, st, "GS"), Saved([Global].BBFile, st, "IP")})
            ' the 100 AB not yet split go 300:400 to the two sides; with nothing stored, all SO go to the first
            Dim lhb = Saved([Global].BBFile, "/LEAGUEDATA/PLAYERDATA/PLAYER[1]/PITCH/STATSvsLHB")
            Dim rhb = Saved([Global].BBFile, "/LEAGUEDATA/PLAYERDATA/PLAYER[1]/PITCH/STATSvsRHB")
            ' With no stored SO to weigh by, all 120 go to the vs-left line. HR is not ticked, so
            ' field 4 stays 0.
            Assert.Equal({"343", "457", "120", "0", "0"}, {Field(lhb, 5), Field(rhb, 5), Field(lhb, 9), Field(rhb, 9), Field(lhb, 4)})
            Assert.Equal({"15", "30", "29"}, {Field(lhb, 21), Field(lhb, 26), Field(lhb, 19)})
            Assert.Equal("roeri01", Saved([Global].BBFile, "/LEAGUEDATA/PLAYERDATA/PLAYER[1]", "bref"))
            Assert.Contains("Nobody, Known", f.txtNameless.Text)
            AssertClosed(csv)
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub BRefFieldImportFillsTheRowOfEachPosition()
        Dim f = ShowImporter()
        Try
            ' line 2 ticks the columns to use (not CS); Doe is found by his retro id, a DH row is passed over
            Dim csv = OpenCsv(f, "breff.csv", "LAST,FIRST,BREF ID,RETRO ID,BREF F-POS,BREF F-G,BREF F-INN,BREF F-PO,BREF F-CS,BREF F-PKO,BREF F-WP",
                "x,x,x,x,x,TRUE,TRUE,TRUE,FALSE,x,x",
                "Poe,Sam,poesa01,poes001,C,100,850.1,700,20,3,30",
                "X,Y,doejo01,doej001,SS,140,1200,220,0,0,0",
                "Poe,Sam,poesa01,poes001,DH,20,0,0,0,0,0",
                "Nobody,Known,nobod01,nobok001,1B,1,1,1,1,1,1")
            ' Only CS is marked FALSE. The x-marked PKO and WP columns are still written, as the 3
            ' and 30 below show.
            f.tbBtnLahmanField.PerformClick()

            ' G, INN, PO, CS (not ticked), WP, pickoffs
            Dim c = Saved([Global].BBFile, "/LEAGUEDATA/PLAYERDATA/PLAYER[3]/FIELD/STATS[2]")
            ' Poe's C row fills his catcher row, STATS[2]. The cERA attribute stays "0" because
            ' this file has no CERA column.
            Assert.Equal({"100", "850.1", "700", "0", "30", "3"}, {Field(c, 1), Field(c, 3), Field(c, 4), Field(c, 10), Field(c, 12), Field(c, 39)})
            Assert.Equal("0", Saved([Global].BBFile, "/LEAGUEDATA/PLAYERDATA/PLAYER[3]/FIELD/STATS[2]", "cERA"))
            ' The row named X Y is matched to Doe through retro id doej001. His SS games go to
            ' STATS[6], and his bref id is stored.
            Assert.Equal("140", Field(Saved([Global].BBFile, "/LEAGUEDATA/PLAYERDATA/PLAYER[2]/FIELD/STATS[6]"), 1))
            Assert.Equal("doejo01", Saved([Global].BBFile, "/LEAGUEDATA/PLAYERDATA/PLAYER[2]", "bref"))
            Assert.Contains("Nobody, Known", f.txtNameless.Text)
            AssertClosed(csv)
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub XbtImportCountsExtraBasesTakenAndKeepsOtherFields()
        Dim f = ShowImporter()
        Try
            ' Speed in field 72 and a 0.8 in field 34 of the LF row are preset, and the assertions
            ' expect both to survive.
            [Global].xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[2]/HIT/STATSvsLHP").InnerText = Zeros(72) & "28.4~" & Zeros(8)
            [Global].xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[2]/FIELD/STATS[7]").InnerText = Zeros(34) & "0.8~" & Zeros(6)
            ' Doe goes 1st to 3rd on a single to LF and scores from 1st on a double to CF; Poe stops at 3rd from 2nd on a single to RF
            OpenCsv(f, "xbt.csv", "RETRO RESULT CODE,RETRO FIELDED BY,RETRO LF,RETRO CF,RETRO RF,RETRO RUNNER1,RETRO RUNNER2,RETRO RUNNERDEST1,RETRO RUNNERDEST2",
                "20,7,roer001,roer001,poes001,doej001,,3,0", "20,9,roer001,roer001,poes001,,poes001,0,3", "21,8,roer001,roer001,poes001,doej001,,4,0")
            ' hidden in the demo edition: the handler is called directly
            CallM(f, "tbBtnXtraBaseTaken_Click", f.tbBtnXtraBaseTaken, EventArgs.Empty)

            Dim doe = Saved([Global].BBFile, "/LEAGUEDATA/PLAYERDATA/PLAYER[2]/HIT/STATSvsLHP")
            ' Doe has two chances and takes both: 1st to 3rd, and 1st to home. Fields 68 and 69
            ' count chances and extra bases taken.
            Assert.Equal({"2", "2", "28.4"}, {Field(doe, 68), Field(doe, 69), Field(doe, 72)})
            Dim poe = Saved([Global].BBFile, "/LEAGUEDATA/PLAYERDATA/PLAYER[3]/HIT/STATSvsLHP")
            Assert.Equal({"1", "0"}, {Field(poe, 68), Field(poe, 69)})
            ' the fielder's chances and bases given, in the row of his position
            Dim lf = Saved([Global].BBFile, "/LEAGUEDATA/PLAYERDATA/PLAYER[1]/FIELD/STATS[7]")
            Dim rf = Saved([Global].BBFile, "/LEAGUEDATA/PLAYERDATA/PLAYER[3]/FIELD/STATS[9]")
            ' The left fielder (Roe) gives up the base and the right fielder (Poe) holds Poe to
            ' one base. Each is counted in the row of the position he played.
            Assert.Equal({"1", "1", "1", "0"}, {Field(lf, 11), Field(lf, 12), Field(rf, 11), Field(rf, 12)})
            Assert.Equal("1", Field(Saved([Global].BBFile, "/LEAGUEDATA/PLAYERDATA/PLAYER[1]/FIELD/STATS[8]"), 12))
            Assert.Equal("0.8", Field(Saved([Global].BBFile, "/LEAGUEDATA/PLAYERDATA/PLAYER[2]/FIELD/STATS[7]"), 34))
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub CgImportCountsGamesAndCompleteGamesOfEveryGame()
        Dim f = ShowImporter()
        Try
            ' Roe starts three home games; Poe relieves him in the second; Boston scores in none of the other two
            Dim csv = OpenCsv(f, "cg.csv", "RETRO GAME ID,RETRO VIS,RETRO BATTING TEAM,RETRO INNING,RETRO PITCHER,RETRO VIS SCORE,RETRO HOME SCORE,RETRO PUTOUT1,RETRO PUTOUT2",
                "NYA196004120,BOS,0,1,roer001,0,0,3,0",
                "NYA196004120,BOS,1,1,bosp001,0,0,8,0",
                "NYA196004120,BOS,0,9,roer001,0,3,6,4",
                "NYA196004130,BOS,0,1,roer001,0,0,3,0",
                "NYA196004130,BOS,0,7,poes001,2,1,5,0",
                "NYA196004140,BOS,0,1,roer001,0,0,3,0")
            ' hidden in the demo edition: the handler is called directly
            CallM(f, "tbBtnCG_Click", f.tbBtnCG, EventArgs.Empty)

            ' Roe starts all three home games, so G and GS are both 3.
            Dim st = "/LEAGUEDATA/PLAYERDATA/PLAYER[1]/STATS"
            Assert.Equal({"3", "3"}, {Saved([Global].BBFile, st, "G"), Saved([Global].BBFile, st, "GS")})
            ' outs as a starter (5 = 1.2 innings), complete games, shutouts
            Dim lhb = Saved([Global].BBFile, "/LEAGUEDATA/PLAYERDATA/PLAYER[1]/PITCH/STATSvsLHB")
            ' Roe is relieved in the 7th of the second game. He has 5 outs as a starter, written
            ' as 1.2 innings (1 inning plus 2 outs), and two complete games, both shutouts.
            Assert.Equal({"1.2", "2", "2"}, {Field(lhb, 27), Field(lhb, 28), Field(lhb, 29)})
            Assert.Equal("3", Field(Saved([Global].BBFile, "/LEAGUEDATA/PLAYERDATA/PLAYER[1]/FIELD/POS[1]"), 1))
            Assert.Equal("1", Field(Saved([Global].BBFile, "/LEAGUEDATA/PLAYERDATA/PLAYER[3]/FIELD/STATS[1]"), 1))
            Assert.Equal("2", Field(Saved([Global].BBFile, "/LEAGUEDATA/LEAGUE/TEAMDATA[1]/STATS/PITCH[3]"), 28))
            AssertClosed(csv)
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub CgImportKeepsTheOtherPitcherFieldingStats()
        Dim f = ShowImporter()
        Try
            Dim stats = "/LEAGUEDATA/PLAYERDATA/PLAYER[1]/FIELD/STATS[1]"
            Dim old = Zeros(41).Split("~"c)
            ' Fields 14, 36 and 40 of Roe's pitcher row are preset. The import must leave them
            ' while it sets fields 1 and 2.
            old(14) = "3" : old(36) = "0.9" : old(40) = "12"
            [Global].xmlBB.SelectSingleNode(stats).InnerText = String.Join("~", old)
            OpenCsv(f, "cgfield.csv", "RETRO GAME ID,RETRO VIS,RETRO BATTING TEAM,RETRO INNING,RETRO PITCHER,RETRO VIS SCORE,RETRO HOME SCORE,RETRO PUTOUT1,RETRO PUTOUT2",
                "NYA196004120,BOS,0,1,roer001,0,0,3,0")
            CallM(f, "tbBtnCG_Click", f.tbBtnCG, EventArgs.Empty)

            Dim st = Saved([Global].BBFile, stats)
            Assert.Equal({"1", "1", "3", "0.9", "12"}, {Field(st, 1), Field(st, 2), Field(st, 14), Field(st, 36), Field(st, 40)})
        Finally
            f.Dispose()
        End Try
    End Sub

#End Region

    <Fact>
    Public Sub TeamImportAndManagerProfileCloseTheFileWhenRetroInitialsAreUnset()
        Dim f = ShowImporter()
        Try
            ' Team 1 is given no retro code, so no row can be matched to it. Each import shows one
            ' OK message, and both must still release the CSV.
            CType([Global].xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[1]/TEAMINITIALS"), XmlElement).SetAttribute("retro", "")
            Dim csv = OpenCsv(f, "team.csv", "RETRO GAME ID,RETRO VIS,RETRO HOM", "NYA196004120,BOS,NYA")
            Assert.Equal(0, Answering(Sub() f.tbBtnTeamImport.PerformClick(), {"OK"}))
            AssertClosed(csv)
            Assert.Equal(0, Answering(Sub() f.tbBtnManagerProfile.PerformClick(), {"OK"}))
            AssertClosed(csv)
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub GameStartersFindTeamByRetroCodeFromTeamInitialsImport()
        Dim f = ShowImporter()
        Try
            ' the league was opened with no retro code for New York
            CType([Global].xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[1]/TEAMINITIALS"), XmlElement).SetAttribute("retro", "")
            AddBoston()
            AddSchedule(Tuple.Create(3, "L1960-196004120201011"))
            ' The initials import sets NYA on team 1. The starters import that follows then finds
            ' New York by that code, with the lineup written as in
            ' GameStartersImportWritesLineupsOfScheduledGames.
            OpenCsv(f, "initials.csv", "RETRO TEAM INITIALS,COMMON TEAM INITIALS", "NYA,NYY")
            f.tbBtnTeamInitials.PerformClick()
            OpenCsv(f, "starters.csv",
                "RETRO DATE,RETRO GAME NUMBER,RETRO VIS,RETRO HOM,RETRO VIS LINEUP 1,RETRO VIS POSITION 1,RETRO VIS STARTING PITCHER,RETRO HOM LINEUP 1,RETRO HOM POSITION 1,RETRO HOM STARTING PITCHER",
                "19600412,0,BOS,NYA,bosa001,8,bosp001,doej001,6,roer001")
            f.tbBtnGmStarters.PerformClick()
            Assert.Equal("x~doej001~" & Zeros(8) & "roer001~6~" & Zeros(8) & "1~", Saved([Global].BBFile, "/LEAGUEDATA/SCHEDDATA/TODAY[3]/GAME[1]", "hLineup"))
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub BRefPitchWithoutBrefIdsCreditsEachPlayerByName()
        Dim f = ShowImporter()
        Try
            ' The file has no BREF ID column, so each row is matched by last and first name.
            OpenCsv(f, "brefnoid.csv", "LAST,FIRST,BREF P-W", "x,x,TRUE", "Roe,Rick,15", "Doe,John,7")
            f.tbBtnLahmanPitch.PerformClick()
            Assert.Equal({"15", "7"}, {Saved([Global].BBFile, "/LEAGUEDATA/PLAYERDATA/PLAYER[1]/STATS", "W"), Saved([Global].BBFile, "/LEAGUEDATA/PLAYERDATA/PLAYER[2]/STATS", "W")})
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub LoadReconcilerClosesTheMasterList()
        Dim f = ShowImporter()
        Dim master = Application.StartupPath & "\masterIDList.CSV"
        Try
            IO.File.WriteAllText(master, "retro_id,lahman_id" & vbCrLf & "doej001,doejo01" & vbCrLf)
            ' the form's import file number is one an earlier import used, closed since
            SetF(f, "SSNum", 2)
            ' SSNum holds a file number used earlier. The reconciler must still open and close the
            ' master list, and it stores doejo01 at index 2 because doej001 is player 2.
            f.LoadReconciler()
            Assert.Equal("doejo01", CType(GetF(f, "BRefIDList"), String())(2))
            AssertClosed(master)
        Finally
            f.Dispose()
            ' The list sits in the program's start-up folder, not the test folder, so it is
            ' removed here even when an assertion fails.
            IO.File.Delete(master)
        End Try
    End Sub

    <Fact>
    Public Sub MeldDivisionSwitchKeepsTheEditedTeamName()
        OpenLeague()
        ' The current league record is set to 1 so the division switch can save the meld's team
        ' data.
        [Global].LeagueCurrentRecord = 1
        Dim meld = NewMeldFile()
        Dim f As New frmMeld
        Try
            f.Show()
            OpenMeld(f, meld)
            f.txtTeamName.Text = "Aces"
            ' Switching the division saves the team name typed for team 1 to the file on disk.
            f.btnMeldDiv2.PerformClick()
            Assert.Equal("Aces", Saved(meld, "/LEAGUEDATA/LEAGUE/TEAMDATA[1]/TEAMNAME"))
        Finally
            f.Dispose()
        End Try
    End Sub

End Class
