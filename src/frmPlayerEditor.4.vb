' Copies the player editor's form controls back into the shared league XML document in
' [Global].xmlBB, overwriting the record chosen by [Global].PlayerCurrentRecord. SavePlayer walks
' that record in a fixed order: plain attributes on the PLAYER element, then PITCH and HIT
' attributes, then tilde-delimited rating strings stored as the inner text of child elements, then
' the nine FIELD/POS entries, and last the MATCH, COUNT and COUNTB attribute sets. Each fielding
' grade is also copied onto a posN attribute of PLAYER. When asked, it then redraws the player
' through WebCompare or ShowPlayer, so it belongs after a record has been loaded into the
' controls.
Partial Public Class frmPlayerEditor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each node is looked up again by XPath just before it is written, so nothing is cached
    ''' between steps. The method writes only into elements that already exist and creates no PITCH,
    ''' HIT, FIELD, MATCH, COUNT or COUNTB nodes. A record lacking one of them raises a
    ''' NullReferenceException at the write that follows its lookup. showhimtoo controls only the
    ''' redraw at the end.
    ''' </summary>
    Public Sub SavePlayer(ByVal showhimtoo As Boolean)

        ' Reused for every node the method writes; it holds the latest SelectSingleNode result and
        ' never more than one element at a time.
        Dim x As System.Xml.XmlElement
        ' Holds the TildaParser result taken from each fielding string's old text before that text
        ' is replaced.
        Dim y As String
        ' XPath positional predicates count from 1, so 0 or a negative value means no player is
        ' selected and the document is not touched. The cursor is left unchanged on this path.
        If [Global].PlayerCurrentRecord < 1 Then Exit Sub
        ' Set before the many node lookups and restored as the last step, so the wait cursor
        ' covers the whole write and the optional redraw.
        Cursor = Cursors.WaitCursor


        ' The record number is joined into the predicate, so record 3 gives
        ' /LEAGUEDATA/PLAYERDATA/PLAYER[3], the third PLAYER child under PLAYERDATA in document
        ' order.
        x = [Global].xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & [Global].PlayerCurrentRecord & "]")
        ' SetAttribute adds the attribute if it is missing and replaces it otherwise. Each value
        ' is trimmed, so a box holding "  Smith " is stored as "Smith". An empty box stores an
        ' empty attribute rather than removing it.
        x.SetAttribute("first", txtFirstName.Text.Trim())
        x.SetAttribute("last", txtLastName.Text.Trim())
        x.SetAttribute("MLB", txtPro.Text.Trim())
        x.SetAttribute("MLB2", txtPro2.Text.Trim())
        x.SetAttribute("MLB3", txtPro3.Text.Trim())
        x.SetAttribute("league", txtLeague.Text.Trim())
        x.SetAttribute("retro", txtRetro.Text.Trim())
        x.SetAttribute("season", txtSeason.Text.Trim())
        ' Combo boxes are saved by their displayed Text, not by SelectedIndex, so free text typed
        ' into a combo's edit area is stored as it stands.
        x.SetAttribute("arm", cboArm.Text.Trim())
        x.SetAttribute("armC", cboArmC.Text.Trim())
        x.SetAttribute("inj", cboInjury.Text.Trim())
        x.SetAttribute("bats", cboBats.Text.Trim())
        x.SetAttribute("throws", cboThrow.Text.Trim())
        x.SetAttribute("status1", txtStatus.Text.Trim())
        x.SetAttribute("age", txtAge.Text.Trim())

        '/LEAGUEDATA/PLAYERDATA/PLAYER[m]/PITCH/
        x = [Global].xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & [Global].PlayerCurrentRecord & "]" &
                                          "/PITCH")
        ' The PITCH element itself carries these six scalar attributes, while its child elements
        ' below hold the rating strings.
        x.SetAttribute("hold", cboHold.Text.Trim())
        x.SetAttribute("closer", cboCloser.Text.Trim())
        x.SetAttribute("enduranceStart", txtEnduranceS.Text.Trim())
        x.SetAttribute("enduranceRelief", txtEnduranceR.Text.Trim())
        x.SetAttribute("pitchCountStart", txtPitchS.Text.Trim())
        x.SetAttribute("pitchCountRelief", txtPitchR.Text.Trim())


        ' Each pitch rating element below is replaced wholesale with one string built from a grade
        ' box and boxes 2 to 12.
        x = [Global].xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & [Global].PlayerCurrentRecord & "]" &
                                          "/PITCH/vsLHBFast")
        ' Layout is the grade, a literal 0, then boxes 2 through 12, each followed by a tilde: 13
        ' fields and a trailing tilde. With grade "A" and boxes 2..12 holding 1..11 the text
        ' becomes "A~0~1~2~3~4~5~6~7~8~9~10~11~". An empty box keeps its slot as an empty field
        ' ("~~"), but a tilde typed inside a box adds a field and moves every later one along.
        ' Assigning InnerText replaces all existing content of the element.
        x.InnerText = txtVsLFastGrade.Text.Trim() & "~0~" & txtVsLFast2.Text.Trim() & "~" & txtVsLFast3.Text.Trim() &
                      "~" & txtVsLFast4.Text.Trim() & "~" & txtVsLFast5.Text.Trim() & "~" & txtVsLFast6.Text.Trim() &
                      "~" & txtVsLFast7.Text.Trim() & "~" & txtVsLFast8.Text.Trim() & "~" & txtVsLFast9.Text.Trim() &
                      "~" & txtVsLFast10.Text.Trim() & "~" & txtVsLFast11.Text.Trim() & "~" & txtVsLFast12.Text.Trim() &
                      "~"
        ' Same 13-field layout as the fast string above, filled from the break-pitch boxes. The
        ' second field is again forced to 0 whatever it held before.
        x = [Global].xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & [Global].PlayerCurrentRecord & "]" &
                                          "/PITCH/vsLHBBrk")
        x.InnerText = txtVsLBrkGrade.Text.Trim() & "~0~" & txtVsLBrk2.Text.Trim() & "~" & txtVsLBrk3.Text.Trim() & "~" &
                      txtVsLBrk4.Text.Trim() & "~" & txtVsLBrk5.Text.Trim() & "~" & txtVsLBrk6.Text.Trim() & "~" &
                      txtVsLBrk7.Text.Trim() & "~" & txtVsLBrk8.Text.Trim() & "~" & txtVsLBrk9.Text.Trim() & "~" &
                      txtVsLBrk10.Text.Trim() & "~" & txtVsLBrk11.Text.Trim() & "~" & txtVsLBrk12.Text.Trim() & "~"

        ' The right-handed pair repeats the left-handed layout exactly with its own boxes. A
        ' change to the field order must be made in all four pitch strings to keep them
        ' consistent.
        x = [Global].xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & [Global].PlayerCurrentRecord & "]" &
                                          "/PITCH/vsRHBFast")
        x.InnerText = txtVsRFastGrade.Text.Trim() & "~0~" & txtVsRFast2.Text.Trim() & "~" & txtVsRFast3.Text.Trim() &
                      "~" & txtVsRFast4.Text.Trim() & "~" & txtVsRFast5.Text.Trim() & "~" & txtVsRFast6.Text.Trim() &
                      "~" & txtVsRFast7.Text.Trim() & "~" & txtVsRFast8.Text.Trim() & "~" & txtVsRFast9.Text.Trim() &
                      "~" & txtVsRFast10.Text.Trim() & "~" & txtVsRFast11.Text.Trim() & "~" & txtVsRFast12.Text.Trim() &
                      "~"
        x = [Global].xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & [Global].PlayerCurrentRecord & "]" &
                                          "/PITCH/vsRHBBrk")
        x.InnerText = txtVsRBrkGrade.Text.Trim() & "~0~" & txtVsRBrk2.Text.Trim() & "~" & txtVsRBrk3.Text.Trim() & "~" &
                      txtVsRBrk4.Text.Trim() & "~" & txtVsRBrk5.Text.Trim() & "~" & txtVsRBrk6.Text.Trim() & "~" &
                      txtVsRBrk7.Text.Trim() & "~" & txtVsRBrk8.Text.Trim() & "~" & txtVsRBrk9.Text.Trim() & "~" &
                      txtVsRBrk10.Text.Trim() & "~" & txtVsRBrk11.Text.Trim() & "~" & txtVsRBrk12.Text.Trim() & "~"


        '/LEAGUEDATA/PLAYERDATA/PLAYER[c]/HIT/vsRHP
        x = [Global].xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & [Global].PlayerCurrentRecord & "]" &
                                          "/HIT")
        ' These six HIT attributes come straight from trimmed combo box text, the same way as the
        ' PLAYER attributes.
        x.SetAttribute("jump", cboJump.Text.Trim())
        x.SetAttribute("steal", cboSteal.Text.Trim())
        x.SetAttribute("run", cboRun.Text.Trim())
        x.SetAttribute("clutch", cboClutchHit.Text.Trim())
        x.SetAttribute("LPull", cboPullL.Text.Trim())
        x.SetAttribute("RPull", cboPullR.Text.Trim())

        x = [Global].xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & [Global].PlayerCurrentRecord & "]" &
                                          "/HIT/vsLHP")
        ' Every HIT rating string below uses the same grade~0~2..12~ layout as the pitch strings,
        ' so the second field of each is reset to 0 on every save.
        x.InnerText =
            txtVsLHPGrade.Text.Trim() & "~0~" & txtVsLHP2.Text.Trim() & "~" & txtVsLHP3.Text.Trim() & "~" &
            txtVsLHP4.Text.Trim() & "~" & txtVsLHP5.Text.Trim() & "~" & txtVsLHP6.Text.Trim() & "~" &
            txtVsLHP7.Text.Trim() & "~" & txtVsLHP8.Text.Trim() & "~" & txtVsLHP9.Text.Trim() & "~" &
            txtVsLHP10.Text.Trim() & "~" & txtVsLHP11.Text.Trim() & "~" & txtVsLHP12.Text.Trim() & "~"


        x = [Global].xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & [Global].PlayerCurrentRecord & "]" &
                                          "/HIT/vsRHP")
        x.InnerText =
            txtVsRHPGrade.Text.Trim() & "~0~" & txtVsRHP2.Text.Trim() & "~" & txtVsRHP3.Text.Trim() & "~" &
            txtVsRHP4.Text.Trim() & "~" & txtVsRHP5.Text.Trim() & "~" & txtVsRHP6.Text.Trim() & "~" &
            txtVsRHP7.Text.Trim() & "~" & txtVsRHP8.Text.Trim() & "~" & txtVsRHP9.Text.Trim() & "~" &
            txtVsRHP10.Text.Trim() & "~" & txtVsRHP11.Text.Trim() & "~" & txtVsRHP12.Text.Trim() & "~"

        ' The infield and outfield pairs use boxes whose side letter comes last in the name
        ' (txtVsIF2L, txtVsOF2R), unlike the vsLHP/vsRHP boxes, but the written layout is
        ' identical.
        x = [Global].xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & [Global].PlayerCurrentRecord & "]" &
                                          "/HIT/vsLIF")
        x.InnerText =
            txtVsIFGradeL.Text.Trim() & "~0~" & txtVsIF2L.Text.Trim() & "~" & txtVsIF3L.Text.Trim() & "~" &
            txtVsIF4L.Text.Trim() & "~" & txtVsIF5L.Text.Trim() & "~" & txtVsIF6L.Text.Trim() & "~" &
            txtVsIF7L.Text.Trim() & "~" & txtVsIF8L.Text.Trim() & "~" & txtVsIF9L.Text.Trim() & "~" &
            txtVsIF10L.Text.Trim() & "~" & txtVsIF11L.Text.Trim() & "~" & txtVsIF12L.Text.Trim() & "~"

        x = [Global].xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & [Global].PlayerCurrentRecord & "]" &
                                          "/HIT/vsRIF")
        x.InnerText =
            txtVsIFGradeR.Text.Trim() & "~0~" & txtVsIF2R.Text.Trim() & "~" & txtVsIF3R.Text.Trim() & "~" &
            txtVsIF4R.Text.Trim() & "~" & txtVsIF5R.Text.Trim() & "~" & txtVsIF6R.Text.Trim() & "~" &
            txtVsIF7R.Text.Trim() & "~" & txtVsIF8R.Text.Trim() & "~" & txtVsIF9R.Text.Trim() & "~" &
            txtVsIF10R.Text.Trim() & "~" & txtVsIF11R.Text.Trim() & "~" & txtVsIF12R.Text.Trim() & "~"


        x = [Global].xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & [Global].PlayerCurrentRecord & "]" &
                                          "/HIT/vsLOF")
        x.InnerText =
            txtVsOFGradeL.Text.Trim() & "~0~" & txtVsOF2L.Text.Trim() & "~" & txtVsOF3L.Text.Trim() & "~" &
            txtVsOF4L.Text.Trim() & "~" & txtVsOF5L.Text.Trim() & "~" & txtVsOF6L.Text.Trim() & "~" &
            txtVsOF7L.Text.Trim() & "~" & txtVsOF8L.Text.Trim() & "~" & txtVsOF9L.Text.Trim() & "~" &
            txtVsOF10L.Text.Trim() & "~" & txtVsOF11L.Text.Trim() & "~" & txtVsOF12L.Text.Trim() & "~"

        x = [Global].xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & [Global].PlayerCurrentRecord & "]" &
                                          "/HIT/vsROF")
        x.InnerText =
            txtVsOFGradeR.Text.Trim() & "~0~" & txtVsOF2R.Text.Trim() & "~" & txtVsOF3R.Text.Trim() & "~" &
            txtVsOF4R.Text.Trim() & "~" & txtVsOF5R.Text.Trim() & "~" & txtVsOF6R.Text.Trim() & "~" &
            txtVsOF7R.Text.Trim() & "~" & txtVsOF8R.Text.Trim() & "~" & txtVsOF9R.Text.Trim() & "~" &
            txtVsOF10R.Text.Trim() & "~" & txtVsOF11R.Text.Trim() & "~" & txtVsOF12R.Text.Trim() & "~"


        ' Power strings follow the same pattern. The grade comes from txtPowerGradeL/R, while the
        ' remaining fields use the shorter txtPwr names.
        x = [Global].xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & [Global].PlayerCurrentRecord & "]" &
                                          "/HIT/vsLPwr")
        x.InnerText =
            txtPowerGradeL.Text.Trim() & "~0~" & txtPwrL2.Text.Trim() & "~" & txtPwrL3.Text.Trim() & "~" &
            txtPwrL4.Text.Trim() & "~" & txtPwrL5.Text.Trim() & "~" & txtPwrL6.Text.Trim() & "~" &
            txtPwrL7.Text.Trim() & "~" & txtPwrL8.Text.Trim() & "~" & txtPwrL9.Text.Trim() & "~" &
            txtPwrL10.Text.Trim() & "~" & txtPwrL11.Text.Trim() & "~" & txtPwrL12.Text.Trim() & "~"

        x = [Global].xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & [Global].PlayerCurrentRecord & "]" &
                                          "/HIT/vsRPwr")
        x.InnerText =
            txtPowerGradeR.Text.Trim() & "~0~" & txtPwrR2.Text.Trim() & "~" & txtPwrR3.Text.Trim() & "~" &
            txtPwrR4.Text.Trim() & "~" & txtPwrR5.Text.Trim() & "~" & txtPwrR6.Text.Trim() & "~" &
            txtPwrR7.Text.Trim() & "~" & txtPwrR8.Text.Trim() & "~" & txtPwrR9.Text.Trim() & "~" &
            txtPwrR10.Text.Trim() & "~" & txtPwrR11.Text.Trim() & "~" & txtPwrR12.Text.Trim() & "~"


        ' Bunt and HnR are single strings, not left/right pairs, but they keep the same 13-field
        ' layout.
        x = [Global].xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & [Global].PlayerCurrentRecord & "]" &
                                          "/HIT/Bunt")
        x.InnerText =
            txtBuntGrade.Text.Trim() & "~0~" & txtBunt2.Text.Trim() & "~" & txtBunt3.Text.Trim() & "~" &
            txtBunt4.Text.Trim() & "~" & txtBunt5.Text.Trim() & "~" & txtBunt6.Text.Trim() & "~" &
            txtBunt7.Text.Trim() & "~" & txtBunt8.Text.Trim() & "~" & txtBunt9.Text.Trim() & "~" &
            txtBunt10.Text.Trim() & "~" & txtBunt11.Text.Trim() & "~" & txtBunt12.Text.Trim() & "~"

        x = [Global].xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & [Global].PlayerCurrentRecord & "]" &
                                          "/HIT/HnR")
        x.InnerText =
            txtHRGrade.Text.Trim() & "~0~" & txtHR2.Text.Trim() & "~" & txtHR3.Text.Trim() & "~" &
            txtHR4.Text.Trim() & "~" & txtHR5.Text.Trim() & "~" & txtHR6.Text.Trim() & "~" &
            txtHR7.Text.Trim() & "~" & txtHR8.Text.Trim() & "~" & txtHR9.Text.Trim() & "~" &
            txtHR10.Text.Trim() & "~" & txtHR11.Text.Trim() & "~" & txtHR12.Text.Trim() & "~"

        y = "0"

        ' FIELD/POS[1] through POS[9] are addressed only by position, so the nine elements must
        ' stay in the document in the same order as the nine box groups here.
        x = [Global].xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & [Global].PlayerCurrentRecord & "]" &
                                          "/FIELD/POS[1]")
        ' The old text is read before it is overwritten, and the value TildaParser returns for it
        ' with arguments 0 and 1 goes into the second field. Unlike the rating strings, fielding
        ' strings therefore do not have that field reset to 0. Swapping this line with the
        ' assignment below would read back the new text instead.
        y = TildaParser(x.InnerText.Trim(), 0, 1)
        ' Same layout as the rating strings except that the second field is y. If y is "5" and the
        ' grade box holds "B", the result starts "B~5~".
        x.InnerText = txtPosPGrade.Text.Trim() & "~" & y & "~" & txtPosP2.Text.Trim() & "~" & txtPosP3.Text.Trim() &
                      "~" & txtPosP4.Text.Trim() & "~" & txtPosP5.Text.Trim() & "~" & txtPosP6.Text.Trim() & "~" &
                      txtPosP7.Text.Trim() & "~" & txtPosP8.Text.Trim() & "~" & txtPosP9.Text.Trim() & "~" &
                      txtPosP10.Text.Trim() & "~" & txtPosP11.Text.Trim() & "~" & txtPosP12.Text.Trim() & "~"
        ' PLAYER is looked up again because x now points at the POS child. Without this lookup the
        ' attribute below would land on POS[1].
        x = [Global].xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & [Global].PlayerCurrentRecord & "]")
        ' pos1 duplicates the first field just written to POS[1], so after a save the attribute
        ' and the string hold the same trimmed grade.
        x.SetAttribute("pos1", txtPosPGrade.Text.Trim())

        x = [Global].xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & [Global].PlayerCurrentRecord & "]" &
                                          "/FIELD/POS[2]")
        ' Each of the remaining eight positions repeats the read, carry and write sequence, then
        ' copies its grade onto the matching posN attribute: pos2 through pos9 follow POS[2]
        ' through POS[9].
        y = TildaParser(x.InnerText.Trim(), 0, 1)
        x.InnerText = txtPosCGrade.Text.Trim() & "~" & y & "~" & txtPosC2.Text.Trim() & "~" & txtPosC3.Text.Trim() &
                      "~" & txtPosC4.Text.Trim() &
                      "~" & txtPosC5.Text.Trim() & "~" & txtPosC6.Text.Trim() & "~" & txtPosC7.Text.Trim() & "~" &
                      txtPosC8.Text.Trim() &
                      "~" & txtPosC9.Text.Trim() & "~" & txtPosC10.Text.Trim() & "~" & txtPosC11.Text.Trim() & "~" &
                      txtPosC12.Text.Trim() & "~"
        x = [Global].xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & [Global].PlayerCurrentRecord & "]")
        x.SetAttribute("pos2", txtPosCGrade.Text.Trim())

        x = [Global].xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & [Global].PlayerCurrentRecord & "]" &
                                          "/FIELD/POS[3]")
        y = TildaParser(x.InnerText.Trim(), 0, 1)
        x.InnerText = txtPos1BGrade.Text.Trim() & "~" & y & "~" & txtPos1B2.Text.Trim() & "~" & txtPos1B3.Text.Trim() &
                      "~" & txtPos1B4.Text.Trim() &
                      "~" & txtPos1B5.Text.Trim() & "~" & txtPos1B6.Text.Trim() & "~" & txtPos1B7.Text.Trim() & "~" &
                      txtPos1B8.Text.Trim() &
                      "~" & txtPos1B9.Text.Trim() & "~" & txtPos1B10.Text.Trim() & "~" & txtPos1B11.Text.Trim() & "~" &
                      txtPos1B12.Text.Trim() & "~"
        x = [Global].xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & [Global].PlayerCurrentRecord & "]")
        x.SetAttribute("pos3", txtPos1BGrade.Text.Trim())

        x = [Global].xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & [Global].PlayerCurrentRecord & "]" &
                                          "/FIELD/POS[4]")
        y = TildaParser(x.InnerText.Trim(), 0, 1)
        x.InnerText = txtPos2BGrade.Text.Trim() & "~" & y & "~" & txtPos2B2.Text.Trim() & "~" & txtPos2B3.Text.Trim() &
                      "~" & txtPos2B4.Text.Trim() &
                      "~" & txtPos2B5.Text.Trim() & "~" & txtPos2B6.Text.Trim() & "~" & txtPos2B7.Text.Trim() & "~" &
                      txtPos2B8.Text.Trim() &
                      "~" & txtPos2B9.Text.Trim() & "~" & txtPos2B10.Text.Trim() & "~" & txtPos2B11.Text.Trim() & "~" &
                      txtPos2B12.Text.Trim() & "~"
        x = [Global].xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & [Global].PlayerCurrentRecord & "]")
        x.SetAttribute("pos4", txtPos2BGrade.Text.Trim())


        x = [Global].xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & [Global].PlayerCurrentRecord & "]" &
                                          "/FIELD/POS[5]")
        y = TildaParser(x.InnerText.Trim(), 0, 1)
        x.InnerText = txtPos3BGrade.Text.Trim() & "~" & y & "~" & txtPos3B2.Text.Trim() & "~" & txtPos3B3.Text.Trim() &
                      "~" & txtPos3B4.Text.Trim() &
                      "~" & txtPos3B5.Text.Trim() & "~" & txtPos3B6.Text.Trim() & "~" & txtPos3B7.Text.Trim() & "~" &
                      txtPos3B8.Text.Trim() &
                      "~" & txtPos3B9.Text.Trim() & "~" & txtPos3B10.Text.Trim() & "~" & txtPos3B11.Text.Trim() & "~" &
                      txtPos3B12.Text.Trim() & "~"
        x = [Global].xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & [Global].PlayerCurrentRecord & "]")
        x.SetAttribute("pos5", txtPos3BGrade.Text.Trim())


        x = [Global].xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & [Global].PlayerCurrentRecord & "]" &
                                          "/FIELD/POS[6]")
        y = TildaParser(x.InnerText.Trim(), 0, 1)
        x.InnerText = txtPosSSGrade.Text.Trim() & "~" & y & "~" & txtPosSS2.Text.Trim() & "~" & txtPosSS3.Text.Trim() &
                      "~" & txtPosSS4.Text.Trim() &
                      "~" & txtPosSS5.Text.Trim() & "~" & txtPosSS6.Text.Trim() & "~" & txtPosSS7.Text.Trim() & "~" &
                      txtPosSS8.Text.Trim() &
                      "~" & txtPosSS9.Text.Trim() & "~" & txtPosSS10.Text.Trim() & "~" & txtPosSS11.Text.Trim() & "~" &
                      txtPosSS12.Text.Trim() & "~"
        x = [Global].xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & [Global].PlayerCurrentRecord & "]")
        x.SetAttribute("pos6", txtPosSSGrade.Text.Trim())


        x = [Global].xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & [Global].PlayerCurrentRecord & "]" &
                                          "/FIELD/POS[7]")
        y = TildaParser(x.InnerText.Trim(), 0, 1)
        x.InnerText = txtPosLFGrade.Text.Trim() & "~" & y & "~" & txtPosLF2.Text.Trim() & "~" & txtPosLF3.Text.Trim() &
                      "~" & txtPosLF4.Text.Trim() &
                      "~" & txtPosLF5.Text.Trim() & "~" & txtPosLF6.Text.Trim() & "~" & txtPosLF7.Text.Trim() & "~" &
                      txtPosLF8.Text.Trim() &
                      "~" & txtPosLF9.Text.Trim() & "~" & txtPosLF10.Text.Trim() & "~" & txtPosLF11.Text.Trim() & "~" &
                      txtPosLF12.Text.Trim() & "~"
        x = [Global].xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & [Global].PlayerCurrentRecord & "]")
        x.SetAttribute("pos7", txtPosLFGrade.Text.Trim())


        x = [Global].xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & [Global].PlayerCurrentRecord & "]" &
                                          "/FIELD/POS[8]")
        y = TildaParser(x.InnerText.Trim(), 0, 1)
        x.InnerText = txtPosCFGrade.Text.Trim() & "~" & y & "~" & txtPosCF2.Text.Trim() & "~" & txtPosCF3.Text.Trim() &
                      "~" &
                      txtPosCF4.Text.Trim() & "~" & txtPosCF5.Text.Trim() & "~" & txtPosCF6.Text.Trim() & "~" &
                      txtPosCF7.Text.Trim() &
                      "~" & txtPosCF8.Text.Trim() & "~" & txtPosCF9.Text.Trim() & "~" & txtPosCF10.Text.Trim() & "~" &
                      txtPosCF11.Text.Trim() & "~" & txtPosCF12.Text.Trim() & "~"
        x = [Global].xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & [Global].PlayerCurrentRecord & "]")
        x.SetAttribute("pos8", txtPosCFGrade.Text.Trim())


        x = [Global].xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & [Global].PlayerCurrentRecord & "]" &
                                          "/FIELD/POS[9]")
        y = TildaParser(x.InnerText.Trim(), 0, 1)
        x.InnerText = txtPosRFGrade.Text.Trim() & "~" & y & "~" & txtPosRF2.Text.Trim() & "~" & txtPosRF3.Text.Trim() &
                      "~" &
                      txtPosRF4.Text.Trim() & "~" & txtPosRF5.Text.Trim() & "~" & txtPosRF6.Text.Trim() & "~" &
                      txtPosRF7.Text.Trim() &
                      "~" & txtPosRF8.Text.Trim() & "~" & txtPosRF9.Text.Trim() & "~" & txtPosRF10.Text.Trim() & "~" &
                      txtPosRF11.Text.Trim() & "~" & txtPosRF12.Text.Trim() & "~"
        x = [Global].xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & [Global].PlayerCurrentRecord & "]")
        ' This is the last copy. After it, all nine posN attributes match the grades of POS[1] to
        ' POS[9].
        x.SetAttribute("pos9", txtPosRFGrade.Text.Trim())

        ' MATCH holds 24 flat attributes, twelve prefixed L and twelve prefixed R. Each is paired
        ' with a box whose name ends in the same side letter.
        x = [Global].xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & [Global].PlayerCurrentRecord & "]" &
                                          "/MATCH")
        x.SetAttribute("LPw", txtMatchPwrL.Text.Trim())
        x.SetAttribute("LP", txtMatchPL.Text.Trim())
        x.SetAttribute("LC", txtMatchCL.Text.Trim())
        x.SetAttribute("L1B", txtMatch1BL.Text.Trim())
        x.SetAttribute("L2B", txtMatch2BL.Text.Trim())
        x.SetAttribute("L3B", txtMatch3BL.Text.Trim())
        x.SetAttribute("LSS", txtMatchSSL.Text.Trim())
        x.SetAttribute("LLF", txtMatchLFL.Text.Trim())
        x.SetAttribute("LCF", txtMatchCFL.Text.Trim())
        x.SetAttribute("LRF", txtMatchRFL.Text.Trim())
        x.SetAttribute("LvsP", txtMatchvsPL.Text.Trim())
        x.SetAttribute("LPrk", txtMatchPrkL.Text.Trim())
        ' The R group mirrors the L group above name for name, so an attribute added on one side
        ' needs its twin on the other.
        x.SetAttribute("RPw", txtMatchPwrR.Text.Trim())
        x.SetAttribute("RP", txtMatchPR.Text.Trim())
        x.SetAttribute("RC", txtMatchCR.Text.Trim())
        x.SetAttribute("R1B", txtMatch1BR.Text.Trim())
        x.SetAttribute("R2B", txtMatch2BR.Text.Trim())
        x.SetAttribute("R3B", txtMatch3BR.Text.Trim())
        x.SetAttribute("RSS", txtMatchSSR.Text.Trim())
        x.SetAttribute("RLF", txtMatchLFR.Text.Trim())
        x.SetAttribute("RCF", txtMatchCFR.Text.Trim())
        x.SetAttribute("RRF", txtMatchRFR.Text.Trim())
        x.SetAttribute("RvsP", txtMatchvsPR.Text.Trim())
        x.SetAttribute("RPrk", txtMatchPrkR.Text.Trim())

        x = [Global].xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & [Global].PlayerCurrentRecord & "]" &
                                          "/COUNT")
        ' The twelve keys take the form c<first>-<second>, with the first digit running 0 to 3 and
        ' the second 0 to 2. Each is read from the txtCnt box carrying the same two digits.
        x.SetAttribute("c0-0", txtCnt00.Text.Trim())
        x.SetAttribute("c0-1", txtCnt01.Text.Trim())
        x.SetAttribute("c0-2", txtCnt02.Text.Trim())
        x.SetAttribute("c1-0", txtCnt10.Text.Trim())
        x.SetAttribute("c1-1", txtCnt11.Text.Trim())
        x.SetAttribute("c1-2", txtCnt12.Text.Trim())
        x.SetAttribute("c2-0", txtCnt20.Text.Trim())
        x.SetAttribute("c2-1", txtCnt21.Text.Trim())
        x.SetAttribute("c2-2", txtCnt22.Text.Trim())
        x.SetAttribute("c3-0", txtCnt30.Text.Trim())
        x.SetAttribute("c3-1", txtCnt31.Text.Trim())
        x.SetAttribute("c3-2", txtCnt32.Text.Trim())
        ' cpit sits beside the twelve count keys on the same element and is taken from txtCntBat,
        ' not from a txtCnt box.
        x.SetAttribute("cpit", txtCntBat.Text.Trim())

        x = [Global].xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & [Global].PlayerCurrentRecord & "]" &
                                          "/COUNTB")
        ' COUNTB uses the same thirteen attribute names as COUNT, filled from the txtCntBat boxes,
        ' so the two elements differ only by element name.
        x.SetAttribute("c0-0", txtCntBat00.Text.Trim())
        x.SetAttribute("c0-1", txtCntBat01.Text.Trim())
        x.SetAttribute("c0-2", txtCntBat02.Text.Trim())
        x.SetAttribute("c1-0", txtCntBat10.Text.Trim())
        x.SetAttribute("c1-1", txtCntBat11.Text.Trim())
        x.SetAttribute("c1-2", txtCntBat12.Text.Trim())
        x.SetAttribute("c2-0", txtCntBat20.Text.Trim())
        x.SetAttribute("c2-1", txtCntBat21.Text.Trim())
        x.SetAttribute("c2-2", txtCntBat22.Text.Trim())
        x.SetAttribute("c3-0", txtCntBat30.Text.Trim())
        x.SetAttribute("c3-1", txtCntBat31.Text.Trim())
        x.SetAttribute("c3-2", txtCntBat32.Text.Trim())
        ' On this element cpit comes from txtCntBatPit.
        x.SetAttribute("cpit", txtCntBatPit.Text.Trim())

        ' The redraw runs only after every write above, so whichever view is shown reads the
        ' values just stored.
        If showhimtoo = True Then
            ' When tbList has entries, the comparison view is redrawn through WebCompare;
            ' otherwise ShowPlayer shows the single player. Both receive the record number that
            ' was just saved.
            If tbList.Items.Count > 0 Then
                WebCompare([Global].PlayerCurrentRecord)
            Else
                ShowPlayer([Global].PlayerCurrentRecord)
            End If
        End If
        ' Reached on both redraw paths and when showhimtoo is False. Only the early exit at the
        ' top skips it, and that path never set the wait cursor.
        Cursor = Cursors.Default
    End Sub

End Class
