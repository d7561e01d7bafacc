Partial Public Class frmSettings
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the team list, the current team's colors, its rule options, the user settings and the
    ''' league wild-card counts. Some missing user attributes or out-of-range values are corrected,
    ''' and in some of those cases UserFile is saved at once.
    ''' </summary>
    Private Sub frmSettings_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Dim TeamName As String
        Dim Fgkolor As Integer
        Dim Bgkolor As Integer
        Dim Xn As XmlElement
        Dim i As Short

        lblLeague.Text = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE").Attributes("name").InnerText.Trim

        ' List item i - 1 is TEAMDATA[i]; Select All / None and Transfer rely on all 80 items.
        For i = 1 To 80
            ' TEAMDATA is indexed from 1, so team i becomes list item i - 1.
            TeamName = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & i & "]/TEAMNAME").InnerText.Trim
            lstTeams.Items.Add(TeamName)
            ' Only the current team starts checked. btnTransfer skips that team, so by default no
            ' other team is changed.
            If i = TeamCurrentRecord Then
                lstTeams.SetItemChecked(i - 1, True)
                lblHomeTeam.Text = TeamName
            End If
        Next i

        ' FGKOLOR and BGKOLOR hold Win32 color integers, which ColorTranslator.FromWin32 turns
        ' into Colors. An empty value gives Val 0, which is black.
        Fgkolor = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CStr(TeamCurrentRecord) & "]/FGKOLOR").InnerText.Trim)
        Bgkolor = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CStr(TeamCurrentRecord) & "]/BGKOLOR").InnerText.Trim)
        lblHomeTeam.BackColor = System.Drawing.ColorTranslator.FromWin32(Bgkolor)
        lblHomeTeam.ForeColor = System.Drawing.ColorTranslator.FromWin32(Fgkolor)

        ' Options
        ShowOptions()

        ' USER
        Xn = xmlUser.SelectSingleNode("/USER/SETTINGS/ManualDiceRoll")
        ' When the attribute is missing, "0" is written and saved at once, and the check box keeps
        ' the state set in the designer.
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

        Xn = xmlUser.SelectSingleNode("/USER/SETTINGS/UseInjuries")
        ' UsePOverusage is both the on/off flag and the limit. For example, "35" checks the box
        ' and sets 35, while "0" unchecks it and sets 0. The value must lie within numOverusage's
        ' Minimum and Maximum.
        If Xn.HasAttribute("UsePOverusage") Then
            If Val(Xn.GetAttribute("UsePOverusage").Trim) > 0 Then
                chkUsePitcherOverageRules.Checked = True
            Else
                chkUsePitcherOverageRules.Checked = False
            End If
            numOverusage.Value = Val(Xn.GetAttribute("UsePOverusage").Trim)
        Else
            ' A missing limit defaults to 50, and that default is saved right away.
            Xn.SetAttribute("UsePOverusage", "50")
            numOverusage.Value = 50
            xmlUser.Save(UserFile)
        End If
        ' A DeadBallEra above 20 is reset to 0 in the in-memory xmlUser before it is displayed.
        ' For example, 25 becomes 0, which leaves the box unchecked and the run count at 0.
        If Val(xmlUser.SelectSingleNode("/USER/SETTINGS/DeadBallEra").InnerText) > 20 Then
            xmlUser.SelectSingleNode("/USER/SETTINGS/DeadBallEra").InnerText = CStr(0)
        End If
        If Val(xmlUser.SelectSingleNode("/USER/SETTINGS/DeadBallEra").InnerText) > 0 Then
            chkDeadBallEra.Checked = True
        Else
            chkDeadBallEra.Checked = False
        End If
        numDeadBallEraRun.Value = Val(xmlUser.SelectSingleNode("/USER/SETTINGS/DeadBallEra").InnerText)

        ' For each of these flags, exactly 1 checks the box and any other value, including an
        ' empty one, unchecks it.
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
        ' DisplayPitcherPos 1 selects center and 2 selects right, while 0 clears both radios. Any
        ' other value leaves the radios as the designer set them.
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
        ' For ManualDiceRoll, the element's text is the on/off flag, while the attribute read
        ' earlier on the same element is a separate setting.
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
        ' A FbBrkBonus above 5 becomes 2 before numFbBrkBonus reads it; for example, 8 is shown as
        ' 2.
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
            ' A size below 6, including an empty value (Val gives 0), is replaced by 10 and saved,
            ' so the Font below always gets at least 6 points.
            xmlUser.SelectSingleNode("/USER/SETTINGS/SizePBPFont").InnerText = CStr(10)
            xmlUser.Save(UserFile)
        End If
        lblFont.Font = New System.Drawing.Font("Microsoft Sans Serif", Val(xmlUser.SelectSingleNode("/USER/SETTINGS/SizePBPFont").InnerText.Trim))
        numPBPDelayNormal.Value = Val(xmlUser.SelectSingleNode("/USER/SETTINGS/PBPDelay").InnerText)
        ' btnSaveSettings writes these two back, so they are shown as stored.
        numPBPDelayAutoPlay.Value = Val(xmlUser.SelectSingleNode("/USER/SETTINGS/PBPDelayAutoPlay").InnerText)
        numPBPDelaySchedule.Value = Val(xmlUser.SelectSingleNode("/USER/SETTINGS/PBPDelaySchedule").InnerText)

        ' A SizePBPHighlight of 1 selects Yes, and any other value selects No.
        If Val(xmlUser.SelectSingleNode("/USER/SETTINGS/SizePBPHighlight").InnerText) = 1 Then
            rdoPBPHighlightYes.Checked = True
        Else
            rdoPBPHighlightNo.Checked = True
        End If

        ' League (written back by btnSaveSettings3)
        Xn = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE")
        ' A missing attribute reads as an empty string, which Val turns into 0.
        numWildCardLg1.Value = Val(Xn.GetAttribute("wildCardLg1"))
        numWildCardLg2.Value = Val(Xn.GetAttribute("wildCardLg2"))
    End Sub

    Private Sub ShowOptions()
        Dim xn As XmlElement

        ' All options are read from the attributes of the current team's TEAMDATA element.
        xn = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CStr(TeamCurrentRecord) & "]")

        ' The "Y" flags check their box, and any other value unchecks it.
        If xn.GetAttribute("optionDH") = "Y" Then
            chkUseDH.Checked = True
        Else
            chkUseDH.Checked = False
        End If
        ' optionFat "pitches" or "endurance" selects its radio. Any other value leaves both radios
        ' unchanged.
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

        ' Each stored number must fall within its control's range.
        numInnings.Value = Val(xn.GetAttribute("optionInn"))
        numInningsDoubleHeader.Value = Val(xn.GetAttribute("optionInningsDoubleHeader"))
        numRosterSize.Value = Val(xn.GetAttribute("optionDress"))

        ' The controls suffixed "2" mirror the main option controls.
        chkUseDH2.Checked = chkUseDH.Checked
        ' Copying from the main controls after they are set keeps both sets showing the same
        ' stored values.
        rdoPitchCount2.Checked = rdoPitchCount.Checked
        rdoEndurance2.Checked = rdoEndurance.Checked
        chkUse3BatterMinimum2.Checked = chkUse3BatterMinimum.Checked
        chkUseExtraInningsRunnerOn2nd2.Checked = chkUseExtraInningsRunnerOn2nd.Checked
        numInnings2.Value = numInnings.Value
        numInningsDoubleHeader2.Value = numInningsDoubleHeader.Value
        numRosterSize2.Value = numRosterSize.Value
    End Sub

    Private Sub SaveOptions()
        Dim xn As XmlElement

        ' Only the main controls are read; the mirrored "2" controls are not written back.
        xn = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CStr(TeamCurrentRecord) & "]")

        If chkUseDH.Checked Then
            xn.SetAttribute("optionDH", "Y")
        Else
            xn.SetAttribute("optionDH", "N")
        End If

        ' When neither radio is checked, optionFat keeps its stored value.
        If rdoEndurance.Checked Then
            xn.SetAttribute("optionFat", "endurance")
        End If
        If rdoPitchCount.Checked Then
            xn.SetAttribute("optionFat", "pitches")
        End If

        xn.SetAttribute("optionInn", numInnings.Value.ToString)
        xn.SetAttribute("optionInningsDoubleHeader", numInningsDoubleHeader.Value.ToString)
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

        ' Saves the whole league file after each call.
        SaveBBFile(xmlBB, BBFile)
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        SaveOptions()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Re-reading right after saving makes the mirrored controls match what was stored.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.Click
        SaveOptions()
        ShowOptions()
    End Sub

    ''' <summary>
    ''' Copies the stored options of TEAMDATA[TeamCurrentRecord] to every checked team except
    ''' itself, then saves the league file once.
    ''' </summary>
    Private Sub btnTransfer_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnTransfer.Click
        Dim optionDH As String
        Dim optionInn As Short
        Dim optionFat As String
        Dim optionDress As Integer
        Dim optionInningsDoubleHeader As Integer
        Dim optionExtraInningsRunner2nd As String
        Dim option3BatterMinimum As String
        Dim temp1 As Short
        ' The source values come from the stored XML, not the form controls, so unsaved edits are
        ' copied only after Save or OK.
        Dim templist As XmlElement = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CStr(TeamCurrentRecord) & "]")

        optionDH = Trim(templist.GetAttribute("optionDH"))
        ' Trim and Val normalize the numbers, so " 9" is written as "9" and an empty value as "0".
        optionInn = CShort(Val(Trim(templist.GetAttribute("optionInn"))))
        optionFat = Trim(templist.GetAttribute("optionFat"))
        optionDress = CInt(Val(Trim(templist.GetAttribute("optionDress"))))
        optionInningsDoubleHeader = CInt(Val(templist.GetAttribute("optionInningsDoubleHeader")))
        optionExtraInningsRunner2nd = templist.GetAttribute("optionExtraInningsRunner2nd")
        option3BatterMinimum = templist.GetAttribute("option3BatterMinimum")

        ' Item temp1 stands for TEAMDATA[temp1 + 1]. The source team is skipped even if it is
        ' checked.
        For temp1 = 0 To 79
            If (Me.lstTeams.GetItemChecked(temp1)) And ((temp1 + 1) <> TeamCurrentRecord) Then
                templist = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CStr(temp1 + 1) & "]")
                templist.SetAttribute("optionDH", optionDH)
                templist.SetAttribute("optionInn", optionInn.ToString)
                templist.SetAttribute("optionFat", optionFat)
                templist.SetAttribute("optionDress", optionDress.ToString)
                templist.SetAttribute("optionInningsDoubleHeader", optionInningsDoubleHeader.ToString)
                templist.SetAttribute("optionExtraInningsRunner2nd", optionExtraInningsRunner2nd)
                templist.SetAttribute("option3BatterMinimum", option3BatterMinimum)
            End If
        Next

        ' One save covers every team changed in the loop.
        SaveBBFile(xmlBB, BBFile)
    End Sub
End Class
