' Lets the user edit the home side's fielding positions, load preset or scheduled starting lineups
' for either team, rebuild each team's bench and bullpen, and save user settings. The form shares
' state with its other parts through the VLineup and HLineup arrays: slots 1–10 hold player ids,
' and the position code for slot n sits at n+10. ListRosters row 1 is the visitor roster and row 2
' the home roster. Lineups are read from the league document xmlBB, and settings are written to
' xmlUser and saved to UserFile. After any lineup change the code redraws the diamond through
' LabelizePlayer, DropDownPositions and ShowTeam.
Imports System.Xml

Partial Public Class frmGameOptions
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs whenever any of the nine home position combos changes; each combo's Tag holds its
    ''' batting slot number. It clears the old field label, stores the new choice, redraws every
    ''' slot and then highlights any position held by more than one slot.
    ''' </summary>
    Private Sub cboPosH1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles cboPosH1.SelectedIndexChanged, cboPosH2.SelectedIndexChanged, cboPosH3.SelectedIndexChanged, _
        cboPosH4.SelectedIndexChanged, cboPosH5.SelectedIndexChanged, cboPosH6.SelectedIndexChanged, _
        cboPosH7.SelectedIndexChanged, cboPosH8.SelectedIndexChanged, cboPosH9.SelectedIndexChanged

        Dim y As Short
        ' Indexed by position code 0–10. An entry turns True once some earlier slot in the loop
        ' below has claimed that position.
        Dim ConflictPos(10) As Boolean

        ' This reads the slot's position before the DropDownPositions call below replaces it, so
        ' the label of the position being given up is cleared. Codes 0, 1 and 10 have no
        ' lblFieldPos label here, so nothing is cleared for them.
        If HLineup(sender.tag + 10) = 2 Then lblFieldPos2.Text = ""
        If HLineup(sender.tag + 10) = 3 Then lblFieldPos3.Text = ""
        If HLineup(sender.tag + 10) = 4 Then lblFieldPos4.Text = ""
        If HLineup(sender.tag + 10) = 5 Then lblFieldPos5.Text = ""
        If HLineup(sender.tag + 10) = 6 Then lblFieldPos6.Text = ""
        If HLineup(sender.tag + 10) = 7 Then lblFieldPos7.Text = ""
        If HLineup(sender.tag + 10) = 8 Then lblFieldPos8.Text = ""
        If HLineup(sender.tag + 10) = 9 Then lblFieldPos9.Text = ""

        ' All conflict highlighting is reset first, so a conflict that was resolved by this change
        ' does not stay marked.
        lblPos2.BackColor = Color.Transparent : lblPos2.ForeColor = Color.White
        lblPos3.BackColor = Color.Transparent : lblPos3.ForeColor = Color.White
        lblPos4.BackColor = Color.Transparent : lblPos4.ForeColor = Color.White
        lblPos5.BackColor = Color.Transparent : lblPos5.ForeColor = Color.White
        lblPos6.BackColor = Color.Transparent : lblPos6.ForeColor = Color.White
        lblPos7.BackColor = Color.Transparent : lblPos7.ForeColor = Color.White
        lblPos8.BackColor = Color.Transparent : lblPos8.ForeColor = Color.White
        lblPos9.BackColor = Color.Transparent : lblPos9.ForeColor = Color.White
        ' The combo's SelectedIndex is passed in the same argument position where the other calls
        ' pass HLineup(slot+10), so the combo index serves directly as the position code.
        Call DropDownPositions(HLineup(sender.tag), "H", Val(sender.TAG), sender.selectedindex)

        ' The first slot holding a position marks it, and any later slot with the same code lights
        ' that position's label. For example, if slots 3 and 5 both hold 6, then at y=3
        ' ConflictPos(6) becomes True, and at y=5 lblPos6 turns white on dark green.
        For y = 1 To 9
            Call DropDownPositions(HLineup(y), "H", y, HLineup(y + 10))
            ' Duplicates of codes 0, 1 and 10 are detected too, but they have no lblPos label, so
            ' nothing is highlighted for them.
            If ConflictPos(HLineup(y + 10)) = True Then
                If HLineup(y + 10) = 2 Then lblPos2.BackColor = Color.White : lblPos2.ForeColor = Color.DarkGreen
                If HLineup(y + 10) = 3 Then lblPos3.BackColor = Color.White : lblPos3.ForeColor = Color.DarkGreen
                If HLineup(y + 10) = 4 Then lblPos4.BackColor = Color.White : lblPos4.ForeColor = Color.DarkGreen
                If HLineup(y + 10) = 5 Then lblPos5.BackColor = Color.White : lblPos5.ForeColor = Color.DarkGreen
                If HLineup(y + 10) = 6 Then lblPos6.BackColor = Color.White : lblPos6.ForeColor = Color.DarkGreen
                If HLineup(y + 10) = 7 Then lblPos7.BackColor = Color.White : lblPos7.ForeColor = Color.DarkGreen
                If HLineup(y + 10) = 8 Then lblPos8.BackColor = Color.White : lblPos8.ForeColor = Color.DarkGreen
                If HLineup(y + 10) = 9 Then lblPos9.BackColor = Color.White : lblPos9.ForeColor = Color.DarkGreen
            Else
                ConflictPos(HLineup(y + 10)) = True
            End If
        Next

    End Sub

    ''' <summary>
    ''' Tab 0 shows the visitor; any other tab shows home. The diamond is cleared and then rebuilt
    ''' from the matching lineup array.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles TabControl1.SelectedIndexChanged

        Dim x As Short

        Call DropDownPositions(0, "clear", 0, 0)
        ' All ten slots are drawn here. The highest index read is 20, the last element the lineup
        ' arrays are used with.
        For x = 1 To 10
            If TabControl1.SelectedIndex = 0 Then
                Call DropDownPositions(VLineup(x), "V", x, VLineup(x + 10))
            Else
                Call DropDownPositions(HLineup(x), "H", x, HLineup(x + 10))
            End If
        Next
    End Sub

    ''' <summary>
    ''' The options are saved before they are shown again, so the display reflects what was just
    ''' stored.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click

        Call SaveOptions()
        Call ShowOptions()

    End Sub

    ''' <summary>
    ''' Loads the chosen preset lineup for the visiting team from xmlBB into VLineup, then redraws
    ''' the diamond and the team display.
    ''' </summary>
    Private Sub cboPresetV_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles cboPresetV.SelectionChangeCommitted

        ' LineupCurrentRecord is shared state, and it is updated even when index 0 is chosen and
        ' nothing is loaded.
        LineupCurrentRecord = cboPresetV.SelectedIndex
        Dim x As Short, y As Short, P As String = ""
        Dim RetroVal As Short, RealLP As Short

        If LineupCurrentRecord > 0 Then            ' index must be > 0 because index = 0 is a concatenation of all the lineups

            ' ========== start by setting all values to zero for the real lineup (vlineup & hlineup arrays) ===
            For x = 1 To 9
                ' Each slot is zeroed before lookup, so a slot whose player is not on the roster
                ' stays empty with position 0.
                VLineup(x) = 0
                VLineup(x + 10) = 0

                ' XPath positions are 1-based, so combo index n selects the nth LINEUP and the
                ' loop variable x selects the xth SLOT. The slot text is a player name, which
                ' FindPlayerRetro turns into the id stored in VLineup.
                P = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Visitor & "]/LINEUPS/LINEUP[" & LineupCurrentRecord & "]/SLOT[" & x & "]").InnerText.Trim
                RetroVal = stuff.FindPlayerRetro(P, PlayerList)

                ' Only the first 100 entries of roster row 1 are searched. A player found there is
                ' labelled and gets the slot's pos attribute as a position.
                For y = 1 To 100
                    If RetroVal = ListRosters(1, y) Then
                        Call LabelizePlayer(RetroVal, "V", x)
                        RealLP = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Visitor & "]/LINEUPS/LINEUP[" & LineupCurrentRecord & "]/SLOT[" & x & "]").Attributes("pos").InnerText.Trim)
                        ' With the DH checkbox cleared, a stored position of 10 becomes 0, leaving
                        ' that batter with no fielding position; any other code is kept as read.
                        If Not chkUseDH.Checked And RealLP = 10 Then RealLP = 0
                        VLineup(x) = RetroVal
                        VLineup(x + 10) = RealLP
                        Exit For
                    End If
                Next y
            Next x
            ' ================ set x,y for real lineup (vlineup array) =============
            For x = 1 To 9
                ' This runs only after all nine slots are filled, so every position is drawn from
                ' the finished array.
                Call DropDownPositions(VLineup(x), "V", x, VLineup(x + 10))
            Next
            ' ============== show name of custom lineup =============
            txtVLineupName.Text = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Visitor & "]/LINEUPS/LINEUP[" & LineupCurrentRecord & "]").Attributes("name").InnerText.Trim

            Call ShowTeam(Visitor)
        End If

    End Sub

    ''' <summary>
    ''' Mirror of the visitor handler. It reads TEAMDATA[Home], searches roster row 2 and fills
    ''' HLineup and txtHLineupName.
    ''' </summary>
    Private Sub cboPresetH_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles cboPresetH.SelectionChangeCommitted

        LineupCurrentRecord = cboPresetH.SelectedIndex
        Dim x As Short, y As Short, P As String = ""
        Dim RetroVal As Short, RealLP As Short

        If LineupCurrentRecord > 0 Then            ' index must be > 0 because index = 0 is a concatenation of all the lineups
            ' ========== start by setting all values to zero for the real lineup (vlineup & hlineup arrays) ===
            For x = 1 To 9
                HLineup(x) = 0
                HLineup(x + 10) = 0

                P = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Home & "]/LINEUPS/LINEUP[" & LineupCurrentRecord & "]/SLOT[" & x & "]").InnerText.Trim
                RetroVal = stuff.FindPlayerRetro(P, PlayerList)
                For y = 1 To 100
                    If RetroVal = ListRosters(2, y) Then
                        Call LabelizePlayer(RetroVal, "H", x)
                        RealLP = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Home & "]/LINEUPS/LINEUP[" & LineupCurrentRecord & "]/SLOT[" & x & "]").Attributes("pos").InnerText.Trim)
                        If Not chkUseDH.Checked And RealLP = 10 Then RealLP = 0
                        HLineup(x) = RetroVal
                        HLineup(x + 10) = RealLP
                        Exit For
                    End If
                Next y
            Next x
            ' ================ set x,y for real lineup (hlineup array) =============
            For x = 1 To 9
                Call DropDownPositions(HLineup(x), "H", x, HLineup(x + 10))
            Next
            ' ============== show name of custom lineup =============
            txtHLineupName.Text = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Home & "]/LINEUPS/LINEUP[" & LineupCurrentRecord & "]").Attributes("name").InnerText.Trim

            Call ShowTeam(Home)
        End If

    End Sub

    ''' <summary>
    ''' Replaces both lineups with the ones stored on the current scheduled game, if that game
    ''' carries them. It then checks eligibility, rebuilds the benches, runs the defense fixup and
    ''' redraws both diamonds.
    ''' </summary>
    Private Sub CheckScheduleLineup()
        Dim node As XmlElement
        Dim x As Short, PN As String = "", PV As Short
        Dim flagLineupExists As Boolean = False

        ' A zero game or record index means no scheduled game is selected, so both lineups are
        ' left untouched.
        If SchedCurrentGame = 0 Or SchedCurrentRecord = 0 Then Exit Sub
        node = xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & SchedCurrentRecord & "]/GAME[" & SchedCurrentGame & "]")
        ' Both attributes must exist. Field 0 of either one being "x" is then enough to load both.
        If node.HasAttribute("vLineup") And node.HasAttribute("hLineup") Then
            If stuff.TildaParser(node.Attributes("vLineup").InnerText.Trim, 20, 0) = "x" Then flagLineupExists = True
            If stuff.TildaParser(node.Attributes("hLineup").InnerText.Trim, 20, 0) = "x" Then flagLineupExists = True
        End If

        ' When no preset exists, the user only gets a message, and VLineup and HLineup keep their
        ' previous contents.
        If Not flagLineupExists Then
            txtInfo.Text = "This scheduled game does not have preset starting lineups.  The game may " & _
                                        "have been postponed due to a weather event, or you may be playing in a draft league."
            Exit Sub
        End If

        If flagLineupExists Then
            ' Each attribute is split by TildaParser. Fields 1–10 hold player names, converted to
            ' ids, and fields 11–20 hold position codes, copied straight to the same indices,
            ' which matches the lineup array layout.
            For x = 1 To 10
                PN = stuff.TildaParser(node.Attributes("vLineup").InnerText.Trim, 20, x)
                PV = stuff.FindPlayerRetro(PN, PlayerList)
                VLineup(x) = PV
            Next
            For x = 11 To 20
                ' Val returns 0 for a field that is not numeric, so a blank position field stores
                ' position 0.
                PV = Val(stuff.TildaParser(node.Attributes("vLineup").InnerText.Trim, 20, x))
                VLineup(x) = PV
            Next
            For x = 1 To 10
                PN = stuff.TildaParser(node.Attributes("hLineup").InnerText.Trim, 20, x)
                PV = stuff.FindPlayerRetro(PN, PlayerList)
                HLineup(x) = PV
            Next
            For x = 11 To 20
                PV = Val(stuff.TildaParser(node.Attributes("hLineup").InnerText.Trim, 20, x))
                HLineup(x) = PV
            Next
        End If

        Call CheckEligibleSched(Visitor, VLineup)
        Call CheckEligibleSched(Home, HLineup)

        ' ============ getting all non-preset lineup players on the appropriate bench/bp ========
        Call PopulateBench(1)
        ' The benches are built once before the defense fixup, so stuff.XXAutoFixDefense runs with
        ' current bench and bullpen arrays.
        Call PopulateBench(2)
        ' =====================================================================================

        Call stuff.XXAutoFixDefense()

        ' ============ update the visiting team diamond graphic ============================
        Dim y As Integer, z As Integer
        ' All ten slots are labelled when found in the first 100 roster entries, but only slots
        ' 1–9 get a position drop-down below.
        For x = 1 To 10
            PV = VLineup(x)
            For y = 1 To 100
                If PV = ListRosters(1, y) Then
                    Call LabelizePlayer(PV, "V", x)
                    Exit For
                End If
            Next
        Next
        ' DropDownPositions is first called with slot 0 for this team, and only then for the nine
        ' real slots.
        Call DropDownPositions(0, "V", 0, 0)
        For x = 1 To 9
            Call DropDownPositions(VLineup(x), "V", x, VLineup(x + 10))
        Next

        ' ============== update the home team diamond graphic ==============================
        For x = 1 To 10
            PV = HLineup(x)
            For z = 1 To 100
                If PV = ListRosters(2, z) Then
                    Call LabelizePlayer(PV, "H", x)
                    Exit For
                End If
            Next
        Next
        Call DropDownPositions(0, "H", 0, 0)
        For x = 1 To 9
            Call DropDownPositions(HLineup(x), "H", x, HLineup(x + 10))
        Next

        ' ============ set custom lineup names ===============
        txtVLineupName.Text = "Sched Lineup"
        txtHLineupName.Text = "Sched Lineup"

        ' ============ display updated lineups ===============
        Call ShowTeam(Visitor)
        Call ShowTeam(Home)

        ' The benches are rebuilt again from the lineup arrays as they stand at the end, after the
        ' eligibility checks and the defense fixup.
        Call PopulateBench(1)
        Call PopulateBench(2)

    End Sub

    ''' <summary>
    ''' x selects the team: 1 means the visitor, and any other value means home, which also indexes
    ''' ListRosters row 2. Players are packed from index 1 in roster order; bench and bullpen
    ''' entries past the last filled one stay 0.
    ''' </summary>
    Private Sub PopulateBench(ByVal x As Short)
        ' adds all roster players who aren't in the lineup to the appropriate bench/bullpen arrays
        Dim ThisPlayer As Short, flagIsOnLineup As Boolean
        Dim tempLineup(20) As Short
        Dim y As Short, z As Short, tempBench() As Short, tempBullpen() As Short

        ' These ReDim'd arrays are replaced by the assignments just below, so the clear and the
        ' fill act on the arrays taken from the team's bench and bullpen fields.
        ReDim tempBench(Dressed)
        ReDim tempBullpen(Dressed)
        If x = 1 Then
            tempLineup = VLineup
            tempBench = VBench
            tempBullpen = VBullpen
        Else : tempLineup = HLineup
            tempBench = HBench
            tempBullpen = HBullpen
        End If

        ' Index 0 is left alone. The arrays must have at least Dressed+1 elements, or Array.Clear
        ' throws.
        Array.Clear(tempBench, 1, Dressed)
        Array.Clear(tempBullpen, 1, Dressed)

        Dim y1 As Short, z1 As Short
        For y = 1 To Dressed
            ThisPlayer = ListRosters(x, y)
            ' A zero roster entry counts as False, so empty roster slots are skipped.
            If ThisPlayer Then
                flagIsOnLineup = False
                ' Only the player half of the lineup (slots 1–10) is compared. The position codes
                ' at 11–20 are never matched against player ids.
                For z = 1 To 10
                    If ThisPlayer = tempLineup(z) Then
                        flagIsOnLineup = True
                        Exit For
                    End If
                Next
                If flagIsOnLineup = False Then
                    ' A player for whom FindPos with position "1" returns 0 goes to the bench. Any
                    ' other result sends the player to the bullpen.
                    If stuff.FindPos(ThisPlayer, "1") = 0 Then
                        y1 = y1 + 1 : tempBench(y1) = ThisPlayer
                    Else : z1 = z1 + 1 : tempBullpen(z1) = ThisPlayer
                    End If
                End If
            End If
        Next

        ' The filled arrays are stored back into the team's bench and bullpen fields.
        If x = 1 Then
            VBench = tempBench : VBullpen = tempBullpen
        Else : HBench = tempBench : HBullpen = tempBullpen
        End If


    End Sub

    ''' <summary>
    ''' Copies every option control into the /USER/SETTINGS nodes of xmlUser and then writes the
    ''' file. Each node must already exist; a missing one throws before the save, leaving earlier
    ''' changes only in memory.
    ''' </summary>
    Private Sub btnSaveSettings_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles btnSaveSettings.Click, btnSaveSettings2.Click
        Dim node As XmlElement

        ' The attribute is set before this element's InnerText is assigned further down. Setting
        ' InnerText replaces only child nodes, so the attribute survives.
        node = xmlUser.SelectSingleNode("/USER/SETTINGS/ManualDiceRoll")
        If chkDisplayResultOnWinner.Checked = True Then
            node.SetAttribute("displayRNonWinningPlayer", "1")
        Else : node.SetAttribute("displayRNonWinningPlayer", "0")
        End If

        node = xmlUser.SelectSingleNode("/USER/SETTINGS/UseInjuries")
        ' A stored 0 stands for off. If the box is checked with a count of 0, the saved value
        ' reads the same as unchecked.
        If chkUsePitcherOverageRules.Checked = True Then
            node.SetAttribute("UsePOverusage", numOverusage.Value.ToString)
        Else : node.SetAttribute("UsePOverusage", "0")
        End If

        If chkDeadBallEra.Checked = True Then
            xmlUser.SelectSingleNode("/USER/SETTINGS/DeadBallEra").InnerText = numDeadBallEraRun.Value.ToString
        Else : xmlUser.SelectSingleNode("/USER/SETTINGS/DeadBallEra").InnerText = 0
        End If

        ' The 1 and 0 integers are implicitly converted to the strings "1" and "0" when assigned
        ' to InnerText.
        If chkCompileImmediately.Checked = True Then xmlUser.SelectSingleNode("/USER/SETTINGS/CompileStats").InnerText = 1 _
        Else xmlUser.SelectSingleNode("/USER/SETTINGS/CompileStats").InnerText = 0

        If chkDeleteAfterCompile.Checked = True Then xmlUser.SelectSingleNode("/USER/SETTINGS/DeleteStats").InnerText = 1 _
        Else xmlUser.SelectSingleNode("/USER/SETTINGS/DeleteStats").InnerText = 0

        If chkAutPlace.Checked = True Then xmlUser.SelectSingleNode("/USER/SETTINGS/AutoPlace").InnerText = 1 _
        Else xmlUser.SelectSingleNode("/USER/SETTINGS/AutoPlace").InnerText = 0

        If chkHold.Checked = True Then xmlUser.SelectSingleNode("/USER/SETTINGS/AutoHold").InnerText = 1 _
        Else xmlUser.SelectSingleNode("/USER/SETTINGS/AutoHold").InnerText = 0

        If chkFirstNames.Checked = True Then xmlUser.SelectSingleNode("/USER/SETTINGS/DisplayFirst").InnerText = 1 _
        Else xmlUser.SelectSingleNode("/USER/SETTINGS/DisplayFirst").InnerText = 0

        If chkManualDiceRoll.Checked = True Then xmlUser.SelectSingleNode("/USER/SETTINGS/ManualDiceRoll").InnerText = 1 _
        Else xmlUser.SelectSingleNode("/USER/SETTINGS/ManualDiceRoll").InnerText = 0

        If chkBallStrike.Checked = True Then xmlUser.SelectSingleNode("/USER/SETTINGS/UseBallStrikeInfluence").InnerText = 1 _
        Else xmlUser.SelectSingleNode("/USER/SETTINGS/UseBallStrikeInfluence").InnerText = 0

        ' ======================================================================
        If chkDisplayPitcher.Checked = True Then
            xmlUser.SelectSingleNode("/USER/SETTINGS/DisplayPitcher").InnerText = 1
            ' If display is on but neither radio button is checked, DisplayPitcherPos keeps
            ' whatever value it already had.
            If rdoPitcherCenter.Checked = True Then xmlUser.SelectSingleNode("/USER/SETTINGS/DisplayPitcherPos").InnerText = 1
            If rdoPitcherRight.Checked = True Then xmlUser.SelectSingleNode("/USER/SETTINGS/DisplayPitcherPos").InnerText = 2
        Else : xmlUser.SelectSingleNode("/USER/SETTINGS/DisplayPitcher").InnerText = 0
            xmlUser.SelectSingleNode("/USER/SETTINGS/DisplayPitcherPos").InnerText = 0
            rdoPitcherCenter.Checked = False
            rdoPitcherRight.Checked = False
        End If
        ' =======================================================================================

        If chkInjuries.Checked = True Then xmlUser.SelectSingleNode("/USER/SETTINGS/UseInjuries").InnerText = 1 _
        Else xmlUser.SelectSingleNode("/USER/SETTINGS/UseInjuries").InnerText = 0

        If chkDisplayFielder.Checked = True Then xmlUser.SelectSingleNode("/USER/SETTINGS/DisplayFielder").InnerText = 1 _
        Else xmlUser.SelectSingleNode("/USER/SETTINGS/DisplayFielder").InnerText = 0

        If chkUseScheduleLineups.Checked = True Then xmlUser.SelectSingleNode("/USER/SETTINGS/UseScheduleLineups").InnerText = 1 _
        Else xmlUser.SelectSingleNode("/USER/SETTINGS/UseScheduleLineups").InnerText = 0

        If chkUseAsPlayedSchedule.Checked = True Then xmlUser.SelectSingleNode("/USER/SETTINGS/UseAsPlayedSchedule").InnerText = 1 _
        Else xmlUser.SelectSingleNode("/USER/SETTINGS/UseAsPlayedSchedule").InnerText = 0

        If chkUseWeatherOuts.Checked = True Then xmlUser.SelectSingleNode("/USER/SETTINGS/UseWeatherOuts").InnerText = 1 _
        Else xmlUser.SelectSingleNode("/USER/SETTINGS/UseWeatherOuts").InnerText = 0

        If chkUseAutoPlayGraphics.Checked = True Then xmlUser.SelectSingleNode("/USER/SETTINGS/UseAutoPlayGraphics").InnerText = 1 _
        Else xmlUser.SelectSingleNode("/USER/SETTINGS/UseAutoPlayGraphics").InnerText = 0

        ' These Decimal values are converted to text with the current culture's formatting.
        xmlUser.SelectSingleNode("/USER/SETTINGS/FbBrkBonus").InnerText = numFbBrkBonus.Value


        xmlUser.SelectSingleNode("/USER/SETTINGS/PBPDelay").InnerText = numPBPDelayNormal.Value
        xmlUser.SelectSingleNode("/USER/SETTINGS/PBPDelayAutoPlay").InnerText = numPBPDelayAutoPlay.Value
        xmlUser.SelectSingleNode("/USER/SETTINGS/PBPDelaySchedule").InnerText = numPBPDelaySchedule.Value
        ' The invariant culture always writes a "." decimal point, so a size like 9.75 reads back
        ' the same under any locale.
        xmlUser.SelectSingleNode("/USER/SETTINGS/SizePBPFont").InnerText = lblFont.Font.Size.ToString(System.Globalization.CultureInfo.InvariantCulture)
        If rdoPBPHighlightYes.Checked = True Then xmlUser.SelectSingleNode("/USER/SETTINGS/SizePBPHighlight").InnerText = 1 Else xmlUser.SelectSingleNode("/USER/SETTINGS/SizePBPHighlight").InnerText = 0

        ' Nothing reaches disk until this single save at the end.
        xmlUser.Save(UserFile)

    End Sub

    ''' <summary>
    ''' Only the first visitor lineup slot is reset before closing; every other lineup value keeps
    ''' its contents.
    ''' </summary>
    Private Sub tbBtnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbBtnCancel.Click

        VLineup(1) = 0 : Me.Close()

    End Sub
End Class
