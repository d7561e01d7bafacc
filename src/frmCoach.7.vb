Partial Public Class frmCoach
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes every tab of the shown team's manager into xmlBB, then saves the league file.
    ''' </summary>
    Private Sub tbBtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbBtnSave.Click
        Dim x As Short = TeamCurrentRecord
        Dim xmlE As Xml.XmlElement = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/COACH")
        xmlE.SetAttribute("name", tbTxtManagerName.Text.Trim)
        SaveBunt(x)
        SaveHitRun(x)
        SaveSteal(x)
        SaveRun(x)
        SaveDefense(x)
        SavePitching(x)
        SaveBBFile(xmlBB, BBFile)
        tbTxtInfo.Text = "Saved"
    End Sub

    ''' <summary>
    ''' The inverse of ShowPitching: STARTER fields 1-5, CLOSER fields 1-3, the team and league IBB
    ''' lists and the rotation length, in the layouts GeneratePitcher writes.
    ''' </summary>
    Private Sub SavePitching(ByVal x As Short)
        Dim xmlE As Xml.XmlElement
        Dim s As String

        s = "0~" & numPullStarterPitches.Value.ToString & "~" & numPullStarterRuns.Value.ToString & "~"
        s &= IIf(chkPullStarter9th.Checked, "1", "0") & "~"
        s &= IIf(chkPullStarterIgnoreNoHitter.Checked, "1", "0") & "~"
        s &= IIf(chkPullStarterIgnoreShutout.Checked, "1", "0") & "~"
        s &= "0~0~0~0~0~"
        xmlE = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/COACH/PITCHING/STARTER")
        xmlE.InnerText = s

        s = "0~" & IIf(rdoCloser9Inning.Checked, "1", "0") & "~" & IIf(rdoCloserAny.Checked, "1", "0") & "~"
        s &= IIf(rdoCloserAnySituation.Checked, "1", "0") & "~0~0~0~0~0~0~0~"
        xmlE = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/COACH/PITCHING/CLOSER")
        xmlE.InnerText = s

        s = trkIBB000.Value & "~" & trkIBB100.Value & "~" & trkIBB010.Value & "~" & trkIBB001.Value & "~"
        s &= trkIBB110.Value & "~" & trkIBB101.Value & "~" & trkIBB011.Value & "~" & trkIBB111.Value & "~"
        s &= "0~0~0~0~0~"
        xmlE = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/COACH/PITCHING/IBB")
        xmlE.InnerText = s

        s = Val(txtLgIBB000.Text) & "~" & Val(txtLgIBB100.Text) & "~" & Val(txtLgIBB010.Text) & "~" & Val(txtLgIBB001.Text) & "~"
        s &= Val(txtLgIBB110.Text) & "~" & Val(txtLgIBB101.Text) & "~" & Val(txtLgIBB011.Text) & "~" & Val(txtLgIBB111.Text) & "~"
        s &= "0~0~0~0~0~"
        xmlE = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/BASELINES/PITCHING/IBB")
        xmlE.InnerText = s

        xmlE = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/ROTATION")
        xmlE.SetAttribute("days", numStartingPitchersInRotation.Value.ToString)
    End Sub

    ''' <summary>
    ''' Generates the computer manager of the shown team and shows it (memory only until saved).
    ''' </summary>
    Private Sub tbBtnGenerateCoach_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbBtnGenerateCoach.Click
        GenerateCoach(TeamCurrentRecord)
        ShowCoach(TeamCurrentRecord)
    End Sub

    ''' <summary>
    ''' Combo index 0 holds team 1 (see frmCoach_Load).
    ''' </summary>
    Private Sub tbCboSwitch_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbCboSwitch.SelectedIndexChanged
        If tbCboSwitch.SelectedIndex < 0 Then Exit Sub
        TeamCurrentRecord = tbCboSwitch.SelectedIndex + 1
        ShowCoach(TeamCurrentRecord)
    End Sub

    ''' <summary>
    ''' Stores the league multipliers in the slots frmCoach_Load reads them from and saves the file.
    ''' </summary>
    Private Sub btnSaveMods_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveMods.Click
        Dim elBase As Xml.XmlElement = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/BASELINES/LGBASELINE")
        Dim sModifiers As String = ""

        MasterModifiers(1) = numModBunt.Value
        MasterModifiers(2) = numModHnR.Value
        MasterModifiers(3) = numModSB.Value
        MasterModifiers(4) = numModRun.Value
        MasterModifiers(10) = numModInfieldIn.Value
        MasterModifiers(20) = numModIBB.Value
        MasterModifiers(21) = numModExceedPitches.Value
        MasterModifiers(22) = numModExceedPitchCountCapMax.Value
        MasterModifiers(23) = numModExceedPitchCountCapMin.Value
        For i As Short = 0 To 40
            sModifiers &= MasterModifiers(i).ToString & "~"
        Next i
        elBase.SetAttribute("modifiers", sModifiers)
        SaveBBFile(xmlBB, BBFile)
    End Sub

    ''' <summary>
    ''' The margin radios pick which column of the league baseline the "Lg Avg/1000" boxes show.
    ''' The radio being unchecked keeps the boxes in its column (Tag = column); the one being
    ''' checked shows its column. A Checked set in the designer raises the event before the form has a
    ''' window (and before the sliders have their ranges), so nothing is done until then.
    ''' </summary>
    Private Sub rdoBntTie_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles rdoBntTie.CheckedChanged, rdoBntUp1.CheckedChanged, rdoBntUp23.CheckedChanged, rdoBntUp4.CheckedChanged, _
    rdoBntDn1.CheckedChanged, rdoBntDn23.CheckedChanged, rdoBntDn4.CheckedChanged
        If Not IsHandleCreated Then Exit Sub
        If sender.Checked Then ShowBunt(TeamCurrentRecord) Else SaveBuntLeague(Val(CStr(sender.Tag)))
    End Sub

    Private Sub rdoHRTie_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles rdoHRTie.CheckedChanged, rdoHRUp1.CheckedChanged, rdoHRUp23.CheckedChanged, rdoHRUp4.CheckedChanged, _
    rdoHRDn1.CheckedChanged, rdoHRDn23.CheckedChanged, rdoHRDn4.CheckedChanged
        If Not IsHandleCreated Then Exit Sub
        If sender.Checked Then ShowHitRun(TeamCurrentRecord) Else SaveHitRunLeague(Val(CStr(sender.Tag)))
    End Sub

    Private Sub rdoStlTie_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles rdoStlTie.CheckedChanged, rdoStlUp1.CheckedChanged, rdoStlUp23.CheckedChanged, rdoStlUp4.CheckedChanged, _
    rdoStlDn1.CheckedChanged, rdoStlDn23.CheckedChanged, rdoStlDn4.CheckedChanged
        If Not IsHandleCreated Then Exit Sub
        If sender.Checked Then ShowSteal(TeamCurrentRecord) Else SaveStealLeague(Val(CStr(sender.Tag)))
    End Sub

    Private Sub rdoInfTie_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles rdoInfTie.CheckedChanged, rdoInfUp1.CheckedChanged, rdoInfUp23.CheckedChanged, rdoInfUp4.CheckedChanged, _
    rdoInfDn1.CheckedChanged, rdoInfDn23.CheckedChanged, rdoInfDn4.CheckedChanged
        If Not IsHandleCreated Then Exit Sub
        If sender.Checked Then ShowDefense(TeamCurrentRecord) Else SaveDefenseLeague(Val(CStr(sender.Tag)))
    End Sub

    ''' <summary>
    ''' Shared tooltip handler for the intentional-walk and running sliders.
    ''' </summary>
    Private Sub trkIBB000_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles trkIBB000.ValueChanged, trkIBB100.ValueChanged, trkIBB010.ValueChanged, trkIBB001.ValueChanged, _
    trkIBB110.ValueChanged, trkIBB101.ValueChanged, trkIBB011.ValueChanged, trkIBB111.ValueChanged, _
    trkRun0Out.ValueChanged, trkRun1Out.ValueChanged, trkRun2Out.ValueChanged, trkRunTie.ValueChanged, _
    trkRunUp1.ValueChanged, trkRunUp2.ValueChanged, trkRunUp4.ValueChanged, trkRunDn1.ValueChanged, _
    trkRunDn2.ValueChanged, trkRunDn4.ValueChanged
        ToolTip1.SetToolTip(sender, sender.value)
    End Sub

End Class
