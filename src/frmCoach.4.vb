' Copies one team's coaching settings for steals and defense between the trackbars on this form
' and the league XML document xmlBB. Each slider group is stored as one tilde-separated string in
' a node under TEAMDATA[x]/COACH. ShowDefense reads each field back by its position, and the Save
' methods rebuild the strings in that same position order, so a slider written at position n must
' be read at position n. Both Save methods end by turning the checked radio button into an index
' from 0 to 6 and passing it to a league-level save routine. These methods only edit nodes of
' xmlBB.
Imports System.Xml
Imports System.Math

Partial Public Class frmCoach
    Inherits Form

    ''' <summary>
    ''' Writes the steal sliders of team x into its STEAL element. x is an XPath position, which
    ''' counts from 1, so x = 1 picks the first TEAMDATA. A value of 0, or one past the last team,
    ''' matches nothing: SelectSingleNode returns Nothing and the InnerText assignment that follows
    ''' throws NullReferenceException. The node result is narrowed to XmlElement by implicit
    ''' conversion, so each path must name an element.
    ''' </summary>
    Private Sub SaveSteal(ByVal x As Int16)
        Dim ParentNode As XmlElement
        Dim NewInnerText As String
        Dim lgid As Int16 = 0
        NewInnerText = ""
        ' SIT100 gets ten fields, each followed by a tilde: seven slider values in the fixed order
        ' Tie, Up1, Up2, Up4, Dn1, Dn2, Dn4, then three zeros. For example, sliders 5, 10, 15, 20,
        ' 25, 30, 35 produce "5~10~15~20~25~30~35~0~0~0~".
        ParentNode = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/COACH/STEAL/SIT100")
        NewInnerText = NewInnerText & trkStl100Tie.Value.ToString & "~"
        NewInnerText = NewInnerText & trkStl100Up1.Value.ToString & "~"
        NewInnerText = NewInnerText & trkStl100Up2.Value.ToString & "~"
        NewInnerText = NewInnerText & trkStl100Up4.Value.ToString & "~"
        NewInnerText = NewInnerText & trkStl100Dn1.Value.ToString & "~"
        NewInnerText = NewInnerText & trkStl100Dn2.Value.ToString & "~"
        NewInnerText = NewInnerText & trkStl100Dn4.Value.ToString & "~"
        ' The zero padding overwrites whatever was stored in fields 7 to 9, so those fields never
        ' survive a save.
        NewInnerText = NewInnerText & "0~0~0~"
        ' Setting InnerText replaces the element's whole content, so the string built above
        ' becomes the complete stored value.
        ParentNode.InnerText = NewInnerText
        NewInnerText = ""
        ' SIT010, SIT110 and SIT101 repeat the SIT100 layout exactly, with each one fed from the
        ' sliders that carry its own digits in their names.
        ParentNode = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/COACH/STEAL/SIT010")
        NewInnerText = NewInnerText & trkStl010Tie.Value.ToString & "~"
        NewInnerText = NewInnerText & trkStl010Up1.Value.ToString & "~"
        NewInnerText = NewInnerText & trkStl010Up2.Value.ToString & "~"
        NewInnerText = NewInnerText & trkStl010Up4.Value.ToString & "~"
        NewInnerText = NewInnerText & trkStl010Dn1.Value.ToString & "~"
        NewInnerText = NewInnerText & trkStl010Dn2.Value.ToString & "~"
        NewInnerText = NewInnerText & trkStl010Dn4.Value.ToString & "~"
        NewInnerText = NewInnerText & "0~0~0~"
        ParentNode.InnerText = NewInnerText
        NewInnerText = ""
        ParentNode = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/COACH/STEAL/SIT110")
        NewInnerText = NewInnerText & trkStl110Tie.Value.ToString & "~"
        NewInnerText = NewInnerText & trkStl110Up1.Value.ToString & "~"
        NewInnerText = NewInnerText & trkStl110Up2.Value.ToString & "~"
        NewInnerText = NewInnerText & trkStl110Up4.Value.ToString & "~"
        NewInnerText = NewInnerText & trkStl110Dn1.Value.ToString & "~"
        NewInnerText = NewInnerText & trkStl110Dn2.Value.ToString & "~"
        NewInnerText = NewInnerText & trkStl110Dn4.Value.ToString & "~"
        NewInnerText = NewInnerText & "0~0~0~"
        ParentNode.InnerText = NewInnerText
        NewInnerText = ""
        ParentNode = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/COACH/STEAL/SIT101")
        NewInnerText = NewInnerText & trkStl101Tie.Value.ToString & "~"
        NewInnerText = NewInnerText & trkStl101Up1.Value.ToString & "~"
        NewInnerText = NewInnerText & trkStl101Up2.Value.ToString & "~"
        NewInnerText = NewInnerText & trkStl101Up4.Value.ToString & "~"
        NewInnerText = NewInnerText & trkStl101Dn1.Value.ToString & "~"
        NewInnerText = NewInnerText & trkStl101Dn2.Value.ToString & "~"
        NewInnerText = NewInnerText & trkStl101Dn4.Value.ToString & "~"
        NewInnerText = NewInnerText & "0~0~0~"
        ParentNode.InnerText = NewInnerText

        NewInnerText = ""
        ' COUNT holds twelve fields with no zero padding. They are ordered by the first digit of
        ' the slider name and then by the second: 00, 01, 02, 10, 11, 12, 20 and so on up to 32.
        ParentNode = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/COACH/STEAL/COUNT")
        NewInnerText = NewInnerText & trkStlCnt00.Value.ToString.Trim & "~"
        NewInnerText = NewInnerText & trkStlCnt01.Value.ToString.Trim & "~"
        NewInnerText = NewInnerText & trkStlCnt02.Value.ToString.Trim & "~"
        NewInnerText = NewInnerText & trkStlCnt10.Value.ToString.Trim & "~"
        NewInnerText = NewInnerText & trkStlCnt11.Value.ToString.Trim & "~"
        NewInnerText = NewInnerText & trkStlCnt12.Value.ToString.Trim & "~"
        NewInnerText = NewInnerText & trkStlCnt20.Value.ToString.Trim & "~"
        NewInnerText = NewInnerText & trkStlCnt21.Value.ToString.Trim & "~"
        NewInnerText = NewInnerText & trkStlCnt22.Value.ToString.Trim & "~"
        NewInnerText = NewInnerText & trkStlCnt30.Value.ToString.Trim & "~"
        NewInnerText = NewInnerText & trkStlCnt31.Value.ToString.Trim & "~"
        NewInnerText = NewInnerText & trkStlCnt32.Value.ToString.Trim & "~"
        ParentNode.InnerText = NewInnerText

        ' The four remaining sliders are stored as attributes on the STEAL element itself.
        ' SetAttribute adds each attribute if it is absent and overwrites it otherwise.
        ParentNode = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/COACH/STEAL")
        ParentNode.SetAttribute("out0", trkStl0Out.Value.ToString.Trim)
        ParentNode.SetAttribute("out1", trkStl1Out.Value.ToString.Trim)
        ParentNode.SetAttribute("out2", trkStl2Out.Value.ToString.Trim)
        ParentNode.SetAttribute("proficiency", trkStlProficiency.Value.ToString.Trim)

        ' Maps the checked radio button to an index: Tie 0, Up1 1, Up 2-3 2, Up 4 3, Dn1 4, Dn 2-3
        ' 5, Dn 4 6. These match the field positions used for the sliders. The tests are
        ' independent, so if none is checked lgid stays 0, the same as Tie.
        If rdoStlTie.Checked Then lgid = 0
        If rdoStlUp1.Checked Then lgid = 1
        If rdoStlUp23.Checked Then lgid = 2
        If rdoStlUp4.Checked Then lgid = 3
        If rdoStlDn1.Checked Then lgid = 4
        If rdoStlDn23.Checked Then lgid = 5
        If rdoStlDn4.Checked Then lgid = 6

        ' Runs only after every team node above has been written, and receives the situation index
        ' just computed.
        SaveStealLeague(lgid)

    End Sub

    ''' <summary>
    ''' Loads the defense sliders of team x from the seven DEFENSE nodes, using the positions that
    ''' SaveDefense writes. It then fills the league baseline boxes for whichever radio button is
    ''' checked. As in SaveSteal, x counts from 1, and a missing node throws NullReferenceException.
    ''' </summary>
    Private Sub ShowDefense(ByVal x As Int16)
        Dim ParentNode As XmlElement
        Dim lgid As Int16 = 0
        ParentNode = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/COACH/DEFENSE/IN001")
        ' The third argument is the position SaveDefense wrote this slider at: 0 Tie, 1 Up1, 2
        ' Up2, 3 Up4, 4 Dn1, 5 Dn2, 6 Dn4. Assigning Up4 first is harmless because each slider
        ' uses its own index. Val gives 0 for empty or non-numeric text and reads only a leading
        ' number. Its Double result is converted to the trackbar's Integer Value, which throws
        ' ArgumentOutOfRangeException if the value falls outside Minimum to Maximum.
        trkIn001Up4.Value = Val(stuff.TildaParser(ParentNode.InnerText.Trim, 10, 3))
        trkIn001Up2.Value = Val(stuff.TildaParser(ParentNode.InnerText.Trim, 10, 2))
        trkIn001Up1.Value = Val(stuff.TildaParser(ParentNode.InnerText.Trim, 10, 1))
        trkIn001Tie.Value = Val(stuff.TildaParser(ParentNode.InnerText.Trim, 10, 0))
        trkIn001Dn1.Value = Val(stuff.TildaParser(ParentNode.InnerText.Trim, 10, 4))
        trkIn001Dn2.Value = Val(stuff.TildaParser(ParentNode.InnerText.Trim, 10, 5))
        trkIn001Dn4.Value = Val(stuff.TildaParser(ParentNode.InnerText.Trim, 10, 6))
        ' IN101, IN011 and IN111 use the same index mapping as IN001, so the position table above
        ' covers every line in these blocks.
        ParentNode = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/COACH/DEFENSE/IN101")
        trkIn101Up4.Value = Val(stuff.TildaParser(ParentNode.InnerText.Trim, 10, 3))
        trkIn101Up2.Value = Val(stuff.TildaParser(ParentNode.InnerText.Trim, 10, 2))
        trkIn101Up1.Value = Val(stuff.TildaParser(ParentNode.InnerText.Trim, 10, 1))
        trkIn101Tie.Value = Val(stuff.TildaParser(ParentNode.InnerText.Trim, 10, 0))
        trkIn101Dn1.Value = Val(stuff.TildaParser(ParentNode.InnerText.Trim, 10, 4))
        trkIn101Dn2.Value = Val(stuff.TildaParser(ParentNode.InnerText.Trim, 10, 5))
        trkIn101Dn4.Value = Val(stuff.TildaParser(ParentNode.InnerText.Trim, 10, 6))
        ParentNode = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/COACH/DEFENSE/IN011")
        trkIn011Up4.Value = Val(stuff.TildaParser(ParentNode.InnerText.Trim, 10, 3))
        trkIn011Up2.Value = Val(stuff.TildaParser(ParentNode.InnerText.Trim, 10, 2))
        trkIn011Up1.Value = Val(stuff.TildaParser(ParentNode.InnerText.Trim, 10, 1))
        trkIn011Tie.Value = Val(stuff.TildaParser(ParentNode.InnerText.Trim, 10, 0))
        trkIn011Dn1.Value = Val(stuff.TildaParser(ParentNode.InnerText.Trim, 10, 4))
        trkIn011Dn2.Value = Val(stuff.TildaParser(ParentNode.InnerText.Trim, 10, 5))
        trkIn011Dn4.Value = Val(stuff.TildaParser(ParentNode.InnerText.Trim, 10, 6))
        ParentNode = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/COACH/DEFENSE/IN111")
        trkIn111Up4.Value = Val(stuff.TildaParser(ParentNode.InnerText.Trim, 10, 3))
        trkIn111Up2.Value = Val(stuff.TildaParser(ParentNode.InnerText.Trim, 10, 2))
        trkIn111Up1.Value = Val(stuff.TildaParser(ParentNode.InnerText.Trim, 10, 1))
        trkIn111Tie.Value = Val(stuff.TildaParser(ParentNode.InnerText.Trim, 10, 0))
        trkIn111Dn1.Value = Val(stuff.TildaParser(ParentNode.InnerText.Trim, 10, 4))
        trkIn111Dn2.Value = Val(stuff.TildaParser(ParentNode.InnerText.Trim, 10, 5))
        trkIn111Dn4.Value = Val(stuff.TildaParser(ParentNode.InnerText.Trim, 10, 6))
        ' POSITIONFIELDERS and HOLD1 to HOLD3 follow the same seven-position mapping. Their
        ' sliders have no matching baseline box further down.
        ParentNode = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/COACH/DEFENSE/POSITIONFIELDERS")
        trkPosUp4.Value = Val(stuff.TildaParser(ParentNode.InnerText.Trim, 10, 3))
        trkPosUp2.Value = Val(stuff.TildaParser(ParentNode.InnerText.Trim, 10, 2))
        trkPosUp1.Value = Val(stuff.TildaParser(ParentNode.InnerText.Trim, 10, 1))
        trkPosTie.Value = Val(stuff.TildaParser(ParentNode.InnerText.Trim, 10, 0))
        trkPosDn1.Value = Val(stuff.TildaParser(ParentNode.InnerText.Trim, 10, 4))
        trkPosDn2.Value = Val(stuff.TildaParser(ParentNode.InnerText.Trim, 10, 5))
        trkPosDn4.Value = Val(stuff.TildaParser(ParentNode.InnerText.Trim, 10, 6))
        ParentNode = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/COACH/DEFENSE/HOLD1")
        trkHold1Up4.Value = Val(stuff.TildaParser(ParentNode.InnerText.Trim, 10, 3))
        trkHold1Up2.Value = Val(stuff.TildaParser(ParentNode.InnerText.Trim, 10, 2))
        trkHold1Up1.Value = Val(stuff.TildaParser(ParentNode.InnerText.Trim, 10, 1))
        trkHold1Tie.Value = Val(stuff.TildaParser(ParentNode.InnerText.Trim, 10, 0))
        trkHold1Dn1.Value = Val(stuff.TildaParser(ParentNode.InnerText.Trim, 10, 4))
        trkHold1Dn2.Value = Val(stuff.TildaParser(ParentNode.InnerText.Trim, 10, 5))
        trkHold1Dn4.Value = Val(stuff.TildaParser(ParentNode.InnerText.Trim, 10, 6))
        ParentNode = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/COACH/DEFENSE/HOLD2")
        trkHold2Up4.Value = Val(stuff.TildaParser(ParentNode.InnerText.Trim, 10, 3))
        trkHold2Up2.Value = Val(stuff.TildaParser(ParentNode.InnerText.Trim, 10, 2))
        trkHold2Up1.Value = Val(stuff.TildaParser(ParentNode.InnerText.Trim, 10, 1))
        trkHold2Tie.Value = Val(stuff.TildaParser(ParentNode.InnerText.Trim, 10, 0))
        trkHold2Dn1.Value = Val(stuff.TildaParser(ParentNode.InnerText.Trim, 10, 4))
        trkHold2Dn2.Value = Val(stuff.TildaParser(ParentNode.InnerText.Trim, 10, 5))
        trkHold2Dn4.Value = Val(stuff.TildaParser(ParentNode.InnerText.Trim, 10, 6))
        ParentNode = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/COACH/DEFENSE/HOLD3")
        trkHold3Up4.Value = Val(stuff.TildaParser(ParentNode.InnerText.Trim, 10, 3))
        trkHold3Up2.Value = Val(stuff.TildaParser(ParentNode.InnerText.Trim, 10, 2))
        trkHold3Up1.Value = Val(stuff.TildaParser(ParentNode.InnerText.Trim, 10, 1))
        trkHold3Tie.Value = Val(stuff.TildaParser(ParentNode.InnerText.Trim, 10, 0))
        trkHold3Dn1.Value = Val(stuff.TildaParser(ParentNode.InnerText.Trim, 10, 4))
        trkHold3Dn2.Value = Val(stuff.TildaParser(ParentNode.InnerText.Trim, 10, 5))
        trkHold3Dn4.Value = Val(stuff.TildaParser(ParentNode.InnerText.Trim, 10, 6))

        ' In a single-line If, every statement after the colon belongs to the Then branch, so the
        ' label changes only together with its own index. If no radio button is checked, lgid
        ' stays 0 and the label keeps whatever text it already had.
        If rdoInfTie.Checked Then lgid = 0 : lblLgInfAvg.Text = "Lg Avg/1000 (tie):"
        If rdoInfUp1.Checked Then lgid = 1 : lblLgInfAvg.Text = "Lg Avg/1000 (Up 1):"
        If rdoInfUp23.Checked Then lgid = 2 : lblLgInfAvg.Text = "Lg Avg/1000 (Up 2-3):"
        If rdoInfUp4.Checked Then lgid = 3 : lblLgInfAvg.Text = "Lg Avg/1000 (Up 4+):"
        If rdoInfDn1.Checked Then lgid = 4 : lblLgInfAvg.Text = "Lg Avg/1000 (Dn 1):"
        If rdoInfDn23.Checked Then lgid = 5 : lblLgInfAvg.Text = "Lg Avg/1000 (Dn 2-3):"
        If rdoInfDn4.Checked Then lgid = 6 : lblLgInfAvg.Text = "Lg Avg/1000 (Dn 4+):"
        ' Baselines come from LEAGUE/BASELINES, which is shared by all teams rather than read per
        ' team. They are copied as raw text, without Val, and lgid picks the situation column.
        ' Only the four IN nodes get a box. These lookups are not checked for Nothing, so a
        ' missing baseline node throws NullReferenceException.
        txtLgInf001.Text = stuff.TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/BASELINES/DEFENSE/IN001").InnerText.Trim, 0, lgid)
        txtLgInf101.Text = stuff.TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/BASELINES/DEFENSE/IN101").InnerText.Trim, 0, lgid)
        txtLgInf011.Text = stuff.TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/BASELINES/DEFENSE/IN011").InnerText.Trim, 0, lgid)
        txtLgInf111.Text = stuff.TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/BASELINES/DEFENSE/IN111").InnerText.Trim, 0, lgid)
    End Sub

    ''' <summary>
    ''' Writes the defense sliders of team x back into the same seven nodes that ShowDefense reads.
    ''' It uses the ten-field, tilde-terminated layout described for SIT100, with the slider order
    ''' Tie, Up1, Up2, Up4, Dn1, Dn2, Dn4. Changing the order here without changing the indexes in
    ''' ShowDefense would load values into the wrong sliders.
    ''' </summary>
    Private Sub SaveDefense(ByVal x As Int16)
        Dim ParentNode As XmlElement
        Dim NewInnerText As String
        Dim lgid As Int16 = 0
        NewInnerText = ""
        ParentNode = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/COACH/DEFENSE/IN001")
        NewInnerText = NewInnerText & trkIn001Tie.Value.ToString & "~"
        NewInnerText = NewInnerText & trkIn001Up1.Value.ToString & "~"
        NewInnerText = NewInnerText & trkIn001Up2.Value.ToString & "~"
        NewInnerText = NewInnerText & trkIn001Up4.Value.ToString & "~"
        NewInnerText = NewInnerText & trkIn001Dn1.Value.ToString & "~"
        NewInnerText = NewInnerText & trkIn001Dn2.Value.ToString & "~"
        NewInnerText = NewInnerText & trkIn001Dn4.Value.ToString & "~"
        ' Fields 7 to 9 are reset to 0 on every save, whatever they held before.
        NewInnerText = NewInnerText & "0~0~0~"
        ParentNode.InnerText = NewInnerText
        NewInnerText = ""
        ParentNode = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/COACH/DEFENSE/IN101")
        NewInnerText = NewInnerText & trkIn101Tie.Value.ToString & "~"
        NewInnerText = NewInnerText & trkIn101Up1.Value.ToString & "~"
        NewInnerText = NewInnerText & trkIn101Up2.Value.ToString & "~"
        NewInnerText = NewInnerText & trkIn101Up4.Value.ToString & "~"
        NewInnerText = NewInnerText & trkIn101Dn1.Value.ToString & "~"
        NewInnerText = NewInnerText & trkIn101Dn2.Value.ToString & "~"
        NewInnerText = NewInnerText & trkIn101Dn4.Value.ToString & "~"
        NewInnerText = NewInnerText & "0~0~0~"
        ParentNode.InnerText = NewInnerText
        NewInnerText = ""
        ParentNode = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/COACH/DEFENSE/IN011")
        NewInnerText = NewInnerText & trkIn011Tie.Value.ToString & "~"
        NewInnerText = NewInnerText & trkIn011Up1.Value.ToString & "~"
        NewInnerText = NewInnerText & trkIn011Up2.Value.ToString & "~"
        NewInnerText = NewInnerText & trkIn011Up4.Value.ToString & "~"
        NewInnerText = NewInnerText & trkIn011Dn1.Value.ToString & "~"
        NewInnerText = NewInnerText & trkIn011Dn2.Value.ToString & "~"
        NewInnerText = NewInnerText & trkIn011Dn4.Value.ToString & "~"
        NewInnerText = NewInnerText & "0~0~0~"
        ParentNode.InnerText = NewInnerText
        NewInnerText = ""
        ParentNode = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/COACH/DEFENSE/IN111")
        NewInnerText = NewInnerText & trkIn111Tie.Value.ToString & "~"
        NewInnerText = NewInnerText & trkIn111Up1.Value.ToString & "~"
        NewInnerText = NewInnerText & trkIn111Up2.Value.ToString & "~"
        NewInnerText = NewInnerText & trkIn111Up4.Value.ToString & "~"
        NewInnerText = NewInnerText & trkIn111Dn1.Value.ToString & "~"
        NewInnerText = NewInnerText & trkIn111Dn2.Value.ToString & "~"
        NewInnerText = NewInnerText & trkIn111Dn4.Value.ToString & "~"
        NewInnerText = NewInnerText & "0~0~0~"
        ParentNode.InnerText = NewInnerText
        NewInnerText = ""
        ' POSITIONFIELDERS and the three HOLD nodes are rebuilt with the same order and padding as
        ' the IN nodes.
        ParentNode = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/COACH/DEFENSE/POSITIONFIELDERS")
        NewInnerText = NewInnerText & trkPosTie.Value.ToString & "~"
        NewInnerText = NewInnerText & trkPosUp1.Value.ToString & "~"
        NewInnerText = NewInnerText & trkPosUp2.Value.ToString & "~"
        NewInnerText = NewInnerText & trkPosUp4.Value.ToString & "~"
        NewInnerText = NewInnerText & trkPosDn1.Value.ToString & "~"
        NewInnerText = NewInnerText & trkPosDn2.Value.ToString & "~"
        NewInnerText = NewInnerText & trkPosDn4.Value.ToString & "~"
        NewInnerText = NewInnerText & "0~0~0~"
        ParentNode.InnerText = NewInnerText
        NewInnerText = ""
        ParentNode = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/COACH/DEFENSE/HOLD1")
        NewInnerText = NewInnerText & trkHold1Tie.Value.ToString & "~"
        NewInnerText = NewInnerText & trkHold1Up1.Value.ToString & "~"
        NewInnerText = NewInnerText & trkHold1Up2.Value.ToString & "~"
        NewInnerText = NewInnerText & trkHold1Up4.Value.ToString & "~"
        NewInnerText = NewInnerText & trkHold1Dn1.Value.ToString & "~"
        NewInnerText = NewInnerText & trkHold1Dn2.Value.ToString & "~"
        NewInnerText = NewInnerText & trkHold1Dn4.Value.ToString & "~"
        NewInnerText = NewInnerText & "0~0~0~"
        ParentNode.InnerText = NewInnerText
        NewInnerText = ""
        ParentNode = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/COACH/DEFENSE/HOLD2")
        NewInnerText = NewInnerText & trkHold2Tie.Value.ToString & "~"
        NewInnerText = NewInnerText & trkHold2Up1.Value.ToString & "~"
        NewInnerText = NewInnerText & trkHold2Up2.Value.ToString & "~"
        NewInnerText = NewInnerText & trkHold2Up4.Value.ToString & "~"
        NewInnerText = NewInnerText & trkHold2Dn1.Value.ToString & "~"
        NewInnerText = NewInnerText & trkHold2Dn2.Value.ToString & "~"
        NewInnerText = NewInnerText & trkHold2Dn4.Value.ToString & "~"
        NewInnerText = NewInnerText & "0~0~0~"
        ParentNode.InnerText = NewInnerText
        NewInnerText = ""
        ParentNode = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/COACH/DEFENSE/HOLD3")
        NewInnerText = NewInnerText & trkHold3Tie.Value.ToString & "~"
        NewInnerText = NewInnerText & trkHold3Up1.Value.ToString & "~"
        NewInnerText = NewInnerText & trkHold3Up2.Value.ToString & "~"
        NewInnerText = NewInnerText & trkHold3Up4.Value.ToString & "~"
        NewInnerText = NewInnerText & trkHold3Dn1.Value.ToString & "~"
        NewInnerText = NewInnerText & trkHold3Dn2.Value.ToString & "~"
        NewInnerText = NewInnerText & trkHold3Dn4.Value.ToString & "~"
        NewInnerText = NewInnerText & "0~0~0~"
        ParentNode.InnerText = NewInnerText

        ' Uses the same radio-to-index mapping as ShowDefense but leaves the label text alone. If
        ' no radio button is checked, lgid stays 0.
        If rdoInfTie.Checked Then lgid = 0
        If rdoInfUp1.Checked Then lgid = 1
        If rdoInfUp23.Checked Then lgid = 2
        If rdoInfUp4.Checked Then lgid = 3
        If rdoInfDn1.Checked Then lgid = 4
        If rdoInfDn23.Checked Then lgid = 5
        If rdoInfDn4.Checked Then lgid = 6

        ' Called only after all seven team defense nodes have been written, with the situation
        ' index selected above.
        SaveDefenseLeague(lgid)

    End Sub

End Class
