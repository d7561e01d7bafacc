' Moves a team's coaching settings for hit-and-run, stealing and running between the form's
' controls and the in-memory league XML in xmlBB. Show methods find the team's COACH subtree by
' its 1-based TEAMDATA position and split each tilde-separated string into one control per field.
' They then fill the league-average boxes from BASELINES for whichever score-margin radio button
' is checked. Save methods rebuild those strings in a fixed field order and write them back into
' the same nodes, so the field indexes a Show method reads must stay matched to the order its Save
' counterpart writes. The team-level outs and proficiency values live as attributes on the parent
' element instead.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class frmCoach
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Loads the hit-and-run controls for the team at position x from its COACH/HITRUN subtree,
    ''' then loads the league baselines for the currently selected margin.
    ''' </summary>
    Private Sub ShowHitRun(ByVal x As Short)
        Dim theAttribute As Xml.XmlElement
        Dim situation As Short = 0
        ' XPath positional predicates are 1-based, so x = 1 selects the first TEAMDATA. If nothing
        ' matches, SelectSingleNode returns Nothing and the attribute reads below throw
        ' NullReferenceException. The element and its four attributes must therefore already
        ' exist.
        theAttribute = CType(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/COACH/HITRUN"), Xml.XmlElement)
        ' Val returns a Double, which Option Strict Off narrows implicitly into Value. Text that
        ' does not start with a number gives 0: " 35 " trims to "35" and yields 35, while "abc"
        ' yields 0.
        trkHR1Out.Value = Val(theAttribute.Attributes("out1").InnerText.Trim)
        trkHR2Out.Value = Val(theAttribute.Attributes("out2").InnerText.Trim)
        trkHRProficiency.Value = Val(theAttribute.Attributes("proficiency").InnerText.Trim)
        trkHRRunnerProficiency.Value = Val(theAttribute.Attributes("runnerProficiency").InnerText.Trim)
        ' The third TildaParser argument is the field index, and each control reads the position
        ' SaveHitRun writes it to: Tie 0, Up1 1, Up2 2, Up4 3, Dn1 4, Dn2 5, Dn4 6. The reads are
        ' listed out of that order, but each one still lines up with its field.
        theAttribute = CType(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/COACH/HITRUN/SIT100"), Xml.XmlElement)
        trkHR100Up4.Value = Val(TildaParser(theAttribute.InnerText.Trim, 10, 3))
        trkHR100Up2.Value = Val(TildaParser(theAttribute.InnerText.Trim, 10, 2))
        trkHR100Up1.Value = Val(TildaParser(theAttribute.InnerText.Trim, 10, 1))
        trkHR100Tie.Value = Val(TildaParser(theAttribute.InnerText.Trim, 10, 0))
        trkHR100Dn1.Value = Val(TildaParser(theAttribute.InnerText.Trim, 10, 4))
        trkHR100Dn2.Value = Val(TildaParser(theAttribute.InnerText.Trim, 10, 5))
        trkHR100Dn4.Value = Val(TildaParser(theAttribute.InnerText.Trim, 10, 6))
        theAttribute = CType(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/COACH/HITRUN/SIT010"), Xml.XmlElement)
        trkHR010Up4.Value = Val(TildaParser(theAttribute.InnerText.Trim, 10, 3))
        trkHR010Up2.Value = Val(TildaParser(theAttribute.InnerText.Trim, 10, 2))
        trkHR010Up1.Value = Val(TildaParser(theAttribute.InnerText.Trim, 10, 1))
        trkHR010Tie.Value = Val(TildaParser(theAttribute.InnerText.Trim, 10, 0))
        trkHR010Dn1.Value = Val(TildaParser(theAttribute.InnerText.Trim, 10, 4))
        trkHR010Dn2.Value = Val(TildaParser(theAttribute.InnerText.Trim, 10, 5))
        trkHR010Dn4.Value = Val(TildaParser(theAttribute.InnerText.Trim, 10, 6))
        theAttribute = CType(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/COACH/HITRUN/SIT110"), Xml.XmlElement)
        trkHR110Up4.Value = Val(TildaParser(theAttribute.InnerText.Trim, 10, 3))
        trkHR110Up2.Value = Val(TildaParser(theAttribute.InnerText.Trim, 10, 2))
        trkHR110Up1.Value = Val(TildaParser(theAttribute.InnerText.Trim, 10, 1))
        trkHR110Tie.Value = Val(TildaParser(theAttribute.InnerText.Trim, 10, 0))
        trkHR110Dn1.Value = Val(TildaParser(theAttribute.InnerText.Trim, 10, 4))
        trkHR110Dn2.Value = Val(TildaParser(theAttribute.InnerText.Trim, 10, 5))
        trkHR110Dn4.Value = Val(TildaParser(theAttribute.InnerText.Trim, 10, 6))
        theAttribute = CType(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/COACH/HITRUN/SIT101"), Xml.XmlElement)
        trkHR101Up4.Value = Val(TildaParser(theAttribute.InnerText.Trim, 10, 3))
        trkHR101Up2.Value = Val(TildaParser(theAttribute.InnerText.Trim, 10, 2))
        trkHR101Up1.Value = Val(TildaParser(theAttribute.InnerText.Trim, 10, 1))
        trkHR101Tie.Value = Val(TildaParser(theAttribute.InnerText.Trim, 10, 0))
        trkHR101Dn1.Value = Val(TildaParser(theAttribute.InnerText.Trim, 10, 4))
        trkHR101Dn2.Value = Val(TildaParser(theAttribute.InnerText.Trim, 10, 5))
        trkHR101Dn4.Value = Val(TildaParser(theAttribute.InnerText.Trim, 10, 6))
        ' COUNT holds twelve fields, one per control from Cnt00 to Cnt32. The index is the first
        ' digit times three plus the second; for example, Cnt21 gives 2*3+1 = 7.
        theAttribute = CType(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/COACH/HITRUN/COUNT"), Xml.XmlElement)
        trkHRCnt00.Value = Val(TildaParser(theAttribute.InnerText.Trim, 12, 0))
        trkHRCnt01.Value = Val(TildaParser(theAttribute.InnerText.Trim, 12, 1))
        trkHRCnt02.Value = Val(TildaParser(theAttribute.InnerText.Trim, 12, 2))
        trkHRCnt10.Value = Val(TildaParser(theAttribute.InnerText.Trim, 12, 3))
        trkHRCnt11.Value = Val(TildaParser(theAttribute.InnerText.Trim, 12, 4))
        trkHRCnt12.Value = Val(TildaParser(theAttribute.InnerText.Trim, 12, 5))
        trkHRCnt20.Value = Val(TildaParser(theAttribute.InnerText.Trim, 12, 6))
        trkHRCnt21.Value = Val(TildaParser(theAttribute.InnerText.Trim, 12, 7))
        trkHRCnt22.Value = Val(TildaParser(theAttribute.InnerText.Trim, 12, 8))
        trkHRCnt30.Value = Val(TildaParser(theAttribute.InnerText.Trim, 12, 9))
        trkHRCnt31.Value = Val(TildaParser(theAttribute.InnerText.Trim, 12, 10))
        trkHRCnt32.Value = Val(TildaParser(theAttribute.InnerText.Trim, 12, 11))
        ' In a single-line If, the colon makes both statements conditional. The checks run in
        ' sequence, so if several buttons were checked the last one would win. If none is checked,
        ' situation stays 0 and the label keeps its previous text.
        If rdoHRTie.Checked = True Then situation = 0 : lblLgHRAvg.Text = "Lg Avg/1000 (tie):"
        If rdoHRUp1.Checked = True Then situation = 1 : lblLgHRAvg.Text = "Lg Avg/1000 (Up 1):"
        If rdoHRUp23.Checked = True Then situation = 2 : lblLgHRAvg.Text = "Lg Avg/1000 (Up 2-3):"
        If rdoHRUp4.Checked = True Then situation = 3 : lblLgHRAvg.Text = "Lg Avg/1000 (Up 4+):"
        If rdoHRDn1.Checked = True Then situation = 4 : lblLgHRAvg.Text = "Lg Avg/1000 (Dn 1):"
        If rdoHRDn23.Checked = True Then situation = 5 : lblLgHRAvg.Text = "Lg Avg/1000 (Dn 2-3):"
        If rdoHRDn4.Checked = True Then situation = 6 : lblLgHRAvg.Text = "Lg Avg/1000 (Dn 4+):"
        ' The baseline strings use the same situation numbering as the team strings. Choosing Dn 1
        ' (index 4) shows the fifth field of each BASELINES element. These values go into Text as
        ' strings without passing through Val.
        txtLgHR100.Text = TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/BASELINES/HITRUN/SIT100").InnerText.Trim, 0, situation)
        txtLgHR010.Text = TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/BASELINES/HITRUN/SIT010").InnerText.Trim, 0, situation)
        txtLgHR110.Text = TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/BASELINES/HITRUN/SIT110").InnerText.Trim, 0, situation)
        txtLgHR101.Text = TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/BASELINES/HITRUN/SIT101").InnerText.Trim, 0, situation)
    End Sub
    ''' <summary>
    ''' Writes the hit-and-run controls back into the team's COACH/HITRUN subtree, reversing
    ''' ShowHitRun, then hands the selected margin index on.
    ''' </summary>
    Private Sub SaveHitRun(ByVal x As Short)
        Dim theAttribute As Xml.XmlElement
        Dim hrSituation As Short = 0
        Dim strSit As String = ""
        ' Each target element must already exist. A missing node casts to Nothing, and the
        ' InnerText assignment would then throw.
        theAttribute = CType(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/COACH/HITRUN/SIT100"), Xml.XmlElement)
        ' Fields are appended in index order Tie, Up1, Up2, Up4, Dn1, Dn2, Dn4. Each one is
        ' followed by "~", so the stored string ends with a separator.
        strSit &= trkHR100Tie.Value.ToString() & "~"
        strSit &= trkHR100Up1.Value.ToString() & "~"
        strSit &= trkHR100Up2.Value.ToString() & "~"
        strSit &= trkHR100Up4.Value.ToString() & "~"
        strSit &= trkHR100Dn1.Value.ToString() & "~"
        strSit &= trkHR100Dn2.Value.ToString() & "~"
        strSit &= trkHR100Dn4.Value.ToString() & "~"
        ' Three zero fields pad each string to ten. For example, values 5 through 11 produce
        ' "5~6~7~8~9~10~11~0~0~0~". Setting InnerText replaces the element's whole content, so
        ' whatever the last three fields held becomes 0.
        strSit &= "0~0~0~" : theAttribute.InnerText = strSit
        ' strSit is cleared before each element. Without this, the next element would also receive
        ' the previous element's fields.
        strSit = "" : theAttribute = CType(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/COACH/HITRUN/SIT010"), Xml.XmlElement)
        strSit &= trkHR010Tie.Value.ToString() & "~"
        strSit &= trkHR010Up1.Value.ToString() & "~"
        strSit &= trkHR010Up2.Value.ToString() & "~"
        strSit &= trkHR010Up4.Value.ToString() & "~"
        strSit &= trkHR010Dn1.Value.ToString() & "~"
        strSit &= trkHR010Dn2.Value.ToString() & "~"
        strSit &= trkHR010Dn4.Value.ToString() & "~"
        strSit &= "0~0~0~" : theAttribute.InnerText = strSit
        strSit = "" : theAttribute = CType(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/COACH/HITRUN/SIT110"), Xml.XmlElement)
        strSit &= trkHR110Tie.Value.ToString() & "~"
        strSit &= trkHR110Up1.Value.ToString() & "~"
        strSit &= trkHR110Up2.Value.ToString() & "~"
        strSit &= trkHR110Up4.Value.ToString() & "~"
        strSit &= trkHR110Dn1.Value.ToString() & "~"
        strSit &= trkHR110Dn2.Value.ToString() & "~"
        strSit &= trkHR110Dn4.Value.ToString() & "~"
        strSit &= "0~0~0~" : theAttribute.InnerText = strSit
        strSit = "" : theAttribute = CType(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/COACH/HITRUN/SIT101"), Xml.XmlElement)
        strSit &= trkHR101Tie.Value.ToString() & "~"
        strSit &= trkHR101Up1.Value.ToString() & "~"
        strSit &= trkHR101Up2.Value.ToString() & "~"
        strSit &= trkHR101Up4.Value.ToString() & "~"
        strSit &= trkHR101Dn1.Value.ToString() & "~"
        strSit &= trkHR101Dn2.Value.ToString() & "~"
        strSit &= trkHR101Dn4.Value.ToString() & "~"
        strSit &= "0~0~0~" : theAttribute.InnerText = strSit
        ' COUNT is written with its twelve fields in index order and no padding, so Cnt21 lands at
        ' index 7 where ShowHitRun reads it.
        strSit = "" : theAttribute = CType(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/COACH/HITRUN/COUNT"), Xml.XmlElement)
        strSit &= trkHRCnt00.Value.ToString.Trim & "~"
        strSit &= trkHRCnt01.Value.ToString.Trim & "~"
        strSit &= trkHRCnt02.Value.ToString.Trim & "~"
        strSit &= trkHRCnt10.Value.ToString.Trim & "~"
        strSit &= trkHRCnt11.Value.ToString.Trim & "~"
        strSit &= trkHRCnt12.Value.ToString.Trim & "~"
        strSit &= trkHRCnt20.Value.ToString.Trim & "~"
        strSit &= trkHRCnt21.Value.ToString.Trim & "~"
        strSit &= trkHRCnt22.Value.ToString.Trim & "~"
        strSit &= trkHRCnt30.Value.ToString.Trim & "~"
        strSit &= trkHRCnt31.Value.ToString.Trim & "~"
        strSit &= trkHRCnt32.Value.ToString.Trim & "~"
        theAttribute.InnerText = strSit
        ' SetAttribute adds the attribute if it is absent and otherwise replaces its value, so
        ' these four writes work even on an element that lacks them.
        theAttribute = CType(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/COACH/HITRUN"), Xml.XmlElement)
        theAttribute.SetAttribute("out1", trkHR1Out.Value.ToString.Trim)
        theAttribute.SetAttribute("out2", trkHR2Out.Value.ToString.Trim)
        theAttribute.SetAttribute("proficiency", trkHRProficiency.Value.ToString.Trim)
        theAttribute.SetAttribute("runnerProficiency", trkHRRunnerProficiency.Value.ToString.Trim)
        ' Uses the same radio-to-index mapping as ShowHitRun but leaves the label alone. When no
        ' button is checked, hrSituation keeps its initial 0.
        If rdoHRTie.Checked = True Then hrSituation = 0
        If rdoHRUp1.Checked = True Then hrSituation = 1
        If rdoHRUp23.Checked = True Then hrSituation = 2
        If rdoHRUp4.Checked = True Then hrSituation = 3
        If rdoHRDn1.Checked = True Then hrSituation = 4
        If rdoHRDn23.Checked = True Then hrSituation = 5
        If rdoHRDn4.Checked = True Then hrSituation = 6
        ' Runs only after all team nodes have been rewritten, passing the margin index computed
        ' just above.
        SaveHitRunLeague(hrSituation)
    End Sub
    ''' <summary>
    ''' Loads the steal controls from COACH/STEAL in the same way ShowHitRun loads hit-and-run, with
    ''' an extra out0 attribute. It passes 0 as the second TildaParser argument for the SIT strings,
    ''' where ShowHitRun passes 10.
    ''' </summary>
    Private Sub ShowSteal(ByVal x As Short)
        ' Same precondition as the hit-and-run loader: the team's STEAL element and its out0,
        ' out1, out2 and proficiency attributes must exist, or the reads throw.
        Dim theAttribute As Xml.XmlElement = CType(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/COACH/STEAL"), Xml.XmlElement)
        trkStl0Out.Value = Val(theAttribute.Attributes("out0").InnerText.Trim)
        trkStl1Out.Value = Val(theAttribute.Attributes("out1").InnerText.Trim)
        trkStl2Out.Value = Val(theAttribute.Attributes("out2").InnerText.Trim)
        trkStlProficiency.Value = Val(theAttribute.Attributes("proficiency").InnerText.Trim)
        ' The field indexes per control match the hit-and-run layout: Tie 0, Up1 1, Up2 2, Up4 3,
        ' Dn1 4, Dn2 5, Dn4 6.
        theAttribute = CType(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/COACH/STEAL/SIT100"), Xml.XmlElement)
        trkStl100Up4.Value = Val(TildaParser(theAttribute.InnerText.Trim, 0, 3))
        trkStl100Up2.Value = Val(TildaParser(theAttribute.InnerText.Trim, 0, 2))
        trkStl100Up1.Value = Val(TildaParser(theAttribute.InnerText.Trim, 0, 1))
        trkStl100Tie.Value = Val(TildaParser(theAttribute.InnerText.Trim, 0, 0))
        trkStl100Dn1.Value = Val(TildaParser(theAttribute.InnerText.Trim, 0, 4))
        trkStl100Dn2.Value = Val(TildaParser(theAttribute.InnerText.Trim, 0, 5))
        trkStl100Dn4.Value = Val(TildaParser(theAttribute.InnerText.Trim, 0, 6))
        theAttribute = CType(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/COACH/STEAL/SIT010"), Xml.XmlElement)
        trkStl010Up4.Value = Val(TildaParser(theAttribute.InnerText.Trim, 0, 3))
        trkStl010Up2.Value = Val(TildaParser(theAttribute.InnerText.Trim, 0, 2))
        trkStl010Up1.Value = Val(TildaParser(theAttribute.InnerText.Trim, 0, 1))
        trkStl010Tie.Value = Val(TildaParser(theAttribute.InnerText.Trim, 0, 0))
        trkStl010Dn1.Value = Val(TildaParser(theAttribute.InnerText.Trim, 0, 4))
        trkStl010Dn2.Value = Val(TildaParser(theAttribute.InnerText.Trim, 0, 5))
        trkStl010Dn4.Value = Val(TildaParser(theAttribute.InnerText.Trim, 0, 6))
        theAttribute = CType(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/COACH/STEAL/SIT110"), Xml.XmlElement)
        trkStl110Up4.Value = Val(TildaParser(theAttribute.InnerText.Trim, 0, 3))
        trkStl110Up2.Value = Val(TildaParser(theAttribute.InnerText.Trim, 0, 2))
        trkStl110Up1.Value = Val(TildaParser(theAttribute.InnerText.Trim, 0, 1))
        trkStl110Tie.Value = Val(TildaParser(theAttribute.InnerText.Trim, 0, 0))
        trkStl110Dn1.Value = Val(TildaParser(theAttribute.InnerText.Trim, 0, 4))
        trkStl110Dn2.Value = Val(TildaParser(theAttribute.InnerText.Trim, 0, 5))
        trkStl110Dn4.Value = Val(TildaParser(theAttribute.InnerText.Trim, 0, 6))
        theAttribute = CType(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/COACH/STEAL/SIT101"), Xml.XmlElement)
        trkStl101Up4.Value = Val(TildaParser(theAttribute.InnerText.Trim, 0, 3))
        trkStl101Up2.Value = Val(TildaParser(theAttribute.InnerText.Trim, 0, 2))
        trkStl101Up1.Value = Val(TildaParser(theAttribute.InnerText.Trim, 0, 1))
        trkStl101Tie.Value = Val(TildaParser(theAttribute.InnerText.Trim, 0, 0))
        trkStl101Dn1.Value = Val(TildaParser(theAttribute.InnerText.Trim, 0, 4))
        trkStl101Dn2.Value = Val(TildaParser(theAttribute.InnerText.Trim, 0, 5))
        trkStl101Dn4.Value = Val(TildaParser(theAttribute.InnerText.Trim, 0, 6))
        theAttribute = CType(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/COACH/STEAL/COUNT"), Xml.XmlElement)
        ' Same twelve-field count layout as hit-and-run, indexed as first digit times three plus
        ' second digit.
        trkStlCnt00.Value = Val(TildaParser(theAttribute.InnerText.Trim, 12, 0))
        trkStlCnt01.Value = Val(TildaParser(theAttribute.InnerText.Trim, 12, 1))
        trkStlCnt02.Value = Val(TildaParser(theAttribute.InnerText.Trim, 12, 2))
        trkStlCnt10.Value = Val(TildaParser(theAttribute.InnerText.Trim, 12, 3))
        trkStlCnt11.Value = Val(TildaParser(theAttribute.InnerText.Trim, 12, 4))
        trkStlCnt12.Value = Val(TildaParser(theAttribute.InnerText.Trim, 12, 5))
        trkStlCnt20.Value = Val(TildaParser(theAttribute.InnerText.Trim, 12, 6))
        trkStlCnt21.Value = Val(TildaParser(theAttribute.InnerText.Trim, 12, 7))
        trkStlCnt22.Value = Val(TildaParser(theAttribute.InnerText.Trim, 12, 8))
        trkStlCnt30.Value = Val(TildaParser(theAttribute.InnerText.Trim, 12, 9))
        trkStlCnt31.Value = Val(TildaParser(theAttribute.InnerText.Trim, 12, 10))
        trkStlCnt32.Value = Val(TildaParser(theAttribute.InnerText.Trim, 12, 11))
        ' Declared without an initializer, but a Short starts at 0. The Tie baselines are
        ' therefore shown when no steal radio button is checked.
        Dim situation As Short
        If rdoStlTie.Checked = True Then situation = 0 : lblLgStealAvg.Text = "Lg Avg/1000 (tie):"
        If rdoStlUp1.Checked = True Then situation = 1 : lblLgStealAvg.Text = "Lg Avg/1000 (Up 1):"
        If rdoStlUp23.Checked = True Then situation = 2 : lblLgStealAvg.Text = "Lg Avg/1000 (Up 2-3):"
        If rdoStlUp4.Checked = True Then situation = 3 : lblLgStealAvg.Text = "Lg Avg/1000 (Up 4+):"
        If rdoStlDn1.Checked = True Then situation = 4 : lblLgStealAvg.Text = "Lg Avg/1000 (Dn 1):"
        If rdoStlDn23.Checked = True Then situation = 5 : lblLgStealAvg.Text = "Lg Avg/1000 (Dn 2-3):"
        If rdoStlDn4.Checked = True Then situation = 6 : lblLgStealAvg.Text = "Lg Avg/1000 (Dn 4+):"
        ' Each steal baseline element supplies the field at the selected margin index, using the
        ' same numbering as the radio buttons above.
        txtLgStl100.Text = TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/BASELINES/STEAL/SIT100").InnerText.Trim, 0, situation)
        txtLgStl010.Text = TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/BASELINES/STEAL/SIT010").InnerText.Trim, 0, situation)
        txtLgStl110.Text = TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/BASELINES/STEAL/SIT110").InnerText.Trim, 0, situation)
        txtLgStl101.Text = TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/BASELINES/STEAL/SIT101").InnerText.Trim, 0, situation)
    End Sub
    ''' <summary>
    ''' Stores the running settings for team x: three out attributes on COACH/RUN and one
    ''' tilde-separated string in its PROFICIENCY child.
    ''' </summary>
    Private Sub SaveRun(ByVal x As Short)
        Dim strSit As String = ""
        ' The RUN element must exist before SetAttribute is called on it. PROFICIENCY is selected
        ' separately below and must exist too.
        Dim theAttribute As Xml.XmlElement = CType(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/COACH/RUN"), Xml.XmlElement)
        theAttribute.SetAttribute("out0", trkRun0Out.Value.ToString)
        theAttribute.SetAttribute("out1", trkRun1Out.Value.ToString)
        theAttribute.SetAttribute("out2", trkRun2Out.Value.ToString)
        theAttribute = CType(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/COACH/RUN/PROFICIENCY"), Xml.XmlElement)
        ' Plain assignment starts the string fresh. The following += lines append in the same Tie,
        ' Up1, Up2, Up4, Dn1, Dn2, Dn4 order the hit-and-run strings use.
        strSit = trkRunTie.Value.ToString & "~"
        strSit += trkRunUp1.Value.ToString & "~"
        strSit += trkRunUp2.Value.ToString & "~"
        strSit += trkRunUp4.Value.ToString & "~"
        strSit += trkRunDn1.Value.ToString & "~"
        strSit += trkRunDn2.Value.ToString & "~"
        strSit += trkRunDn4.Value.ToString & "~"
        ' Four zero fields pad this string to eleven, one more than the hit-and-run and steal SIT
        ' strings. For example, values 1 through 7 produce "1~2~3~4~5~6~7~0~0~0~0~".
        strSit += "0~0~0~0~"
        ' Replaces the PROFICIENCY element's entire text, so any values it held beyond the seven
        ' margin fields are reset to 0.
        theAttribute.InnerText = strSit
    End Sub
End Class
