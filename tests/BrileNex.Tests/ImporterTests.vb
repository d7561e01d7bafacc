Imports System.Reflection
Imports System.Text
Imports System.Windows.Forms

' The data importer (CSV statistics into the open league) and meld (a league built from players
' of other league files). Both forms are hidden in the demo edition, so they are created directly.
' Their file dialogs are not opened: the tests do what the Open handlers do once a file is chosen
' and then press the form's own buttons.
Public Class ImporterTests
    Implements IDisposable

    Private Const BF As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance
    Private ReadOnly Dir As String

    Public Sub New()
        Dir = Path.Combine(Path.GetTempPath(), "brilenex-importer-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Dir)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Try
            Directory.Delete(Dir, True)
        Catch ex As IOException
        End Try
    End Sub

#Region "Helpers"

    Private Shared Function GetF(o As Object, name As String) As Object
        Return o.GetType().GetField(name, BF).GetValue(o)
    End Function

    Private Shared Sub SetF(o As Object, name As String, v As Object)
        o.GetType().GetField(name, BF).SetValue(o, v)
    End Sub

    Private Shared Function CallM(o As Object, name As String, ParamArray a() As Object) As Object
        Return o.GetType().GetMethod(name, BF).Invoke(o, a)
    End Function

    Private Class P
        Public First, Last, Retro, Team As String
        Public Pos As Integer, Rating As Integer
        Public Stats As String = ""
        Sub New(first As String, last As String, retro As String, team As String, pos As Integer, rating As Integer, Optional stats As String = "")
            Me.First = first : Me.Last = last : Me.Retro = retro : Me.Team = team : Me.Pos = pos : Me.Rating = rating : Me.Stats = stats
        End Sub
    End Class

    Private Shared Function Zeros(n As Integer) As String
        Return String.Concat(Enumerable.Repeat("0~", n))
    End Function

    ' A league file in the program's layout, holding only the parts these jobs read.
    Private Function MakeLeague(name As String, season As String, divisions As String(), teams As Tuple(Of String, String, Integer(), String)(), players As P()) As String
        Dim sb As New StringBuilder
        sb.AppendLine("<?xml version='1.0' encoding='ISO-8859-1'?>")
        sb.AppendLine("<LEAGUEDATA version=""3.1""><SEASON>" & season & "</SEASON>")
        sb.AppendLine("<LEAGUE num=""1"" name=""League " & season & """ locked=""NO"" initials=""L" & season & """><DIVISIONS>")
        For d = 1 To 8
            sb.Append("<DIVISION num=""" & d & """>" & If(d <= divisions.Length, divisions(d - 1), "") & "</DIVISION>")
        Next
        sb.AppendLine("</DIVISIONS>")
        For t = 1 To 80
            Dim tm = If(t <= teams.Length, teams(t - 1), Tuple.Create("", "", New Integer() {}, ""))
            sb.Append("<TEAMDATA num=""" & t & """><TEAMNAME>" & tm.Item1 & "</TEAMNAME><TEAMINITIALS retro=""" & tm.Item4 & """>" & tm.Item2 & "</TEAMINITIALS><PLAYERS>")
            For s = 1 To 100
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
            sb.AppendLine("</ROTATION><STATS><PITCH>" & Zeros(81) & "</PITCH><PITCH>" & Zeros(81) & "</PITCH><PITCH>" & Zeros(81) & "</PITCH></STATS></TEAMDATA>")
        Next
        For l = 1 To 3
            sb.AppendLine("<STATS><PITCH>" & Zeros(81) & "</PITCH><PITCH>" & Zeros(81) & "</PITCH><PITCH>" & Zeros(81) & "</PITCH></STATS>")
        Next
        sb.AppendLine("</LEAGUE><SCHEDDATA jump=""1""><PLAYTHROUGH>365</PLAYTHROUGH></SCHEDDATA><PLAYERDATA>")
        For i = 1 To players.Length
            Dim p = players(i - 1)
            sb.Append("<PLAYER num=""" & i & """ first=""" & p.First & """ last=""" & p.Last & """ MLB=""" & p.Team & """ MLB2="""" MLB3="""" retro=""" & p.Retro & """ bats=""R"" throws=""R"" status1=""A"" league=""AL"" season="""" age=""0"">")
            sb.Append("<PITCH hold=""+0""><STATSvsLHB>" & Zeros(81) & "</STATSvsLHB><STATSvsRHB>" & Zeros(81) & "</STATSvsRHB></PITCH>")
            sb.Append("<HIT><STATSvsLHP>" & Zeros(81) & "</STATSvsLHP><STATSvsRHP>" & Zeros(81) & "</STATSvsRHP></HIT><FIELD>")
            For k = 1 To 9
                sb.Append("<POS pos=""" & k & """>" & If(k = p.Pos, p.Rating, 0) & "~" & Zeros(12) & "</POS>")
            Next
            For k = 1 To 9
                sb.Append("<STATS pos=""" & k & """" & If(k = 2, " cERA=""0""", "") & ">" & Zeros(41) & "</STATS>")
            Next
            Dim st As String = p.Stats
            For Each a In {"G", "GS", "IP", "ERA", "W", "L", "SV", "AVG", "DO", "TR", "HR", "RBI", "SB", "AB"}
                If Not (" " & st).Contains(" " & a & "=") Then st &= " " & a & "=""0"""
            Next
            sb.AppendLine("</FIELD><STATS " & st.Trim & "></STATS><NOTES></NOTES></PLAYER>")
        Next
        sb.AppendLine("</PLAYERDATA><STATSDATA notes=""""><PLAYERDATA>")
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
        Dim file = MakeLeague("league.X4BB", "1960", {"East"},
            {Tuple.Create("New York", "NYY", New Integer() {1, 2, 3}, "NYA")},
            {New P("Rick", "Roe", "roer001", "NYY", 1, 5),
             New P("John", "Doe", "doej001", "NYY", 6, 6),
             New P("Sam", "Poe", "poes001", "NYY", 2, 5)})
        [Global].BBFile = file
        [Global].FilePath = Dir
        [Global].SchedString = "SCHEDDATA"
        [Global].xmlBB.Load(file)
        [Global].PlayerLast = CShort([Global].xmlBB.SelectNodes("/LEAGUEDATA/PLAYERDATA/PLAYER").Count)
        [Global].xmlUser.LoadXml("<USER><REGISTRATION><IDCode>DEMO10</IDCode></REGISTRATION></USER>")
        Return file
    End Function

    ' A source league: Boston (Zed, Yan) and Detroit (Xu, Doe) in division "American".
    Private Function SourceLeague() As String
        Return MakeLeague("source.X4BB", "1961", {"American"},
            {Tuple.Create("Boston", "BOS", New Integer() {1, 2}, "BOS"), Tuple.Create("Detroit", "DET", New Integer() {3, 4}, "DET")},
            {New P("Al", "Zed", "zeda001", "BOS", 1, 6, "G=""33"" GS=""33"" IP=""250"" ERA=""2.90"" W=""18"" L=""9"" SV=""0"""),
             New P("Bo", "Yan", "yanb001", "BOS", 8, 7, "G=""155"" AVG="".301"" HR=""20"""),
             New P("Cy", "Xu", "xuc0001", "DET", 5, 5),
             New P("John", "Doe", "doej001", "DET", 6, 6)})
    End Function

    ' A new meld file holds one blank player, as CreateNewMeldFile writes it.
    Private Function NewMeldFile() As String
        Return MakeLeague("meld.X4BB", "1962", {}, {}, {New P("", "", "", "", 0, 0)})
    End Function

    ' What tbBtnOpenSourceFile_Click does once its dialog returns a file.
    Private Shared Sub OpenSource(f As frmMeld, file As String)
        CType(GetF(f, "xmlSource"), XmlDocument).Load(file)
        SetF(f, "SourceDivisionCurrent", CShort(1))
        f.ShowSourceLeague()
    End Sub

    ' What tbBtnOpenMeldFile_Click does once its dialog returns a file.
    Private Shared Sub OpenMeld(f As frmMeld, file As String)
        Dim xm As XmlDocument = GetF(f, "xmlMeld")
        xm.Load(file)
        SetF(f, "xmlBBnew", file)
        SetF(f, "MeldPlayerLast", CShort(xm.SelectNodes("/LEAGUEDATA/PLAYERDATA/PLAYER").Count))
        Dim codes As String() = GetF(f, "MeldPlayerCodeList")
        For i = 1 To xm.SelectNodes("/LEAGUEDATA/PLAYERDATA/PLAYER").Count
            codes(i) = xm.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & i & "]").Attributes("retro").InnerText.Trim
        Next
        SetF(f, "MeldDivisionCurrent", CShort(1))
        f.ShowLeague()
        CallM(f, "ShowMeldPlayers")
    End Sub

    Private Shared Function Names(l As ListView) As String()
        Return l.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray()
    End Function

    ' What OpenCSVUniversal does once its dialog returns a file: the headings of line 1 mapped by
    ' the form's FindStatsNumberValue, the number of columns and of records,
    ' and the players' retro ids.
    Private Function OpenCsv(f As frmDataImporter, name As String, ParamArray lines As String()) As String
        Dim file = Path.Combine(Dir, name)
        IO.File.WriteAllText(file, String.Join(vbCrLf, lines) & vbCrLf)
        Dim heads = lines(0).Split(","c)
        Dim sn(400) As Integer
        f.txtFoundLabels.Clear()
        For i = 1 To heads.Length
            sn(i) = CInt(CallM(f, "FindStatsNumberValue", heads(i - 1)))
        Next
        SetF(f, "StatsNumber", sn)
        SetF(f, "StatsCount", CShort(heads.Length))
        SetF(f, "Records", CSng(lines.Length))
        SetF(f, "SSFile", file)
        Dim players As String() = GetF(f, "PlayerList")
        For n = 1 To [Global].PlayerLast
            players(n) = stuff.ExtractRetro(CShort(n))
        Next
        Return file
    End Function

    Private Shared Function Saved(file As String, xpath As String, Optional attr As String = "") As String
        Dim x As New XmlDocument
        x.Load(file)
        Dim n As XmlElement = x.SelectSingleNode(xpath)
        If n Is Nothing Then Return Nothing
        Return If(attr = "", n.InnerText, n.GetAttribute(attr))
    End Function

    Private Shared Function Field(line As String, n As Integer) As String
        Return line.Split("~"c)(n)
    End Function

    Private Function ShowImporter() As frmDataImporter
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
        OpenLeague()
        Dim f As New frmMeld
        Try
            f.Show()
            OpenSource(f, SourceLeague())
            Assert.Equal("1 Boston", Names(f.lstViewSourceTeams)(0))
            Assert.Equal({"Al Zed", "Bo Yan"}, Names(f.lstViewSourcePlayers))
            Assert.Contains("G-33 GS-33 IP-250 ERA-2.90 W-18 L-9", f.lstViewSourcePlayers.Items(0).ToolTipText)
            Assert.Contains("zeda001", f.lstViewSourcePlayers.Items(0).ToolTipText)
            Assert.Contains("CF-7", f.lstViewSourcePlayers.Items(1).ToolTipText)

            ' another team of the division
            f.lstViewSourceTeams.Items(1).Focused = True
            CallM(f, "lstViewSourceTeams_Click", f.lstViewSourceTeams, EventArgs.Empty)
            Assert.Equal({"Cy Xu", "John Doe"}, Names(f.lstViewSourcePlayers))

            ' every player of the file
            f.TabControl1.SelectedTab = f.TabPage2
            Application.DoEvents()
            f.btnAllPlayers.PerformClick()
            Assert.Equal({"Al Zed", "Bo Yan", "Cy Xu", "John Doe"}, Names(f.lstViewSourcePlayers))
            Assert.Equal(Drawing.Color.SaddleBrown, f.btnAllPlayers.BackColor)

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
            Assert.Equal("1", Saved(meld, "/LEAGUEDATA/PLAYERDATA/PLAYER[1]", "num"))
            Assert.Equal("A", Saved(meld, "/LEAGUEDATA/PLAYERDATA/PLAYER[1]", "status1"))
            Assert.Equal("2", Saved(meld, "/LEAGUEDATA/PLAYERDATA/PLAYER[2]", "num"))
            Assert.Equal("250", Saved(meld, "/LEAGUEDATA/PLAYERDATA/PLAYER[1]/STATS", "IP"))
            Assert.Null(Saved(meld, "/LEAGUEDATA/PLAYERDATA/PLAYER[3]"))
            ' each has its stats entry with a zeroed TOTAL line
            Assert.Equal("Yan", Saved(meld, "/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[2]", "last"))
            Assert.Equal("BOS", Saved(meld, "/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[2]", "team"))
            Assert.Equal(Zeros(401), Saved(meld, "/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[2]/TOTAL"))

            ' players already in the meld file (same retro id) are not copied again
            f.btnTransfer.PerformClick()
            Assert.Equal("0 players transferred", f.lblTransferInfo.Text)
            Assert.Null(Saved(meld, "/LEAGUEDATA/PLAYERDATA/PLAYER[3]"))
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub MeldTransferToTeamFillsFirstEmptyRosterSlots()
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
            f.lstViewMeldTeams.Items(2).Focused = True
            CallM(f, "lstViewMeldTeams_Click", f.lstViewMeldTeams, EventArgs.Empty)
            f.btnTransferToTeam.PerformClick()
            Assert.Equal("1 players on team 13", f.lblTransferInfo.Text)
            Assert.Equal("Doe", Saved(meld, "/LEAGUEDATA/PLAYERDATA/PLAYER[1]", "last"))
            Assert.Equal("N", Saved(meld, "/LEAGUEDATA/PLAYERDATA/PLAYER[1]", "status1"))
            Assert.Equal("1", Saved(meld, "/LEAGUEDATA/LEAGUE/TEAMDATA[13]/PLAYERS/PLAYER[1]"))
            Assert.Equal("doej001", Saved(meld, "/LEAGUEDATA/LEAGUE/TEAMDATA[13]/PLAYERS/PLAYER[1]", "retro"))

            ' Doe, already melded and on the team, is neither copied nor placed again
            f.lstViewSourcePlayers.Items(0).Checked = True
            f.btnTransferToTeam.PerformClick()
            Assert.Equal("Xu", Saved(meld, "/LEAGUEDATA/PLAYERDATA/PLAYER[2]", "last"))
            Assert.Null(Saved(meld, "/LEAGUEDATA/PLAYERDATA/PLAYER[3]"))
            Assert.Equal("2", Saved(meld, "/LEAGUEDATA/LEAGUE/TEAMDATA[13]/PLAYERS/PLAYER[2]"))
            Assert.Equal("0", Saved(meld, "/LEAGUEDATA/LEAGUE/TEAMDATA[13]/PLAYERS/PLAYER[3]"))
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
            Assert.Equal("1960", f.txtSeason.Text)
            Assert.True(f.tbBtnRegular.Available)
            Assert.False(f.tbBtnUBR.Available)
            Assert.False(f.tbBtnUZR.Available)
            Assert.False(f.tbBtnXtraBaseTaken.Available)
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub RegularImportWritesSplitsFromVsRows()
        Dim f = ShowImporter()
        Try
            OpenCsv(f, "regular.csv",
                "LAST,FIRST,TEAM,VS,H-AB,H-H,H-2B,H-3B,H-HR,H-RBI,H-BB,H-SO,AGE,BATS,THROWS,LEAGUE",
                "Doe,John,BOS,L,100,30,5,1,4,15,10,20,27,L,R,NL",
                "Doe,John,BOS,R,300,85,15,2,10,45,30,60,27,L,R,NL")
            Assert.Contains("H-AB", f.txtFoundLabels.Text)
            f.tbBtnRegular.PerformClick()

            Dim lhp = Saved([Global].BBFile, "/LEAGUEDATA/PLAYERDATA/PLAYER[2]/HIT/STATSvsLHP")
            Dim rhp = Saved([Global].BBFile, "/LEAGUEDATA/PLAYERDATA/PLAYER[2]/HIT/STATSvsRHP")
            Assert.Equal({"100", "30", "5", "1", "4", "15", "10", "20"}, {Field(lhp, 5), Field(lhp, 1), Field(lhp, 2), Field(lhp, 3), Field(lhp, 4), Field(lhp, 7), Field(lhp, 8), Field(lhp, 9)})
            Assert.Equal({"300", "85", "45", "60"}, {Field(rhp, 5), Field(rhp, 1), Field(rhp, 7), Field(rhp, 9)})
            Assert.Equal("27", Saved([Global].BBFile, "/LEAGUEDATA/PLAYERDATA/PLAYER[2]", "age"))
            Assert.Equal("L", Saved([Global].BBFile, "/LEAGUEDATA/PLAYERDATA/PLAYER[2]", "bats"))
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
            Assert.Contains("H-AB vsRHP", f.txtFoundLabels.Text)
            f.tbBtnRegular.PerformClick()

            Dim lhp = Saved([Global].BBFile, "/LEAGUEDATA/PLAYERDATA/PLAYER[2]/HIT/STATSvsLHP")
            Dim rhp = Saved([Global].BBFile, "/LEAGUEDATA/PLAYERDATA/PLAYER[2]/HIT/STATSvsRHP")
            Assert.Equal({"100", "30"}, {Field(lhp, 5), Field(lhp, 1)})
            Assert.Equal({"300", "85"}, {Field(rhp, 5), Field(rhp, 1)})
            Assert.Equal("1960", Saved([Global].BBFile, "/LEAGUEDATA/PLAYERDATA/PLAYER[2]", "season"))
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
            f.tbBtnMasterImport.PerformClick()

            Dim st = "/LEAGUEDATA/PLAYERDATA/PLAYER[1]/STATS"
            Assert.Equal("200.1", Saved([Global].BBFile, st, "IP"))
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
            f.tbBtnWLS.PerformClick()

            Dim st = "/LEAGUEDATA/PLAYERDATA/PLAYER[1]/STATS"
            Assert.Equal({"2", "1", "0"}, {Saved([Global].BBFile, st, "W"), Saved([Global].BBFile, st, "L"), Saved([Global].BBFile, st, "SV")})
            Assert.Equal("1", Saved([Global].BBFile, "/LEAGUEDATA/PLAYERDATA/PLAYER[2]/STATS", "SV"))
            ' the home team (retro NYA) won twice, once by a shutout, and lost once
            Dim team = Saved([Global].BBFile, "/LEAGUEDATA/LEAGUE/TEAMDATA[1]/STATS/PITCH[3]")
            Assert.Equal({"2", "1", "1", "1"}, {Field(team, 21), Field(team, 22), Field(team, 23), Field(team, 29)})
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub TeamInitialsImportSetsRetroCodeOfMatchingTeam()
        Dim f = ShowImporter()
        Try
            OpenCsv(f, "initials.csv", "RETRO TEAM INITIALS,COMMON TEAM INITIALS", "NY1,NYY", "BOS,XXX")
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
            OpenCsv(f, "bref.csv", "LAST,FIRST,BREF ID,BREF H-G,BREF H-H,BREF H-AB", "x,x,FALSE,TRUE,FALSE,TRUE", "Doe,John,doejo01,150,115,400", "Nobody,Known,nob01,1,1,1")
            f.tbBtnLahmanHit.PerformClick()
            Dim lhp = Saved([Global].BBFile, "/LEAGUEDATA/PLAYERDATA/PLAYER[2]/HIT/STATSvsLHP")
            Assert.Equal({"150", "400", "0"}, {Field(lhp, 15), Field(lhp, 5), Field(lhp, 1)})
            Assert.Equal("doejo01", Saved([Global].BBFile, "/LEAGUEDATA/PLAYERDATA/PLAYER[2]", "bref"))
            Assert.Contains("Nobody, Known", f.txtNameless.Text)
        Finally
            f.Dispose()
        End Try
    End Sub

#End Region

End Class
