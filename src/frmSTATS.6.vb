' Overwrites or adds to a fielder's or pitcher's stored statistics, and shows league standings as
' a web page. Each stat handler turns the chosen combo box entry into a record number, loads that
' record's stat array and the team's array through GetStat, changes matching slots in both, and
' writes them back with PutStat. It then saves the league XML with SaveBBFile and redisplays the
' record. The two add handlers share the AllowEdit flag, which each add clears, so a second add in
' a row is refused unless the matching Allow Multiple Edits box is checked.
Imports System.Xml

Partial Public Class frmStats
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Replaces, rather than adds to, the stored fielding values with the typed ones, in both the
    ''' player and team arrays. Slots are laid out as 50+position games, 100+position putouts,
    ''' 200+position assists and 300+position errors, with slot 42 for PB. For example, position 3
    ''' writes to slots 53, 103, 203 and 303. This handler neither checks nor clears AllowEdit.
    ''' </summary>
    Private Sub btnSaveHandStatsField_Click(sender As Object, e As EventArgs) Handles btnSaveHandStatsField.Click
        Dim FielderIndex, PosIndex As Short

        ' SelectedIndex is -1 when nothing is chosen, so these indexes become 0 and the guards
        ' below exit.
        FielderIndex = cboFielder.SelectedIndex + 1
        PosIndex = cboPosition.SelectedIndex + 1
        ' Bounds of 400 give slots 0 to 400, which covers the highest slot used, 300+position.
        Dim AddStats(400) As Integer
        Dim TeamStats(400) As Integer

        If FielderIndex < 1 Then Exit Sub
        PlayerCurrentRecord = PlayerListRecord(FielderIndex)
        ' Position 10 edits the team's own record, so a missing player record is allowed only in
        ' that case.
        If PlayerCurrentRecord < 1 And PosIndex <> 10 Then Exit Sub

        If PosIndex < 1 Then Exit Sub
        ' The team record keeps its fielding totals in slot 1 of each block (51, 101, 201, 301)
        ' and is read with the True flag and TeamCurrentRecord.
        If PosIndex = 10 Then
            GetStat(True, TeamCurrentRecord, AddStats, TeamStats, TeamInitials(TeamCurrentRecord))

            ' Val gives 0 for blank or non-numeric text, so an empty box stores zero.
            AddStats(50 + 1) = Val(txtFieldG.Text)
            AddStats(100 + 1) = Val(txtFieldPO.Text)
            AddStats(200 + 1) = Val(txtFieldA.Text)
            AddStats(300 + 1) = Val(txtFieldE.Text)
            AddStats(42) = Val(txtFieldPB.Text) 'PB

            TeamStats(50 + 1) = Val(txtFieldG.Text)
            TeamStats(100 + 1) = Val(txtFieldPO.Text)
            TeamStats(200 + 1) = Val(txtFieldA.Text)
            TeamStats(300 + 1) = Val(txtFieldE.Text)
            TeamStats(42) = Val(txtFieldPB.Text) 'PB

            PutStat(True, TeamCurrentRecord, AddStats, TeamStats, TeamInitials(TeamCurrentRecord))

            ' The file is saved only after PutStat, so the saved XML and the redisplay both
            ' reflect the new values.
            SaveBBFile(xmlBB, BBFile)
            ShowIndFielder(TeamCurrentRecord, PosIndex, TeamInitials(TeamCurrentRecord))
        Else

            GetStat(False, PlayerCurrentRecord, AddStats, TeamStats, TeamInitials(TeamCurrentRecord))

            AddStats(50 + PosIndex) = Val(txtFieldG.Text)
            AddStats(100 + PosIndex) = Val(txtFieldPO.Text)
            AddStats(200 + PosIndex) = Val(txtFieldA.Text)
            AddStats(300 + PosIndex) = Val(txtFieldE.Text)
            AddStats(42) = Val(txtFieldPB.Text) 'PB

            TeamStats(50 + PosIndex) = Val(txtFieldG.Text)
            TeamStats(100 + PosIndex) = Val(txtFieldPO.Text)
            TeamStats(200 + PosIndex) = Val(txtFieldA.Text)
            TeamStats(300 + PosIndex) = Val(txtFieldE.Text)
            TeamStats(42) = Val(txtFieldPB.Text) 'PB

            PutStat(False, PlayerCurrentRecord, AddStats, TeamStats, TeamInitials(TeamCurrentRecord))

            SaveBBFile(xmlBB, BBFile)
            ShowIndFielder(PlayerCurrentRecord, PosIndex, TeamInitials(TeamCurrentRecord))
        End If
    End Sub
    ''' <summary>
    ''' Adds the typed amounts to the stored fielding totals for the chosen position. For example,
    ''' 12 stored putouts at position 3 (slot 103) plus 4 typed gives 16. Slot 42 (PB) is left
    ''' unchanged here.
    ''' </summary>
    Private Sub btnAddtoStatsField_Click(sender As Object, e As EventArgs) Handles btnAddtoStatsField.Click
        Dim FielderIndex, PosIndex As Short

        FielderIndex = cboFielder.SelectedIndex + 1
        PosIndex = cboPosition.SelectedIndex + 1
        Dim AddStats(400) As Integer
        Dim TeamStats(400) As Integer

        If FielderIndex < 1 Then Exit Sub
        PlayerCurrentRecord = PlayerListRecord(FielderIndex)

        If PlayerCurrentRecord < 1 And PosIndex <> 10 Then Exit Sub
        If PosIndex < 1 Then Exit Sub

        ' Every add handler clears AllowEdit, so two adds in a row are refused unless the box is
        ' checked.
        If AllowEdit = False And chkAllowMultipleEditsFielder.Checked = False Then
            MsgBox("You are attempting to edit the same player twice in succession.  This is now allowed without checking Allow Multiple Edits.")
            Exit Sub
        End If

        If PosIndex = 10 Then
            ' The flag is cleared before the write, so the next add click hits the guard above.
            AllowEdit = False
            GetStat(True, TeamCurrentRecord, AddStats, TeamStats, TeamInitials(TeamCurrentRecord))

            AddStats(50 + 1) = AddStats(50 + 1) + Val(txtFieldAddG.Text)
            AddStats(100 + 1) = AddStats(100 + 1) + Val(txtFieldAddPO.Text)
            AddStats(200 + 1) = AddStats(200 + 1) + Val(txtFieldAddA.Text)
            AddStats(300 + 1) = AddStats(300 + 1) + Val(txtFieldAddE.Text)

            TeamStats(50 + 1) = TeamStats(50 + 1) + Val(txtFieldAddG.Text)
            TeamStats(100 + 1) = TeamStats(100 + 1) + Val(txtFieldAddPO.Text)
            TeamStats(200 + 1) = TeamStats(200 + 1) + Val(txtFieldAddA.Text)
            TeamStats(300 + 1) = TeamStats(300 + 1) + Val(txtFieldAddE.Text)

            PutStat(True, TeamCurrentRecord, AddStats, TeamStats, TeamInitials(TeamCurrentRecord))

            SaveBBFile(xmlBB, BBFile)
            ShowIndFielder(TeamCurrentRecord, PosIndex, TeamInitials(TeamCurrentRecord))
        Else
            AllowEdit = False
            GetStat(False, PlayerCurrentRecord, AddStats, TeamStats, TeamInitials(TeamCurrentRecord))

            ' The team array gets the same increment, so team totals rise by exactly what is added
            ' to the player.
            AddStats(50 + PosIndex) = AddStats(50 + PosIndex) + Val(txtFieldAddG.Text)
            AddStats(100 + PosIndex) = AddStats(100 + PosIndex) + Val(txtFieldAddPO.Text)
            AddStats(200 + PosIndex) = AddStats(200 + PosIndex) + Val(txtFieldAddA.Text)
            AddStats(300 + PosIndex) = AddStats(300 + PosIndex) + Val(txtFieldAddE.Text)

            TeamStats(50 + PosIndex) = TeamStats(50 + PosIndex) + Val(txtFieldAddG.Text)
            TeamStats(100 + PosIndex) = TeamStats(100 + PosIndex) + Val(txtFieldAddPO.Text)
            TeamStats(200 + PosIndex) = TeamStats(200 + PosIndex) + Val(txtFieldAddA.Text)
            TeamStats(300 + PosIndex) = TeamStats(300 + PosIndex) + Val(txtFieldAddE.Text)


            PutStat(False, PlayerCurrentRecord, AddStats, TeamStats, TeamInitials(TeamCurrentRecord))
            SaveBBFile(xmlBB, BBFile)
            ShowIndFielder(PlayerCurrentRecord, PosIndex, TeamInitials(TeamCurrentRecord))
        End If

    End Sub

    ''' <summary>
    ''' Adds a pitcher's game line to that pitcher's record and to the team's totals. Per-game
    ''' counts use fixed slots (70 to 72, 81 to 85). Per-batter counts go into a block chosen by the
    ''' left/right radio button.
    ''' </summary>
    Private Sub btnAddtoStatsP_Click(sender As Object, e As EventArgs) Handles btnAddtoStatsP.Click
        Dim PitcherIndex As Short

        PitcherIndex = cboPitcher.SelectedIndex + 1
        Dim AddStats(400) As Integer
        Dim TeamStats(400) As Integer
        Dim LeftRight As Short


        If PitcherIndex < 1 Then Exit Sub
        ' PitcherList maps combo positions to records, and 0 means no record.
        PlayerCurrentRecord = PitcherList(PitcherIndex)
        If PlayerCurrentRecord = 0 Then Exit Sub

        If AllowEdit = False And chkAllowMultipleEditsP.Checked = False Then
            MsgBox("You are attempting to edit the same player twice in a row.  This is now allowed without checking Allow Multiple Edits.")
            Exit Sub
        End If

        GetStat(False, PlayerCurrentRecord, AddStats, TeamStats, TeamInitials(TeamCurrentRecord))

        If rdoAddToLeftP.Checked = True Then
            ' Selects the split block: hits go to slot 219 when the left option is checked and to
            ' 319 otherwise. The other split offsets follow the same pattern.
            LeftRight = 200
        Else
            LeftRight = 300
        End If

        ' Only 0, 1 or 2 are accepted after the point, as outs into an inning. A blank box passes
        ' as 0.
        Select Case Val(txtAddIPSmall.Text)
            Case 0, 1, 2
            Case Else
                MsgBox("IP stats should be in the form '7.1'")
                Exit Sub
        End Select

        ' Innings are stored as outs: 7.1 adds 7*3+1 = 22 to slot 70.
        AddStats(70) = AddStats(70) + ((Val(txtAddIPBig.Text) * 3) + Val(txtAddIPSmall.Text))
        AddStats(71) = AddStats(71) + Val(txtAddPG.Text)
        AddStats(72) = AddStats(72) + Val(txtAddPGS.Text)
        AddStats(84) = AddStats(84) + Val(txtAddCG.Text)
        AddStats(85) = AddStats(85) + Val(txtAddSHO.Text)
        AddStats(LeftRight + 19) = AddStats(LeftRight + 19) + Val(txtAddPHits.Text)
        AddStats(LeftRight + 62) = AddStats(LeftRight + 62) + Val(txtAddPRuns.Text)
        AddStats(LeftRight + 63) = AddStats(LeftRight + 63) + Val(txtAddPER.Text)
        AddStats(LeftRight + 44) = AddStats(LeftRight + 44) + Val(txtAddPBB.Text)
        AddStats(LeftRight + 43) = AddStats(LeftRight + 43) + Val(txtAddPSO.Text)
        AddStats(LeftRight + 45) = AddStats(LeftRight + 45) + Val(txtAddPHB.Text)
        AddStats(LeftRight + 49) = AddStats(LeftRight + 49) + Val(txtAddPHR.Text)
        AddStats(LeftRight + 40) = AddStats(LeftRight + 40) + Val(txtAddBF.Text)
        AddStats(LeftRight + 69) = AddStats(LeftRight + 69) + Val(txtAddPitch.Text)
        AddStats(81) = AddStats(81) + Val(txtAddWins.Text)
        AddStats(82) = AddStats(82) + Val(txtAddLoss.Text)
        AddStats(83) = AddStats(83) + Val(txtAddSaves.Text)
        AddStats(LeftRight + 41) = AddStats(LeftRight + 41) + Val(txtAddWP.Text)
        AddStats(LeftRight + 46) = AddStats(LeftRight + 46) + Val(txtAddBK.Text)

        TeamStats(70) = TeamStats(70) + ((Val(txtAddIPBig.Text) * 3) + Val(txtAddIPSmall.Text))
        TeamStats(71) = TeamStats(71) + Val(txtAddPG.Text)
        TeamStats(72) = TeamStats(72) + Val(txtAddPGS.Text)
        TeamStats(84) = TeamStats(84) + Val(txtAddCG.Text)
        TeamStats(85) = TeamStats(85) + Val(txtAddSHO.Text)
        TeamStats(LeftRight + 19) = TeamStats(LeftRight + 19) + Val(txtAddPHits.Text)
        TeamStats(LeftRight + 62) = TeamStats(LeftRight + 62) + Val(txtAddPRuns.Text)
        TeamStats(LeftRight + 63) = TeamStats(LeftRight + 63) + Val(txtAddPER.Text)
        TeamStats(LeftRight + 44) = TeamStats(LeftRight + 44) + Val(txtAddPBB.Text)
        TeamStats(LeftRight + 43) = TeamStats(LeftRight + 43) + Val(txtAddPSO.Text)
        TeamStats(LeftRight + 45) = TeamStats(LeftRight + 45) + Val(txtAddPHB.Text)
        TeamStats(LeftRight + 49) = TeamStats(LeftRight + 49) + Val(txtAddPHR.Text)
        TeamStats(LeftRight + 40) = TeamStats(LeftRight + 40) + Val(txtAddBF.Text)
        TeamStats(LeftRight + 69) = TeamStats(LeftRight + 69) + Val(txtAddPitch.Text)
        TeamStats(81) = TeamStats(81) + Val(txtAddWins.Text)
        TeamStats(82) = TeamStats(82) + Val(txtAddLoss.Text)
        TeamStats(83) = TeamStats(83) + Val(txtAddSaves.Text)
        TeamStats(LeftRight + 41) = TeamStats(LeftRight + 41) + Val(txtAddWP.Text)
        TeamStats(LeftRight + 46) = TeamStats(LeftRight + 46) + Val(txtAddBK.Text)

        ' Cleared before the write, which blocks an immediate second add, as in the fielding
        ' handler.
        AllowEdit = False

        PutStat(False, PlayerCurrentRecord, AddStats, TeamStats, TeamInitials(TeamCurrentRecord))

        SaveBBFile(xmlBB, BBFile)
        ShowIndPitcher(PlayerCurrentRecord, TeamInitials(TeamCurrentRecord))
        ' Focus returns to the games box, ready for the next entry.
        txtAddPG.Focus()
    End Sub

    Private Sub tbBtnStandings_Click(sender As Object, e As EventArgs) Handles tbBtnStandings.Click

        ' The wild-card values come from attributes on the single LEAGUE element of the loaded
        ' league XML.
        Dim xnLG As XmlElement = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE")
        ' Val returns a Double, which is narrowed to Short to match DisplayStandings' parameters.
        DisplayStandings((Val(xnLG.GetAttribute("wildCardLg1"))), Val(xnLG.GetAttribute("wildCardLg2")))

    End Sub
    ''' <summary>
    ''' Builds the standings HTML into TextBox1, writes it to tmp.htm in the startup folder, and
    ''' loads that file into WebBrowser1.
    ''' </summary>
    Private Sub DisplayStandings(WildCard1 As Short, WildCard2 As Short)
        Dim i As Short
        Dim OutF As Short

        ' One file number is taken up front and reused on every retry.
        OutF = FreeFile()

        TextBox1.Text = HTMLStandings(10, WildCard1, WildCard2)

        i = 0
        ' Any exception while writing or navigating is caught and the attempt repeated, up to 1001
        ' tries. The loop ends as soon as one attempt fully succeeds.
        Do
            i = i + 1
            Try
                FileOpen(OutF, Application.StartupPath & "\tmp.htm", OpenMode.Output, OpenAccess.Write)
                Print(OutF, TextBox1.Text)
                FileClose(OutF)

                WebBrowser1.Navigate(Application.StartupPath & "\tmp.htm")
                WebBrowser1.BringToFront()
                ' Setting -1 marks success, which ends the loop.
                i = -1
            Catch ex As Exception
                ' After the last failed try, null.htm is shown instead of the standings.
                If i > 1000 Then
                    WebBrowser1.Navigate(Application.StartupPath & "\null.htm")
                End If
            End Try
        Loop Until i > 1000 Or i = -1

        ' Shows the first tab and resets the progress bar and cursor, whether or not the write
        ' succeeded.
        TabControl1.SelectedTab = TabControl1.TabPages(0)
        ToolStripProgressBar1.Value = 0
        Me.Cursor = Cursors.Default

    End Sub

End Class
