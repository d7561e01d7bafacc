' Edits a team's coaching tendencies (bunting, hit-and-run, stealing, running, defensive holds and
' positioning) held in the league XML document xmlBB. On load, the form fills the team switch
' list, reads the league-wide modifiers from the baseline element, and then calls ShowCoach for
' TeamCurrentRecord. ShowCoach fills the header and delegates each tendency group to its own Show
' routine. Each group reads only its own subtree under TEAMDATA/COACH. The many slider
' ValueChanged handlers all do the same thing: they put the slider's current number in its
' tooltip, because a TrackBar does not show its value.
Partial Public Class frmCoach
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The toolbar button and the menu item share this handler, so both exits take the same path
    ''' through the form's normal close.
    ''' </summary>
    Private Sub tbBtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbBtnExit.Click, ExitToolStripMenuItem.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' One handler serves every bunt slider, including the inning, one-out and proficiency sliders.
    ''' sender is typed Object, so sender.value is resolved late-bound at run time and works only
    ''' while the sender exposes a value property, as every TrackBar listed here does.
    ''' </summary>
    Private Sub trkInningToBunt0Outs_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles trkInningToBunt0Outs.ValueChanged, trkBunt0Outs111Dn4.ValueChanged, trkBunt0Outs011Dn4.ValueChanged, trkBunt0Outs101Dn4.ValueChanged, _
    trkBunt0Outs110Dn4.ValueChanged, trkBunt0Outs001Dn4.ValueChanged, trkBunt0Outs010Dn4.ValueChanged, trkBunt0Outs100Dn4.ValueChanged, trkBunt0Outs111Dn2.ValueChanged, _
    trkBunt0Outs011Dn2.ValueChanged, trkBunt0Outs101Dn2.ValueChanged, trkBunt0Outs110Dn2.ValueChanged, trkBunt0Outs001Dn2.ValueChanged, trkBunt0Outs010Dn2.ValueChanged, trkBunt0Outs100Dn2.ValueChanged, trkBunt0Outs111Dn1.ValueChanged, _
    trkBunt0Outs011Dn1.ValueChanged, trkBunt0Outs101Dn1.ValueChanged, trkBunt0Outs110Dn1.ValueChanged, trkBunt0Outs001Dn1.ValueChanged, trkBunt0Outs010Dn1.ValueChanged, trkBunt0Outs100Dn1.ValueChanged, trkBunt0Outs111Tie.ValueChanged, _
    trkBunt0Outs011Tie.ValueChanged, trkBunt0Outs101Tie.ValueChanged, trkBunt0Outs110Tie.ValueChanged, trkBunt0Outs001Tie.ValueChanged, trkBunt0Outs010Tie.ValueChanged, trkBunt0Outs100Tie.ValueChanged, trkBunt0Outs111Up1.ValueChanged, _
    trkBunt0Outs011Up1.ValueChanged, trkBunt0Outs101Up1.ValueChanged, trkBunt0Outs110Up1.ValueChanged, trkBunt0Outs001Up1.ValueChanged, trkBunt0Outs010Up1.ValueChanged, trkBunt0Outs100Up1.ValueChanged, trkBuntW1Out.ValueChanged, _
    trkBunt0Outs111Up2.ValueChanged, trkBunt0Outs011Up2.ValueChanged, trkBunt0Outs101Up2.ValueChanged, trkBunt0Outs110Up2.ValueChanged, trkBunt0Outs001Up2.ValueChanged, trkBunt0Outs010Up2.ValueChanged, trkBunt0Outs100Up2.ValueChanged, _
    trkBunt0Outs111Up4.ValueChanged, trkBunt0Outs011Up4.ValueChanged, trkBunt0Outs101Up4.ValueChanged, trkBunt0Outs110Up4.ValueChanged, trkBunt0Outs001Up4.ValueChanged, trkBunt0Outs010Up4.ValueChanged, trkBunt0Outs100Up4.ValueChanged, trkBuntProficiency.ValueChanged
        ToolTip1.SetToolTip(sender, sender.value)
    End Sub

    ''' <summary>
    ''' Home-run sliders for base states, score margins, outs and ball-strike counts use the same
    ''' tooltip-refresh pattern as the bunt group.
    ''' </summary>
    Private Sub trkHR010Dn1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles trkHR010Dn1.ValueChanged, trkHR101Dn4.ValueChanged, trkHR110Dn4.ValueChanged, trkHR010Dn4.ValueChanged, trkHR100Dn4.ValueChanged, trkHR101Dn2.ValueChanged, trkHR110Dn2.ValueChanged, _
    trkHR010Dn2.ValueChanged, trkHR100Dn2.ValueChanged, trkHR101Dn1.ValueChanged, trkHR110Dn1.ValueChanged, trkHR100Dn1.ValueChanged, trkHR101Tie.ValueChanged, trkHR110Tie.ValueChanged, trkHR010Tie.ValueChanged, _
    trkHR100Tie.ValueChanged, trkHR101Up1.ValueChanged, trkHR110Up1.ValueChanged, trkHR010Up1.ValueChanged, trkHR100Up1.ValueChanged, trkHR101Up2.ValueChanged, trkHR110Up2.ValueChanged, trkHR010Up2.ValueChanged, _
    trkHR100Up2.ValueChanged, trkHR101Up4.ValueChanged, trkHR110Up4.ValueChanged, trkHR010Up4.ValueChanged, trkHR100Up4.ValueChanged, trkHRCnt00.ValueChanged, trkHR1Out.ValueChanged, trkHRProficiency.ValueChanged, _
    trkHRRunnerProficiency.ValueChanged, trkHRCnt01.ValueChanged, trkHRCnt02.ValueChanged, trkHRCnt10.ValueChanged, _
    trkHRCnt11.ValueChanged, trkHRCnt12.ValueChanged, trkHRCnt32.ValueChanged, trkHRCnt31.ValueChanged, _
    trkHRCnt30.ValueChanged, trkHRCnt22.ValueChanged, trkHRCnt20.ValueChanged, trkHRCnt21.ValueChanged, trkHR2Out.ValueChanged
        ToolTip1.SetToolTip(sender, sender.value)
    End Sub

    ''' <summary>
    ''' Load can run more than once, so every list it fills and every control it sets is rebuilt
    ''' from xmlBB each time rather than kept from an earlier visit.
    ''' </summary>
    Private Sub frmCoach_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'could be returning from messing with the batlines
        If tbCboSwitch.Items.Count <> 0 Then tbCboSwitch.Items.Clear()
        ' The maximum matches the loop bound, so Value never goes past Maximum. Setting a Value
        ' above Maximum would throw.
        ProgressBar1.Maximum = 80
        For x As Short = 1 To 80
            ProgressBar1.Value = x
            ' TeamNames is read from index 1 through 80, so the combo's item index is one less
            ' than the team number. For example, item 0 holds TeamNames(1).
            tbCboSwitch.Items.Add(TeamNames(x))
        Next
        ' LgTotals runs before the baseline element is read, so whatever it does happens before
        ' the modifiers and the team's coaching data are loaded.
        LgTotals()
        Dim elBase As Xml.XmlElement
        ' The LGBASELINE node must exist. Otherwise elBase is Nothing and the HasAttribute call
        ' below throws.
        elBase = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/BASELINES/LGBASELINE")
        If elBase.HasAttribute("modifiers") Then
            ' Forty-one tilde-separated fields (indices 0 to 40) are copied into MasterModifiers.
            ' Val turns a missing or non-numeric field into 0 instead of failing.
            For i As Short = 0 To 40
                MasterModifiers(i) = Val(TildaParser(elBase.GetAttribute("modifiers"), 40, i))
            Next i
            ' Only indices 1–4, 10 and 20–23 are shown on screen. The other entries stay in
            ' MasterModifiers untouched by this form. A stored value outside a NumericUpDown's
            ' Minimum..Maximum would throw here.
            numModBunt.Value = MasterModifiers(1)
            numModHnR.Value = MasterModifiers(2)
            numModSB.Value = MasterModifiers(3)
            numModRun.Value = MasterModifiers(4)
            numModInfieldIn.Value = MasterModifiers(10)
            numModIBB.Value = MasterModifiers(20)
            numModExceedPitches.Value = MasterModifiers(21)
            numModExceedPitchCountCapMax.Value = MasterModifiers(22)
            numModExceedPitchCountCapMin.Value = MasterModifiers(23)
        Else
            ' Without a modifiers attribute, every multiplier starts at 1 and the pitch-count cap
            ' spans -20 to 20.
            numModBunt.Value = 1
            numModBunt.Value = 1
            numModHnR.Value = 1
            numModSB.Value = 1
            numModRun.Value = 1
            numModInfieldIn.Value = 1
            numModIBB.Value = 1
            numModExceedPitches.Value = 1
            numModExceedPitchCountCapMax.Value = 20
            numModExceedPitchCountCapMin.Value = -20
        End If
        ' This runs after the modifier controls are set, so the team's own data is loaded last.
        ShowCoach(TeamCurrentRecord)
        ' The bar is cleared only after every team name and all coaching data have loaded.
        ProgressBar1.Value = 0
    End Sub

    ''' <summary>
    ''' Steal sliders cover base states, score margins, outs, counts and proficiency. Only the value
    ''' shown in the tooltip changes here.
    ''' </summary>
    Private Sub trkStl010Dn1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles trkStl101Dn4.ValueChanged, trkStl110Dn4.ValueChanged, _
    trkStl010Dn4.ValueChanged, trkStl100Dn4.ValueChanged, trkStl101Dn2.ValueChanged, _
    trkStl110Dn2.ValueChanged, trkStl010Dn2.ValueChanged, trkStl100Dn2.ValueChanged, _
    trkStl101Dn1.ValueChanged, trkStl110Dn1.ValueChanged, _
    trkStl010Dn1.ValueChanged, trkStl100Dn1.ValueChanged, trkStl101Tie.ValueChanged, _
    trkStl110Tie.ValueChanged, trkStl010Tie.ValueChanged, trkStl100Tie.ValueChanged, _
    trkStl101Up1.ValueChanged, trkStl110Up1.ValueChanged, trkStl010Up1.ValueChanged, _
    trkStl100Up1.ValueChanged, trkStl101Up2.ValueChanged, trkStl110Up2.ValueChanged, _
    trkStl010Up2.ValueChanged, trkStl100Up2.ValueChanged, trkStl101Up4.ValueChanged, _
    trkStl110Up4.ValueChanged, trkStl010Up4.ValueChanged, trkStl100Up4.ValueChanged, trkStl0Out.ValueChanged, _
    trkStlProficiency.ValueChanged, trkStlCnt32.ValueChanged, trkStlCnt31.ValueChanged, trkStlCnt30.ValueChanged, _
    trkStlCnt22.ValueChanged, trkStlCnt00.ValueChanged, trkStlCnt01.ValueChanged, trkStlCnt02.ValueChanged, _
    trkStlCnt10.ValueChanged, trkStlCnt11.ValueChanged, trkStlCnt12.ValueChanged, _
    trkStlCnt20.ValueChanged, trkStlCnt21.ValueChanged, trkStl1Out.ValueChanged, trkStl2Out.ValueChanged
        ToolTip1.SetToolTip(sender, sender.value)
    End Sub

    ''' <summary>
    ''' Infield-in sliders exist only for base states with a runner on third (001, 011, 101, 111),
    ''' each across the seven score margins.
    ''' </summary>
    Private Sub trkIn001Dn1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles trkIn101Dn4.ValueChanged, trkIn101Dn2.ValueChanged, trkIn101Dn1.ValueChanged, trkIn101Tie.ValueChanged, _
    trkIn101Up1.ValueChanged, trkIn101Up2.ValueChanged, trkIn101Up4.ValueChanged, trkIn001Up4.ValueChanged, _
    trkIn001Up2.ValueChanged, trkIn001Up1.ValueChanged, trkIn001Tie.ValueChanged, trkIn001Dn1.ValueChanged, _
    trkIn001Dn2.ValueChanged, trkIn001Dn4.ValueChanged, trkIn011Up4.ValueChanged, trkIn011Up2.ValueChanged, _
    trkIn011Up1.ValueChanged, trkIn011Tie.ValueChanged, trkIn011Dn1.ValueChanged, trkIn011Dn2.ValueChanged, _
    trkIn011Dn4.ValueChanged, trkIn111Up4.ValueChanged, trkIn111Up2.ValueChanged, trkIn111Up1.ValueChanged, _
    trkIn111Tie.ValueChanged, trkIn111Dn1.ValueChanged, trkIn111Dn2.ValueChanged, trkIn111Dn4.ValueChanged
        ToolTip1.SetToolTip(sender, sender.value)
    End Sub

    ''' <summary>
    ''' Positioning and the three hold sliders each cover the seven score margins, from down 4 to up
    ''' 4.
    ''' </summary>
    Private Sub trkPosDn1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles trkPosDn1.ValueChanged, trkPosDn2.ValueChanged, trkPosDn4.ValueChanged, trkPosUp1.ValueChanged, trkPosUp2.ValueChanged, trkPosUp4.ValueChanged, trkPosTie.ValueChanged,
    trkHold1Dn1.ValueChanged, trkHold1Dn2.ValueChanged, trkHold1Dn4.ValueChanged, trkHold1Up1.ValueChanged, trkHold1Up2.ValueChanged, trkHold1Up4.ValueChanged, trkHold1Tie.ValueChanged,
    trkHold2Dn1.ValueChanged, trkHold2Dn2.ValueChanged, trkHold2Dn4.ValueChanged, trkHold2Up1.ValueChanged, trkHold2Up2.ValueChanged, trkHold2Up4.ValueChanged, trkHold2Tie.ValueChanged,
    trkHold3Dn1.ValueChanged, trkHold3Dn2.ValueChanged, trkHold3Dn4.ValueChanged, trkHold3Up1.ValueChanged, trkHold3Up2.ValueChanged, trkHold3Up4.ValueChanged, trkHold3Tie.ValueChanged
        ToolTip1.SetToolTip(sender, sender.value)
    End Sub

    ''' <summary>
    ''' x is the 1-based XPath position of the team. For example, x = 3 selects TEAMDATA[3], the
    ''' third TEAMDATA element in the league.
    ''' </summary>
    Private Sub ShowCoach(ByVal x As Short)
        Dim elTemp As Xml.XmlElement

        'Show the top.
        elTemp = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/COACH")
        ' The COACH node and its name attribute must exist. If either is missing, the attribute
        ' lookup returns Nothing and reading InnerText throws.
        tbTxtManagerName.Text = elTemp.Attributes("name").InnerText.Trim
        tbLblTeam.Text = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/TEAMNAME").InnerText.Trim

        ' Each Show routine takes the same team position and reads its own subtree, so their order
        ' only affects which controls fill first.
        ShowBunt(x)
        ShowHitRun(x)
        ShowSteal(x)
        ShowRun(x)
        ShowDefense(x)
        ShowPitching(x)

    End Sub

    Private Sub ShowRun(ByVal x As Short)
        Dim elTempBase As Xml.XmlElement
        Dim elChild As Xml.XmlElement

        ' The league-wide RUN baseline total is shown as raw attribute text, so an absent
        ' attribute leaves the box empty.
        elTempBase = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/BASELINES/RUN")
        txtLgRunPer1000.Text = elTempBase.GetAttribute("tot")
        elTempBase = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/COACH/RUN")
        ' Val of an empty attribute gives 0. A TrackBar throws if Value falls outside its
        ' Minimum..Maximum, so stored numbers must fit each slider's range.
        trkRun0Out.Value = Val(elTempBase.Attributes("out0").InnerText.Trim)
        trkRun1Out.Value = Val(elTempBase.Attributes("out1").InnerText.Trim)
        trkRun2Out.Value = Val(elTempBase.Attributes("out2").InnerText.Trim)
        elChild = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/COACH/RUN/PROFICIENCY")
        ' PROFICIENCY holds seven tilde-separated numbers in the order tie, up 1, up 2, up 4, down
        ' 1, down 2, down 4. For example, the fifth field (index 4) feeds trkRunDn1.
        trkRunTie.Value = Val(TildaParser(elChild.InnerText.Trim, 0, 0))
        trkRunUp1.Value = Val(TildaParser(elChild.InnerText.Trim, 0, 1))
        trkRunUp2.Value = Val(TildaParser(elChild.InnerText.Trim, 0, 2))
        trkRunUp4.Value = Val(TildaParser(elChild.InnerText.Trim, 0, 3))
        trkRunDn1.Value = Val(TildaParser(elChild.InnerText.Trim, 0, 4))
        trkRunDn2.Value = Val(TildaParser(elChild.InnerText.Trim, 0, 5))
        trkRunDn4.Value = Val(TildaParser(elChild.InnerText.Trim, 0, 6))
    End Sub

End Class
