' Sets up a baseball game form: loading play-by-play text and display settings when the form
' opens, placing overlay controls on the stadium picture, and resetting game state before a game
' starts. BeginGameSettings reads league options from the home team's record, fills both
' scoreboards with team names, colors and logos, and clears the score, runner, fielding and pitch
' arrays. It also fills both benches and places the fielders. It relies on shared fields such as
' xmlBB, xmlUser, Home, Visitor, VLineup and HLineup being set before it runs, and it ends by
' rolling weather only when WeatherRolled is false.
Imports System.Drawing.Drawing2D
Imports System.Xml
Imports BrileNex.stuff
Partial Public Class frmGame
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once when the form opens; any failure reading the user settings nodes below is not
    ''' caught here.
    ''' </summary>
    Private Sub frmGame_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        VLineup = VLineup
        Timer2.Enabled = True
        Dim sdice As New frmManualDice

        Try
            ' If pbp.xml cannot be loaded, the full exception is shown and the sub exits, so the
            ' group box layout, menu state, font and delay below keep their designer values.
            xmlPBP.Load(Application.StartupPath & "\pbp.xml")
        Catch ex As Exception
            MsgBox(ex.ToString)
            Exit Sub
        End Try

        ' The group box takes the stadium's size and sits at 1.4 times the stadium's top, e.g. a
        ' top of 100 puts it at 140; SendToBack keeps it behind the other controls.
        GroupBox1.Top = picStadium.Top * 1.4
        GroupBox1.Left = picStadium.Left
        GroupBox1.Width = picStadium.Width
        GroupBox1.Height = picStadium.Height
        GroupBox1.SendToBack()

        ' Auto-play options are disabled only while a schedule is being run.
        If ProgramType = "RunSched" Then
            mnuAutoPlayOptions.Enabled = False
        Else
            mnuAutoPlayOptions.Enabled = True
        End If

        rtfPBP.Font = New Font("Microsoft Sans Serif", Val(xmlUser.SelectSingleNode("/USER/SETTINGS/SizePBPFont").InnerText.Trim))
        numPBP.Value = Val(xmlUser.SelectSingleNode("/USER/SETTINGS/PBPDelay").InnerText.Trim)
        ' The delay is in tenths of a second, so 5 gives 501 ms; the +1 keeps the interval at
        ' least 1 when the delay is 0, because a Windows Forms timer rejects an interval below 1.
        tmrPBP.Interval = CInt(numPBP.Value * 100 + 1)

    End Sub

    ''' <summary>
    ''' Re-parenting to picStadium makes a Transparent back color show the stadium image rather than
    ''' the form, and x and y become offsets within the stadium.
    ''' </summary>
    Private Sub MakeTransparentPicture(ByVal P As PictureBox, ByVal x As Integer, ByVal y As Integer, ByVal t As Boolean, ByVal v As Boolean)
        P.Parent = picStadium
        If t = True Then
            P.BackColor = Color.Transparent
        End If
        P.BringToFront()
        P.Visible = v
        P.Left = x
        P.Top = y
    End Sub

    ''' <summary>
    ''' Moves picFielderOverlay, not P, onto P; x and y are not used, and the overlay is pinned to
    ''' P's top-left corner.
    ''' </summary>
    Private Sub MakeTransparentOverlay(ByVal P As PictureBox, ByVal x As Integer, ByVal y As Integer, ByVal t As Boolean, ByVal v As Boolean)
        picFielderOverlay.Parent = P
        If t = True Then
            picFielderOverlay.BackColor = Color.Transparent
        End If
        picFielderOverlay.BringToFront()
        picFielderOverlay.Visible = v
        picFielderOverlay.Left = 0
        picFielderOverlay.Top = 0
    End Sub

    ''' <summary>
    ''' Unlike the picture helper, the label is always made visible.
    ''' </summary>
    Private Sub MakeTransparentLabel(ByVal L As Label, ByVal x As Integer, ByVal y As Integer, ByVal t As Boolean)
        L.Parent = picStadium
        If t = True Then
            L.BackColor = Color.Transparent
        End If
        L.BringToFront()
        L.Visible = True
        L.Left = x
        L.Top = y
    End Sub

    ''' <summary>
    ''' v can only show the panel; passing False leaves its current visibility unchanged.
    ''' </summary>
    Private Sub MakeTransparentPanel(ByVal P As TableLayoutPanel, ByVal x As Integer, ByVal y As Integer, ByVal v As Boolean)
        P.Parent = picStadium
        P.BringToFront()
        If v = True Then
            P.Visible = True
        End If
        P.Left = x
        P.Top = y
    End Sub

    Sub BeginGameSettings()
        Dim FontSize1 As Font
        Dim FontSize2 As Font
        Dim x As Short
        Dim y As Short
        Dim a As Integer
        Dim b As Integer
        Dim c As Integer
        Dim LogoName As String
        Dim Sched As String = ""
        Dim Compare As String = ""
        Dim e As XmlElement
        Dim Buffy(400) As Integer
        Dim BufferLabel(400) As Integer
        Dim d As String = ""

        ' Game options come from the home team's record; Home and Visitor are 1-based XPath
        ' positions among TEAMDATA elements.
        e = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Home & "]")
        LogoName = FilePath & "Logos\"

        If e.GetAttribute("optionDH") = "Y" Then
            UseDH = True
        Else
            UseDH = False
        End If
        ' If optionFat holds neither value, FatigueSystem keeps whatever it held before.
        If e.GetAttribute("optionFat") = "pitches" Then FatigueSystem = "pitches"
        If e.GetAttribute("optionFat") = "endurance" Then FatigueSystem = "endurance"

        If e.GetAttribute("optionExtraInningsRunner2nd") = "Y" Then OptionExtraInningsRunner2nd = True Else OptionExtraInningsRunner2nd = False

        If e.GetAttribute("option3BatterMinimum") = "Y" Then Option3BatterMinimum = True Else Option3BatterMinimum = False

        ' Val returns 0 for empty or non-numeric text.
        NumberInnings = Val(e.GetAttribute("optionInn"))
        'If doubleheader then change number of innings if different to stadium xml
        Dim NumberInnings2 As Integer = 0
        NumberInnings2 = Val(e.GetAttribute("optionInningsDoubleHeader"))
        ' The innings can only change when the two inning settings differ and there is a game
        ' today (an exhibition has none). The last two characters of today's current game text are
        ' replaced with "21", and if any GAME entry 1 to 50 for today matches that text, the
        ' doubleheader inning count is used. For example, "ABC11" is compared as "ABC21".
        Dim TodayGame As XmlNode = xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & SchedCurrentRecord & "]/GAME[" & SchedCurrentGame & "]")
        If NumberInnings <> NumberInnings2 And TodayGame IsNot Nothing Then
            Sched = TodayGame.InnerText.Trim
            ' Assumes the game text has at least two characters; a shorter text would give Mid a
            ' negative length.
            Compare = Mid(Sched, 1, Len(Sched) - 2)
            Compare = Compare & "21"
            ' Only GAME positions 1 to 50 are checked and the first match wins. e is reused here,
            ' so it no longer points at the home team; later reads use fresh XPath queries.
            For x = 1 To 50
                e = xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & SchedCurrentRecord & "]/GAME[" & x & "]")
                If e IsNot Nothing Then
                    If Compare = e.InnerText.Trim Then
                        NumberInnings = NumberInnings2
                        Exit For
                    End If
                End If
            Next
        End If

        Kolor = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Home & "]/STADIUM/FENCECOLOR").InnerText.Trim)

        LogoName = FilePath & "Logos\" & xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Visitor & "]/LOGO").InnerText.Trim

        If System.IO.File.Exists(LogoName) Then
            ' Backslashes are converted to the platform separator before loading.
            picLogoV.Image = Image.FromFile(LogoName.Replace("\", IO.Path.DirectorySeparatorChar))
        Else
            picLogoV.Image = Nothing
        End If

        LogoName = FilePath & "Logos\" & xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Home & "]/LOGO").InnerText.Trim

        If System.IO.File.Exists(LogoName) Then
            picLogoH.Image = Image.FromFile(LogoName.Replace("\", IO.Path.DirectorySeparatorChar))
        Else
            picLogoH.Image = Nothing
        End If

        If UseDH = False Then
            btnVP.Visible = False
            btnHP.Visible = False
        Else
            'Find which pitchers bat which slots for DH purposes
            For y = 11 To 20
                ' Scans slots 11 to 20 for the value 10 and keeps the slot number less 10, e.g.
                ' VLineup(14) = 10 gives DHSlotV = 4; if no slot holds 10, the earlier value
                ' remains.
                If VLineup(y) = 10 Then
                    DHSlotV = y - 10
                End If
                If HLineup(y) = 10 Then
                    DHSlotH = y - 10
                End If
            Next
        End If

        'Fielding array
        For x = 0 To 3
            ' Clears the whole 4 by 71 Fielding table.
            For y = 0 To 70
                Fielding(x, y) = 0
            Next
        Next

        lblScoreBoardV.Text = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Visitor & "]/TEAMNAME").InnerText.Trim
        lblScoreBoardH.Text = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Home & "]/TEAMNAME").InnerText.Trim

        FontSize1 = lblScoreBoardH.Font
        FontSize2 = lblScoreBoardV.Font

        ' Copies the smaller point size to the other label so both names show at the same size,
        ' e.g. 10 and 12 both become 10; each label keeps its own font family.
        If FontSize1.SizeInPoints < FontSize2.SizeInPoints Then
            lblScoreBoardV.Font = New Drawing.Font(lblScoreBoardV.Font.FontFamily, FontSize1.SizeInPoints)
        ElseIf FontSize2.SizeInPoints < FontSize1.SizeInPoints Then
            lblScoreBoardH.Font = New Drawing.Font(lblScoreBoardH.Font.FontFamily, FontSize2.SizeInPoints)
        End If

        ' GetStat fills Buffy for the visitor; elements 81 and 82 form the pair in parentheses,
        ' e.g. "Name (50-40)". The same buffer is refilled for the home team below.
        stuff.GetStat(True, Visitor, Buffy, BufferLabel, "")
        lblVName.Text = lblScoreBoardV.Text & " (" & Buffy(81).ToString & "-" & Buffy(82).ToString & ")"

        stuff.GetStat(True, Home, Buffy, BufferLabel, "")
        lblHName.Text = lblScoreBoardH.Text & " (" & Buffy(81).ToString & "-" & Buffy(82).ToString & ")"

        '1st set colors
        a = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Visitor & "]/FGKOLOR").InnerText.Trim)
        ' Colors are stored as Win32 integers and converted with ColorTranslator.FromWin32.
        b = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Visitor & "]/BGKOLOR").InnerText.Trim)
        lblVName.BackColor = ColorTranslator.FromWin32(b)
        lblVName.ForeColor = ColorTranslator.FromWin32(a)
        lblScoreBoardV.BackColor = ColorTranslator.FromWin32(b)
        lblScoreBoardV.ForeColor = ColorTranslator.FromWin32(a)

        'BorderLabel Stuff
        c = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Visitor & "]/FGKOLOR").Attributes("alt").InnerText.Trim)

        BorderLabelV.Tag = c.ToString
        BorderLabelVName.Tag = c.ToString

        BorderLabelVName.BackColor = lblScoreBoardV.BackColor
        BorderLabelVName.ForeColor = lblScoreBoardV.ForeColor
        BorderLabelVName.Text = lblScoreBoardV.Text

        BorderLabelV.BackColor = lblScoreBoardV.BackColor
        BorderLabelV.ForeColor = lblScoreBoardV.ForeColor
        BorderLabelV.Text = lblScoreBoardV.Text
        BorderLabelV.TextAlign = ContentAlignment.MiddleCenter

        a = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Home & "]/FGKOLOR").InnerText.Trim)
        b = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Home & "]/BGKOLOR").InnerText.Trim)
        lblHName.BackColor = ColorTranslator.FromWin32(b)
        lblHName.ForeColor = ColorTranslator.FromWin32(a)
        lblScoreBoardH.BackColor = ColorTranslator.FromWin32(b)
        lblScoreBoardH.ForeColor = ColorTranslator.FromWin32(a)

        'BorderLabel Stuff
        c = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Home & "]/FGKOLOR").Attributes("alt").InnerText.Trim)
        BorderLabelH.Tag = c.ToString
        BorderLabelHName.Tag = c.ToString

        BorderLabelHName.BackColor = lblScoreBoardH.BackColor
        BorderLabelHName.ForeColor = lblScoreBoardH.ForeColor
        BorderLabelHName.Text = lblScoreBoardH.Text

        BorderLabelH.BackColor = lblScoreBoardH.BackColor
        BorderLabelH.ForeColor = lblScoreBoardH.ForeColor
        BorderLabelH.Text = lblScoreBoardH.Text
        BorderLabelH.TextAlign = ContentAlignment.MiddleCenter

        'Get prefs for players both "auto" and GUI type stuff
        '"pitches" vs "pitch count" fatigue ect...
        If Val(xmlUser.SelectSingleNode("/USER/SETTINGS/AutoPlace").InnerText.Trim) = 1 Then
            chkAutoPosition.Checked = True
        End If
        If Val(xmlUser.SelectSingleNode("/USER/SETTINGS/AutoHold").InnerText.Trim) = 1 Then
            btnPosHold.Tag = 1
        End If

        FbBrkBonus = Val(xmlUser.SelectSingleNode("/USER/SETTINGS/FbBrkBonus").InnerText.Trim) '1-10 1 the easiest  
        If Val(xmlUser.SelectSingleNode("/USER/SETTINGS/UseInjuries").InnerText.Trim) = 1 Then
            UseInj = True
        Else
            UseInj = False
        End If
        DeadBall = CShort(Val(xmlUser.SelectSingleNode("/USER/SETTINGS/DeadBallEra").InnerText.Trim))
        ' Per-play flags and pending play text are cleared so nothing carries over from an earlier
        ' game.
        btnRunnerAdvance1.Visible = False
        btnRunnerAdvance2.Visible = False
        btnRunnerAdvance3.Visible = False
        StretchHitCan = False
        StealCall = False
        StretchHit = False
        Thrower = 0
        RunnerBonus = 0
        SendRunner = 0
        SendRunner123 = 0
        Defender = 0
        DPlay2 = ""
        OPlay = ""
        OPlay2 = ""
        OPlay3 = ""
        OPlay4 = ""
        SacFly = False
        PBPCurrent = 0

        pnlFielder.Visible = False
        ' Ten inning cells per team, where the 0 label is the tenth.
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

        UseAutoPlayGraphics = Val(xmlUser.SelectSingleNode("/USER/SETTINGS/UseAutoPlayGraphics").InnerText.Trim)
        ' Fielder images load in interactive modes, and in AutoPlay or RunSched only when
        ' UseAutoPlayGraphics is 1.
        If (UseAutoPlayGraphics = 1 And (ProgramType = "AutoPlay" Or ProgramType = "RunSched")) Or (ProgramType <> "AutoPlay" And ProgramType <> "RunSched") Then

            Dim fields As String = FilePath & "\Uniforms\" & xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Home & "]/HELMET").InnerText.Trim

            If System.IO.File.Exists(fields) Then
            Else
                ' Falls back to the bundled playerRed.png when the helmet file is missing.
                fields = Application.StartupPath & "\Pics\Uniforms\playerRed.png"
            End If
            Try
                picFielder1.Image = Image.FromFile(fields.Replace("\", IO.Path.DirectorySeparatorChar))
                picFielder2.Image = Image.FromFile(fields.Replace("\", IO.Path.DirectorySeparatorChar))
                picFielder3.Image = Image.FromFile(fields.Replace("\", IO.Path.DirectorySeparatorChar))
                picFielder4.Image = Image.FromFile(fields.Replace("\", IO.Path.DirectorySeparatorChar))
                picFielder5.Image = Image.FromFile(fields.Replace("\", IO.Path.DirectorySeparatorChar))
                picFielder6.Image = Image.FromFile(fields.Replace("\", IO.Path.DirectorySeparatorChar))
                picFielder7.Image = Image.FromFile(fields.Replace("\", IO.Path.DirectorySeparatorChar))
                picFielder8.Image = Image.FromFile(fields.Replace("\", IO.Path.DirectorySeparatorChar))
                picFielder9.Image = Image.FromFile(fields.Replace("\", IO.Path.DirectorySeparatorChar))
            Catch ex As Exception
                ' A failed load leaves any images already loaded in place and gives all nine
                ' fielders a red background.
                picFielder1.BackColor = Color.Red
                picFielder2.BackColor = Color.Red
                picFielder3.BackColor = Color.Red
                picFielder4.BackColor = Color.Red
                picFielder5.BackColor = Color.Red
                picFielder6.BackColor = Color.Red
                picFielder7.BackColor = Color.Red
                picFielder8.BackColor = Color.Red
                picFielder9.BackColor = Color.Red
            End Try

        End If

        ' Possession starts with the visitor's name, and PitcherOther takes the visitor's lineup
        ' slot 10.
        Possession = lblScoreBoardV.Text.Trim
        PitcherOther = VLineup(10)
        Inning = 1
        Balls = 0
        Strikes = 0
        Outs = 0
        ShadowOuts = 0
        BatterV = 1
        BatterH = 1
        StatsCurrentRecord = 0
        StatsLastRecord = 0
        statClick = 0
        ' Clears only the first PlayerLast elements of RainPenalty and the first 2 of
        ' RainPitchers.
        Array.Clear(RainPenalty, 0, PlayerLast)
        Array.Clear(RainPitchers, 0, 2)

        ' Rows 0 to 2 of the error and hit-walk-error-HBP tallies are zeroed.
        For x = 0 To 2
            Errors(x) = 0
            For y = 0 To 4
                HitsWalksErrorsHBP(x, y) = 0
            Next
        Next

        FatigueV = 0
        FatigueH = 0

        AllowChanges = True
        PopulateBench(1)
        PopulateBench(2)
        RunnerSituation = 0
        prgPitcherV.Value = 0
        prgPitcherV.BackColor = Color.WhiteSmoke
        prgPitcherH.Value = 0
        prgPitcherH.BackColor = Color.WhiteSmoke

        ' Zeroes the full 3 by 51 Score table.
        For x = 0 To 2
            For y = 0 To 50
                Score(x, y) = 0
            Next
        Next

        For x = 0 To 3
            Runners(x) = 0
            PitcherRunners(x) = 0
            ErrorRunners(x) = 0
            ShadowRunners(x) = 0
            VPitches(x) = 0
            HPitches(x) = 0
        Next

        ' Index 0 of ShadowScorers is not touched; only 1 to 50 are zeroed.
        For x = 1 To 50
            ShadowScorers(x) = 0
        Next

        CBS = 0
        GameEnd = "False"
        GameProcessed = False

        'Now update fielders to account for the fact AI will normally start a game with starting pitcher and not have DH in lineup
        For x = 1 To 10
            ' Each of the ten positions is reset before it is updated from the home lineup;
            ' reversing the calls would wipe the update.
            ResetFielders(x, 0)
            UpdateFielders(x, HLineup)
        Next

        'lets get some weather stuff on the go
        If Not WeatherRolled Then
            WeatherWind = "NONE"
            WeatherTemp = "NONE"
            WeatherPrecip = "NONE"
            CheckWeather()
            CheckRainDelay("")
            WeatherRolled = True
        Else
            WeatherRolled = False
        End If

        ' Interactive play gets the full command buttons; the auto modes show only btnBegin.
        If ProgramType <> "AutoPlay" And ProgramType <> "RunSched" Then
            CommandButtonsHelper()
        Else
            btnBegin.Visible = True
        End If
    End Sub

End Class
