Imports System.Text
Imports System.Windows.Forms

' The manager (coach) editor, the pre-game options window and the play-by-play editor. The coach
' and play-by-play editors are hidden in the demo edition, so their forms are created directly.
' Each test works on its own league file and user file in a temporary folder and presses the
' forms' own buttons.
Public Class CoachTests

    ''' <summary>
    ''' Folder that holds this test's league file, user file and pbp.xml backup. It is set once in
    ''' the constructor. xUnit builds a new instance of the class for each test, so every test gets
    ''' its own folder.
    ''' </summary>
    Private ReadOnly Dir As String

    Public Sub New()
        ' The "N" format writes the GUID as 32 hex digits with no hyphens, so each folder name is
        ' unique and has no separators.
        Dir = Path.Combine(Path.GetTempPath(), "brilenex-coach-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Dir)
    End Sub

#Region "Helpers"

    ''' <summary>
    ''' Builds n zero fields, each ended by "~": Z(3) is "0~0~0~" and Z(0) is empty. Because every
    ''' field carries its own "~", splitting such a list on "~" gives n + 1 parts, and the last part
    ''' is empty. A negative n makes Enumerable.Repeat throw.
    ''' </summary>
    Private Shared Function Z(n As Integer) As String
        Return String.Concat(Enumerable.Repeat("0~", n))
    End Function

    ' A "~" list of the given values followed by zeros up to n fields.
    Private Shared Function L(n As Integer, ParamArray v() As Integer) As String
        ' L(13, 5, 30) gives "5~30~" followed by Z(11), so the list has n fields whenever v has at
        ' most n values. More than n values makes the zero count negative, and Z then throws.
        Return String.Concat(v.Select(Function(x) x & "~")) & Z(n - v.Length)
    End Function

    ''' <summary>
    ''' Runs the WinForms message loop for about ms milliseconds. This lets Load,
    ''' SelectedIndexChanged and similar handlers queued by Show or a property change run before the
    ''' test reads controls or the saved file. Sleeping 10 ms per pass keeps the loop from spinning.
    ''' </summary>
    Private Shared Sub Pump(Optional ms As Integer = 300)
        Dim t As Date = Now.AddMilliseconds(ms)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop While Now < t
    End Sub

    ''' <summary>
    ''' Returns field i of a "~" list, counting from 0: Fld("0~7~", 1) is "7". Index n of an n-field
    ''' list is the empty part after the last "~".
    ''' </summary>
    Private Shared Function Fld(list As String, i As Integer) As String
        Return list.Split("~"c)(i)
    End Function

    ' Player rows of a team: 11 pitchers, then C, C, 1B, 2B, 3B, SS, 2B, SS, LF, CF, RF, LF, RF, 1B.
    Private Shared ReadOnly Roles As Integer() = {1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 2, 2, 3, 4, 5, 6, 4, 6, 7, 8, 9, 7, 9, 3}

    ''' <summary>
    ''' Appends one PLAYERDATA/PLAYER element. num is the league-wide player number, k is the row in
    ''' the team (0 to 24) that picks the position from Roles, and lhbStats is the 101-field
    ''' STATSvsLHB list. The retro code, e.g. "ac001" for team "AC" row 0, is built the same way
    ''' MakeLeague builds the retro of the team's PLAYERS slot, so the two match.
    ''' </summary>
    Private Shared Sub AddPlayer(sb As StringBuilder, num As Integer, team As String, k As Integer, lhbStats As String)
        Dim pos As Integer = Roles(k)
        Dim retro As String = team.ToLower() & (k + 1).ToString("000")
        sb.Append("<PLAYER num=""" & num & """ first=""F" & num & """ last=""" & team & (k + 1).ToString("00") & """ MLB=""" & team & """ MLB2="""" MLB3=""""")
        ' Exactly one of pos1 to pos9 is "1": the one equal to Roles(k).
        For i = 1 To 9
            sb.Append(" pos" & i & "=""" & If(i = pos, "1", "0") & """")
        Next
        sb.Append(" retro=""" & retro & """ bats=""R"" throws=""R"" arm=""3"" status1=""N"" status2=""A"" status3=""A"" status4=""A"" status5=""A"" inj=""+0"" league=""CL"" season=""2026"" age=""27"" armC=""+5"">")
        sb.Append("<COUNT c0-0=""0"" c0-1=""0"" c0-2=""0"" c1-0=""0"" c1-1=""0"" c1-2=""0"" c2-0=""0"" c2-1=""0"" c2-2=""0"" c3-0=""0"" c3-1=""0"" c3-2=""0"" cpit=""0""/>")
        sb.Append("<COUNTB c0-0=""0"" c0-1=""0"" c0-2=""0"" c1-0=""0"" c1-1=""0"" c1-2=""0"" c2-0=""0"" c2-1=""0"" c2-2=""0"" c3-0=""0"" c3-1=""0"" c3-2=""0"" cpit=""0""/>")
        sb.Append("<MATCH LPw=""0"" LP=""0"" LC=""0"" L1B=""0"" L2B=""0"" L3B=""0"" LSS=""0"" LLF=""0"" LCF=""0"" LRF=""0"" LvsP=""0"" LPrk=""0"" RPw=""0"" RP=""0"" RC=""0"" R1B=""0"" R2B=""0"" R3B=""0"" RSS=""0"" RLF=""0"" RCF=""0"" RRF=""0"" RvsP=""0"" RPrk=""0""/>")
        ' Pitchers (position 1) get the same 13-value rating list in all four pitching tables;
        ' everyone else gets 13 zeros.
        Dim pit As String = If(pos = 1, L(13, 6, 1, 2, 3, 1, 2, 1, 2, 1, 1, 2, 1, 1), Z(13))
        ' Rows 0 to 4 get enduranceStart 7 and pitchCountStart 100, and they are the five players
        ' MakeLeague puts in ROTATION. Every other row gets 2 and 30.
        sb.Append("<PITCH hold=""+0"" clutch=""+0"" enduranceRelief=""2"" enduranceStart=""" & If(k < 5, 7, 2) & """ pitchCountRelief=""30"" pitchCountStart=""" & If(k < 5, 100, 30) & """ closer=""+0"" bb1="""" bb2="""">")
        sb.Append("<vsLHBFast>" & pit & "</vsLHBFast><vsLHBBrk>" & pit & "</vsLHBBrk><vsRHBFast>" & pit & "</vsRHBFast><vsRHBBrk>" & pit & "</vsRHBBrk>")
        sb.Append("<STATSvsLHB>" & lhbStats & "</STATSvsLHB><STATSvsRHB>" & Z(101) & "</STATSvsRHB></PITCH>")
        Dim hit As String = L(13, 5, 2, 3, 2, 3, 2, 1, 2, 1, 1, 2, 1, 1)
        ' Pitchers have run 0 and every other player has run 10, so the non-pitchers' average run
        ' rating used by the generator is 10.
        sb.Append("<HIT run=""" & If(pos = 1, 0, 10) & """ jump=""0"" steal=""0"" clutch=""+0"" LPull=""+0"" RPull=""+0"">")
        For Each tag In {"vsLHP", "vsLIF", "vsLOF", "vsLPwr", "vsRHP", "vsRIF", "vsROF", "vsRPwr", "Bunt", "HnR"}
            sb.Append("<" & tag & ">" & hit & "</" & tag & ">")
        Next
        sb.Append("<STATSvsLHP>" & Z(401) & "</STATSvsLHP><STATSvsRHP>" & Z(401) & "</STATSvsRHP><STATSLg>" & Z(401) & "</STATSLg></HIT><FIELD>")
        For i = 1 To 9
            ' Only the catcher's POS entry carries callGame. The catcher and the three outfield
            ' entries (7 to 9) carry armByPos.
            Dim extra As String = If(i = 2, " callGame=""+0"" armByPos=""+5""", If(i >= 7, " armByPos=""+5""", ""))
            ' The player's own position gets a 13-field list starting with 5, then 30 for a
            ' pitcher or 120 for anyone else. The other eight positions are all zeros.
            sb.Append("<POS pos=""" & i & """" & extra & ">" & If(i = pos, L(13, 5, If(pos = 1, 30, 120)), Z(13)) & "</POS>")
        Next
        For i = 1 To 9
            sb.Append("<STATS pos=""" & i & """" & If(i = 2, " cERA=""0""", "") & ">" & Z(41) & "</STATS>")
        Next
        sb.Append("</FIELD><STATS ERA=""NaN"" G=""0"" IP=""0"" GS=""0"" W=""0"" L=""0"" SV=""0"" HA=""0"" BBA=""0"" SOA=""0"" HRA=""0"" AVG=""0"" OBP=""0"" SLG=""0"" OPS=""0"" AB=""0"" DO=""0"" TR=""0"" HR=""0"" RBI=""0"" SB=""0"" CS=""0"" BB=""0"" SO=""0""/>")
        sb.AppendLine("<NOTES></NOTES></PLAYER>")
    End Sub

    ' A league file in the layout of the program's blank league (frmPlayerEditor.CreateNewLeague)
    ' with two teams of 25 players (teams 3 and 4 have a name only). The first two pitchers of team 1 carry 3 in field 29 of
    ' STATSvsLHB (the field the manager generator sums for its complete-game flags); nobody has a
    ' save.
    Private Function MakeLeague() As String
        ' Only the first two teams get initials, and they are the only ones given players. Teams 3
        ' and 4 are named but have empty rosters, and the remaining slots stay blank.
        Dim teams = {Tuple.Create("Aces", "AC"), Tuple.Create("Bears", "BE"), Tuple.Create("Cats", ""), Tuple.Create("Dogs", "")}
        Dim sb As New StringBuilder
        ' This declaration matches the ISO-8859-1 encoding that WriteAllText uses at the end, so
        ' XmlDocument.Load decodes the file as it was written.
        sb.AppendLine("<?xml version='1.0' encoding='ISO-8859-1'?>")
        sb.AppendLine("<LEAGUEDATA version=""3.1""><SEASON>2026</SEASON><COPYRIGHT>2026</COPYRIGHT>")
        sb.Append("<LEAGUE num=""1"" name=""Coach League"" locked=""NO"" initials=""CL""><DIVISIONS>")
        For d = 1 To 8
            sb.Append("<DIVISION num=""" & d & """>" & If(d = 1, "East", "") & "</DIVISION>")
        Next
        sb.AppendLine("</DIVISIONS>")
        ' Eight SIT elements, one per three-digit code, each with an 11-field zero list. The same
        ' string is reused in the league baselines and in every team's COACH, so both have
        ' identical layouts.
        Dim sits As String = String.Concat({"000", "100", "010", "001", "110", "101", "011", "111"}.Select(Function(s) "<SIT" & s & ">" & Z(11) & "</SIT" & s & ">"))
        Dim defense As String = String.Concat({"IN001", "IN101", "IN011", "IN111", "POSITIONFIELDERS", "HOLD1", "HOLD2", "HOLD3"}.Select(Function(s) "<" & s & ">" & Z(11) & "</" & s & ">"))
        ' LGBASELINE has no modifiers attribute here; the SaveMods test expects btnSaveMods to add
        ' it.
        sb.Append("<BASELINES><LGBASELINE>" & Z(401) & "</LGBASELINE>")
        sb.Append("<BUNT inning=""1"" out1=""8"" proficiency=""0"">" & sits & "</BUNT>")
        sb.Append("<HITRUN out1=""0"" proficiency=""12"" runnerProficiency=""10"">" & sits & "<COUNT>" & Z(13) & "</COUNT></HITRUN>")
        sb.Append("<STEAL out0=""0"" out1=""0"" out2=""0"" proficiency=""0"">" & sits & "<COUNT>" & Z(13) & "</COUNT></STEAL>")
        sb.Append("<RUN out0=""0"" out1=""0"" out2=""0"" tot=""0""><PROFICIENCY>" & Z(11) & "</PROFICIENCY></RUN>")
        sb.Append("<DEFENSE>" & defense & "</DEFENSE>")
        sb.AppendLine("<PITCHING><STARTER>" & Z(11) & "</STARTER><CLOSER>" & Z(11) & "</CLOSER><IBB>" & Z(11) & "</IBB></PITCHING></BASELINES>")
        ' All 80 team slots are written because OpenLeague reads TEAMDATA[1] to [80] by index. A
        ' missing slot would make its SelectSingleNode return Nothing.
        For t = 1 To 80
            Dim nm As String = If(t <= 4, teams(t - 1).Item1, "")
            Dim ini As String = If(t <= 4, teams(t - 1).Item2, "")
            ' The defaults of 9 innings and no DH are what the game-options tests change and then
            ' check. Team 4 keeping "9" shows which slots the transfer touched.
            sb.Append("<TEAMDATA num=""" & t & """ optionInn=""9"" optionDH=""N"" optionFat=""pitches"" optionDress=""25"" optionInj=""Y"">")
            sb.Append("<TEAMNAME>" & nm & "</TEAMNAME><TEAMINITIALS retro=""" & ini & """>" & ini & "</TEAMINITIALS><CITY>" & nm & "</CITY><NICKNAME>" & nm & "</NICKNAME>")
            sb.Append("<LEAGUE>1</LEAGUE><NUMBER>" & t & "</NUMBER><BGKOLOR>0</BGKOLOR><FGKOLOR>16777215</FGKOLOR><HELMET></HELMET><LOGO></LOGO>")
            sb.Append("<STADIUM picFile=""""><NAME>" & nm & " Park</NAME><FENCECOLOR></FENCECOLOR><HOT></HOT><COLD></COLD><WIND></WIND><PRECIPITATION></PRECIPITATION><TURF></TURF><NAME></NAME>")
            For Each lane In "ABCDEFGHIJKLMNO"
                sb.Append("<DIMENSIONS lane=""" & lane & """ height=""1"" shade=""0"" distance=""0"">15</DIMENSIONS>")
            Next
            sb.Append("<WEATHER StType=""0"">")
            For m = 1 To 12
                sb.Append("<MONTH num=""" & m & """ THi=""0"" TLo=""0"" TAvg=""0"" Rain=""0"" Wind=""0""></MONTH>")
            Next
            sb.Append("</WEATHER></STADIUM><PLAYERS>")
            ' Each team has 100 roster slots. For teams 1 and 2, slots 1 to 25 point to player (t
            ' - 1) * 25 + s, so team 2 slot 3 holds player 28. Every other slot is inactive, with
            ' retro "0" and player 0.
            For s = 1 To 100
                If t <= 2 And s <= 25 Then
                    Dim p As Integer = (t - 1) * 25 + s
                    sb.Append("<PLAYER num=""" & s & """ retro=""" & ini.ToLower() & s.ToString("000") & """ active=""Y"" fatigue=""0"" sfatigue=""0"" lastplayed=""0"">" & p & "</PLAYER>")
                Else
                    sb.Append("<PLAYER num=""" & s & """ retro=""0"" active=""N"" fatigue=""0"" sfatigue=""0"" lastplayed=""0"">0</PLAYER>")
                End If
            Next
            sb.Append("</PLAYERS><LINEUPS>")
            ' Ten empty lineups of nine slots each.
            For u = 1 To 10
                sb.Append("<LINEUP num=""" & u & """ name="""" freqL=""0"" freqR=""0"" frqL=""0"" frqR=""0"">")
                For s = 1 To 9
                    sb.Append("<SLOT num=""" & s & """ pos=""0"">0</SLOT>")
                Next
                sb.Append("</LINEUP>")
            Next
            ' Every team starts with a five-day rotation. The generator tests expect teams 1 and 2
            ' to drop to 4, and team 3, which is unnamed, to stay at 5.
            sb.Append("</LINEUPS><ROTATION days=""5"">")
            For r = 1 To 20
                ' The first five rotation entries of each playing team hold its rows 0 to 4, the
                ' starters built in AddPlayer. All other entries, and every entry of an empty
                ' team, are 0.
                Dim pid As Integer = If(t <= 2 And r <= 5, (t - 1) * 25 + r, 0)
                sb.Append("<PITCHER num=""" & r & """>" & pid & "</PITCHER>")
            Next
            ' The empty manager name is what the team-switching test expects team 1 to keep.
            sb.Append("</ROTATION><COACH name=""""><TMBASELINE>" & Z(401) & "</TMBASELINE>")
            sb.Append("<BUNT inning=""1"" out1=""0"" proficiency=""0"">" & sits & "</BUNT>")
            sb.Append("<HITRUN out1=""0"" proficiency=""0"" runnerProficiency=""0"" out2=""0"">" & sits & "<COUNT>" & Z(13) & "</COUNT></HITRUN>")
            sb.Append("<STEAL out0=""0"" out1=""0"" out2=""0"" proficiency=""0"">" & sits & "<COUNT>" & Z(13) & "</COUNT></STEAL>")
            sb.Append("<RUN out0=""0"" out1=""0"" out2=""0"" proficiency=""0""><PROFICIENCY>" & Z(11) & "</PROFICIENCY></RUN>")
            sb.Append("<DEFENSE>" & defense & "</DEFENSE>")
            ' The team IBB list has 13 fields while the league one has 11; the first editor test
            ' expects a 13-field team IBB after saving.
            sb.AppendLine("<PITCHING><STARTER>" & Z(11) & "</STARTER><CLOSER>" & Z(11) & "</CLOSER><IBB>" & Z(13) & "</IBB></PITCHING></COACH></TEAMDATA>")
        Next
        sb.AppendLine("</LEAGUE>")
        ' Two schedule blocks with the same content; OpenLeague selects SCHEDDATA through
        ' SchedString.
        For Each sched In {"SCHEDDATA", "SCHEDDATAB"}
            sb.Append("<" & sched & " jump=""1""><SEASON>2026</SEASON><BEGINDATE>1/1/2026 12:00:00 AM</BEGINDATE><ENDDATE>1/1/2027 12:00:00 AM</ENDDATE><FIRSTGAME>1</FIRSTGAME><PLAYTHROUGH>365</PLAYTHROUGH>")
            ' One TODAY entry per day counted from BEGINDATE, numbered from 1. Each date is
            ' written as M/d/yyyy with a midnight time, in the same form as BEGINDATE and ENDDATE.
            For d = 1 To 365
                sb.Append("<TODAY NUM=""" & d & """ THISDATE=""" & New Date(2026, 1, 1).AddDays(d - 1).ToString("M/d/yyyy") & " 12:00:00 AM""></TODAY>")
            Next
            sb.AppendLine("</" & sched & ">")
        Next
        sb.AppendLine("<PLAYERDATA hit=""1"" pit=""1"" fld1=""1"" fld2=""1"" fld3=""1"" fld4=""1"" fld5=""1"" fld6=""1"" fld7=""1"" fld8=""1"" fld9=""1"">")
        For t = 1 To 2
            For k = 0 To 24
                ' Z(29) fills fields 0 to 28, "3" lands in field 29, and Z(71) completes the list:
                ' 29 + 1 + 71 = 101 fields. Every other player gets 101 zeros.
                Dim lhb As String = If(t = 1 And k < 2, Z(29) & "3~" & Z(71), Z(101))
                ' League-wide number: team 2 row 0 becomes player 26.
                AddPlayer(sb, (t - 1) * 25 + k + 1, teams(t - 1).Item2, k, lhb)
            Next
        Next
        ' Stats block with 80 team rows and 50 player rows, one per player built above, all zero.
        sb.AppendLine("</PLAYERDATA><STATSDATA notes=""""><TEAMDATA>")
        For t = 1 To 80
            sb.Append("<TEAM num=""" & t & """ name="""" teaminitials="""" streak=""" & Z(11) & """ lastcompiled=""1""><STATS>" & Z(401) & "</STATS></TEAM>")
        Next
        sb.Append("</TEAMDATA><PLAYERDATA>")
        For p = 1 To 50
            sb.Append("<STATS num=""" & p & """ first="""" last="""" retro="""" team=""0""><TOTAL>" & Z(401) & "</TOTAL></STATS>")
        Next
        sb.AppendLine("</PLAYERDATA><LGDATA><STATS>" & Z(401) & "</STATS></LGDATA></STATSDATA></LEAGUEDATA>")
        ' The league file goes into this test's own folder, so no test overwrites another's
        ' league.
        Dim file As String = Path.Combine(Dir, "coach.X4BB")
        IO.File.WriteAllText(file, sb.ToString(), Encoding.GetEncoding("ISO-8859-1"))
        Return file
    End Function

    ' The user file the program writes for a new user (Form1_Load), play-by-play delays 7 and 3.
    Private Function MakeUserFile() As String
        ' Each entry is "Name>value"; the loop below turns it into an element.
        Dim settings As String() = {"UpdateCheck>v1", "FbBrkBonus>2", "DeadBallEra>0", "UseAsPlayedSchedule>1", "IDDate>na",
            "SizePBPFont>10", "SizePBPHighlight>10", "PBPDelay>4", "PBPDelayAutoPlay>7", "PBPDelaySchedule>3", "CompileStats>1",
            "DeleteStats>0", "AutoPlace>1", "AutoHold>1", "DisplayFirst>1", "DisplayFielder>1", "DisplayPitcher>1",
            "DisplayPitcherPos>2", "UseScheduleLineups>0", "ManualDiceRoll>0", "UseWeatherOuts>0", "UseInjuries>0",
            "UseBallStrikeInfluence>1", "UseAutoPlayGraphics>1"}
        Dim sb As New StringBuilder
        sb.Append("<?xml version=""1.0"" encoding=""ISO-8859-1""?><USER><REGISTRATION><Registered></Registered><IDCode>DEMO10</IDCode><KeyCode></KeyCode><Version>1.0.0</Version></REGISTRATION><SETTINGS>")
        For Each s In settings
            ' Splitting on ">" gives back the name for the closing tag: "PBPDelay>4" becomes
            ' "<PBPDelay>4</PBPDelay>".
            sb.Append("<" & s & "</" & s.Split(">"c)(0) & ">")
        Next
        For i = 1 To 5
            sb.Append("<Recent></Recent>")
        Next
        sb.Append("</SETTINGS></USER>")
        Dim file As String = Path.Combine(Dir, "UserFile.xml")
        IO.File.WriteAllText(file, sb.ToString(), Encoding.GetEncoding("ISO-8859-1"))
        Return file
    End Function

    ' What Form1 does when a league is opened and a team picked (the globals the forms read).
    Private Sub OpenLeague()
        ' The forms read these module-level globals, so they must be set before any form is
        ' created. BBFile is set before xmlBB.Load, and Saved later reloads the same path.
        BBFile = MakeLeague()
        xmlBB.Load(BBFile)
        SchedString = "SCHEDDATA"
        FilePath = Path.GetDirectoryName(BBFile) & "\"
        LeagueName = "Coach League"
        ' PlayerLast is the number of children of PLAYERDATA, 50 here. XmlDocument.Load drops the
        ' whitespace between elements by default, so only PLAYER elements are counted.
        PlayerLast = CShort(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA").ChildNodes.Count)
        ' XPath positions count from 1, matching the TeamNames and TeamInitials indexes 1 to 80.
        ' Slots 5 to 80 get empty strings, and slots 3 and 4 get empty initials.
        For i = 1 To 80
            TeamNames(i) = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & i & "]/TEAMNAME").InnerText.Trim
            TeamInitials(i) = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & i & "]/TEAMINITIALS").InnerText.Trim
        Next
        UserFile = MakeUserFile()
        xmlUser.Load(UserFile)
        ' The manager editor opens on team 1. With visitor 1 and home 2, the options window shows
        ' Bears as the home team and saves home preferences to TEAMDATA[2].
        TeamCurrentRecord = 1
        Visitor = 1
        Home = 2
    End Sub

    ''' <summary>
    ''' Reloads the league from disk into a new document. Assertions then see only what a save
    ''' actually wrote, not the in-memory xmlBB that the forms change before saving.
    ''' </summary>
    Private Function Saved() As XmlDocument
        Dim x As New XmlDocument
        x.Load(BBFile)
        Return x
    End Function

    ''' <summary>
    ''' Builds fresh league and user files, then shows the editor and pumps so its load handlers
    ''' have filled the controls.
    ''' </summary>
    Private Function OpenCoach() As frmCoach
        OpenLeague()
        Dim f As New frmCoach
        f.Show()
        Pump()
        Return f
    End Function

    ''' <summary>
    ''' Same sequence as OpenCoach, for the pre-game options window.
    ''' </summary>
    Private Function OpenOptions() As frmGameOptions
        OpenLeague()
        Dim f As New frmGameOptions
        f.Show()
        Pump()
        Return f
    End Function

    ''' <summary>
    ''' Setting SelectedIndex raises the tab change; pumping lets the handlers tied to that tab run
    ''' before the test touches its controls.
    ''' </summary>
    Private Shared Sub ShowTab(tc As TabControl, i As Integer)
        tc.SelectedIndex = i
        Pump()
    End Sub

    ''' <summary>
    ''' XPath of the second team slot: the home team, and the team the switching test saves.
    ''' </summary>
    Private Const Team2 As String = "/LEAGUEDATA/LEAGUE/TEAMDATA[2]"
    Private Const Team1Coach As String = "/LEAGUEDATA/LEAGUE/TEAMDATA[1]/COACH"

#End Region

#Region "Manager editor"

    <Fact>
    Public Sub CoachEditorShowsTeamAndSavesEditedProfile()
        Dim f = OpenCoach()
        Try
            Assert.Equal("Aces", f.tbLblTeam.Text)
            ' The rotation count starts from the fixture's days="5".
            Assert.Equal(5D, f.numStartingPitchersInRotation.Value)
            f.tbTxtManagerName.Text = "Casey"
            f.trkHR100Up4.Value = 7
            f.trkStlCnt32.Value = -4
            f.trkRunDn4.Value = 16
            f.trkIBB101.Value = -3
            f.numPullStarterRuns.Value = 4
            f.chkPullStarterIgnoreShutout.Checked = True
            f.rdoCloserAny.Checked = True
            f.numStartingPitchersInRotation.Value = 6
            f.tbBtnSave.PerformClick()
            Pump()
        Finally
            ' Closing in Finally keeps a failed assertion from leaving the form open. The saved
            ' file is checked only after the form is gone.
            f.Close()
        End Try
        Dim x = Saved()
        Assert.Equal("Casey", x.SelectSingleNode(Team1Coach & "/@name").Value)
        Assert.Equal("7", Fld(x.SelectSingleNode(Team1Coach & "/HITRUN/SIT100").InnerText, 3))
        Assert.Equal("-4", Fld(x.SelectSingleNode(Team1Coach & "/STEAL/COUNT").InnerText, 11))
        Assert.Equal("16", Fld(x.SelectSingleNode(Team1Coach & "/RUN/PROFICIENCY").InnerText, 6))
        Assert.Equal("0~0~0~0~0~-3~0~0~0~0~0~0~0~", x.SelectSingleNode(Team1Coach & "/PITCHING/IBB").InnerText)
        Assert.Equal("0~0~4~0~0~1~0~0~0~0~0~", x.SelectSingleNode(Team1Coach & "/PITCHING/STARTER").InnerText)
        Assert.Equal("0~0~1~0~0~0~0~0~0~0~0~", x.SelectSingleNode(Team1Coach & "/PITCHING/CLOSER").InnerText)
        Assert.Equal("6", x.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[1]/ROTATION/@days").Value)
    End Sub

    ''' <summary>
    ''' The league-average boxes show one score-margin column at a time. When another margin is
    ''' picked, the value typed under "tie" is kept and the box shows that margin's value, 0 here.
    ''' Picking "tie" again brings back 77, and the save writes the tie column into field 0.
    ''' </summary>
    <Fact>
    Public Sub MarginButtonsKeepLeagueColumnAndShowTheChosenOne()
        Dim f = OpenCoach()
        Try
            Assert.Equal("Lg Avg/1000 (tie):", f.lblLgBntAvg.Text)
            f.txtLgBnt100.Text = "77"
            f.rdoBntUp1.Checked = True
            Pump()
            Assert.Equal("Lg Avg/1000 (Up 1):", f.lblLgBntAvg.Text)
            Assert.Equal("0", f.txtLgBnt100.Text)
            ' Typed while the infield margin is still "tie", so the value goes to field 0 of IN111
            ' even though Dn4 is picked afterwards.
            f.txtLgInf111.Text = "12"
            f.rdoInfDn4.Checked = True
            Pump()
            f.rdoBntTie.Checked = True
            Pump()
            Assert.Equal("77", f.txtLgBnt100.Text)
            f.tbBtnSave.PerformClick()
            Pump()
        Finally
            f.Close()
        End Try
        Dim x = Saved()
        Assert.Equal("77", Fld(x.SelectSingleNode("/LEAGUEDATA/LEAGUE/BASELINES/BUNT/SIT100").InnerText, 0))
        Assert.Equal("12", Fld(x.SelectSingleNode("/LEAGUEDATA/LEAGUE/BASELINES/DEFENSE/IN111").InnerText, 0))
    End Sub

    ''' <summary>
    ''' The generator writes into the in-memory xmlBB, so these asserts read xmlBB rather than
    ''' Saved; nothing is written to disk here.
    ''' </summary>
    <Fact>
    Public Sub GenerateCoachBuildsPitchingAndRunningOfShownTeam()
        Dim f = OpenCoach()
        Try
            f.tbBtnGenerateCoach.PerformClick()
            Pump()
            ' Nobody has a save: the save-situation flag (field 3) is 0 and the two complete-game
            ' flags that follow (no-hitter, shutout) stay in fields 4 and 5.
            Assert.Equal("0~0~6~0~1~1~0~0~0~0~0~", xmlBB.SelectSingleNode(Team1Coach & "/PITCHING/STARTER").InnerText)
            ' The complete-game flags set in STARTER fields 4 and 5 also appear as checked boxes
            ' on the form.
            Assert.True(f.chkPullStarterIgnoreNoHitter.Checked)
            Assert.True(f.chkPullStarterIgnoreShutout.Checked)
            Assert.False(f.chkPullStarter9th.Checked)
            ' No closer: the three closer flags (fields 1 to 3) are 0 and the list keeps its 11 fields.
            Assert.Equal(Z(11), xmlBB.SelectSingleNode(Team1Coach & "/PITCHING/CLOSER").InnerText)
            ' No pitcher with more than 25 starts: the shortest rotation.
            Assert.Equal("4", xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[1]/ROTATION/@days").Value)
            ' The form's rotation control follows the generated 4 days.
            Assert.Equal(4D, f.numStartingPitchersInRotation.Value)
            ' Running: the non-pitchers' average run rating 10, shifted by the score margin.
            Assert.Equal("10~10~9~8~10~12~14~0~0~0~0~", xmlBB.SelectSingleNode(Team1Coach & "/RUN/PROFICIENCY").InnerText)
            ' This trackbar shows field 6 of the generated list, the same field the first test's
            ' trkRunDn4 edit saved into.
            Assert.Equal(14, f.trkRunDn4.Value)
        Finally
            f.Close()
        End Try
    End Sub

    ' With a league running rate typed in, a score situation where the league made no outs on the
    ' bases and the team matched it gets the middle value.
    <Fact>
    Public Sub GenerateFlatRunWithNoBaserunningOutsGivesMiddleValue()
        ' PerformClick runs the click handler at once, so no Pump is needed before reading xmlBB.
        Dim f = OpenCoach()
        Try
            f.txtLgRunPer1000.Text = "50"
            f.tbBtnGenerateCoach.PerformClick()
            ' L(11, eleven 14s) means all eleven fields are 14, and the tot attribute stays 0.
            Assert.Equal(L(11, 14, 14, 14, 14, 14, 14, 14, 14, 14, 14, 14), xmlBB.SelectSingleNode(Team1Coach & "/RUN/PROFICIENCY").InnerText)
            Assert.Equal("0", xmlBB.SelectSingleNode(Team1Coach & "/RUN/@tot").Value)
        Finally
            f.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Both playing teams are built alike except for two team 1 pitchers' STATSvsLHB field. Team 2
    ''' therefore gets the same rotation and running values as team 1, and the form still shows team
    ''' 1 afterwards.
    ''' </summary>
    <Fact>
    Public Sub GenerateAllBuildsEveryNamedTeam()
        Dim f = OpenCoach()
        Try
            f.tbBtnGenerateAll.PerformClick()
            Pump()
            Assert.Equal("4", xmlBB.SelectSingleNode(Team2 & "/ROTATION/@days").Value)
            Assert.Equal("10~10~9~8~10~12~14~0~0~0~0~", xmlBB.SelectSingleNode(Team2 & "/COACH/RUN/PROFICIENCY").InnerText)
            ' An unnamed team slot is left alone.
            Assert.Equal("5", xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[3]/ROTATION/@days").Value)
            Assert.Equal("Aces", f.tbLblTeam.Text)
        Finally
            f.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Picking the second entry changes the global TeamCurrentRecord, and the later save writes to
    ''' that team's TEAMDATA.
    ''' </summary>
    <Fact>
    Public Sub SwitchingTeamShowsAndSavesThatTeam()
        Dim f = OpenCoach()
        Try
            f.tbCboSwitch.SelectedIndex = 1
            Pump()
            Assert.Equal(2, TeamCurrentRecord)
            Assert.Equal("Bears", f.tbLblTeam.Text)
            f.tbTxtManagerName.Text = "Bear Boss"
            f.tbBtnSave.PerformClick()
            Pump()
        Finally
            f.Close()
        End Try
        Dim x = Saved()
        Assert.Equal("Bear Boss", x.SelectSingleNode(Team2 & "/COACH/@name").Value)
        ' Team 1's name stays empty, so the save touched only the shown team.
        Assert.Equal("", x.SelectSingleNode(Team1Coach & "/@name").Value)
    End Sub

    ''' <summary>
    ''' The modifiers are kept as one "~" list in an attribute of LGBASELINE. The count check
    ''' expects 41 fields, because a list ending in "~" splits into one more part than it has
    ''' fields.
    ''' </summary>
    <Fact>
    Public Sub SaveModsWritesLeagueModifiersThatTheEditorReadsBack()
        Dim f = OpenCoach()
        Try
            ShowTab(f.TabControl1, 7)
            f.numModBunt.Value = 1.5D
            f.numModExceedPitchCountCapMin.Value = -5
            f.btnSaveMods.PerformClick()
            Pump()
        Finally
            f.Close()
        End Try
        Dim mods As String = Saved().SelectSingleNode("/LEAGUEDATA/LEAGUE/BASELINES/LGBASELINE/@modifiers").Value
        Assert.Equal(41, mods.Split("~"c).Length - 1)
        Assert.Equal("1.5", Fld(mods, 1))
        Assert.Equal("-5", Fld(mods, 23))
        ' A second editor, created without OpenLeague, reads the modifiers back through the same
        ' globals and shows them in its controls.
        Dim g As New frmCoach
        Try
            g.Show()
            Pump()
            Assert.Equal(1.5D, g.numModBunt.Value)
            Assert.Equal(-5D, g.numModExceedPitchCountCapMin.Value)
        Finally
            g.Close()
        End Try
    End Sub

#End Region

#Region "Game options"

    ''' <summary>
    ''' Tab 3 holds the home team's innings and DH choices, and they are saved to TEAMDATA[2]
    ''' because Home is 2.
    ''' </summary>
    <Fact>
    Public Sub GameOptionsSavesHomeTeamPreferences()
        Dim f = OpenOptions()
        Try
            Assert.Equal("Bears", f.lblHomeTeam.Text)
            ShowTab(f.TabControl1, 3)
            f.numInnings.Value = 7
            f.chkUseDH.Checked = True
            f.btnSave.PerformClick()
            Pump()
        Finally
            f.Close()
        End Try
        Dim t2 As XmlElement = Saved().SelectSingleNode(Team2)
        Assert.Equal("7", t2.GetAttribute("optionInn"))
        Assert.Equal("Y", t2.GetAttribute("optionDH"))
    End Sub

    ''' <summary>
    ''' In this fixture lstTeams item 2 is team 3, so only TEAMDATA[3] takes the seven innings saved
    ''' for the home team, while TEAMDATA[4] keeps its 9.
    ''' </summary>
    <Fact>
    Public Sub GameOptionsCopiesPreferencesToCheckedTeams()
        Dim f = OpenOptions()
        Try
            ShowTab(f.TabControl1, 3)
            f.numInnings.Value = 7
            f.btnSave.PerformClick()
            Pump()
            ShowTab(f.TabControl1, 4)
            f.lstTeams.SetItemChecked(2, True)
            f.btnTransfer.PerformClick()
            Pump()
        Finally
            f.Close()
        End Try
        Dim x = Saved()
        Assert.Equal("7", CType(x.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[3]"), XmlElement).GetAttribute("optionInn"))
        Assert.Equal("9", CType(x.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[4]"), XmlElement).GetAttribute("optionInn"))
    End Sub

    ''' <summary>
    ''' The delays 7 and 3 come from the user file. After two other settings are changed, the save
    ''' must write the delays back unchanged and leave AutoHold at 1.
    ''' </summary>
    <Fact>
    Public Sub GameOptionsSaveSettingsKeepsStoredPlayByPlayDelays()
        Dim f = OpenOptions()
        Try
            Assert.Equal(7D, f.numPBPDelayAutoPlay.Value)
            Assert.Equal(3D, f.numPBPDelaySchedule.Value)
            ShowTab(f.TabControl1, 5)
            f.chkManualDiceRoll.Checked = True
            f.chkCompileImmediately.Checked = False
            f.btnSaveSettings.PerformClick()
            Pump()
        Finally
            f.Close()
        End Try
        Dim u As New XmlDocument
        u.Load(UserFile)
        Assert.Equal("1", u.SelectSingleNode("/USER/SETTINGS/ManualDiceRoll").InnerText)
        Assert.Equal("0", u.SelectSingleNode("/USER/SETTINGS/CompileStats").InnerText)
        Assert.Equal("1", u.SelectSingleNode("/USER/SETTINGS/AutoHold").InnerText)
        Assert.Equal("7", u.SelectSingleNode("/USER/SETTINGS/PBPDelayAutoPlay").InnerText)
        Assert.Equal("3", u.SelectSingleNode("/USER/SETTINGS/PBPDelaySchedule").InnerText)
    End Sub

    ''' <summary>
    ''' The lineup arrays hold player numbers at indexes 1 to 10, with slot 10 the starting pitcher,
    ''' and positions at indexes 11 to 20.
    ''' </summary>
    <Fact>
    Public Sub GameOptionsStartsSelfPlayingGameWithBothLineups()
        Dim f = OpenOptions()
        Try
            ' Batting order CF, SS, 1B, RF, 3B, LF, 2B, C, P (player rows of the fixture) and the
            ' starting pitcher, for both teams.
            Dim rows As Integer() = {21, 17, 14, 22, 16, 20, 15, 12, 1, 1}
            ' Each position is Roles of its row: row 21 is Roles(20) = 8, and row 12 is Roles(11)
            ' = 2.
            Dim pos As Integer() = {8, 6, 3, 9, 5, 7, 4, 2, 1, 1}
            For k = 1 To 10
                VLineup(k) = rows(k - 1) : VLineup(k + 10) = pos(k - 1)
                ' Adding 25 turns each row into the matching team 2 player; for example, 21
                ' becomes 46.
                HLineup(k) = rows(k - 1) + 25 : HLineup(k + 10) = pos(k - 1)
            Next
            f.rdoGameAuto.Checked = True
            Pump()
            f.btnOK.PerformClick()
            Pump()
            ' An empty message and a hidden window mean the lineups passed the form's checks and
            ' the game was started.
            Assert.Equal("", f.txtMessage.Text)
            Assert.False(f.Visible)
        Finally
            f.Close()
        End Try
        ' Starting the game leaves its choices in globals: self-playing mode, with both managers
        ' set to "AI".
        Assert.Equal("AutoPlay", ProgramType)
        Assert.Equal("AI", VCoachFile)
        Assert.Equal("AI", HCoachFile)
        Assert.Equal(21, VLineup(1))
    End Sub

    ' The starting pitcher picked first with the P button can then bat ninth without the
    ' DH (his slot gets position P); with the DH he is still refused.
    <Fact>
    Public Sub GameOptionsPitcherPickedFirstBatsNinthWithoutDH()
        ' The lineups are module-level and keep whatever an earlier test stored, so both are
        ' cleared before any picking.
        Array.Clear(VLineup, 0, VLineup.Length) : Array.Clear(HLineup, 0, HLineup.Length)
        Dim f = OpenOptions()
        ' The P and slot buttons' click handlers are private, so they are called through
        ' reflection with the button as sender. btnV1_Click given btnV9 places the selected player
        ' ninth, so one handler serves each slot.
        Dim click = Sub(name As String, b As Button) GetType(frmGameOptions).GetMethod(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f, {b, EventArgs.Empty})
        Try
            f.chkVUseDH.Checked = False
            f.chkHUseDH.Checked = True
            f.lstViewVisitor.Items(0).Selected = True
            click("btnVP_Click", f.btnVP)
            click("btnV1_Click", f.btnV9)
            Assert.Equal("", f.txtMessage.Text)
            ' Player 1 is the starter (slot 10) and bats ninth (slot 9), and the position stored
            ' for slot 9, at index 19, is 1: the pitcher.
            Assert.Equal({1S, 1S, 1S}, {VLineup(9), VLineup(10), VLineup(19)})
            f.lstViewHome.Items(0).Selected = True
            click("btnHP_Click", f.btnHP)
            click("btnH1_Click", f.btnH9)
            Assert.Equal("That player is already in the lineup.", f.txtMessage.Text)
            ' Player 26 is team 2's first row; with the DH on, he is not placed ninth.
            Assert.NotEqual(26S, HLineup(9))
        Finally
            f.Close()
        End Try
    End Sub

#End Region

#Region "Play-by-play editor"

    ''' <summary>
    ''' Attributes shared by both test descriptions; the clone check expects def 6 and thr 3 to be
    ''' copied.
    ''' </summary>
    Private Const Desc As String = "sit=""Any"" rn=""none"" outs=""Any"" def=""6"" win=""NA"" thr=""3"" inf=""Any"" con=""NA"" run1=""NA"" run2=""NA"" run3=""NA"" spc=""NA"" out1=""NA"" out2=""NA"" out3=""NA"" frq=""1"" lane=""NA"" depth=""NA"" dif=""1"""

    ' The editor reads pbp.xml and the sort sheets from the program folder (Application.StartupPath,
    ' the test host's folder here): a small pbp.xml and the shipped sort sheets are put there for
    ' the test and removed afterwards.
    <Fact>
    Public Sub PlayByPlayEditorClonesSortsAndSavesDescriptionsAndKeywords()
        ' The editor also needs the league and user globals.
        OpenLeague()
        Dim file As String = Path.Combine(Application.StartupPath, "pbp.xml")
        Dim made As New List(Of String) From {file, Path.Combine(Application.StartupPath, "pbp2.xml")}
        Dim backup As String = Path.Combine(Dir, "pbp.xml.old")
        ' An existing pbp.xml is copied into the test folder so it can be restored afterwards.
        If IO.File.Exists(file) Then IO.File.Copy(file, backup)
        For Each sheet In {"sortsheetPBPrn.xsl", "sortsheetPBPsit.xsl", "sortsheetPBPtyp.xsl"}
            Dim target As String = Path.Combine(Application.StartupPath, sheet)
            ' Only sort sheets missing from the program folder are copied, and only those are
            ' listed for deletion, so sheets already there are left in place.
            If Not IO.File.Exists(target) Then
                IO.File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, sheet), target)
                made.Add(target)
            End If
        Next
        IO.File.WriteAllText(file, "<?xml version=""1.0"" encoding=""utf-8""?><PBP><DESCRIPTIONS>" &
            "<DESCRIPTION typ=""single"" " & Desc & ">xxxHitter singles.</DESCRIPTION>" &
            "<DESCRIPTION typ=""double"" " & Desc & ">xxxHitter doubles.</DESCRIPTION>" &
            "</DESCRIPTIONS><KEYWORDS><KEYWORD word=""xxxpulled""><SYNONYM frq=""1"">pulls</SYNONYM></KEYWORD></KEYWORDS></PBP>")
        Dim f As New frmPBP
        Try
            f.Show()
            Pump()
            Assert.Equal("xxxHitter singles.", f.txtPBPDescription.Text)
            Assert.Equal("xxxpulled", f.txtKeyword.Text)

            ' Cloning appends a copy of the shown record, the first one, and writes pbp.xml at
            ' once.
            f.tbBtnClone.PerformClick()
            Pump()
            Dim x As New XmlDocument
            x.Load(file)
            Dim clone As XmlElement = x.SelectSingleNode("/PBP/DESCRIPTIONS/DESCRIPTION[3]")
            Assert.Equal("xxxHitter singles.", clone.InnerText)
            Assert.Equal("6", clone.GetAttribute("def"))
            Assert.Equal("3", clone.GetAttribute("thr"))

            ' Sorting by type rewrites the file with the double first and the two singles after
            ' it, and leaves the keywords alone.
            f.cboSort.Text = "Typ"
            f.btnPBPSort.PerformClick()
            Pump()
            x.Load(file)
            Assert.Equal({"double", "single", "single"}, x.SelectNodes("/PBP/DESCRIPTIONS/DESCRIPTION").Cast(Of XmlElement).Select(Function(d) d.GetAttribute("typ")).ToArray())
            Assert.Equal(1, x.SelectNodes("/PBP/KEYWORDS/KEYWORD").Count)

            f.TabControl1.SelectedIndex = 1
            Pump()
            ' The new synonym is appended after the shown keyword's existing one.
            f.txtAddSynonym.Text = "slaps"
            f.btnAddSynonym.PerformClick()
            Pump()
            x.Load(file)
            Assert.Equal({"pulls", "slaps"}, x.SelectNodes("/PBP/KEYWORDS/KEYWORD[1]/SYNONYM").Cast(Of XmlElement).Select(Function(sy) sy.InnerText).ToArray())

            ' Two replacements (records 2 and 3), a preview, then Update: the preview shows the
            ' replaced text and both replacements are saved.
            ShowTab(f.TabControl1, 0)
            f.txtPBPSearch.Text = "singles"
            f.txtPBPReplace.Text = "lines out"
            ' No Pump is needed between clicks, because each PerformClick handler finishes before
            ' the next line runs.
            f.btnPBPReplace.PerformClick()
            f.btnPBPReplace.PerformClick()
            f.btnPreview.PerformClick()
            Assert.Contains("lines out", f.rtfPBP.Text)
            f.btnPBPUpdate.PerformClick()
            Pump()
            x.Load(file)
            ' Document order after the sort: the double, then both replaced singles.
            Assert.Equal({"xxxHitter doubles.", "xxxHitter lines out.", "xxxHitter lines out."}, x.SelectNodes("/PBP/DESCRIPTIONS/DESCRIPTION").Cast(Of XmlElement).Select(Function(d) d.InnerText).ToArray())
        Finally
            f.Close()
            ' The list includes pbp.xml itself, so it is deleted before the backup is copied back.
            ' File.Copy without overwrite would throw if the file were still there.
            For Each m In made
                If IO.File.Exists(m) Then IO.File.Delete(m)
            Next
            If IO.File.Exists(backup) Then IO.File.Copy(backup, file)
        End Try
    End Sub

#End Region

End Class
