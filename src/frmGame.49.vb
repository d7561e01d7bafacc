' Restores a saved game in progress from the stats XML into the form's shared state and controls
' so that play can continue from the last recorded plate appearance. Game identity, options,
' lineups, runners and counts come from xmlStats; rule options, team names, colors and player
' throwing hands come from xmlBB; the auto-placement and hold preferences come from xmlUser. A
' game that is marked finished or cancelled, or that has no recorded play, stops early with a
' message. A suspended game has its weather set up again and then goes on like any other resumed
' game. The order matters: the lineups must be loaded before the DH slots, hitter, catcher,
' pitcher and roster pruning, because all of these index into them, and the fielders, command
' buttons, defense table and scoreboard are refreshed last.
Option Explicit On

Imports System.Xml
Imports BrileNex.stuff
Imports System.Math

Partial Public Class frmGame
    Inherits System.Windows.Forms.Form
    'DESCRIPTION:   Isolates start/replay and resume game code
    '---------------------------------------------------------------------------------------
    Private Sub ResumeGame()
        '---------------------------------------------------------------------------------------
        Dim gameDate As Date
        Dim sTmpString As String = ""
        Dim undokolor, bgkolor, fgkolor As Integer
        Dim X As Short
        Dim xmlSelected As XmlElement
        Dim uniform As String = ""
        Dim ScoreV(400) As Integer
        Dim ScoreH(400) As Integer
        Dim beforeShift, afterShift As Boolean
        Dim doneIt(50) As Short

        'Date
        gameDate = CDate(xmlStats.SelectSingleNode("/STATSDATA/GAMEDATE").InnerText.Trim)
        ' SchedCurrentRecord comes from the "num" attribute of the same GAMEDATE node; Val keeps
        ' only the leading digits, so non-numeric text gives 0.
        SchedCurrentRecord = Val(xmlStats.SelectSingleNode("/STATSDATA/GAMEDATE").Attributes("num").InnerText.Trim)

        ' Home and Visitor are team indices, used below as 1-based positions in the LEAGUEDATA
        ' TEAMDATA XPath lookups for names, colors, stadium and uniform.
        Home = Val(xmlStats.SelectSingleNode("/STATSDATA/HOMETEAM").InnerText.Trim)
        Visitor = Val(xmlStats.SelectSingleNode("/STATSDATA/VISITTEAM").InnerText.Trim)
        HCoachFile = xmlStats.SelectSingleNode("/STATSDATA/GAMEOPTIONS/HCOACH").InnerText.Trim
        VCoachFile = xmlStats.SelectSingleNode("/STATSDATA/GAMEOPTIONS/VCOACH").InnerText.Trim
        TypeOfGame = xmlStats.SelectSingleNode("/STATSDATA/TYPEOFGAME").InnerText.Trim
        ProgramType = xmlStats.SelectSingleNode("/STATSDATA/TYPEOFGAME").Attributes("ProgramType").InnerText.Trim

        'Game CompleteCode...various options.A completed game is one which won't
        'have line-up cards for both teams, and will have part 99 specified.
        CBS = Val(xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/CBS").InnerText.Trim)

        ' A stored 9 is folded into 4 before the switch, so only 99 leads to the finished-game
        ' checks below.
        If CBS = 9 Then CBS = 4

        Select Case CBS
            Case 99
                ' For a game marked 99, the gameEnd attribute on WEATHER picks the outcome; the
                ' OkCancel answer isn't read, so either button leads to the same path.
                Select Case xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/WEATHER").Attributes("gameEnd").InnerText.Trim
                    Case "Cancelled"
                        MsgBox("This game was cancelled due to weather effects, and its stats were not compiled.  " & vbNewLine &
                        "It will need to be replayed in its entirity, however you may choose to compile it in the Stats module.", MsgBoxStyle.OkCancel, "Game Cancelled")
                        ' A cancelled game returns here before any form state or control is
                        ' changed.
                        Exit Sub
                    Case "Suspended"
                        MsgBox("This game was suspended due to weather effects, and its stats were not compiled.  " & vbNewLine &
                        "It will be resumed at the point it was suspended.", MsgBoxStyle.OkCancel, "Game Suspended")

                        ' The three weather values are set to "NONE" before CheckWeather and
                        ' CheckRainDelay run, so those calls start without the stored weather.
                        WeatherWind = "NONE"
                        WeatherTemp = "NONE"
                        WeatherPrecip = "NONE"
                        CheckWeather()
                        CheckRainDelay("")

                        ' Setting WeatherRolled makes the later weather block skip reading PRECIP,
                        ' WIND and TEMP from the file, so the values left by the two calls above
                        ' are kept.
                        WeatherRolled = True
                        ' Changing 99 to 4 lets the suspended game continue through the normal
                        ' resume path below.
                        CBS = 4
                    ' Any other gameEnd text, including an empty one, is treated as a completed
                    ' game and the resume stops.
                    Case Else
                        MsgBox("This game has already been completed, but not compiled." & vbNewLine &
                        "Please compile it in the Stats module.", MsgBoxStyle.OkCancel, "Game Complete")
                        Exit Sub
                End Select
        End Select

        'Cycle through PLAYDATA until you find the last entry in the file,and use that as the starting point
        StatsCurrentRecord = 0
        ' The search probes PLAYDATA[1], [2], and so on, until one has no OUTS child; XPath
        ' positions are 1-based, so if PLAYDATA[5] is the first missing one, both record counters
        ' become 4. An exception during a lookup ends the search the same way.
        X = 0
        Do
            X = X + 1
            Try
                xmlSelected = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(X) & "]/" & "OUTS")
                If Not xmlSelected Is Nothing Then
                    ' Outs is overwritten on every hit but is replaced later from SETTINGSDATA, so
                    ' only the search position matters here.
                    Outs = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(X) & "]/" & "OUTS").InnerText.Trim)
                Else
                    StatsCurrentRecord = X - 1
                    StatsLastRecord = StatsCurrentRecord
                    Exit Do
                End If
            Catch ex As Exception
                StatsCurrentRecord = X - 1
                StatsLastRecord = StatsCurrentRecord
                Exit Do
            End Try
        Loop

        ' With no PLAYDATA at all the search stops at X = 1 and the record is 0, so the resume is
        ' refused and shutdown is set.
        If StatsLastRecord < 1 Then
            MsgBox("In order to resume a game, at least one batter must have registered an official plate appearance.", Microsoft.VisualBasic.MsgBoxStyle.OkOnly)
            shutdown = True
            Exit Sub
        End If

        'Is the DH used?
        If xmlStats.SelectSingleNode("/STATSDATA/GAMEOPTIONS/USEDH").InnerText.Trim = "Y" Then
            UseDH = True
        Else
            UseDH = False
        End If

        'Are injuries used?
        If xmlStats.SelectSingleNode("/STATSDATA/GAMEOPTIONS/USEINJ").InnerText.Trim = "Y" Then
            UseInj = True
        Else
            UseInj = False
        End If

        'Check the fatigue system
        If xmlStats.SelectSingleNode("/STATSDATA/GAMEOPTIONS/FATIGUE").InnerText.Trim = "pitches" Then
            ' FatigueSystem is assigned only for "pitches" or "endurance"; any other text leaves
            ' its earlier value.
            FatigueSystem = "pitches"
        End If
        If xmlStats.SelectSingleNode("/STATSDATA/GAMEOPTIONS/FATIGUE").InnerText.Trim = "endurance" Then
            FatigueSystem = "endurance"
        End If

        Dressed = Val(xmlStats.SelectSingleNode("/STATSDATA/GAMEOPTIONS/DRESSED").InnerText.Trim)

        ' The home team's TEAMDATA element supplies both rule options; any attribute value other
        ' than "Y", including a missing attribute, reads as False.
        xmlSelected = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CStr(Home) & "]")

        If xmlSelected.GetAttribute("optionExtraInningsRunner2nd") = "Y" Then
            OptionExtraInningsRunner2nd = True
        Else
            OptionExtraInningsRunner2nd = False
        End If

        If xmlSelected.GetAttribute("option3BatterMinimum") = "Y" Then
            Option3BatterMinimum = True
        Else
            Option3BatterMinimum = False
        End If

        NumberInnings = Val(xmlStats.SelectSingleNode("/STATSDATA/GAMEOPTIONS/INNINGS").InnerText.Trim)

        ' Kolor takes the home stadium's fence color value.
        Kolor = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CStr(Home) & "]/STADIUM/FENCECOLOR").InnerText.Trim)

        lblDate.Text = xmlStats.SelectSingleNode("/STATSDATA/GAMEDATE").InnerText.Trim
        ' The date label's tooltip shows the schedule record number from the "num" attribute.
        ToolTip1.SetToolTip(lblDate, xmlStats.SelectSingleNode("/STATSDATA/GAMEDATE").Attributes("num").InnerText.Trim)

        'Set line-ups for both teams and the Dressed player count
        'Lineups
        For I As Short = 1 To 10
            xmlSelected = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(StatsCurrentRecord) & "]/VLINEUP[" & I & "" & "]")
            VLineup(I) = Val(xmlSelected.InnerText.Trim)
            VLineup(I + 10) = Val(xmlSelected.GetAttribute("pos").Trim)
            xmlSelected = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(StatsCurrentRecord) & "]/HLINEUP[" & I & "" & "]")
            HLineup(I) = Val(xmlSelected.InnerText.Trim)
            HLineup(I + 10) = Val(xmlSelected.GetAttribute("pos").Trim)
        Next

        'Rosters
        For team As Short = 1 To 2
            ' Rosters(1, ·) is later checked against the visitor arrays and Rosters(2, ·) against
            ' the home arrays; a missing PLAYERS entry leaves the earlier value in that slot.
            For player As Short = 1 To Dressed
                xmlSelected = xmlStats.SelectSingleNode("/STATSDATA/TEAMDATA[" & CStr(team) & "]/PLAYERS[" & CStr(player) & "]")
                If Not xmlSelected Is Nothing Then
                    Rosters(team, player) = Val(xmlSelected.InnerText.Trim)
                End If
            Next
        Next

        'record DH slots
        If UseDH = False Then
            'Also, no PH in a non-DH game
            btnVP.Visible = False
            ' Both pinch buttons are hidden when the DH is off.
            btnHP.Visible = False
        Else
            ' The DH slot is the batting slot whose position value is 10; for example, HLineup(16)
            ' = 10 gives DHSlotH = 6. If no slot holds 10, the DH slot keeps its earlier value.
            For X = 11 To 20
                If VLineup(X) = 10 Then DHSlotV = X - 10
                If HLineup(X) = 10 Then DHSlotH = X - 10
            Next
        End If

        'TeamNames
        lblScoreBoardV.Text = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CStr(Visitor) & "]/TEAMNAME").InnerText.Trim
        lblScoreBoardH.Text = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CStr(Home) & "]/TEAMNAME").InnerText.Trim

        'get records of both teams,and display these in their teamlabels.. Team record-W-L
        GetStat(True, Visitor, ScoreV, ScoreH, "")
        lblVName.Text = lblScoreBoardV.Text & " (" & ScoreV(81).ToString & "-" & ScoreV(82).ToString & ")"

        GetStat(True, Home, ScoreV, ScoreH, "")
        lblHName.Text = lblScoreBoardH.Text & " (" & ScoreV(81).ToString & "-" & ScoreV(82).ToString & ")"

        'Set Scoreboard and player profile team colors
        'VISITOR
        fgkolor = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CStr(Visitor) & "]/FGKOLOR").InnerText.Trim)
        ' Team colors are stored as Win32 integer colors and are converted with
        ' ColorTranslator.FromWin32.
        bgkolor = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CStr(Visitor) & "]/BGKOLOR").InnerText.Trim)
        'This is the label that shows the TEAM NAME and its rGS
        lblVName.BackColor = ColorTranslator.FromWin32(bgkolor)
        lblVName.ForeColor = ColorTranslator.FromWin32(fgkolor)
        lblScoreBoardV.BackColor = lblVName.BackColor
        lblScoreBoardV.ForeColor = lblVName.ForeColor
        'The label that is used for the border.
        undokolor = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CStr(Visitor) & "]/FGKOLOR").Attributes("alt").InnerText.Trim)
        'The Tag stores ALT aka undokolor so that the border COLOR can be turned off/on
        'at various intervals during the game
        BorderLabelV.Tag = undokolor.ToString
        ' Both visitor border labels copy the scoreboard label's colors and text, while their Tag
        ' keeps the alt color as a string.
        BorderLabelV.BackColor = lblScoreBoardV.BackColor
        BorderLabelV.ForeColor = lblScoreBoardV.ForeColor
        BorderLabelV.Text = lblScoreBoardV.Text
        BorderLabelVName.Tag = undokolor.ToString
        BorderLabelVName.BackColor = lblScoreBoardV.BackColor
        BorderLabelVName.ForeColor = lblScoreBoardV.ForeColor
        BorderLabelVName.Text = lblScoreBoardV.Text

        'HOME
        fgkolor = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CStr(Home) & "]/FGKOLOR").InnerText.Trim)
        bgkolor = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CStr(Home) & "]/BGKOLOR").InnerText.Trim)
        'This is the label that shows the TEAM NAME and its rGS
        lblHName.BackColor = ColorTranslator.FromWin32(bgkolor)
        lblHName.ForeColor = ColorTranslator.FromWin32(fgkolor)
        lblScoreBoardH.BackColor = lblHName.BackColor
        lblScoreBoardH.ForeColor = lblHName.ForeColor
        'The label that is used for the border.
        undokolor = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CStr(Home) & "]/FGKOLOR").Attributes("alt").InnerText.Trim)
        'The Tag stores ALT aka undokolor so that the border COLOR can be turned off/on
        'at various intervals during the game
        BorderLabelH.Tag = undokolor.ToString
        ' The home border labels are set up the same way as the visitor ones, using the home
        ' team's alt color.
        BorderLabelH.BackColor = lblScoreBoardH.BackColor
        BorderLabelH.ForeColor = lblScoreBoardH.ForeColor
        BorderLabelH.Text = lblScoreBoardH.Text
        BorderLabelHName.Tag = undokolor.ToString
        BorderLabelHName.BackColor = lblScoreBoardH.BackColor
        BorderLabelHName.ForeColor = lblScoreBoardH.ForeColor
        BorderLabelHName.Text = lblScoreBoardH.Text

        'AutoPlace
        If Val(xmlUser.SelectSingleNode("/USER/SETTINGS/AutoPlace").InnerText.Trim) = 1 Then
            ' Only a stored value of 1 turns auto-placement on; any other value leaves the check
            ' box as it was.
            chkAutoPosition.Checked = True
        End If

        'AutoHold
        If Val(xmlUser.SelectSingleNode("/USER/SETTINGS/AutoHold").InnerText.Trim) = 1 Then
            ' A Tag of 1 on the hold button records that auto-hold is on; otherwise the Tag is
            ' left unchanged.
            btnPosHold.Tag = 1
        End If

        'First base forceout
        btnRunnerAdvance1.Visible = False
        'Second base forceout
        btnRunnerAdvance2.Visible = False
        'Third base forceout
        btnRunnerAdvance3.Visible = False

        ' The fielder panel starts hidden.
        pnlFielder.Visible = False

        'Get score totals, for rGS purposes
        For X = 1 To 50
            ' Each half of the line score is a tilde-separated string; field X becomes the runs
            ' for inning X, for innings 1 to 50, with Score(1, ·) for the visitor and Score(2, ·)
            ' for the home team.
            Score(1, X) = Val(TildaParser(xmlStats.SelectSingleNode("/STATSDATA/SCORE/VIS").InnerText.Trim, 50, X))
            Score(2, X) = Val(TildaParser(xmlStats.SelectSingleNode("/STATSDATA/SCORE/HOM").InnerText.Trim, 50, X))
        Next

        ' All twenty inning labels start blank here.
        lblScoreV1.Text = ""
        lblScoreV2.Text = ""
        lblScoreV3.Text = ""
        lblScoreV4.Text = ""
        lblScoreV5.Text = ""
        lblScoreV6.Text = ""
        lblScoreV7.Text = ""
        lblScoreV8.Text = ""
        lblScoreV9.Text = ""
        lblScoreV0.Text = ""
        lblScoreH1.Text = ""
        lblScoreH2.Text = ""
        lblScoreH3.Text = ""
        lblScoreH4.Text = ""
        lblScoreH5.Text = ""
        lblScoreH6.Text = ""
        lblScoreH7.Text = ""
        lblScoreH8.Text = ""
        lblScoreH9.Text = ""
        lblScoreH0.Text = ""

        'Which uniform should the on-field players wear..Start playing with all first-bases
        '1st consider away team is color of team home(blue vs red)
        uniform = FilePath & "Uniforms\" & xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CStr(Home) & "]/HELMET").InnerText.Trim
        ' The fielder image is the home team's HELMET file under FilePath; if that file doesn't
        ' exist, the bundled red player image is used instead.
        If System.IO.File.Exists(uniform) Then
            ' do nothing
        Else
            uniform = Application.StartupPath & "\Pics\Uniforms\playerRed.png"
        End If

        Try
            'We know home team color right NOW. 
            picFielder1.Image = System.Drawing.Image.FromFile(uniform.Replace("\", IO.Path.DirectorySeparatorChar))
            picFielder2.Image = System.Drawing.Image.FromFile(uniform.Replace("\", IO.Path.DirectorySeparatorChar))
            picFielder3.Image = System.Drawing.Image.FromFile(uniform.Replace("\", IO.Path.DirectorySeparatorChar))
            picFielder4.Image = System.Drawing.Image.FromFile(uniform.Replace("\", IO.Path.DirectorySeparatorChar))
            picFielder5.Image = System.Drawing.Image.FromFile(uniform.Replace("\", IO.Path.DirectorySeparatorChar))
            picFielder6.Image = System.Drawing.Image.FromFile(uniform.Replace("\", IO.Path.DirectorySeparatorChar))
            picFielder7.Image = System.Drawing.Image.FromFile(uniform.Replace("\", IO.Path.DirectorySeparatorChar))
            picFielder8.Image = System.Drawing.Image.FromFile(uniform.Replace("\", IO.Path.DirectorySeparatorChar))
            picFielder9.Image = System.Drawing.Image.FromFile(uniform.Replace("\", IO.Path.DirectorySeparatorChar))
        Catch ex As Exception
            ' If any image load throws, every fielder box gets a red background instead; images
            ' loaded before the failure stay in place.
            picFielder1.BackColor = System.Drawing.Color.Red
            picFielder2.BackColor = System.Drawing.Color.Red
            picFielder3.BackColor = System.Drawing.Color.Red
            picFielder4.BackColor = System.Drawing.Color.Red
            picFielder5.BackColor = System.Drawing.Color.Red
            picFielder6.BackColor = System.Drawing.Color.Red
            picFielder7.BackColor = System.Drawing.Color.Red
            picFielder8.BackColor = System.Drawing.Color.Red
            picFielder9.BackColor = System.Drawing.Color.Red
        End Try

        RollDice(False, False, False, False, False)
        RollDiceZ(False, False, False, False, False, False)

        ' Possession holds the batting team's name as text and is compared with the scoreboard
        ' label text to decide which side bats.
        Possession = xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/POSSESSION").InnerText.Trim

        ' The batting team's pitcher, as the change of sides leaves it.
        If Possession = lblScoreBoardH.Text.Trim Then PitcherOther = HLineup(10) Else PitcherOther = VLineup(10)

        'Check the weather
        If WeatherRolled = False Then
            ' The stored weather is read only when it was not already set up above for a suspended
            ' game.
            WeatherPrecip = xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/WEATHER").Attributes("PRECIP").InnerText.Trim
            WeatherWind = xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/WEATHER").Attributes("WIND").InnerText.Trim
            WeatherTemp = xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/WEATHER").Attributes("TEMP").InnerText.Trim
            'REPLAY: Capture game time weather. Unfortunately. we need to compatibile with earlier versions. 
            'check for existence gtTemp 
            xmlSelected = xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/WEATHER")
            ' The gtTemp and gtWind attributes are optional; when one is absent, GameTimeTemp or
            ' GameTimeWind keeps its earlier value.
            If xmlSelected.HasAttribute("gtTemp") Then
                GameTimeTemp = xmlSelected.GetAttribute("gtTemp").Trim
            End If
            If xmlSelected.HasAttribute("gtWind") Then
                GameTimeWind = xmlSelected.GetAttribute("gtWind").Trim
            End If
        End If

        'Get Game Settings
        Inning = Val(xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/INNING").InnerText.Trim)
        ' This SETTINGSDATA value replaces the Outs left by the search loop, and OutsOld keeps a
        ' copy of it.
        Outs = Val(xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/OUTS").InnerText.Trim)
        OutsOld = Outs
        ShadowOuts = Val(xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/SHADOWOUTS").InnerText.Trim)
        ' Balls and strikes come from the last play record found by the search, not from
        ' SETTINGSDATA.
        Balls = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(StatsLastRecord) & "]/BALLS").InnerText.Trim)
        Strikes = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(StatsLastRecord) & "]/STRIKES").InnerText.Trim)
        BatterV = Val(xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/BATTERV").InnerText.Trim)
        BatterH = Val(xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/BATTERH").InnerText.Trim)
        ' Each of the four runner arrays uses indices 0 to 3, and each index is stored as its own
        ' SETTINGSDATA element.
        Runners(0) = Val(xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/RUNNERS0").InnerText.Trim)
        Runners(1) = Val(xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/RUNNERS1").InnerText.Trim)
        Runners(2) = Val(xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/RUNNERS2").InnerText.Trim)
        Runners(3) = Val(xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/RUNNERS3").InnerText.Trim)
        ErrorRunners(0) = Val(xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/ERRORRUNNERS0").InnerText.Trim)
        ErrorRunners(1) = Val(xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/ERRORRUNNERS1").InnerText.Trim)
        ErrorRunners(2) = Val(xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/ERRORRUNNERS2").InnerText.Trim)
        ErrorRunners(3) = Val(xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/ERRORRUNNERS3").InnerText.Trim)
        PitcherRunners(0) = Val(xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/PITCHERRUNNERS0").InnerText.Trim)
        PitcherRunners(1) = Val(xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/PITCHERRUNNERS1").InnerText.Trim)
        PitcherRunners(2) = Val(xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/PITCHERRUNNERS2").InnerText.Trim)
        PitcherRunners(3) = Val(xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/PITCHERRUNNERS3").InnerText.Trim)
        ShadowRunners(0) = Val(xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/SHADOWRUNNERS0").InnerText.Trim)
        ShadowRunners(1) = Val(xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/SHADOWRUNNERS1").InnerText.Trim)
        ShadowRunners(2) = Val(xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/SHADOWRUNNERS2").InnerText.Trim)
        ShadowRunners(3) = Val(xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/SHADOWRUNNERS3").InnerText.Trim)

        sTmpString = xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/SHADOWSCORERS").InnerText.Trim
        ' The scorer string is read into 51 entries, indices 0 to 50.
        For X = 0 To 50
            ShadowScorers(X) = Val(TildaParser(sTmpString, 50, X))
        Next

        statClick = 0

        'Handle replay
        'REPLAY ONLY
        Array.Copy(Runners, RunnersOld, 4)

        'Get pitchers at those positions
        FatigueV = Val(xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/FATIGUEV").InnerText.Trim)
        FatigueH = Val(xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/FATIGUEH").InnerText.Trim)

        'GET VPITCHES DATA
        sTmpString = xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/PITCHESV").InnerText.Trim
        For X = 0 To 3
            VPitches(X) = Val(TildaParser(sTmpString, 3, X))
        Next
        'EDIT: the last test added to correctly display pitch counter after a pitching \ fielin g slot change.
        prgPitcherV.Maximum = VPitches(0)
        If VPitches(1) + VPitches(2) <= prgPitcherV.Maximum Then prgPitcherV.Value = VPitches(1) + VPitches(2) Else prgPitcherV.Value = prgPitcherV.Maximum
        ' Entry 3 of the pitches string is the number of batters faced.
        lblVBattersFaced.Text = VPitches(3).ToString

        'GET HPITCHES DATA
        sTmpString = xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/PITCHESH").InnerText.Trim
        For X = 0 To 3
            HPitches(X) = Val(TildaParser(sTmpString, 3, X))
        Next
        ' The home bar uses the same cap as the visitor bar.
        prgPitcherH.Maximum = HPitches(0)
        If HPitches(1) + HPitches(2) <= prgPitcherH.Maximum Then prgPitcherH.Value = HPitches(1) + HPitches(2) Else prgPitcherH.Value = prgPitcherH.Maximum
        lblHBattersFaced.Text = HPitches(3).ToString

        'Get Hitter
        If Possession.Trim = lblScoreBoardV.Text.Trim Then
            ' The hitter is the batting team's lineup entry at its current batter slot.
            Hitter = VLineup(CShort(BatterV))
        Else
            Hitter = HLineup(CShort(BatterH))
        End If

        'Get Catcher & Pitcher
        If Possession.Trim = lblScoreBoardV.Text.Trim Then
            ' The catcher is the fielding team's player whose position value (slot X+10) is 2; if
            ' none has 2, Catcher keeps its earlier value. The pitcher is always slot 10, and that
            ' player's "throws" attribute is read from the league player data.
            For X = 1 To 9
                If HLineup(CShort(X + 10)) = 2 Then
                    Catcher = HLineup(X)
                    Exit For
                End If
            Next
            Throwing = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CStr(HLineup(10)) & "]").Attributes("throws").InnerText.Trim
            Pitcher = HLineup(10)
        Else
            For X = 1 To 9
                If VLineup(CShort(X + 10)) = 2 Then
                    'We have the catcher
                    Catcher = VLineup(X)
                    Exit For
                End If
            Next
            Throwing = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CStr(VLineup(10)) & "]").Attributes("throws").InnerText.Trim
            Pitcher = VLineup(10)
        End If

        'Get new bullpen arrangements
        sTmpString = xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/VBENCH").InnerText.Trim
        ' Each bench and bullpen array is refilled from its tilde string, with its own upper bound
        ' passed as the field count.
        For X = 0 To UBound(VBench)
            VBench(X) = Val(TildaParser(sTmpString, UBound(VBench), X))

        Next
        sTmpString = xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/VBULLPEN").InnerText.Trim
        For X = 0 To UBound(VBullpen)
            VBullpen(X) = Val(TildaParser(sTmpString, UBound(VBullpen), X))

        Next
        sTmpString = xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/HBENCH").InnerText.Trim
        For X = 0 To UBound(HBench)
            HBench(X) = Val(TildaParser(sTmpString, UBound(HBench), X))
        Next
        sTmpString = xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/HBULLPEN").InnerText.Trim
        For X = 0 To UBound(HBullpen)
            HBullpen(X) = Val(TildaParser(sTmpString, UBound(HBullpen), X))
        Next

        'REPOPULATE VLINEUP,HLINEUP and VBENCH,VBULLPEN,HBENCH and HBULLPEN 
        'for both VLINEUP and HLINEUP lineups, then add its position values
        'into both arrays, offsetting by 10. That is, VLINEUP(11)-is the POS
        'value for VLINEUP(1), VLINEUP(12)-POS value for VLINEUP(2), etc. HLINEUP
        'is done the same way. 

        'CLEAN UP THE VROSTERS LIST(that means remove from VROSTERS any entries
        'that aren't in either VLINEUP or VBENCH or VBULLPEN), and likewise with
        'the HROSTERS.
        beforeShift = False
        ' Pruning the visitor roster: an entry stays if it matches any bench or bullpen slot from
        ' 1 to Dressed, or any lineup slot from 1 to 10; otherwise it is set to 0. The flag is
        ' reset for each player.
        For player As Short = 1 To Dressed
            afterShift = False
            For benchSlot As Short = 1 To Dressed
                If Rosters(1, player) = VBench(benchSlot) Or Rosters(1, player) = VBullpen(benchSlot) Then
                    afterShift = True
                    Exit For
                End If
            Next benchSlot
            For lineupSlot As Short = 1 To 10
                If Rosters(1, player) = VLineup(lineupSlot) Then
                    afterShift = True
                    Exit For
                End If
            Next lineupSlot
            If Not afterShift Then
                'a player has been removed from VROSTERS
                Rosters(1, player) = 0
            End If
        Next player

        ' The home roster is pruned the same way against HBench, HBullpen and HLineup.
        For player As Short = 1 To Dressed
            beforeShift = False
            For benchSlot As Short = 1 To Dressed
                If Rosters(2, player) = HBench(benchSlot) Or Rosters(2, player) = HBullpen(benchSlot) Then
                    beforeShift = True
                    Exit For
                End If
            Next benchSlot
            For lineupSlot As Short = 1 To 10
                If Rosters(2, player) = HLineup(lineupSlot) Then
                    beforeShift = True
                    Exit For
                End If
            Next lineupSlot
            If Not beforeShift Then
                'a player has been removed from HROSTERS
                Rosters(2, player) = 0
            End If
        Next player

        'HITS/Walks/Errors LOAD
        sTmpString = xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/HITSWALKSERRORSHBPV").InnerText.Trim
        ' Each team's string holds five fields, 0 to 4, and field 3 is copied into Errors below.
        For X = 0 To 4
            HitsWalksErrorsHBP(1, X) = Val(TildaParser(sTmpString, 4, X))
        Next

        sTmpString = xmlStats.SelectSingleNode("/STATSDATA/SETTINGSDATA/HITSWALKSERRORSHBPH").InnerText.Trim
        For X = 0 To 4
            HitsWalksErrorsHBP(2, X) = Val(TildaParser(sTmpString, 4, X))
        Next
        'Set errors in each half inning start in Inn.stat file
        Errors(1) = HitsWalksErrorsHBP(1, 3)
        Errors(2) = HitsWalksErrorsHBP(2, 3)

        AllowChanges = True

        ' Changes stay allowed except in the HELPER and NORMAL program types.
        If ProgramType = "HELPER" Or ProgramType = "NORMAL" Then AllowChanges = False

        'Obviously bullpen players are already set
        PopulateBench(1)
        PopulateBench(2)

        RunnerSituation = 0

        prgPitcherV.Value = 0
        prgPitcherV.BackColor = Color.WhiteSmoke
        prgPitcherH.Value = 0
        prgPitcherH.BackColor = Color.WhiteSmoke

        GameEnd = "False"

        'Replay Edits July 2011, Replay Code. Set INITIAL weather display at start up. 
        'Replay Code must occur before we call the CheckWeather() function, since
        'function adds current weather values to the temp file. Essentially reading, writing file
        'at the same time. This caused a crash. 
        picWeatherWind.Image = System.Drawing.Image.FromFile(Application.StartupPath & "\Pics\Weather\WindNone.png".Replace("\", IO.Path.DirectorySeparatorChar))
        ' Each weather picture first gets a default image, which is replaced only on an exact
        ' match; for example, a wind value other than "IN" or "OUT" keeps the no-wind image.
        If WeatherWind = "IN" Then
            picWeatherWind.Image = System.Drawing.Image.FromFile(Application.StartupPath & "\Pics\Weather\WindIn.png".Replace("\", IO.Path.DirectorySeparatorChar))
        End If
        If WeatherWind = "OUT" Then
            picWeatherWind.Image = System.Drawing.Image.FromFile(Application.StartupPath & "\Pics\Weather\WindOut.png".Replace("\", IO.Path.DirectorySeparatorChar))
        End If

        picWeatherTemp.Image = System.Drawing.Image.FromFile(Application.StartupPath & "\Pics\Weather\mild.png".Replace("\", IO.Path.DirectorySeparatorChar))
        If WeatherTemp = "COLD" Then
            picWeatherTemp.Image = System.Drawing.Image.FromFile(Application.StartupPath & "\Pics\Weather\freezing.png".Replace("\", IO.Path.DirectorySeparatorChar))
        End If
        If WeatherTemp = "HOT" Then
            picWeatherTemp.Image = System.Drawing.Image.FromFile(Application.StartupPath & "\Pics\Weather\hot01.png".Replace("\", IO.Path.DirectorySeparatorChar))
        End If

        picWeatherRain.Image = System.Drawing.Image.FromFile(Application.StartupPath & "\Pics\Weather\32.png".Replace("\", IO.Path.DirectorySeparatorChar))
        If WeatherPrecip = "SNOW" Then
            picWeatherRain.Image = System.Drawing.Image.FromFile(Application.StartupPath & "\Pics\Weather\16.png".Replace("\", IO.Path.DirectorySeparatorChar))
        End If
        If WeatherPrecip = "RAIN" Then
            picWeatherRain.Image = System.Drawing.Image.FromFile(Application.StartupPath & "\Pics\Weather\11.png".Replace("\", IO.Path.DirectorySeparatorChar))
        End If

        ToolTip1.SetToolTip(picWeatherWind, "Wind: " & WeatherWind)
        ' The temperature tooltip shows GameTimeTemp, which is set only from the gtTemp attribute.
        ToolTip1.SetToolTip(picWeatherTemp, "Temp: " & GameTimeTemp)
        ToolTip1.SetToolTip(picWeatherRain, "Precip: " & WeatherPrecip)

        'Place the fielders of the team in the field
        For X = 1 To 10
            ' Each of the 10 fielder spots is reset and then placed from the fielding team's
            ' lineup: the home lineup when the visitor bats, otherwise the visitor lineup.
            ResetFielders(X, 0)
            If Possession = lblScoreBoardV.Text.Trim Then
                UpdateFielders(X, HLineup)
            Else
                UpdateFielders(X, VLineup)
            End If
        Next

        ' The command buttons are set up only when a person is playing, not in the AutoPlay or
        ' RunSched program types.
        If ProgramType <> "AutoPlay" And ProgramType <> "RunSched" Then
            CommandButtonsHelper()
        End If

        MoveTblDefense()

        Scoreboard()

    End Sub


End Class
