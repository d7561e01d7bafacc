' Writes a fresh game stats XML file for the matchup between the shared Visitor and Home team
' numbers, reading league, team and schedule data from xmlBB and user settings from xmlUser. The
' file name is chosen first and stored back into the shared StatsFile, with NetFileID also
' rewritten. The XML is then written line by line with a StreamWriter: header fields, game
' options, a settings block holding a start-of-game state, one TEAMDATA block per team with lineup
' and roster entries, and a zeroed score block. VLineup, HLineup, Rosters, Dressed,
' SchedCurrentRecord and DayNight must be set before the call.
Imports System.Drawing.Text
Imports System.Runtime.InteropServices
Imports System.Xml

Partial Module stuff

    Sub CreateStatsFile()

        Dim NamesFile As System.IO.StreamWriter
        Dim num As Short
        Dim num100 As Short
        Dim TeamID As Short
        Dim Lineup() As Short
        Dim gotDay As Date
        Dim temp As String
        Dim visTeamName As String
        Dim visTeamInitials As String
        Dim homeTeamName As String
        Dim homeTeamInitials As String
        Dim homeFatigue As String

        Dim T As Short
        Dim X As Short
        Dim A As Short
        Dim ADay As String

        Dim DayOrNight As String = ""

        visTeamName = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Visitor & "]/TEAMNAME").InnerText.Trim
        visTeamInitials = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Visitor & "]/TEAMINITIALS").InnerText.Trim
        homeTeamName = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Home & "]/TEAMNAME").InnerText.Trim
        homeTeamInitials = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Home & "]/TEAMINITIALS").InnerText.Trim
        ReDim Lineup(20)
        ' Read once from the home team and passed to UpdateFatigue for players on both teams.
        homeFatigue = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Home & "]").Attributes("optionFat").InnerText.Trim

        ' For scheduled games, the incoming StatsFile value becomes NetFileID and the end of the
        ' name. Example: visitor "AB" team 3, home "CD" team 7, StatsFile "G12" gives
        ' "AB3-CD7-G12", then FilePath & LeagueName & "\Games\AB3-CD7-G12STATS.XGM".
        If TypeOfGame = "SCHEDULE" Then
            NetFileID = StatsFile
            StatsFile = visTeamInitials & Visitor.ToString & "-"
            StatsFile = StatsFile & homeTeamInitials & Home.ToString & "-"
            StatsFile = StatsFile & NetFileID
            ' The suffix is appended only when the name lacks "STATS.XGM", so an incoming value
            ' that already ends with it is not doubled.
            If InStr(StatsFile, "STATS.XGM") = 0 Then
                StatsFile = FilePath & LeagueName & "\Games\" & StatsFile.Trim & "STATS.XGM"
            Else
                StatsFile = FilePath & LeagueName & "\Games\" & StatsFile.Trim
            End If
        Else
            ' Other game types keep an existing StatsFile name; only an empty one gets a generated
            ' name from initials, team numbers, league initials and the current time.
            If StatsFile = "" Then
                StatsFile = ""

                StatsFile = visTeamInitials & Visitor.ToString & "-"
                StatsFile = StatsFile & homeTeamInitials & Home.ToString & "-"
                StatsFile = StatsFile & LeagueInitials & "-"
                ' Month, day, year, hour, minute and second are joined with no separators or zero
                ' padding.
                StatsFile = StatsFile _
                & Now.Month.ToString.Trim & Now.Day.ToString.Trim _
                & Now.Year.ToString.Trim & Now.Hour.ToString.Trim _
                & Now.Minute.ToString.Trim & Now.Second.ToString.Trim
            End If

            ' Here NetFileID is the short name without folder or suffix. In the scheduled branch
            ' it is the value StatsFile held on entry.
            NetFileID = StatsFile
            StatsFile = FilePath & LeagueName & "\Games\" & StatsFile.Trim & "STATS.XGM"
        End If

        ' CreateSubdirectory builds the nested LeagueName\Games path under FilePath when the Games
        ' folder is missing.
        If System.IO.Directory.Exists(FilePath & LeagueName & "\Games\") Then
        Else
            Dim CreateDir As New System.IO.DirectoryInfo(FilePath)
            CreateDir.CreateSubdirectory(LeagueName & "\Games")
        End If

        ' CreateText replaces any existing file at this path.
        NamesFile = System.IO.File.CreateText(StatsFile)
        NamesFile.WriteLine("<?xml version='1.0' encoding='ISO-8859-1'?>")
        NamesFile.WriteLine("<!-- Northwind Sports Baseball Game Stats File-->")
        NamesFile.WriteLine("<STATSDATA version=""1.4"">")

        ' FILEID holds the full path, while NETFILEID holds the short name chosen above.
        NamesFile.WriteLine(" <FILEID>" & StatsFile.Trim & "</FILEID>")
        NamesFile.WriteLine(" <NETFILEID>" & NetFileID.Trim & "</NETFILEID>")
        NamesFile.WriteLine(" <FILEPATH>" & FilePath.Trim & "</FILEPATH>")

        NamesFile.WriteLine(" <VERSION>" & Application.ProductVersion & "</VERSION>")

        ' Val turns a non-numeric ManualDiceRoll setting into 0.
        NamesFile.WriteLine(" <TYPEOFGAME ProgramType=""" & ProgramType.Trim & """ dRoll=""" & Val(xmlUser.SelectSingleNode("/USER/SETTINGS/ManualDiceRoll").InnerText.Trim).ToString & """>" & TypeOfGame.Trim & "</TYPEOFGAME>")

        NamesFile.WriteLine(" <PLAYERFILE>" & BBFile.Trim & "</PLAYERFILE>")
        NamesFile.WriteLine(" <SEASON>" & xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim & "</SEASON>")
        NamesFile.WriteLine(" <LEAGUENUMBER>" & LeagueCurrentRecord.ToString & "</LEAGUENUMBER>")
        NamesFile.WriteLine(" <LEAGUENAME>" & xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE").Attributes("name").InnerText.Trim & "</LEAGUENAME>")
        NamesFile.WriteLine(" <VISITTEAMS>" & visTeamName & "</VISITTEAMS>")
        NamesFile.WriteLine(" <VISITTEAM>" & Visitor.ToString & "</VISITTEAM>")
        NamesFile.WriteLine(" <VISITINITIALS>" & visTeamInitials & "</VISITINITIALS>")
        NamesFile.WriteLine(" <HOMETEAMS>" & homeTeamName & "</HOMETEAMS>")
        NamesFile.WriteLine(" <HOMETEAM>" & Home.ToString & "</HOMETEAM>")
        NamesFile.WriteLine(" <HOMEINITIALS>" & homeTeamInitials & "</HOMEINITIALS>")
        NamesFile.WriteLine(" <DATESTARTED>" & Now & "</DATESTARTED>")

        ' Looks up the TODAY entry at SchedCurrentRecord under SchedString. When it has no
        ' THISDATE attribute, a placeholder GAMEDATE with num 0 and daynight D is written.
        If xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & SchedCurrentRecord & "]").Attributes("THISDATE") IsNot Nothing Then
            ' The attribute text is converted implicitly to a Date, so its parsing follows the
            ' current culture.
            gotDay = xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & SchedCurrentRecord & "]").Attributes("THISDATE").InnerText.ToString()
            ' A DayNight value of 1 means day; every other value is written as N.
            If DayNight = 1 Then
                DayOrNight = "D"
            Else
                DayOrNight = "N"
            End If
            NamesFile.WriteLine(" <GAMEDATE num=""" & SchedCurrentRecord.ToString & """ daynight=""" & DayOrNight & """>" & gotDay.Month.ToString & "/" & gotDay.Day.ToString & "/" & gotDay.Year.ToString & "</GAMEDATE>")
        Else
            NamesFile.WriteLine(" <GAMEDATE num=""0"" daynight=""D""></GAMEDATE>")
        End If

        NamesFile.WriteLine("  <GAMEOPTIONS>")
        NamesFile.WriteLine("   <VCOACH>" & VCoachFile & "</VCOACH>")
        NamesFile.WriteLine("   <HCOACH>" & HCoachFile & "</HCOACH>")
        ' Dress, DH, innings and fatigue options all come from the home team's attributes, so the
        ' home team's settings govern the game.
        NamesFile.WriteLine("   <DRESSED>" & xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Home & "]").Attributes("optionDress").InnerText.Trim & "</DRESSED>")
        NamesFile.WriteLine("   <USEDH>" & xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Home & "]").Attributes("optionDH").InnerText.Trim & "</USEDH>")

        ' Injuries are on only when the setting's numeric value is exactly 1.
        If Val(xmlUser.SelectSingleNode("/USER/SETTINGS/UseInjuries").InnerText.Trim) = 1 Then
            NamesFile.WriteLine("   <USEINJ>Y</USEINJ>")
        Else
            NamesFile.WriteLine("   <USEINJ>N</USEINJ>")
        End If

        NamesFile.WriteLine("   <INNINGS>" & xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Home & "]").Attributes("optionInn").InnerText.Trim & "</INNINGS>")
        NamesFile.WriteLine("   <FATIGUE>" & xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Home & "]").Attributes("optionFat").InnerText.Trim & "</FATIGUE>")

        NamesFile.WriteLine("  </GAMEOPTIONS>")
        NamesFile.WriteLine("  <SETTINGSDATA>")
        ' The weather attributes start blank. The element text is the numeric UseWeatherOuts
        ' setting.
        NamesFile.WriteLine("   <WEATHER WIND="""" PRECIP="""" TURF="""" gameEnd=""False"">" & Val(xmlUser.SelectSingleNode("/USER/SETTINGS/UseWeatherOuts").InnerText.Trim).ToString & "</WEATHER>")

        ' Starting state: first inning, the visitor batting, and every count and batter index at
        ' zero.
        NamesFile.WriteLine("   <INNING>1</INNING>")
        NamesFile.WriteLine("   <POSSESSION>" & visTeamName & "</POSSESSION>")
        NamesFile.WriteLine("   <CBS>0</CBS>")
        NamesFile.WriteLine("   <OUTS>0</OUTS>")
        NamesFile.WriteLine("   <SHADOWOUTS>0</SHADOWOUTS>")
        NamesFile.WriteLine("   <BALLS>0</BALLS>")
        NamesFile.WriteLine("   <STRIKES>0</STRIKES>")
        NamesFile.WriteLine("   <BATTERV>0</BATTERV>")
        NamesFile.WriteLine("   <BATTERH>0</BATTERH>")
        NamesFile.WriteLine("   <PLAYBYPLAY></PLAYBYPLAY>")
        NamesFile.WriteLine("   <CHAT></CHAT>")
        NamesFile.WriteLine("   <HOSTIS>" & HostIs & "</HOSTIS>")
        NamesFile.WriteLine("   <REMOTEIS>" & RemoteIs & "</REMOTEIS>")
        NamesFile.WriteLine("   <DEFENDER></DEFENDER>")
        NamesFile.WriteLine("   <BATTER BATS=''></BATTER>")
        NamesFile.WriteLine("   <PITCHER THR=''></PITCHER>")
        NamesFile.WriteLine("   <THEGUYWHOWONMATCH></THEGUYWHOWONMATCH>")
        NamesFile.WriteLine("   <THEGUYWHOWONMATCH></THEGUYWHOWONMATCH>")
        NamesFile.WriteLine("   <RESULTNUMBER></RESULTNUMBER>")
        NamesFile.WriteLine("   <RUNNERS0></RUNNERS0>")
        NamesFile.WriteLine("   <RUNNERS1></RUNNERS1>")
        NamesFile.WriteLine("   <RUNNERS2></RUNNERS2>")
        NamesFile.WriteLine("   <RUNNERS3></RUNNERS3>")
        NamesFile.WriteLine("   <ERRORRUNNERS0></ERRORRUNNERS0>")
        NamesFile.WriteLine("   <ERRORRUNNERS1></ERRORRUNNERS1>")
        NamesFile.WriteLine("   <ERRORRUNNERS2></ERRORRUNNERS2>")
        NamesFile.WriteLine("   <ERRORRUNNERS3></ERRORRUNNERS3>")
        NamesFile.WriteLine("   <PITCHERRUNNERS0></PITCHERRUNNERS0>")
        NamesFile.WriteLine("   <PITCHERRUNNERS1></PITCHERRUNNERS1>")
        NamesFile.WriteLine("   <PITCHERRUNNERS2></PITCHERRUNNERS2>")
        NamesFile.WriteLine("   <PITCHERRUNNERS3></PITCHERRUNNERS3>")
        NamesFile.WriteLine("   <SHADOWRUNNERS0></SHADOWRUNNERS0>")
        NamesFile.WriteLine("   <SHADOWRUNNERS1></SHADOWRUNNERS1>")
        NamesFile.WriteLine("   <SHADOWRUNNERS2></SHADOWRUNNERS2>")
        NamesFile.WriteLine("   <SHADOWRUNNERS3></SHADOWRUNNERS3>")
        NamesFile.WriteLine("   <SHADOWRUNNERS2-0></SHADOWRUNNERS2-0>")
        NamesFile.WriteLine("   <SHADOWRUNNERS2-1></SHADOWRUNNERS2-1>")
        NamesFile.WriteLine("   <SHADOWRUNNERS2-2></SHADOWRUNNERS2-2>")
        NamesFile.WriteLine("   <SHADOWRUNNERS2-3></SHADOWRUNNERS2-3>")
        NamesFile.WriteLine("   <SHADOWSCORERS></SHADOWSCORERS>")
        NamesFile.WriteLine("   <FATIGUEV></FATIGUEV>")
        NamesFile.WriteLine("   <FATIGUEH></FATIGUEH>")
        NamesFile.WriteLine("   <PITCHESV></PITCHESV>")
        NamesFile.WriteLine("   <PITCHESH></PITCHESH>")
        NamesFile.WriteLine("   <HITSWALKSERRORSHBPV></HITSWALKSERRORSHBPV>")
        NamesFile.WriteLine("   <HITSWALKSERRORSHBPH></HITSWALKSERRORSHBPH>")

        ' The loop runs for T from 0 to 100, so each bench and bullpen list starts with 101 "0~"
        ' entries.
        temp = ""
        For T = 0 To 100
            temp = temp & "0~"
        Next

        NamesFile.WriteLine("   <VBENCH>" & temp & "</VBENCH>")
        NamesFile.WriteLine("   <HBENCH>" & temp & "</HBENCH>")
        NamesFile.WriteLine("   <VBULLPEN>" & temp & "</VBULLPEN>")
        NamesFile.WriteLine("   <HBULLPEN>" & temp & "</HBULLPEN>")
        NamesFile.WriteLine("  </SETTINGSDATA>")

        ' X = 1 is the visitor and X = 2 the home team. X also selects the first index of Rosters.
        For X = 1 To 2
            If X = 1 Then
                TeamID = Visitor
                Lineup = VLineup
            Else
                TeamID = Home
                Lineup = HLineup
            End If

            ' ADay is reused. Here it holds the team's stats text, and later each player's TOTAL
            ' text.
            ADay = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/TEAMDATA/TEAM[" & TeamID & "]/STATS").InnerText.Trim

            NamesFile.WriteLine("  <TEAMDATA stats=""" & ADay & """>")
            NamesFile.WriteLine("   <TEAMNAME>" & Trim2(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamID & "]/TEAMNAME").InnerText.Trim) & "</TEAMNAME>")
            NamesFile.WriteLine("   <TEAMINITIALS>" & Trim2(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamID & "]/TEAMINITIALS").InnerText.Trim) & "</TEAMINITIALS>")
            NamesFile.WriteLine("   <HELMET>" & Trim2(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamID & "]/HELMET").InnerText.Trim) & "</HELMET>")
            NamesFile.WriteLine("   <TEAMNUMBER>" & TeamID.ToString & "</TEAMNUMBER>")
            NamesFile.WriteLine("   <KOLOR>" & xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamID & "]/BGKOLOR").InnerText.Trim & "</KOLOR>")
            NamesFile.WriteLine("   <KOLOR2>" & xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamID & "]/FGKOLOR").InnerText.Trim & "</KOLOR2>")
            NamesFile.WriteLine("   <HOT></HOT>")
            NamesFile.WriteLine("   <COLD></COLD>")
            NamesFile.WriteLine("   <PRECIPITATION></PRECIPITATION>")
            NamesFile.WriteLine("   <WIND></WIND>")
            NamesFile.WriteLine("   <TURF></TURF>")
            NamesFile.WriteLine("   <STADIUM>" & xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamID & "]/STADIUM/NAME").InnerText.Trim & "</STADIUM>")

            ' Lineup slots 1 to 10 hold the player and slots 11 to 20 that player's position. For
            ' A = 3, POS is Lineup(13) and the content is Lineup(3).
            For A = 1 To 10
                NamesFile.WriteLine("   <STARTINGLINEUPNUMBER POS=""" & Lineup(A + 10).ToString & """>" & Lineup(A).ToString & "</STARTINGLINEUPNUMBER>")
            Next

            ' The current lineup starts identical to the starting lineup.
            For A = 1 To 10
                NamesFile.WriteLine("   <LINEUPNUMBER POS=""" & Lineup(A + 10).ToString & """>" & Lineup(A).ToString & "</LINEUPNUMBER>")
            Next

            ' num walks roster slots from 1 and num100 counts the occupied ones. Empty slots (0)
            ' are skipped, but numbering continues.
            num = 0
            num100 = 0

            ' The loop stops once Dressed players are written or slot 100 is reached. Example:
            ' slots 12, 0, 40 with Dressed 2 writes player 12 (num 1, num100 1) and player 40 (num
            ' 2, num100 3). Because the test comes after the body, one slot is checked even when
            ' Dressed is 0 or less.
            Do
                num = num + 1
                If Rosters(X, num) <> 0 Then
                    num100 = num100 + 1
                    ADay = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & Rosters(X, num) & "]/TOTAL").InnerText.Trim
                    ' The num attribute receives the running count and the num100 attribute
                    ' receives the slot index. Each player starts with status "N".
                    NamesFile.WriteLine("   <PLAYERS num=""" & num100.ToString & """ num100=""" & num.ToString & _
                                        """ status=""" & "N" & """ fatigue=""" & UpdateFatigue(TeamID, Rosters(X, num), SchedCurrentRecord, homeFatigue) & _
                                        """ stats=""" & ADay & """>" & Rosters(X, num).ToString & "</PLAYERS>")
                End If
            Loop Until num100 >= Dressed Or num >= 100
            NamesFile.WriteLine("  </TEAMDATA>")

        Next

        ' Temp and temp are the same variable, because Visual Basic names ignore case. The score
        ' lists get 50 "0~" entries.
        Temp = ""

        For T = 1 To 50
            Temp = Temp & "0~"
        Next
        NamesFile.WriteLine("  <SCORE>")
        NamesFile.WriteLine("    <VIS>""" & Temp & """></VIS>")
        NamesFile.WriteLine("    <HOM>""" & Temp & """></HOM>")
        NamesFile.WriteLine("  </SCORE>")
        NamesFile.WriteLine("</STATSDATA>")
        ' Closing flushes the buffered text and releases the file. It must come before any other
        ' code opens the file.
        NamesFile.Close()
    End Sub

End Module
