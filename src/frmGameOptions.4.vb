' Sets up the pre-game options dialog. On load it reads team names, colors and options from the
' league XML document (xmlBB) and many user settings from xmlUser into controls. It then builds
' the roster, preset-lineup, starting-lineup and rotation views for the visitor and home sides.
' League options are read by ShowOptions and written back by SaveOptions, both on the TEAMDATA
' element numbered by TeamCurrentRecord. btnOK saves those options, checks dressed counts against
' Dressed and both lineups, then sets ProgramType and the coach kinds before closing.
' TurnOffChecked stays True while controls are filled and is set False only at the end of load.
Imports BrileNex.Global
Imports System.Xml
Partial Public Class frmGameOptions
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The order of steps matters. TeamCurrentRecord must be set before ShowOptions reads it.
    ''' ListRosters must be cleared and filled before ShowTeam, which marks active players with
    ''' CheckActive against it.
    ''' </summary>
    Private Sub frmGameOptions_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Dim PLayerNo As Short
        Dim TeamName As String
        Dim Fgkolor As Integer
        Dim Bgkolor As Integer
        Dim Xn As XmlElement
        Dim PNo As Short
        Dim st As String
        Dim i As Short

        TeamName = ""
        ' The team whose options ShowOptions reads and SaveOptions writes. It is also the only
        ' entry checked in lstTeams.
        TeamCurrentRecord = Home

        ' Home / Visitor teams
        For i = 1 To 80
            ' XPath positions start at 1, so all 80 TEAMDATA nodes must exist. A missing node
            ' makes SelectSingleNode return Nothing, and reading InnerText then throws.
            TeamName = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & i & "]/TEAMNAME").InnerText.Trim
            lstTeams.Items.Add(TeamName)
            If i = TeamCurrentRecord Then
                ' List indexes start at 0, so team record i sits at index i - 1. For example, Home
                ' = 5 checks item 4.
                lstTeams.SetItemChecked(i - 1, True)
                lblHomeTeam.Text = TeamName
            End If
        Next i

        ' Home colors
        Fgkolor = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CStr(Home) & "]/FGKOLOR").InnerText.Trim)
        ' Val returns a Double that is stored in an Integer. FromWin32 reads it as a Win32 color
        ' with red in the low byte, so a stored 255 gives pure red.
        Bgkolor = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CStr(Home) & "]/BGKOLOR").InnerText.Trim)
        lblHomeTeam.BackColor = System.Drawing.ColorTranslator.FromWin32(Bgkolor)
        lblHomeTeam.ForeColor = System.Drawing.ColorTranslator.FromWin32(Fgkolor)
        lblHome.BackColor = System.Drawing.ColorTranslator.FromWin32(Bgkolor)
        lblHome.ForeColor = System.Drawing.ColorTranslator.FromWin32(Fgkolor)
        ' Visitor colors
        Fgkolor = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CStr(Visitor) & "]/FGKOLOR").InnerText.Trim)
        Bgkolor = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CStr(Visitor) & "]/BGKOLOR").InnerText.Trim)
        lblVisitor.BackColor = System.Drawing.ColorTranslator.FromWin32(Bgkolor)
        lblVisitor.ForeColor = System.Drawing.ColorTranslator.FromWin32(Fgkolor)

        ' Players
        For PLayerNo = 1 To PlayerLast
            ' Only entries 1 through PlayerLast are refilled; entry 0 is not touched.
            PlayerList(PLayerNo) = ExtractRetro(PLayerNo)
        Next
        ' Options
        ShowOptions()

        ' USER
        Xn = xmlUser.SelectSingleNode("/USER/SETTINGS/ManualDiceRoll")
        ' When the attribute is missing it is added as "0" and the user file is saved at once, so
        ' later loads find it. In that branch the checkbox keeps its designer state.
        If Xn.HasAttribute("displayRNonWinningPlayer") Then
            If Val(Xn.GetAttribute("displayRNonWinningPlayer").Trim) = 1 Then
                chkDisplayResultOnWinner.Checked = True
            Else
                chkDisplayResultOnWinner.Checked = False
            End If
        Else
            Xn.SetAttribute("displayRNonWinningPlayer", "0")
            xmlUser.Save(UserFile)
        End If

        ' The single attribute drives both controls. A value above 0 checks the box, and the same
        ' number goes into numOverusage. For example, "0" unchecks and shows 0, while "30" checks
        ' and shows 30. The value must lie within numOverusage's Minimum and Maximum, or the
        ' assignment throws.
        Xn = xmlUser.SelectSingleNode("/USER/SETTINGS/UseInjuries")
        If Xn.HasAttribute("UsePOverusage") Then
            If Val(Xn.GetAttribute("UsePOverusage").Trim) > 0 Then
                chkUsePitcherOverageRules.Checked = True
            Else
                chkUsePitcherOverageRules.Checked = False
            End If
            numOverusage.Value = Val(Xn.GetAttribute("UsePOverusage").Trim)
        Else
            Xn.SetAttribute("UsePOverusage", "50")
            numOverusage.Value = 50
            xmlUser.Save(UserFile)
        End If
        ' Values above 20 are reset to 0 in memory only; the file is not saved here. A stored 25
        ' therefore shows unchecked with 0, while 7 shows checked with 7.
        If Val(xmlUser.SelectSingleNode("/USER/SETTINGS/DeadBallEra").InnerText) > 20 Then
            xmlUser.SelectSingleNode("/USER/SETTINGS/DeadBallEra").InnerText = CStr(0)
        End If
        If Val(xmlUser.SelectSingleNode("/USER/SETTINGS/DeadBallEra").InnerText) > 0 Then
            chkDeadBallEra.Checked = True
        Else
            chkDeadBallEra.Checked = False
        End If
        numDeadBallEraRun.Value = Val(xmlUser.SelectSingleNode("/USER/SETTINGS/DeadBallEra").InnerText)

        ' On/off settings are stored as 1 for on. Any other text, including empty text (Val gives
        ' 0), means off.
        If Val(xmlUser.SelectSingleNode("/USER/SETTINGS/CompileStats").InnerText) = 1 Then
            chkCompileImmediately.Checked = True
        Else
            chkCompileImmediately.Checked = False
        End If
        If Val(xmlUser.SelectSingleNode("/USER/SETTINGS/DeleteStats").InnerText) = 1 Then
            chkDeleteAfterCompile.Checked = True
        Else
            chkDeleteAfterCompile.Checked = False
        End If
        If Val(xmlUser.SelectSingleNode("/USER/SETTINGS/DisplayFirst").InnerText) = 1 Then
            chkFirstNames.Checked = True
        Else
            chkFirstNames.Checked = False
        End If
        If Val(xmlUser.SelectSingleNode("/USER/SETTINGS/AutoHold").InnerText) = 1 Then
            chkHold.Checked = True
        Else
            chkHold.Checked = False
        End If
        If Val(xmlUser.SelectSingleNode("/USER/SETTINGS/AutoPlace").InnerText) = 1 Then
            chkAutPlace.Checked = True
        Else
            chkAutPlace.Checked = False
        End If
        If Val(xmlUser.SelectSingleNode("/USER/SETTINGS/DisplayFirst").InnerText) = 1 Then
            chkFirstNames.Checked = True
        Else
            chkFirstNames.Checked = False
        End If
        If Val(xmlUser.SelectSingleNode("/USER/SETTINGS/DisplayFielder").InnerText) = 1 Then
            chkDisplayFielder.Checked = True
        Else
            chkDisplayFielder.Checked = False
        End If
        If Val(xmlUser.SelectSingleNode("/USER/SETTINGS/DisplayPitcher").InnerText) = 1 Then
            chkDisplayPitcher.Checked = True
        Else
            chkDisplayPitcher.Checked = False
        End If
        ' A stored 1 selects center and 2 selects right, while 0 clears both. Any other value
        ' leaves the radio buttons as the designer set them.
        If Val(xmlUser.SelectSingleNode("/USER/SETTINGS/DisplayPitcherPos").InnerText) = 1 Then
            rdoPitcherCenter.Checked = True
        End If
        If Val(xmlUser.SelectSingleNode("/USER/SETTINGS/DisplayPitcherPos").InnerText) = 2 Then
            rdoPitcherRight.Checked = True
        End If
        If Val(xmlUser.SelectSingleNode("/USER/SETTINGS/DisplayPitcherPos").InnerText) = 0 Then
            rdoPitcherCenter.Checked = False
            rdoPitcherRight.Checked = False
        End If
        ' This reads the element's text, which is separate from the attribute on the same element
        ' read earlier.
        If Val(xmlUser.SelectSingleNode("/USER/SETTINGS/ManualDiceRoll").InnerText) = 1 Then
            chkManualDiceRoll.Checked = True
        Else
            chkManualDiceRoll.Checked = False
        End If
        If Val(xmlUser.SelectSingleNode("/USER/SETTINGS/UseScheduleLineups").InnerText) = 1 Then
            chkUseScheduleLineups.Checked = True
        Else
            chkUseScheduleLineups.Checked = False
        End If
        If Val(xmlUser.SelectSingleNode("/USER/SETTINGS/UseAsPlayedSchedule").InnerText) = 1 Then
            chkUseAsPlayedSchedule.Checked = True
        Else
            chkUseAsPlayedSchedule.Checked = False
        End If
        If Val(xmlUser.SelectSingleNode("/USER/SETTINGS/UseWeatherOuts").InnerText) = 1 Then
            chkUseWeatherOuts.Checked = True
        Else
            chkUseWeatherOuts.Checked = False
        End If
        If Val(xmlUser.SelectSingleNode("/USER/SETTINGS/UseInjuries").InnerText) = 1 Then
            chkInjuries.Checked = True
        Else
            chkInjuries.Checked = False
        End If
        If Val(xmlUser.SelectSingleNode("/USER/SETTINGS/UseBallStrikeInfluence").InnerText) = 1 Then
            chkBallStrike.Checked = True
        Else
            chkBallStrike.Checked = False
        End If
        ' Values above 5 are replaced with 2 in memory before numFbBrkBonus is filled below. A
        ' stored 8 therefore shows as 2.
        If Val(xmlUser.SelectSingleNode("/USER/SETTINGS/FbBrkBonus").InnerText) > 5 Then
            xmlUser.SelectSingleNode("/USER/SETTINGS/FbBrkBonus").InnerText = CStr(2)
        End If
        If Val(xmlUser.SelectSingleNode("/USER/SETTINGS/UseAutoPlayGraphics").InnerText) = 1 Then
            chkUseAutoPlayGraphics.Checked = True
        Else
            chkUseAutoPlayGraphics.Checked = False
        End If
        numFbBrkBonus.Value = Val(xmlUser.SelectSingleNode("/USER/SETTINGS/FbBrkBonus").InnerText)
        ' Font
        If Val(xmlUser.SelectSingleNode("/USER/SETTINGS/SizePBPFont").InnerText) < 6 Then
            xmlUser.SelectSingleNode("/USER/SETTINGS/SizePBPFont").InnerText = CStr(10)
            xmlUser.Save(UserFile)
        End If
        lblFont.Font = New System.Drawing.Font("Microsoft Sans Serif", Val(xmlUser.SelectSingleNode("/USER/SETTINGS/SizePBPFont").InnerText.Trim))
        numPBPDelayNormal.Value = Val(xmlUser.SelectSingleNode("/USER/SETTINGS/PBPDelay").InnerText)
        numPBPDelayAutoPlay.Value = Val(xmlUser.SelectSingleNode("/USER/SETTINGS/PBPDelayAutoPlay").InnerText)
        numPBPDelaySchedule.Value = Val(xmlUser.SelectSingleNode("/USER/SETTINGS/PBPDelaySchedule").InnerText)

        ' Exactly one of the two radio buttons is always selected. 1 means Yes and anything else
        ' means No.
        If Val(xmlUser.SelectSingleNode("/USER/SETTINGS/SizePBPHighlight").InnerText) = 1 Then
            rdoPBPHighlightYes.Checked = True
        Else
            rdoPBPHighlightNo.Checked = True
        End If


        st = xmlUser.SelectSingleNode("/USER/REGISTRATION/IDCode").InnerText.Trim
        If st = "MASTER10" Then
        End If

        TurnOffChecked = True
        ' ListRosters is indexed by side (1 = visitor, 2 = home) and slot. It is zeroed before
        ' CheckEligibleNew fills it.
        Array.Clear(ListRosters, 0, ListRosters.Length)

        CheckEligibleNew(1, txtMedicalV, ListRosters)
        CheckEligibleNew(2, txtMedicalH, ListRosters)
        ' If slot 1 of either side is still 0 after the new check, both sides fall back to
        ' CheckEligible.
        If ListRosters(1, 1) = 0 Or ListRosters(2, 1) = 0 Then
            CheckEligible(1)
            CheckEligible(2)
        End If


        ' Pre-set lineups
        ShowPresetLineups(Visitor, lblVisitor, cboPresetV)
        ShowPresetLineups(Home, lblHome, cboPresetH)

        ShowTeam(Visitor)
        ShowTeam(Home)

        ' Check players
        CheckCount(1)
        CheckCount(2)

        'starting lineups
        For i = 1 To 10
            PNo = VLineup(i)
            LabelizePlayer(PNo, "V", i)
            DropDownPositions(PNo, "V", i, VLineup(i + 10))
        Next

        For i = 1 To 10
            PNo = HLineup(i)
            LabelizePlayer(PNo, "H", i)
            DropDownPositions(PNo, "H", i, HLineup(i + 10))
        Next

        ' Bench and bullpen arrays are cleared over indexes 0–100, so each needs at least 101
        ' elements.
        For i = 0 To 100
            VBench(i) = 0
            HBench(i) = 0
            VBullpen(i) = 0
            HBullpen(i) = 0
        Next

        'Rotation check
        ShowRotation(Visitor)
        ShowRotation(Home)


        ' Schedule lineups are applied only when that user setting is 1, after the starting
        ' lineups have been drawn.
        If Val(xmlUser.SelectSingleNode("/USER/SETTINGS/UseScheduleLineups").InnerText.Trim) = 1 Then
            CheckScheduleLineup()
        End If
        ' Tab 1 is selected and then tab 0, with TurnOffChecked set before each change. The dialog
        ' therefore opens on the first tab.
        TurnOffChecked = True
        TabControl1.SelectedIndex = 1
        TurnOffChecked = True
        TabControl1.SelectedIndex = 0
        StatsFile = StatsFile

        TurnOffChecked = False
    End Sub
    ''' <summary>
    ''' Writes the HTML from WebRotation to a file in the startup folder and shows it in that side's
    ''' browser. The visitor uses tmp.htm and the home side uses tmpp.htm, so the two pages do not
    ''' overwrite each other. A failed attempt is caught and retried. ctr counts 1, 2, … and a
    ''' success sets it to -1. After the eleventh failure ctr is 11 and the loop ends, so there are
    ''' at most 11 attempts.
    ''' </summary>
    Private Sub ShowRotation(ByVal Tm As Short)
        Dim Strng As String
        Dim X As Short
        Dim ctr As Short
        Strng = WebRotation(Tm)
        X = FreeFile()
        ctr = 0
        Do
            ctr = ctr + 1
            Try
                If Tm = Visitor Then
                    FileOpen(X, Application.StartupPath & "\tmp.htm", OpenMode.Output, OpenAccess.Write)
                    Print(X, Strng)
                    FileClose(X)
                    WebBrowserV.Navigate(Application.StartupPath & "\tmp.htm")
                    WebBrowserV.BringToFront()
                Else
                    FileOpen(X, Application.StartupPath & "\tmpp.htm", OpenMode.Output, OpenAccess.Write)
                    Print(X, Strng)
                    FileClose(X)
                    WebBrowserH.Navigate(Application.StartupPath & "\tmpp.htm")
                    WebBrowserH.BringToFront()
                End If
                ctr = -1
            Catch ex As Exception
            End Try
        Loop Until ctr = -1 Or ctr > 10
    End Sub
    ''' <summary>
    ''' GetAttribute returns an empty string for a missing attribute. A missing optionDH therefore
    ''' unchecks DH. An optionFat that is neither "pitches" nor "endurance" leaves both radio
    ''' buttons unchanged.
    ''' </summary>
    Private Sub ShowOptions()
        Dim xn As XmlElement

        xn = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CStr(TeamCurrentRecord) & "]")

        If xn.GetAttribute("optionDH") = "Y" Then
            chkUseDH.Checked = True
        Else
            chkUseDH.Checked = False
        End If
        If xn.GetAttribute("optionFat") = "pitches" Then
            rdoPitchCount.Checked = True
        End If
        If xn.GetAttribute("optionFat") = "endurance" Then
            rdoEndurance.Checked = True
        End If

        If xn.GetAttribute("optionExtraInningsRunner2nd") = "Y" Then
            chkUseExtraInningsRunnerOn2nd.Checked = True
        Else
            chkUseExtraInningsRunnerOn2nd.Checked = False
        End If
        If xn.GetAttribute("option3BatterMinimum") = "Y" Then
            chkUse3BatterMinimum.Checked = True
        Else
            chkUse3BatterMinimum.Checked = False
        End If

        ' Missing numeric attributes give Val("") = 0. That value, like any stored one, must fit
        ' each NumericUpDown's range.
        numInnings.Value = Val(xn.GetAttribute("optionInn"))
        numInningsDoubleHeader.Value = Val(xn.GetAttribute("optionInningsDoubleHeader"))
        numRosterSize.Value = Val(xn.GetAttribute("optionDress"))
        ' Dressed is the limit btnOK_Click compares each side's dressed count against.
        Dressed = Val(xn.GetAttribute("optionDress"))

        ' Master use Dh = visitor Dh
        If chkUseDH.Checked Then
            chkVUseDH.Checked = True
            chkHUseDH.Checked = True
        End If

        If Not chkUseDH.Checked Then
            cboPosH1.Items.Remove("DH")
            cboPosH2.Items.Remove("DH")
            cboPosH3.Items.Remove("DH")
            cboPosH4.Items.Remove("DH")
            cboPosH5.Items.Remove("DH")
            cboPosH6.Items.Remove("DH")
            cboPosH7.Items.Remove("DH")
            cboPosH8.Items.Remove("DH")
            cboPosH9.Items.Remove("DH")
            cboPosV1.Items.Remove("DH")
            cboPosV2.Items.Remove("DH")
            cboPosV3.Items.Remove("DH")
            cboPosV4.Items.Remove("DH")
            cboPosV5.Items.Remove("DH")
            cboPosV6.Items.Remove("DH")
            cboPosV7.Items.Remove("DH")
            cboPosV8.Items.Remove("DH")
            cboPosV9.Items.Remove("DH")
        End If
        ' The second set of controls mirrors the first set after the values above are loaded.
        chkUseDH2.Checked = chkUseDH.Checked
        rdoPitchCount2.Checked = rdoPitchCount.Checked
        rdoEndurance2.Checked = rdoEndurance.Checked
        chkUse3BatterMinimum2.Checked = chkUse3BatterMinimum.Checked
        chkUseExtraInningsRunnerOn2nd2.Checked = chkUseExtraInningsRunnerOn2nd.Checked
        numInnings2.Value = numInnings.Value
        numInningsDoubleHeader2.Value = numInningsDoubleHeader.Value
        numRosterSize2.Value = numRosterSize.Value
    End Sub
    ''' <summary>
    ''' Writes the same attributes ShowOptions reads, on the same TEAMDATA element, then saves the
    ''' league file. If neither fatigue radio is checked, optionFat keeps its old value.
    ''' </summary>
    Private Sub SaveOptions()
        Dim xn As XmlElement

        xn = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CStr(TeamCurrentRecord) & "]")

        If chkUseDH.Checked Then
            xn.SetAttribute("optionDH", "Y")
        Else
            xn.SetAttribute("optionDH", "N")
        End If

        If rdoEndurance.Checked Then
            xn.SetAttribute("optionFat", "endurance")
        End If
        If rdoPitchCount.Checked Then
            xn.SetAttribute("optionFat", "pitches")
        End If

        xn.SetAttribute("optionInn", numInnings.Value.ToString)
        ' The Decimal value is converted to text implicitly when passed.
        xn.SetAttribute("optionInningsDoubleHeader", numInningsDoubleHeader.Value)
        xn.SetAttribute("optionDress", numRosterSize.Value.ToString)

        If chkUseExtraInningsRunnerOn2nd.Checked Then
            xn.SetAttribute("optionExtraInningsRunner2nd", "Y")
        Else
            xn.SetAttribute("optionExtraInningsRunner2nd", "N")
        End If


        If chkUse3BatterMinimum.Checked Then
            xn.SetAttribute("option3BatterMinimum", "Y")
        Else
            xn.SetAttribute("option3BatterMinimum", "N")
        End If

        SaveBBFile(xmlBB, BBFile)

    End Sub
    ''' <summary>
    ''' SaveOptions runs first, so the league options are written even when a check below stops the
    ''' dialog from closing.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click


        SaveOptions()

        ' Side 1 is the visitor and side 2 is home. Index 0 holds the count compared against
        ' Dressed.
        If PlayerCount(1, 0) > Dressed Then
            MsgBox("Visiting team has too many players dressed.")
            Exit Sub
        End If
        If PlayerCount(2, 0) > Dressed Then
            MsgBox("Home team has too many players dressed.")
            Exit Sub
        End If
        ' A True result from ValidateLineup stops the close, leaving the dialog open for
        ' correction.
        If ValidateLineup(1, VLineup) Then Exit Sub
        If ValidateLineup(2, HLineup) Then Exit Sub

        SetRosters()

        BC = ""

        ' The radio buttons are tested in order. HELPER is chosen when none of the first three is
        ' checked.
        If rdoGameAuto.Checked Then
            ProgramType = "AutoPlay"
        Else
            If rdoGameRunSched.Checked Then
                ProgramType = "RunSched"
            Else
                If rdoGameNormal.Checked Then
                    ProgramType = "NORMAL"
                Else
                    ProgramType = "HELPER"
                End If
            End If
        End If

        ' Each side's coach is "AI" only when its AI radio is checked, and "Human" otherwise.
        If rdoVCoachAI.Checked Then
            VCoachFile = "AI"
        Else
            VCoachFile = "Human"
        End If
        If rdoHCoachAI.Checked Then
            HCoachFile = "AI"
        Else
            HCoachFile = "Human"
        End If

        Me.Close()

    End Sub
    ''' <summary>
    ''' Sets the label to the team name followed by entries 81 and 82 of the stats GetStat fills.
    ''' For example, 50 and 40 give "Name (50-40)". The combo gets a header at index 0, then the
    ''' names of LINEUP 1–10. Each of those must exist with a name attribute.
    ''' </summary>
    Private Sub ShowPresetLineups(ByVal tm As Short, ByVal lbl As Label, ByVal cbo As ComboBox)
        Dim Stat1 As Integer()
        Dim Stat2 As Integer()
        Dim ctr As Integer
        ReDim Stat1(400)
        ReDim Stat2(400)

        lbl.Text = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CStr(tm) & "]/TEAMNAME").InnerText.Trim

        ' Both arrays are sized 0–400 before GetStat fills them.
        GetStat(True, tm, Stat1, Stat2, "")

        lbl.Text = lbl.Text & " (" & Stat1(81).ToString & "-" & Stat1(82).ToString & ")"
        cbo.Items.Clear()
        cbo.Items.Add("Preset Lineups")

        For ctr = 1 To 10
            cbo.Items.Add(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CStr(tm) & "]/LINEUPS/LINEUP[" & CStr(ctr) & "]").Attributes("name").InnerText.Trim)
        Next
        cbo.SelectedIndex = 0
    End Sub
    Public Sub ShowTeam(ByVal Tm As Short)
        Dim Nm As String
        Dim StatString As String
        Dim VH As Short
        Dim ctr As Short
        Dim PNo As Short
        Dim i As Short

        Nm = ""
        TurnOffChecked = True
        ' A team number of 0 returns before either list view is touched.
        If Tm = 0 Then Exit Sub
        If Tm = Visitor Then
            VH = 1
        Else
            VH = 2
        End If

        If Tm = Visitor Then
            lstViewVisitor.Items.Clear()
        Else
            lstViewHome.Items.Clear()
        End If

        ctr = 0
        ' Scans PLAYER 1–100 and skips empty or zero entries. Each player is checked when found in
        ' that side's ListRosters row. The row is highlighted green when the player fills lineup
        ' slots 1–10. The tooltip shows the first and last name, then the stats on an indented
        ' second line.
        For i = 1 To 100
            PNo = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CStr(Tm) & "]/PLAYERS/PLAYER[" & CStr(i) & "]").InnerText.Trim)
            If PNo <> 0 Then
                StatString = ExtractFirstName(PNo) & " " & ExtractLastName(PNo) & vbCrLf & "   " & ExtractStats(PNo)
                If Tm = Visitor Then
                    lstViewVisitor.Items.Add(ExtractName(PNo))
                    lstViewVisitor.Items(lstViewVisitor.Items.Count - 1).Checked = CheckActive(1, PNo, ListRosters)
                    lstViewVisitor.Items(lstViewVisitor.Items.Count - 1).ToolTipText = StatString
                    If CheckInLineup(PNo, VLineup) Then
                        lstViewVisitor.Items(lstViewVisitor.Items.Count - 1).BackColor = System.Drawing.Color.LawnGreen
                    End If
                Else

                    lstViewHome.Items.Add(ExtractName(PNo))
                    lstViewHome.Items(lstViewHome.Items.Count - 1).Checked = CheckActive(2, PNo, ListRosters)
                    lstViewHome.Items(lstViewHome.Items.Count - 1).ToolTipText = StatString

                    If CheckInLineup(PNo, HLineup) Then
                        lstViewHome.Items(lstViewHome.Items.Count - 1).BackColor = System.Drawing.Color.LawnGreen
                    End If
                End If
            End If
        Next

        ' The league name comes from the LEAGUE element's name attribute and is the same for
        ' either side.
        lblLeague.Text = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE").Attributes("name").InnerText.Trim
        TurnOffChecked = False

    End Sub
    ''' <summary>
    ''' Slots 1 to last (default 10) are scanned, so slot 0 and the position slots 11–20 never match.
    ''' </summary>
    Private Function CheckInLineup(ByVal x As Short, ByVal lnup As Short(), Optional ByVal last As Short = 10) As Boolean
        Dim ctr As Short
        For ctr = 1 To last
            If lnup(ctr) = x Then Return True
        Next
        Return False
    End Function
    Private Function CheckActive(ByVal VH As Short, ByVal x As Short, ByVal rstr As Short(,)) As Boolean
        Dim ctr As Short

        ' Only slots 1–100 of the side's row are scanned, and column 0 is ignored. A zero player
        ' number would match any cleared slot, which is why ShowTeam passes only nonzero numbers.
        For ctr = 1 To 100
            If x = rstr(VH, ctr) Then Return True
        Next
        Return False
    End Function

End Class
