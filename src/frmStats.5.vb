' Lets the user pick a batter, pitcher or fielder from the current team's roster, view that
' player's stats from the league XML document, and add to or overwrite them by hand. The roster
' combos are filled by scanning up to 100 PLAYER slots of the current TEAMDATA and skipping zero
' entries. A combo index maps back to a player record either by repeating that scan
' (PlayerListRecord) or through the PitcherList array, which is filled in step with cboPitcher.
' Selection handlers store the record in PlayerCurrentRecord, which the position combo reuses, and
' set AllowEdit, which the batting add button clears after each add. Both save buttons load stats
' with GetStat, change both arrays, write them back with PutStat, save with SaveBBFile and
' redisplay.
Partial Public Class frmStats
    Inherits System.Windows.Forms.Form

    Private Sub cboPlayer_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cboPlayer.SelectionChangeCommitted
        Dim xSelect As Short
        ' With no selection SelectedIndex is -1, so xSelect becomes 0 and the handler exits;
        ' otherwise xSelect is the 1-based entry number PlayerListRecord expects.
        xSelect = cboPlayer.SelectedIndex + 1
        If xSelect < 1 Then Exit Sub
        PlayerCurrentRecord = PlayerListRecord(xSelect)
        If PlayerCurrentRecord = 0 Then Exit Sub
        ShowIndBatter(PlayerCurrentRecord, TeamInitials(TeamCurrentRecord))
        ' Lets btnAddtoStats accept one add for this newly chosen player.
        AllowEdit = True
    End Sub
    Private Sub PopulatePlayerList()
        Dim iCount As Integer, xPlayer As Short
        ' Both combos are rebuilt from the same scan, so combo index i in either one maps to
        ' PlayerListRecord(i + 1).
        cboPlayer.Items.Clear()
        cboFielder.Items.Clear()
        For iCount = 1 To 100
            xPlayer = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/PLAYERS/PLAYER[" & iCount & "]").InnerText.Trim)
            ' A slot whose text is empty or non-numeric gives Val 0 and is skipped;
            ' PlayerListRecord skips the same slots, which keeps the combo indexes aligned.
            If xPlayer = 0 Then Continue For
            cboPlayer.Items.Add(ExtractFirstName(xPlayer) & " " & ExtractLastName(xPlayer))
            cboFielder.Items.Add(ExtractFirstName(xPlayer) & " " & ExtractLastName(xPlayer))
        Next iCount
    End Sub
    ''' <summary>
    ''' Returns the record number of the nth entry built by PopulatePlayerList, or 0 if there is none.
    ''' </summary>
    Private Function PlayerListRecord(ByVal xEntry As Short) As Short
        ' Repeats PopulatePlayerList's scan and counts down xEntry on each nonzero slot. With
        ' slots 1=0, 2=57, 3=0, 4=12 and xEntry 2, slot 2 leaves 1 and slot 4 reaches 0, so 12 is
        ' returned.
        Dim iCount As Integer, xPlayer As Short
        For iCount = 1 To 100
            xPlayer = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/PLAYERS/PLAYER[" & iCount & "]").InnerText.Trim)
            If xPlayer = 0 Then Continue For
            xEntry = xEntry - 1
            If xEntry = 0 Then Return xPlayer
        Next iCount
        ' Reached when fewer than xEntry nonzero slots exist; every caller exits or falls back on
        ' 0.
        Return 0
    End Function
    Private Sub PopulatePitcherList()
        Dim xSelect As Short
        Dim iCount, xPlayer As Short
        ' PitcherList is filled from index 1 in the same order as cboPitcher, so combo index i
        ' maps to PitcherList(i + 1).
        cboPitcher.Items.Clear()
        For iCount = 1 To 100
            xPlayer = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/PLAYERS/PLAYER[" & iCount & "]").InnerText.Trim)
            If xPlayer = 0 Then Continue For
            ' Only players for whom FindPos(xPlayer, "1") is nonzero are listed.
            If FindPos(xPlayer, "1") = 0 Then Continue For
            ' xSelect starts at 0, so the first pitcher lands in PitcherList(1), matching combo
            ' index 0.
            xSelect = xSelect + 1
            PitcherList(xSelect) = xPlayer
            cboPitcher.Items.Add(ExtractFirstName(xPlayer) & " " & ExtractLastName(xPlayer))
        Next iCount
    End Sub
    Private Sub cboPitcher_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cboPitcher.SelectionChangeCommitted
        Dim xselect As Short
        xselect = cboPitcher.SelectedIndex + 1
        If xselect < 1 Then Exit Sub
        ' Uses the array built by PopulatePitcherList, not a rescan, because pitchers are a
        ' filtered subset of the roster.
        PlayerCurrentRecord = PitcherList(xselect)
        If PlayerCurrentRecord = 0 Then Exit Sub
        ShowIndPitcher(PlayerCurrentRecord, TeamInitials(TeamCurrentRecord))
        AllowEdit = True
    End Sub
    Private Sub cboFielder_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cboFielder.SelectionChangeCommitted
        Dim xPosition As Short, xNewPos As Short, xSelect As Short
        ' Same index-to-entry mapping as cboPlayer, since both combos are filled by one loop.
        xSelect = cboFielder.SelectedIndex + 1
        If xSelect < 1 Then Exit Sub
        PlayerCurrentRecord = PlayerListRecord(xSelect)
        ' A selection with no matching player record is kept only when its text equals the team
        ' name box; that choice shows team fielding.
        If PlayerCurrentRecord = 0 Then
            If cboFielder.Text = tbTxtTeamName.Text.Trim Then
                PlayerCurrentRecord = 0
            Else
                Exit Sub
            End If
        End If
        If PlayerCurrentRecord = 0 Then
            ' Team fielding is shown as position 10 using TeamCurrentRecord, and AllowEdit is
            ' cleared so btnAddtoStats refuses until a player is chosen or Allow Multiple Edits is
            ' checked.
            xNewPos = 10
            cboPosition.SelectedIndex = xNewPos - 1
            ShowIndFielder(TeamCurrentRecord, xNewPos, TeamInitials(TeamCurrentRecord))
            AllowEdit = False
        Else
            ' xPosition starts at 0. For each position 1 to 9 in turn, if FindPos exceeds the
            ' running xPosition, that position becomes xNewPos and xPosition is reset to the value
            ' TildaParser takes from that position's FIELD/POS entry. For example, FindPos 5 for
            ' "2" beats 0 and sets xPosition to, say, 30; FindPos 3 for "6" then fails, so
            ' position 2 is kept.
            If FindPos(PlayerCurrentRecord, "1") > xPosition Then
                xNewPos = 1
                xPosition = Val(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/FIELD/POS[" & xNewPos & "]").InnerText.Trim, 10 + 2, 1))
            End If
            If FindPos(PlayerCurrentRecord, "2") > xPosition Then
                xNewPos = 2
                xPosition = Val(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/FIELD/POS[" & xNewPos & "]").InnerText.Trim, 10 + 2, 1))
            End If
            If FindPos(PlayerCurrentRecord, "3") > xPosition Then
                xNewPos = 3
                xPosition = Val(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/FIELD/POS[" & xNewPos & "]").InnerText.Trim, 10 + 2, 1))
            End If
            If FindPos(PlayerCurrentRecord, "4") > xPosition Then
                xNewPos = 4
                xPosition = Val(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/FIELD/POS[" & xNewPos & "]").InnerText.Trim, 10 + 2, 1))
            End If
            If FindPos(PlayerCurrentRecord, "5") > xPosition Then
                xNewPos = 5
                xPosition = Val(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/FIELD/POS[" & xNewPos & "]").InnerText.Trim, 10 + 2, 1))
            End If
            If FindPos(PlayerCurrentRecord, "6") > xPosition Then
                xNewPos = 6
                xPosition = Val(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/FIELD/POS[" & xNewPos & "]").InnerText.Trim, 10 + 2, 1))
            End If
            If FindPos(PlayerCurrentRecord, "7") > xPosition Then
                xNewPos = 7
                xPosition = Val(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/FIELD/POS[" & xNewPos & "]").InnerText.Trim, 10 + 2, 1))
            End If
            If FindPos(PlayerCurrentRecord, "8") > xPosition Then
                xNewPos = 8
                xPosition = Val(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/FIELD/POS[" & xNewPos & "]").InnerText.Trim, 10 + 2, 1))
            End If
            If FindPos(PlayerCurrentRecord, "9") > xPosition Then
                xNewPos = 9
                xPosition = Val(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/FIELD/POS[" & xNewPos & "]").InnerText.Trim, 10 + 2, 1))
            End If
            ' If no test passed, xNewPos is still 0, so the index set is -1, which clears the
            ' combo, and ShowIndFielder receives position 0.
            cboPosition.SelectedIndex = xNewPos - 1
            ShowIndFielder(PlayerCurrentRecord, xNewPos, TeamInitials(TeamCurrentRecord))
            AllowEdit = True
        End If
    End Sub
    Private Sub cboPosition_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cboPosition.SelectionChangeCommitted
        Dim xSelect As Short
        xSelect = cboPosition.SelectedIndex + 1
        If xSelect < 1 Then Exit Sub
        ' Reuses whatever PlayerCurrentRecord the last player, pitcher or fielder selection left,
        ' showing that record at the chosen position.
        ShowIndFielder(PlayerCurrentRecord, xSelect, TeamInitials(TeamCurrentRecord))
    End Sub
    Private Sub btnAddtoStats_Click(sender As Object, e As EventArgs) Handles btnAddtoStats.Click
        Dim xSelect As Short
        Dim StatB1() As Integer, StatB2() As Integer
        ' Indexes 0 to 400 cover the base slots and the 100-apart split blocks written below.
        ReDim StatB1(400)
        ReDim StatB2(400)
        xSelect = cboPlayer.SelectedIndex + 1
        If xSelect < 1 Then Exit Sub
        ' The record is derived from cboPlayer again rather than taken from PlayerCurrentRecord,
        ' so a later fielder or pitcher pick cannot redirect the add.
        PlayerCurrentRecord = PlayerListRecord(xSelect)
        If PlayerCurrentRecord = 0 Then Exit Sub
        ' AllowEdit is cleared after every add, so a second add for the same player needs a fresh
        ' selection or the Allow Multiple Edits box.
        If AllowEdit = False And chkAllowMultipleEdits.Checked = False Then
            MsgBox("You are attempting to edit the same player twice in a succession.  This is now allowed without checking Allow Multiple Edits.")
            Exit Sub
        End If
        ' xSelect is reused as a block offset: 0 writes the split stats to the left block, 100 to
        ' the right block.
        If rdoAddToLeft.Checked = True Then xSelect = 0 Else xSelect = 100
        ' Existing values are loaded first so the typed amounts accumulate onto them.
        GetStat(False, PlayerCurrentRecord, StatB1, StatB2, TeamInitials(TeamCurrentRecord))

        ' Val of a blank box is 0, so empty fields add nothing. Only the slots that include
        ' xSelect move between blocks; G, GS, SB, CS, SAC, SF, HBP and GIDP always go to fixed
        ' slots.
        StatB1(70 + 1) = StatB1(70 + 1) + Val(txtAddG.Text)
        StatB1(70 + 2) = StatB1(70 + 2) + Val(txtAddGS.Text)
        ' With the right block chosen, AB goes to slot 180 and, below, hits go to 119.
        StatB1(80 + xSelect) = StatB1(80 + xSelect) + Val(txtAddAB.Text)
        StatB1(30 + 1 + xSelect) = StatB1(30 + 1 + xSelect) + Val(txtAddRuns.Text)
        StatB1(18 + 1 + xSelect) = StatB1(18 + 1 + xSelect) + Val(txtAddHits.Text)
        StatB1(28 + 1 + xSelect) = StatB1(28 + 1 + xSelect) + Val(txtAddDO.Text)
        StatB1(38 + 1 + xSelect) = StatB1(38 + 1 + xSelect) + Val(txtAddTR.Text)
        StatB1(48 + 1 + xSelect) = StatB1(48 + 1 + xSelect) + Val(txtAddHR.Text)
        StatB1(49 + 1 + xSelect) = StatB1(49 + 1 + xSelect) + Val(txtAddRBI.Text)
        StatB1(43 + 1 + xSelect) = StatB1(43 + 1 + xSelect) + Val(txtAddBB.Text)
        StatB1(42 + 1 + xSelect) = StatB1(42 + 1 + xSelect) + Val(txtAddSO.Text)
        StatB1(31 + 1) = StatB1(31 + 1) + Val(txtAddSB.Text)
        StatB1(33 + 1) = StatB1(33 + 1) + Val(txtAddCS.Text)
        StatB1(35 + 1) = StatB1(35 + 1) + Val(txtAddSAC.Text)
        StatB1(60) = StatB1(60) + Val(txtAddSF.Text)
        StatB1(45) = StatB1(45) + Val(txtAddHBP.Text)
        StatB1(60 + 1) = StatB1(60 + 1) + Val(txtAddGIDP.Text)

        ' The same amounts are added to StatB2, so both arrays change by equal increments.
        StatB2(70 + 1) = StatB2(70 + 1) + Val(txtAddG.Text)
        StatB2(70 + 2) = StatB2(70 + 2) + Val(txtAddGS.Text)
        StatB2(80 + xSelect) = StatB2(80 + xSelect) + Val(txtAddAB.Text)
        StatB2(30 + 1 + xSelect) = StatB2(30 + 1 + xSelect) + Val(txtAddRuns.Text)
        StatB2(18 + 1 + xSelect) = StatB2(18 + 1 + xSelect) + Val(txtAddHits.Text)
        StatB2(28 + 1 + xSelect) = StatB2(28 + 1 + xSelect) + Val(txtAddDO.Text)
        StatB2(38 + 1 + xSelect) = StatB2(38 + 1 + xSelect) + Val(txtAddTR.Text)
        StatB2(48 + 1 + xSelect) = StatB2(48 + 1 + xSelect) + Val(txtAddHR.Text)
        StatB2(49 + 1 + xSelect) = StatB2(49 + 1 + xSelect) + Val(txtAddRBI.Text)
        StatB2(43 + 1 + xSelect) = StatB2(43 + 1 + xSelect) + Val(txtAddBB.Text)
        StatB2(42 + 1 + xSelect) = StatB2(42 + 1 + xSelect) + Val(txtAddSO.Text)
        StatB2(31 + 1) = StatB2(31 + 1) + Val(txtAddSB.Text)
        StatB2(33 + 1) = StatB2(33 + 1) + Val(txtAddCS.Text)
        StatB2(35 + 1) = StatB2(35 + 1) + Val(txtAddSAC.Text)
        StatB2(60) = StatB2(60) + Val(txtAddSF.Text)
        StatB2(45) = StatB2(45) + Val(txtAddHBP.Text)
        StatB2(60 + 1) = StatB2(60 + 1) + Val(txtAddGIDP.Text)

        ' Cleared before the write so that even a failed save cannot be followed by a repeat click
        ' that adds again.
        AllowEdit = False
        PutStat(False, PlayerCurrentRecord, StatB1, StatB2, TeamInitials(TeamCurrentRecord))
        SaveBBFile(xmlBB, BBFile)
        ShowIndBatter(PlayerCurrentRecord, TeamInitials(TeamCurrentRecord))
        ' Returns focus to the first entry box for the next add.
        txtAddG.Focus()
    End Sub
    Private Sub btnSaveHandStatsP_Click(sender As Object, e As EventArgs) Handles btnSaveHandStatsP.Click
        Dim xSelect As Short
        Dim StatP1() As Integer, StatP2() As Integer
        ReDim StatP1(400)
        ReDim StatP2(400)
        ' Unlike the batting button, this one has no AllowEdit check and overwrites values instead
        ' of adding to them.
        xSelect = cboPitcher.SelectedIndex + 1
        If xSelect < 1 Then Exit Sub
        PlayerCurrentRecord = PitcherList(xSelect)
        If PlayerCurrentRecord = 0 Then Exit Sub
        GetStat(False, PlayerCurrentRecord, StatP1, StatP2, TeamInitials(TeamCurrentRecord))
        ' Innings are stored as outs: 45 full innings and 2 extra outs give 45 * 3 + 2 = 137.
        StatP1(70) = Val(txtStatIPBigTot.Text) * 3 + Val(txtStatIPSmallTot.Text)

        ' The vs-LHB block sits in 2xx and the vs-RHB block at the same offsets 100 higher, so 219
        ' pairs with 319, 244 with 344, and so on.
        StatP1(219) = Val(txtStatPHitsL.Text)
        StatP1(244) = Val(txtStatPBBL.Text)
        StatP1(243) = Val(txtStatPSOL.Text)
        StatP1(245) = Val(txtStatPHBL.Text)
        StatP1(249) = Val(txtStatPHRL.Text)
        StatP1(240) = Val(txtStatBFL.Text)
        StatP1(269) = Val(txtStatPitchL.Text)

        StatP1(319) = Val(txtStatPHitsR.Text)
        StatP1(344) = Val(txtStatPBBR.Text)
        StatP1(343) = Val(txtStatPSOR.Text)
        StatP1(345) = Val(txtStatPHBR.Text)
        StatP1(349) = Val(txtStatPHRR.Text)
        StatP1(340) = Val(txtStatBFR.Text)
        StatP1(369) = Val(txtStatPitchR.Text)

        StatP1(70 + 1) = Val(txtStatPGtot.Text)
        StatP1(70 + 2) = Val(txtStatPGStot.Text)
        StatP1(60 + 2) = Val(txtStatPRuns.Text)
        StatP1(60 + 3) = Val(txtStatPER.Text)

        StatP1(79 + 2) = Val(txtStatWins.Text)
        StatP1(79 + 3) = Val(txtStatLoss.Text)
        StatP1(79 + 4) = Val(txtStatSaves.Text)
        ' Wild pitches and balks sit in the vs-LHB/vs-RHB blocks, shown as 241 + 341 and 246 +
        ' 346, so the typed total goes to the left block and the right one is cleared.
        StatP1(241) = Val(txtStatWP.Text)
        StatP1(246) = Val(txtStatBK.Text)
        StatP1(341) = 0
        StatP1(346) = 0
        StatP1(79 + 5) = Val(txtStatCG.Text)
        StatP1(79 + 6) = Val(txtStatSHO.Text)

        ' StatP2 receives exactly the values written to StatP1, so both arrays hold the typed
        ' totals.
        StatP2(70) = Val(txtStatIPBigTot.Text) * 3 + Val(txtStatIPSmallTot.Text)

        StatP2(219) = Val(txtStatPHitsL.Text)
        StatP2(244) = Val(txtStatPBBL.Text)
        StatP2(243) = Val(txtStatPSOL.Text)
        StatP2(245) = Val(txtStatPHBL.Text)
        StatP2(249) = Val(txtStatPHRL.Text)
        StatP2(240) = Val(txtStatBFL.Text)
        StatP2(269) = Val(txtStatPitchL.Text)

        StatP2(319) = Val(txtStatPHitsR.Text)
        StatP2(344) = Val(txtStatPBBR.Text)
        StatP2(343) = Val(txtStatPSOR.Text)
        StatP2(345) = Val(txtStatPHBR.Text)
        StatP2(349) = Val(txtStatPHRR.Text)
        StatP2(340) = Val(txtStatBFR.Text)
        StatP2(369) = Val(txtStatPitchR.Text)

        StatP2(70 + 1) = Val(txtStatPGtot.Text)
        StatP2(70 + 2) = Val(txtStatPGStot.Text)
        StatP2(60 + 2) = Val(txtStatPRuns.Text)
        StatP2(60 + 3) = Val(txtStatPER.Text)

        StatP2(79 + 2) = Val(txtStatWins.Text)
        StatP2(79 + 3) = Val(txtStatLoss.Text)
        StatP2(79 + 4) = Val(txtStatSaves.Text)
        StatP2(241) = Val(txtStatWP.Text)
        StatP2(246) = Val(txtStatBK.Text)
        StatP2(341) = 0
        StatP2(346) = 0
        StatP2(79 + 5) = Val(txtStatCG.Text)
        StatP2(79 + 6) = Val(txtStatSHO.Text)

        ' Slots not set above keep the values GetStat loaded, because the arrays are written back
        ' whole.
        PutStat(False, PlayerCurrentRecord, StatP1, StatP2, TeamInitials(TeamCurrentRecord))
        SaveBBFile(xmlBB, BBFile)
        ShowIndPitcher(PlayerCurrentRecord, TeamInitials(TeamCurrentRecord))
    End Sub
End Class
