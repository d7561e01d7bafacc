' Moves one team's bunt coaching settings between the shared xmlBB league document and the form's
' trackbars, and shows the league's bunt baselines for one score situation. ShowBunt reads the
' BUNT element's three attributes and seven SITxxx tilde lists into the controls. SaveBunt
' rebuilds those lists from the same controls and writes them back in memory. Both depend on one
' field order inside each list, so the index used when reading must match the position used when
' writing. The checked rdoBnt radio button picks a column index: ShowBunt uses it to display
' baselines, and SaveBunt passes it to SaveBuntLeague.
Imports BrileNex.stuff

Partial Public Class frmCoach
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' x goes straight into the XPath position predicate, which is 1-based, so x=1 selects the
    ''' first TEAMDATA element; if that element or any BUNT node is missing, SelectSingleNode
    ''' returns Nothing and the next member access throws.
    ''' </summary>
    Private Sub ShowBunt(x As Int16)

        Dim xmlE As Xml.XmlElement
        Dim sitRun As Int16 = 0

        ' Val turns an empty or non-numeric attribute into 0, and a TrackBar throws if the parsed
        ' number falls outside its Minimum..Maximum range, so stored values must stay within each
        ' control's limits.
        xmlE = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CStr(x) & "]/COACH/BUNT")
        trkInningToBunt0Outs.Value = Val(xmlE.Attributes("inning").InnerText.Trim)
        trkBuntW1Out.Value = Val(xmlE.Attributes("out1").InnerText.Trim)
        trkBuntProficiency.Value = Val(xmlE.Attributes("proficiency").InnerText.Trim)

        ' The field index matches the position SaveBunt writes: 0 tie, 1 up 1, 2 up 2, 3 up 4, 4
        ' down 1, 5 down 2, 6 down 4. Only the index pairs a trackbar with its field; the order of
        ' these assignment lines does not matter.
        xmlE = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CStr(x) & "]/COACH/BUNT/SIT100")
        trkBunt0Outs100Up4.Value = Val(TildaParser(xmlE.InnerText.Trim, 0, 3))
        trkBunt0Outs100Up2.Value = Val(TildaParser(xmlE.InnerText.Trim, 0, 2))
        trkBunt0Outs100Up1.Value = Val(TildaParser(xmlE.InnerText.Trim, 0, 1))
        trkBunt0Outs100Tie.Value = Val(TildaParser(xmlE.InnerText.Trim, 0, 0))
        trkBunt0Outs100Dn1.Value = Val(TildaParser(xmlE.InnerText.Trim, 0, 4))
        trkBunt0Outs100Dn2.Value = Val(TildaParser(xmlE.InnerText.Trim, 0, 5))
        trkBunt0Outs100Dn4.Value = Val(TildaParser(xmlE.InnerText.Trim, 0, 6))

        ' Every remaining situation block repeats the same index-to-trackbar mapping; if one
        ' changes here without the matching change in SaveBunt, values move to a different
        ' trackbar on the next save.
        xmlE = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CStr(x) & "]/COACH/BUNT/SIT010")
        trkBunt0Outs010Up4.Value = Val(TildaParser(xmlE.InnerText.Trim, 0, 3))
        trkBunt0Outs010Up2.Value = Val(TildaParser(xmlE.InnerText.Trim, 0, 2))
        trkBunt0Outs010Up1.Value = Val(TildaParser(xmlE.InnerText.Trim, 0, 1))
        trkBunt0Outs010Tie.Value = Val(TildaParser(xmlE.InnerText.Trim, 0, 0))
        trkBunt0Outs010Dn1.Value = Val(TildaParser(xmlE.InnerText.Trim, 0, 4))
        trkBunt0Outs010Dn2.Value = Val(TildaParser(xmlE.InnerText.Trim, 0, 5))
        trkBunt0Outs010Dn4.Value = Val(TildaParser(xmlE.InnerText.Trim, 0, 6))

        xmlE = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CStr(x) & "]/COACH/BUNT/SIT001")
        trkBunt0Outs001Up4.Value = Val(TildaParser(xmlE.InnerText.Trim, 0, 3))
        trkBunt0Outs001Up2.Value = Val(TildaParser(xmlE.InnerText.Trim, 0, 2))
        trkBunt0Outs001Up1.Value = Val(TildaParser(xmlE.InnerText.Trim, 0, 1))
        trkBunt0Outs001Tie.Value = Val(TildaParser(xmlE.InnerText.Trim, 0, 0))
        trkBunt0Outs001Dn1.Value = Val(TildaParser(xmlE.InnerText.Trim, 0, 4))
        trkBunt0Outs001Dn2.Value = Val(TildaParser(xmlE.InnerText.Trim, 0, 5))
        trkBunt0Outs001Dn4.Value = Val(TildaParser(xmlE.InnerText.Trim, 0, 6))

        xmlE = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CStr(x) & "]/COACH/BUNT/SIT110")
        trkBunt0Outs110Up4.Value = Val(TildaParser(xmlE.InnerText.Trim, 0, 3))
        trkBunt0Outs110Up2.Value = Val(TildaParser(xmlE.InnerText.Trim, 0, 2))
        trkBunt0Outs110Up1.Value = Val(TildaParser(xmlE.InnerText.Trim, 0, 1))
        trkBunt0Outs110Tie.Value = Val(TildaParser(xmlE.InnerText.Trim, 0, 0))
        trkBunt0Outs110Dn1.Value = Val(TildaParser(xmlE.InnerText.Trim, 0, 4))
        trkBunt0Outs110Dn2.Value = Val(TildaParser(xmlE.InnerText.Trim, 0, 5))
        trkBunt0Outs110Dn4.Value = Val(TildaParser(xmlE.InnerText.Trim, 0, 6))

        xmlE = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CStr(x) & "]/COACH/BUNT/SIT101")
        trkBunt0Outs101Up4.Value = Val(TildaParser(xmlE.InnerText.Trim, 0, 3))
        trkBunt0Outs101Up2.Value = Val(TildaParser(xmlE.InnerText.Trim, 0, 2))
        trkBunt0Outs101Up1.Value = Val(TildaParser(xmlE.InnerText.Trim, 0, 1))
        trkBunt0Outs101Tie.Value = Val(TildaParser(xmlE.InnerText.Trim, 0, 0))
        trkBunt0Outs101Dn1.Value = Val(TildaParser(xmlE.InnerText.Trim, 0, 4))
        trkBunt0Outs101Dn2.Value = Val(TildaParser(xmlE.InnerText.Trim, 0, 5))
        trkBunt0Outs101Dn4.Value = Val(TildaParser(xmlE.InnerText.Trim, 0, 6))

        xmlE = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CStr(x) & "]/COACH/BUNT/SIT011")
        trkBunt0Outs011Up4.Value = Val(TildaParser(xmlE.InnerText.Trim, 0, 3))
        trkBunt0Outs011Up2.Value = Val(TildaParser(xmlE.InnerText.Trim, 0, 2))
        trkBunt0Outs011Up1.Value = Val(TildaParser(xmlE.InnerText.Trim, 0, 1))
        trkBunt0Outs011Tie.Value = Val(TildaParser(xmlE.InnerText.Trim, 0, 0))
        trkBunt0Outs011Dn1.Value = Val(TildaParser(xmlE.InnerText.Trim, 0, 4))
        trkBunt0Outs011Dn2.Value = Val(TildaParser(xmlE.InnerText.Trim, 0, 5))
        trkBunt0Outs011Dn4.Value = Val(TildaParser(xmlE.InnerText.Trim, 0, 6))

        xmlE = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CStr(x) & "]/COACH/BUNT/SIT111")
        trkBunt0Outs111Up4.Value = Val(TildaParser(xmlE.InnerText.Trim, 0, 3))
        trkBunt0Outs111Up2.Value = Val(TildaParser(xmlE.InnerText.Trim, 0, 2))
        trkBunt0Outs111Up1.Value = Val(TildaParser(xmlE.InnerText.Trim, 0, 1))
        trkBunt0Outs111Tie.Value = Val(TildaParser(xmlE.InnerText.Trim, 0, 0))
        trkBunt0Outs111Dn1.Value = Val(TildaParser(xmlE.InnerText.Trim, 0, 4))
        trkBunt0Outs111Dn2.Value = Val(TildaParser(xmlE.InnerText.Trim, 0, 5))
        trkBunt0Outs111Dn4.Value = Val(TildaParser(xmlE.InnerText.Trim, 0, 6))

        ' These checks are independent Ifs, so the last checked button wins; if none is checked,
        ' sitRun stays 0 (the tie column) and lblLgBntAvg keeps its previous text.
        If rdoBntTie.Checked = True Then sitRun = 0 : lblLgBntAvg.Text = "Lg Avg/1000 (tie):"
        If rdoBntUp1.Checked = True Then sitRun = 1 : lblLgBntAvg.Text = "Lg Avg/1000 (Up 1):"
        If rdoBntUp23.Checked = True Then sitRun = 2 : lblLgBntAvg.Text = "Lg Avg/1000 (Up 2-3):"
        If rdoBntUp4.Checked = True Then sitRun = 3 : lblLgBntAvg.Text = "Lg Avg/1000 (Up 4+):"
        If rdoBntDn1.Checked = True Then sitRun = 4 : lblLgBntAvg.Text = "Lg Avg/1000 (Dn 1):"
        If rdoBntDn23.Checked = True Then sitRun = 5 : lblLgBntAvg.Text = "Lg Avg/1000 (Dn 2-3):"
        If rdoBntDn4.Checked = True Then sitRun = 6 : lblLgBntAvg.Text = "Lg Avg/1000 (Dn 4+):"

        ' Baselines come from BASELINES rather than TEAMDATA, so they are the same for every team
        ' and only the column changes. Example: with rdoBntUp23 checked, sitRun is 2 and each box
        ' shows field 2 of its SITxxx list. The text is shown without Val, so the field appears
        ' exactly as stored.
        txtLgBnt100.Text = TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/BASELINES/BUNT/SIT100").InnerText.Trim, 0, sitRun)
        txtLgBnt010.Text = TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/BASELINES/BUNT/SIT010").InnerText.Trim, 0, sitRun)
        txtLgBnt001.Text = TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/BASELINES/BUNT/SIT001").InnerText.Trim, 0, sitRun)
        txtLgBnt110.Text = TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/BASELINES/BUNT/SIT110").InnerText.Trim, 0, sitRun)
        txtLgBnt101.Text = TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/BASELINES/BUNT/SIT101").InnerText.Trim, 0, sitRun)
        txtLgBnt011.Text = TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/BASELINES/BUNT/SIT011").InnerText.Trim, 0, sitRun)
        txtLgBnt111.Text = TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/BASELINES/BUNT/SIT111").InnerText.Trim, 0, sitRun)
    End Sub

    ''' <summary>
    ''' Reverse of ShowBunt for the same 1-based team position x: it rebuilds each situation list
    ''' from the trackbars, sets the BUNT attributes in xmlBB, then hands the selected column index
    ''' on to SaveBuntLeague.
    ''' </summary>
    Private Sub SaveBunt(x As Int16)
        Dim xmlE As Xml.XmlElement
        Dim setrun As Int16 = 0, I As String = ""

        ' Fields are appended in index order 0 to 6 so that ShowBunt reads them back into the same
        ' trackbars, and every field, including the last, ends with "~". Example: tie 5, up1 4,
        ' up2 3, up4 2, dn1 6, dn2 7, dn4 8 builds "5~4~3~2~6~7~8~0~0~0~".
        xmlE = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CStr(x) & "]/COACH/BUNT/SIT100")
        I = I & trkBunt0Outs100Tie.Value.ToString & "~"
        I = I & trkBunt0Outs100Up1.Value.ToString & "~"
        I = I & trkBunt0Outs100Up2.Value.ToString & "~"
        I = I & trkBunt0Outs100Up4.Value.ToString & "~"
        I = I & trkBunt0Outs100Dn1.Value.ToString & "~"
        I = I & trkBunt0Outs100Dn2.Value.ToString & "~"
        I = I & trkBunt0Outs100Dn4.Value.ToString & "~"
        ' The three trailing fields are always written as 0 and replace whatever those positions
        ' held before; ShowBunt never reads past position 6.
        I = I & "0~0~0~"
        xmlE.InnerText = I

        I = ""
        xmlE = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CStr(x) & "]/COACH/BUNT/SIT010")
        I = I & trkBunt0Outs010Tie.Value.ToString & "~"
        I = I & trkBunt0Outs010Up1.Value.ToString & "~"
        I = I & trkBunt0Outs010Up2.Value.ToString & "~"
        I = I & trkBunt0Outs010Up4.Value.ToString & "~"
        I = I & trkBunt0Outs010Dn1.Value.ToString & "~"
        I = I & trkBunt0Outs010Dn2.Value.ToString & "~"
        I = I & trkBunt0Outs010Dn4.Value.ToString & "~"
        I = I & "0~0~0~"
        xmlE.InnerText = I

        I = ""
        xmlE = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CStr(x) & "]/COACH/BUNT/SIT001")
        I = I & trkBunt0Outs001Tie.Value.ToString & "~"
        I = I & trkBunt0Outs001Up1.Value.ToString & "~"
        I = I & trkBunt0Outs001Up2.Value.ToString & "~"
        I = I & trkBunt0Outs001Up4.Value.ToString & "~"
        I = I & trkBunt0Outs001Dn1.Value.ToString & "~"
        I = I & trkBunt0Outs001Dn2.Value.ToString & "~"
        I = I & trkBunt0Outs001Dn4.Value.ToString & "~"
        I = I & "0~0~0~"
        xmlE.InnerText = I

        I = ""
        xmlE = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CStr(x) & "]/COACH/BUNT/SIT110")
        I = I & trkBunt0Outs110Tie.Value.ToString & "~"
        I = I & trkBunt0Outs110Up1.Value.ToString & "~"
        I = I & trkBunt0Outs110Up2.Value.ToString & "~"
        I = I & trkBunt0Outs110Up4.Value.ToString & "~"
        I = I & trkBunt0Outs110Dn1.Value.ToString & "~"
        I = I & trkBunt0Outs110Dn2.Value.ToString & "~"
        I = I & trkBunt0Outs110Dn4.Value.ToString & "~"
        I = I & "0~0~0~"
        xmlE.InnerText = I

        I = ""
        xmlE = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CStr(x) & "]/COACH/BUNT/SIT101")
        I = I & trkBunt0Outs101Tie.Value.ToString & "~"
        I = I & trkBunt0Outs101Up1.Value.ToString & "~"
        I = I & trkBunt0Outs101Up2.Value.ToString & "~"
        I = I & trkBunt0Outs101Up4.Value.ToString & "~"
        I = I & trkBunt0Outs101Dn1.Value.ToString & "~"
        I = I & trkBunt0Outs101Dn2.Value.ToString & "~"
        I = I & trkBunt0Outs101Dn4.Value.ToString & "~"
        I = I & "0~0~0~"
        xmlE.InnerText = I

        I = ""
        xmlE = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CStr(x) & "]/COACH/BUNT/SIT011")
        I = I & trkBunt0Outs011Tie.Value.ToString & "~"
        I = I & trkBunt0Outs011Up1.Value.ToString & "~"
        I = I & trkBunt0Outs011Up2.Value.ToString & "~"
        I = I & trkBunt0Outs011Up4.Value.ToString & "~"
        I = I & trkBunt0Outs011Dn1.Value.ToString & "~"
        I = I & trkBunt0Outs011Dn2.Value.ToString & "~"
        I = I & trkBunt0Outs011Dn4.Value.ToString & "~"
        I = I & "0~0~0~"
        xmlE.InnerText = I

        I = ""
        xmlE = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CStr(x) & "]/COACH/BUNT/SIT111")
        I = I & trkBunt0Outs111Tie.Value.ToString & "~"
        I = I & trkBunt0Outs111Up1.Value.ToString & "~"
        I = I & trkBunt0Outs111Up2.Value.ToString & "~"
        I = I & trkBunt0Outs111Up4.Value.ToString & "~"
        I = I & trkBunt0Outs111Dn1.Value.ToString & "~"
        I = I & trkBunt0Outs111Dn2.Value.ToString & "~"
        I = I & trkBunt0Outs111Dn4.Value.ToString & "~"
        I = I & "0~0~0~"
        xmlE.InnerText = I

        ' SetAttribute adds an attribute that is absent, so these three values are written even if
        ' the element lacked them, whereas ShowBunt needs them to be present already.
        xmlE = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CStr(x) & "]/COACH/BUNT")
        xmlE.SetAttribute("inning", trkInningToBunt0Outs.Value.ToString)
        xmlE.SetAttribute("out1", trkBuntW1Out.Value.ToString)
        xmlE.SetAttribute("proficiency", trkBuntProficiency.Value.ToString)

        ' Same radio-to-index mapping as sitRun in ShowBunt, so the index passed on matches the
        ' column that was displayed; it defaults to 0 when no button is checked.
        If rdoBntTie.Checked = True Then setrun = 0
        If rdoBntUp1.Checked = True Then setrun = 1
        If rdoBntUp23.Checked = True Then setrun = 2
        If rdoBntUp4.Checked = True Then setrun = 3
        If rdoBntDn1.Checked = True Then setrun = 4
        If rdoBntDn23.Checked = True Then setrun = 5
        If rdoBntDn4.Checked = True Then setrun = 6

        ' This runs only after all seven team lists and the three attributes have been written
        ' into xmlBB.
        SaveBuntLeague(setrun)
    End Sub

End Class
