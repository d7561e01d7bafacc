Partial Public Class frmPlayerEditor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the tilde-separated string s with field idx replaced by value; the other fields are
    ''' kept, and a string too short gets "0" fields up to idx.
    ''' </summary>
    Private Function SetStatField(ByVal s As String, ByVal idx As Short, ByVal value As String) As String
        ' The string is trimmed first so surrounding spaces do not stick to the first or last
        ' field. Example: "3~4~" with idx 3 and value "9" splits to 3, 4 and an empty entry, drops
        ' the empty one, pads to 3, 4, 0, 0, sets index 3 and returns "3~4~0~9~".
        Dim f As New List(Of String)(s.Trim.Split("~"c))
        ' The stored strings end with "~", so the last split entry is the empty one after it.
        If f.Count > 0 AndAlso f(f.Count - 1) = "" Then f.RemoveAt(f.Count - 1)
        ' Pads until index idx exists. An empty input splits to one empty entry, which is dropped,
        ' so it comes back as idx + 1 fields.
        Do While f.Count <= idx
            f.Add("0")
        Loop
        ' The value is stored trimmed and not checked as a number, so a blank box gives an empty
        ' field rather than "0".
        f(idx) = value.Trim
        ' The trailing tilde is put back so the stored format stays the one that was split above.
        Return String.Join("~", f) & "~"
    End Function

    Private Sub btnAddNewPlayer_Click(sender As System.Object, e As System.EventArgs) Handles btnAddNewPlayer.Click
        ' The shown player is saved before CreateNewPlayer runs so his edits are kept. The form is
        ' then cleared and redrawn for PlayerCurrentRecord as CreateNewPlayer leaves it.
        SavePlayer(False)
        stuff.CreateNewPlayer()
        ClearStats()
        ClearWebBrowser()
        ShowPlayer(PlayerCurrentRecord)
    End Sub

    Private Sub btnDeletePlayer_Click(sender As System.Object, e As System.EventArgs) Handles btnDeletePlayer.Click
        ' Cancel leaves everything unchanged; only OK goes on to DeletePlayer.
        If MsgBox("Delete " & txtFirstName.Text & " " & txtLastName.Text & "?", MsgBoxStyle.OkCancel, "Delete Player") = MsgBoxResult.Cancel Then Exit Sub
        DeletePlayer(PlayerCurrentRecord)
    End Sub

    ''' <summary>
    ''' Removes player p and his STATSDATA entry, renumbers the players after him, relinks the
    ''' rosters by retro ID and saves. The last remaining player is not removed.
    ''' </summary>
    Public Sub DeletePlayer(ByVal p As Short)
        Dim x As Xml.XmlElement
        ' Numbers outside 1 to PlayerLast are ignored. With one player or fewer nothing is
        ' removed, so this method never deletes the last remaining player.
        If p < 1 Or p > PlayerLast Or PlayerLast <= 1 Then Exit Sub

        ' Player numbers are used as XPath positions, which are 1-based, so PLAYER[p] is the p-th
        ' PLAYER element in document order.
        x = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]")
        x.ParentNode.RemoveChild(x)
        ' The STATSDATA entry at the same position may be absent, so it is removed only when it is
        ' found.
        x = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & p & "]")
        If x IsNot Nothing Then x.ParentNode.RemoveChild(x)
        ' PlayerLast is lowered before renumbering, so the loop below covers exactly the entries
        ' that moved up one place.
        PlayerLast = PlayerLast - 1

        ' After the removal, the element that was at j + 1 sits at position j, and its num
        ' attribute is rewritten to match. Example: deleting 3 of 5 gives the old players 4 and 5
        ' the nums 3 and 4.
        For j As Short = p To PlayerLast
            xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & j & "]").Attributes("num").Value = j.ToString
            x = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & j & "]")
            If x IsNot Nothing Then x.SetAttribute("num", j.ToString)
        Next

        ' This must run after renumbering, because player numbers have shifted. It is given
        ' tbTxtInfo and ProgressBar1, and the file is saved only after it finishes.
        UpdateRetroVsDatabaseIDs(tbTxtInfo, ProgressBar1)
        SaveBBFile(xmlBB, BBFile)

        ' If the deleted player was the last one, the current record moves back to the new last
        ' player. Otherwise the same number now shows the player who followed.
        If PlayerCurrentRecord > PlayerLast Then PlayerCurrentRecord = PlayerLast
        ClearStats()
        ClearWebBrowser()
        ShowPlayer(PlayerCurrentRecord)
        tbTxtInfo.Text = "Deleted"
    End Sub

    ''' <summary>
    ''' Finds the next player, after the current one and wrapping round, whose last name starts with
    ''' txtSearch ("last" or "last, first"), and shows him.
    ''' </summary>
    Private Sub btnGo_Click(sender As System.Object, e As System.EventArgs) Handles btnGo.Click
        ' The search ignores case: the typed text here and the stored names below are both
        ' upper-cased before they are compared.
        Dim sLast As String = txtSearch.Text.Trim.ToUpper
        Dim sFirst As String = ""
        Dim r As Short
        If sLast = "" Then Exit Sub
        ' "SMITH, J" splits into last "SMITH" and first "J". Without a comma sFirst stays empty,
        ' and StartsWith("") is true for every name, so only the last name counts.
        If sLast.Contains(",") Then
            sFirst = sLast.Substring(sLast.IndexOf(",") + 1).Trim
            sLast = sLast.Substring(0, sLast.IndexOf(",")).Trim
        End If

        ' The current player is saved before the search can change which record is current.
        SavePlayer(False)

        For i As Short = 1 To PlayerLast
            ' The scan starts at the player after the current one and wraps around. With
            ' PlayerLast 10 and current 9, r runs 10, 1, 2 up to 9, so the current player is
            ' checked last.
            r = (PlayerCurrentRecord + i - 1) Mod PlayerLast + 1
            ' Both prefixes must match. If no player matches, PlayerCurrentRecord is unchanged and
            ' the same player is redrawn.
            If ExtractLastName(r).Trim.ToUpper.StartsWith(sLast) And ExtractFirstName(r).Trim.ToUpper.StartsWith(sFirst) Then
                PlayerCurrentRecord = r
                Exit For
            End If
        Next

        ' The stats boxes and browser are cleared first so nothing from the previous player is
        ' left once the new one is drawn.
        ClearStats()
        ClearWebBrowser()
        ' When tbList holds entries, the player is drawn through WebCompare instead of ShowPlayer.
        If tbList.Items.Count > 0 Then
            WebCompare(PlayerCurrentRecord)
        Else
            ShowPlayer(PlayerCurrentRecord)
        End If
    End Sub

    Private Sub btnCalculate_Click(sender As System.Object, e As System.EventArgs) Handles btnCalculate.Click
        ' The league file is written straight after the batter calculation, so the result lives in
        ' the file and not only in the loaded document.
        CalculateBatter()
        stuff.SaveBBFile(xmlBB, BBFile)
    End Sub

    Private Sub btnGeneratePitcher_Click(sender As System.Object, e As System.EventArgs) Handles btnGeneratePitcher.Click
        GeneratePitcher()
        stuff.SaveBBFile(xmlBB, BBFile)
    End Sub

    Private Sub btnGeneratePitchersAll_Click(sender As System.Object, e As System.EventArgs) Handles btnGeneratePitchersAll.Click
        ' The confirmation guards the batch run, which goes through every player in the league.
        If MsgBox("Are you sure you want to generate all pitchers?", vbOKCancel, "Generate All") = vbCancel Then Exit Sub
        GenerateAllPitchers()
    End Sub

    ''' <summary>
    ''' Calculates and generates the card of every player rated as a pitcher, then sets pit = "1"
    ''' on PLAYERDATA and saves.
    ''' </summary>
    Public Sub GenerateAllPitchers()
        ' Progress is tracked by player number, 1 to PlayerLast.
        ProgressBar1.Maximum = PlayerLast
        Cursor = Cursors.WaitCursor
        For m As Short = 1 To PlayerLast
            ' DoEvents lets the progress bar and wait cursor repaint during the long loop. It also
            ' lets other form events run while the loop is still going.
            Application.DoEvents()
            ProgressBar1.Value = m
            ' Only players with a position-1 rating, as FindPos reports it, are processed;
            ' everyone else is skipped.
            If FindPos(m, "1") > 0 Then
                ' Player m is made current and shown before each pair of calls. CalculatePitcher
                ' always runs before GeneratePitcher.
                PlayerCurrentRecord = m
                ShowPlayer(PlayerCurrentRecord)
                CalculatePitcher()
                GeneratePitcher()
            End If
        Next m
        Dim rootNode As Xml.XmlElement = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA")
        ' The pit attribute on PLAYERDATA is set only after the whole loop has finished.
        rootNode.SetAttribute("pit", "1")
        SaveBBFile(xmlBB, BBFile)
        ' Afterwards the form returns to player 1, not to the player shown before the run.
        PlayerCurrentRecord = 1
        ShowPlayer(PlayerCurrentRecord)
        ProgressBar1.Value = 0
        Cursor = Cursors.Default
    End Sub

    Private Sub btnGenerateAllFielders_Click(sender As System.Object, e As System.EventArgs) Handles btnGenerateAllFielders.Click
        If MsgBox("Are you sure you want to generate all fielders?", vbOKCancel, "Generate All") = vbCancel Then Exit Sub
        GenerateAllFielders()
    End Sub

    ''' <summary>
    ''' Generates the fielding card of every position each player is rated at or has played
    ''' (FIELD/STATS games), then sets fld1 to fld9 = "1" on PLAYERDATA and saves.
    ''' </summary>
    Public Sub GenerateAllFielders()
        Dim xFld As Xml.XmlElement
        ProgressBar1.Maximum = PlayerLast
        Cursor = Cursors.WaitCursor
        ' Every player is shown, even one who ends up with no position to generate.
        For m As Short = 1 To PlayerLast
            Application.DoEvents()
            ProgressBar1.Value = m
            PlayerCurrentRecord = m
            ShowPlayer(PlayerCurrentRecord)
            For n As Short = 1 To 9
                xFld = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & m & "]/FIELD/STATS[" & n & "]")
                ' A position qualifies through a FindPos rating or a positive games count, which
                ' is field 1 of FIELD/STATS[n], where btnSaveStatsF writes txtFieldingGames.
                If FindPos(m, n.ToString) > 0 Or Val(TildaParser(xFld.InnerText.Trim, 0, 1)) > 0 Then
                    ' CalculateFielder reads the fielding boxes and cboPosition.SelectedIndex, so
                    ' ShowStatsFielder and the position must be set first. Each CalculateFielder
                    ' call also saves the player and the file.
                    ShowStatsFielder(n)
                    cboPosition.SelectedIndex = n - 1
                    CalculateFielder()
                End If
            Next n
        Next m
        Dim rootNode As Xml.XmlElement = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA")
        ' fld1 to fld9 are all set, whichever positions actually had cards generated.
        For n As Short = 1 To 9
            rootNode.SetAttribute("fld" & n, "1")
        Next
        SaveBBFile(xmlBB, BBFile)
        PlayerCurrentRecord = 1
        ShowPlayer(PlayerCurrentRecord)
        ProgressBar1.Value = 0
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Empties the fielding stat boxes that ShowStatsFielder fills.
    ''' </summary>
    Private Sub btnClearFielding_Click(sender As System.Object, e As System.EventArgs) Handles btnClearFielding.Click
        ' An index of -1 makes CalculateFielder and btnSaveStatsF see position 0 and do nothing
        ' until a position is chosen again.
        cboPosition.SelectedIndex = -1
        cboPosition.Text = "Pos"
        txtFieldingGames.Clear()
        txtFieldingInnings.Clear()
        txtFieldingPO.Clear()
        txtFieldingA.Clear()
        txtFieldingE.Clear()
        txtFieldingDP.Clear()
        txtFieldingPB.Clear()
        txtFieldingWP.Clear()
        txtFieldingBK.Clear()
        txtFieldingCatcherBlocks.Clear()
        txtCSB.Clear()
        txtCCS.Clear()
        txtPkO.Clear()
        txtCERA.Clear()
        txtFXBT.Clear()
        txtFXBTopp.Clear()
        txtWPPBOpp.Clear()
        txtFanGraphFSR.Clear()
        txtFanGraphRPP.Clear()
        txtFanGraphUZR.Clear()
        txtFanGraphARM.Clear()
        txtFanGraphDPR.Clear()
        txtFanGraphTZL.Clear()
        txtFielded.Clear()
        txtFieldedBallsHit.Clear()
        txtFieldedHits.Clear()
        txtRange.Clear()
        txtLgRange.Clear()
    End Sub

    Private Sub btnClearAllP_Click(sender As System.Object, e As System.EventArgs) Handles btnClearAllP.Click
        If MsgBox("Clear the pitcher rating of every position player that Find Non-P would stop at?", MsgBoxStyle.OkCancel, "Clear P") = MsgBoxResult.Cancel Then Exit Sub
        ClearAllNonP()
    End Sub

    ''' <summary>
    ''' Zeroes the pitcher card (FIELD/POS[1]) of every player that btnFindNonP's test flags: a
    ''' pitcher rating or pitching at-bats, with more hitting at-bats than that, or more than 30 in
    ''' the fielding field 3 of positions 2 to 9. Saves and tells how many were cleared.
    ''' </summary>
    Public Sub ClearAllNonP()
        Dim xe, xe1 As Xml.XmlElement
        Dim iTotal1, iTotal2, iTotal3, iCount As Integer
        Dim sZero As String = ""
        ' Builds "0~" thirteen times, indices 0 to 12, to give the all-zero string written over a
        ' flagged player's pitcher card.
        For i As Short = 0 To 12
            sZero = sZero & "0~"
        Next
        For iIndex As Short = 1 To PlayerLast
            xe = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & iIndex & "]/HIT/STATSvsLHP")
            xe1 = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & iIndex & "]/HIT/STATSvsRHP")
            ' Field 5 holds at-bats in both split strings (the AB boxes are saved there), so
            ' iTotal1 is hitting at-bats and iTotal2 is at-bats faced as a pitcher, against both
            ' hands.
            iTotal1 = Val(TildaParser(xe.InnerText.Trim, 0, 5)) + Val(TildaParser(xe1.InnerText.Trim, 0, 5))
            xe = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & iIndex & "]/PITCH/STATSvsLHB")
            xe1 = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & iIndex & "]/PITCH/STATSvsRHB")
            iTotal2 = Val(TildaParser(xe.InnerText.Trim, 0, 5)) + Val(TildaParser(xe1.InnerText.Trim, 0, 5))
            ' Adding the position-1 rating lets a rated pitcher with no pitching at-bats still
            ' give a nonzero iTotal2, whenever FindPos is positive.
            iTotal2 = iTotal2 + FindPos(iIndex, 1)
            iTotal3 = 0
            ' Field 3 of FIELD/STATS is where btnSaveStatsF writes txtFieldingInnings; it is
            ' summed over positions 2 to 9.
            For iIndex1 As Short = 2 To 9
                xe = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & iIndex & "]/FIELD/STATS[" & iIndex1 & "]")
                iTotal3 = iTotal3 + Val(TildaParser(xe.InnerText.Trim, 0, 3))
            Next
            ' Example: 200 hitting at-bats against 40 faced clears the card. 0 against 40, with 10
            ' innings at other positions, keeps it. With iTotal2 = 0 nothing is cleared.
            If iTotal2 <> 0 And (iTotal1 > iTotal2 Or iTotal3 > 30) Then
                xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & iIndex & "]/FIELD/POS[1]").InnerText = sZero
                iCount += 1
            End If
        Next
        SaveBBFile(xmlBB, BBFile)
        ShowPlayer(PlayerCurrentRecord)
        tbTxtInfo.Text = iCount & " pitcher ratings cleared"
    End Sub

    ''' <summary>
    ''' Writes the pitching stat boxes back to the fields ShowStatsPitcher reads them from, and
    ''' saves.
    ''' </summary>
    Private Sub btnSaveStats_Click(sender As System.Object, e As System.EventArgs) Handles btnSaveStats.Click
        Dim p As Short = PlayerCurrentRecord
        ' Nothing is saved when no player is current.
        If p < 1 Then Exit Sub
        Dim StatsNode As Xml.XmlElement = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/STATS")
        Dim PitchNode As Xml.XmlElement = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/PITCH")
        Dim vsLHNode As Xml.XmlElement = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/PITCH/STATSvsLHB")
        Dim vsRHNode As Xml.XmlElement = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/PITCH/STATSvsRHB")
        Dim FieldStatsNode As Xml.XmlElement = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/FIELD/STATS[1]")
        Dim s As String

        ' Games, starts, innings and ERA are attributes of the player's STATS element, not fields
        ' of a tilde string.
        StatsNode.SetAttribute("G", txtPGames.Text.Trim)
        StatsNode.SetAttribute("GS", txtPGS.Text.Trim)
        StatsNode.SetAttribute("IP", txtIP.Text.Trim)
        StatsNode.SetAttribute("ERA", txtPERA.Text.Trim)
        PitchNode.SetAttribute("hold", txtHoldsRunners.Text.Trim)
        PitchNode.SetAttribute("bb1", cboBB1.Text.Trim)
        PitchNode.SetAttribute("bb2", cboBB2.Text.Trim)

        ' Each SetStatField call returns a new string, so s is passed through all of them and
        ' written back once. Fields 0, 15 to 17, 19, 20, 26 and 30 to 77 keep their stored values.
        s = vsLHNode.InnerText
        s = SetStatField(s, 1, txtPLeftHits.Text)
        s = SetStatField(s, 2, txtPLeftDoubles.Text)
        s = SetStatField(s, 3, txtPLeftTriples.Text)
        s = SetStatField(s, 4, txtPLeftHomeruns.Text)
        s = SetStatField(s, 5, txtPLeftAB.Text)
        s = SetStatField(s, 6, txtPRuns.Text)
        s = SetStatField(s, 7, txtPLeftRBI.Text)
        s = SetStatField(s, 8, txtPLeftBB.Text)
        s = SetStatField(s, 9, txtPLeftSO.Text)
        s = SetStatField(s, 10, txtPHBP.Text)
        s = SetStatField(s, 11, txtPIBB.Text)
        s = SetStatField(s, 12, txtPEarnedRuns.Text)
        s = SetStatField(s, 13, txtPWP.Text)
        s = SetStatField(s, 14, txtPBK.Text)
        s = SetStatField(s, 18, txtPGIDP.Text)
        s = SetStatField(s, 21, txtPWins.Text)
        s = SetStatField(s, 22, txtPLosses.Text)
        s = SetStatField(s, 23, txtPSaves.Text)
        s = SetStatField(s, 24, txtFastball.Text)
        s = SetStatField(s, 25, txtBreakingball.Text)
        s = SetStatField(s, 27, txtSIP.Text)
        s = SetStatField(s, 28, txtPCG.Text)
        s = SetStatField(s, 29, txtPSHO.Text)
        s = SetStatField(s, 78, txtPGDOpportunities.Text)
        vsLHNode.InnerText = s

        ' Only the split counts go into the vs-right string. Runs, earned runs, wins and the other
        ' season totals are written to the vs-left string alone.
        s = vsRHNode.InnerText
        s = SetStatField(s, 1, txtPRightHits.Text)
        s = SetStatField(s, 2, txtPRightDoubles.Text)
        s = SetStatField(s, 3, txtPRightTriples.Text)
        s = SetStatField(s, 4, txtPRightHomeruns.Text)
        s = SetStatField(s, 5, txtPRightAB.Text)
        s = SetStatField(s, 7, txtPRightRBI.Text)
        s = SetStatField(s, 8, txtPRightBB.Text)
        s = SetStatField(s, 9, txtPRightSO.Text)
        vsRHNode.InnerText = s

        ' Passed balls go to field 8 of FIELD/STATS[1], the pitcher's fielding string, which is
        ' the same field btnSaveStatsF uses for txtFieldingPB.
        FieldStatsNode.InnerText = SetStatField(FieldStatsNode.InnerText, 8, txtPPB.Text)

        SaveBBFile(xmlBB, BBFile)
        tbTxtInfo.Text = "Pitching stats saved"
    End Sub

    ''' <summary>
    ''' Writes the batting stat boxes back to the fields ShowStatsPlayer reads them from, and saves.
    ''' </summary>
    Private Sub btnSaveStatsB_Click(sender As System.Object, e As System.EventArgs) Handles btnSaveStatsB.Click
        Dim p As Short = PlayerCurrentRecord
        ' The same layout as the pitching save: the vs-left string takes the season totals (fields
        ' 6, 10 to 19 and 68 to 72), and the vs-right string only the split counts.
        If p < 1 Then Exit Sub
        Dim StatsNodeL As Xml.XmlElement = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/HIT/STATSvsLHP")
        Dim StatsNodeR As Xml.XmlElement = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/HIT/STATSvsRHP")
        Dim s As String

        s = StatsNodeL.InnerText
        s = SetStatField(s, 1, txtLeftHits.Text)
        s = SetStatField(s, 2, txtLeftDoubles.Text)
        s = SetStatField(s, 3, txtLeftTriples.Text)
        s = SetStatField(s, 4, txtLeftHomeruns.Text)
        s = SetStatField(s, 5, txtLeftAB.Text)
        s = SetStatField(s, 6, txtRuns.Text)
        s = SetStatField(s, 7, txtLeftRBI.Text)
        s = SetStatField(s, 8, txtLeftBB.Text)
        s = SetStatField(s, 9, txtLeftSO.Text)
        s = SetStatField(s, 10, txtHBP.Text)
        s = SetStatField(s, 11, txtSH.Text)
        s = SetStatField(s, 12, txtSF.Text)
        s = SetStatField(s, 13, txtSB.Text)
        s = SetStatField(s, 14, txtCS.Text)
        s = SetStatField(s, 15, txtGames.Text)
        s = SetStatField(s, 16, txtGDP.Text)
        s = SetStatField(s, 17, txtIBB.Text)
        s = SetStatField(s, 18, txtGDOpportunities.Text)
        s = SetStatField(s, 19, txtSFOpportunities.Text)
        s = SetStatField(s, 68, txtHXBTopp.Text)
        s = SetStatField(s, 69, txtHXBT.Text)
        s = SetStatField(s, 70, txtFanGraphUBR.Text)
        s = SetStatField(s, 71, txtFanGraphSPD.Text)
        s = SetStatField(s, 72, txtSprintSpeed.Text)
        StatsNodeL.InnerText = s

        s = StatsNodeR.InnerText
        s = SetStatField(s, 1, txtRightHits.Text)
        s = SetStatField(s, 2, txtRightDoubles.Text)
        s = SetStatField(s, 3, txtRightTriples.Text)
        s = SetStatField(s, 4, txtRightHomeruns.Text)
        s = SetStatField(s, 5, txtRightAB.Text)
        s = SetStatField(s, 7, txtRightRBI.Text)
        s = SetStatField(s, 8, txtRightBB.Text)
        s = SetStatField(s, 9, txtRightSO.Text)
        StatsNodeR.InnerText = s

        SaveBBFile(xmlBB, BBFile)
        tbTxtInfo.Text = "Batting stats saved"
    End Sub

    ''' <summary>
    ''' Writes the fielding stat boxes back to FIELD/STATS of the position in cboPosition (the
    ''' fields ShowStatsFielder reads), and saves.
    ''' </summary>
    Private Sub btnSaveStatsF_Click(sender As System.Object, e As System.EventArgs) Handles btnSaveStatsF.Click
        Dim p As Short = PlayerCurrentRecord
        ' cboPosition indexes 0 to 8 map to positions 1 to 9. With nothing selected pos is 0 and
        ' nothing is saved.
        Dim pos As Short = CShort(cboPosition.SelectedIndex + 1)
        If p < 1 Or pos < 1 Then Exit Sub
        ' FIELD/STATS[pos] is the string for that one position, so each position is saved
        ' separately.
        Dim xFldr As Xml.XmlElement = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/FIELD/STATS[" & pos & "]")
        Dim s As String = xFldr.InnerText

        s = SetStatField(s, 1, txtFieldingGames.Text)
        s = SetStatField(s, 3, txtFieldingInnings.Text)
        s = SetStatField(s, 4, txtFieldingPO.Text)
        s = SetStatField(s, 5, txtFieldingA.Text)
        s = SetStatField(s, 6, txtFieldingE.Text)
        s = SetStatField(s, 7, txtFieldingDP.Text)
        s = SetStatField(s, 8, txtFieldingPB.Text)
        s = SetStatField(s, 9, txtCSB.Text)
        s = SetStatField(s, 10, txtCCS.Text)
        s = SetStatField(s, 14, txtFanGraphFSR.Text)
        s = SetStatField(s, 15, txtFanGraphRPP.Text)
        s = SetStatField(s, 16, txtFanGraphARM.Text)
        s = SetStatField(s, 17, txtFanGraphUZR.Text)
        s = SetStatField(s, 18, txtFanGraphDPR.Text)
        s = SetStatField(s, 19, txtFanGraphTZL.Text)
        ' Field 34 is shown rounded, so it is written only when the box was changed.
        If Val(txtFielded.Text) <> Int(Val(TildaParser(s, 0, 34)) + 0.5) Then s = SetStatField(s, 34, txtFielded.Text)
        s = SetStatField(s, 35, txtFieldedBallsHit.Text)
        s = SetStatField(s, 36, txtFieldedHits.Text)
        ' Fields 11 and 12 differ by position: pickoffs for pitchers, blocks and wild pitches for
        ' catchers, and extra-base-taken counts for outfielders. Positions 3 to 6 write neither.
        Select Case pos
            Case 1
                s = SetStatField(s, 11, txtPkO.Text)
                ' A pitcher's wild pitches and balks are kept in his pitching string, at fields 13
                ' and 14 where btnSaveStats writes txtPWP and txtPBK, not in the fielding string.
                Dim vsLHNode As Xml.XmlElement = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/PITCH/STATSvsLHB")
                vsLHNode.InnerText = SetStatField(SetStatField(vsLHNode.InnerText, 13, txtFieldingWP.Text), 14, txtFieldingBK.Text)
            Case 2
                s = SetStatField(s, 11, txtFieldingCatcherBlocks.Text)
                s = SetStatField(s, 12, txtFieldingWP.Text)
                s = SetStatField(s, 39, txtPkO.Text)
                s = SetStatField(s, 40, txtWPPBOpp.Text)
                ' Catcher ERA is an attribute of this position's STATS element, not a tilde field.
                xFldr.SetAttribute("cERA", txtCERA.Text.Trim)
            Case 7, 8, 9
                s = SetStatField(s, 11, txtFXBTopp.Text)
                s = SetStatField(s, 12, txtFXBT.Text)
        End Select
        xFldr.InnerText = s

        SaveBBFile(xmlBB, BBFile)
        tbTxtInfo.Text = "Fielding stats saved"
    End Sub

    ''' <summary>
    ''' Writes the league boxes back to the player's HIT/STATSLg (fields 0-19 as ShowLeagueStats
    ''' reads them, 42-48 as ShowStatsLeagueAverages reads them) and his league, and saves.
    ''' </summary>
    Private Sub btnSaveStatsLeague_Click(sender As System.Object, e As System.EventArgs) Handles btnSaveStatsLeague.Click
        Dim p As Short = PlayerCurrentRecord
        If p < 1 Then Exit Sub
        Dim StatsNodeLB As Xml.XmlElement = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/HIT/STATSLg")
        Dim s As String = StatsNodeLB.InnerText

        ' The league name goes on the PLAYER element, while the numbers go into HIT/STATSLg;
        ' fields 20 to 41 are left as stored.
        CType(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]"), Xml.XmlElement).SetAttribute("league", txtLgLeague.Text.Trim)
        s = SetStatField(s, 0, txtLgGms.Text)
        s = SetStatField(s, 1, txtLgGmsPerSeason.Text)
        s = SetStatField(s, 2, txtLgERAs.Text)
        s = SetStatField(s, 3, txtLgAB.Text)
        s = SetStatField(s, 4, txtLgHits.Text)
        s = SetStatField(s, 5, txtLgDoubles.Text)
        s = SetStatField(s, 6, txtLgTriples.Text)
        s = SetStatField(s, 7, txtLgHomeruns.Text)
        s = SetStatField(s, 8, txtLgRBI.Text)
        s = SetStatField(s, 9, txtLgRuns.Text)
        s = SetStatField(s, 10, txtLgBB.Text)
        s = SetStatField(s, 11, txtLgIBB.Text)
        s = SetStatField(s, 12, txtLgK.Text)
        s = SetStatField(s, 13, txtLgHBP.Text)
        s = SetStatField(s, 14, txtLgSH.Text)
        s = SetStatField(s, 15, txtLgSF.Text)
        s = SetStatField(s, 16, txtLgSB.Text)
        s = SetStatField(s, 17, txtLgCS.Text)
        s = SetStatField(s, 18, txtLgGDP.Text)
        s = SetStatField(s, 19, txtLgInnings.Text)
        s = SetStatField(s, 42, txtLGBA.Text)
        s = SetStatField(s, 43, txtLgERA.Text)
        s = SetStatField(s, 44, txtLGSlugPct.Text)
        s = SetStatField(s, 45, txtLGBBK.Text)
        s = SetStatField(s, 46, txtLgPnP.Text)
        s = SetStatField(s, 47, txtLgHRPct.Text)
        s = SetStatField(s, 48, txtLgOBP.Text)
        StatsNodeLB.InnerText = s

        SaveBBFile(xmlBB, BBFile)
        tbTxtInfo.Text = "League stats saved"
    End Sub

    ''' <summary>
    ''' Copies the current player's league statistics (HIT/STATSLg) to every player of the same
    ''' league and season, and saves.
    ''' </summary>
    Private Sub btnFillLeague_Click(sender As System.Object, e As System.EventArgs) Handles btnFillLeague.Click
        Dim p As Short = PlayerCurrentRecord
        If p < 1 Then Exit Sub
        ' A player matches when both his trimmed league and season equal the current player's. The
        ' current player is one of them and is included in the count.
        Dim xCur As Xml.XmlElement = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]")
        Dim sLeague As String = xCur.GetAttribute("league").Trim
        Dim sSeason As String = xCur.GetAttribute("season").Trim
        ' The whole STATSLg string is copied as it stands, including fields this form does not
        ' edit.
        Dim sLg As String = xCur.SelectSingleNode("HIT/STATSLg").InnerText
        Dim x As Xml.XmlElement
        Dim iCount As Integer = 0

        For j As Short = 1 To PlayerLast
            x = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & j & "]")
            ' A current player with an empty league and season matches every other player whose
            ' attributes are empty too.
            If x.GetAttribute("league").Trim = sLeague And x.GetAttribute("season").Trim = sSeason Then
                x.SelectSingleNode("HIT/STATSLg").InnerText = sLg
                iCount += 1
            End If
        Next

        SaveBBFile(xmlBB, BBFile)
        tbTxtInfo.Text = iCount & " players filled with " & sLeague & " " & sSeason
    End Sub

    Private Sub btnSaveNotes_Click(sender As System.Object, e As System.EventArgs) Handles btnSaveNotes.Click
        If PlayerCurrentRecord < 1 Then Exit Sub
        ' Notes are stored untrimmed; btnImportNotes later compares against this text.
        xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/NOTES").InnerText = txtNotes.Text
        SaveBBFile(xmlBB, BBFile)
        tbTxtInfo.Text = "Notes saved"
    End Sub

    Private Sub btnSaveProgrammerNotes_Click(sender As System.Object, e As System.EventArgs) Handles btnSaveProgrammerNotes.Click
        ' Programmer notes are a single attribute on STATSDATA, shared by the whole file rather
        ' than kept per player.
        CType(xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA"), Xml.XmlElement).SetAttribute("notes", txtProgrammerNotes.Text)
        SaveBBFile(xmlBB, BBFile)
        tbTxtInfo.Text = "Programmer notes saved"
    End Sub

    ''' <summary>
    ''' For every player, takes the notes of the player with the same retro ID in the import file
    ''' now open (File, Open Import) and adds them to his own notes unless they are there already.
    ''' Saves and redisplays.
    ''' </summary>
    Private Sub btnImportNotes_Click(sender As System.Object, e As System.EventArgs) Handles btnImportNotes.Click
        Dim sRetro, sNotes As String
        Dim xNotes As Xml.XmlNode
        Dim iImportLast As Integer
        Dim iCount As Integer = 0

        ' An empty tbList is taken to mean no import file is open.
        If tbList.Items.Count = 0 Then
            tbTxtInfo.Text = "Open an import file, first"
            Exit Sub
        End If
        ' The import file is reloaded from its path, and its PLAYERDATA child count bounds the
        ' search over positions k.
        xmlBBImport.Load(ImportFileList(ImportFileCurrent))
        iImportLast = xmlBBImport.SelectSingleNode("/LEAGUEDATA/PLAYERDATA").ChildNodes.Count

        For j As Short = 1 To PlayerLast
            sRetro = ExtractRetro(j).Trim
            ' A player without a retro ID cannot be matched and is skipped.
            If sRetro = "" Then Continue For
            For k As Integer = 1 To iImportLast
                ' ImportPlayerCodeList gives the retro ID of import player k in the current file.
                ' The first match ends the inner search, whether or not notes were added.
                If ImportPlayerCodeList(ImportFileCurrent, k) = sRetro Then
                    xNotes = xmlBBImport.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & k & "]/NOTES")
                    If xNotes IsNot Nothing Then
                        sNotes = xNotes.InnerText.Trim
                        Dim xOwn As Xml.XmlNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & j & "]/NOTES")
                        ' The Contains test keeps notes from being added twice. Example: own "A"
                        ' and imported "B" give "A", a line break, then "B", and a second run
                        ' leaves that unchanged.
                        If sNotes <> "" And Not xOwn.InnerText.Contains(sNotes) Then
                            If xOwn.InnerText.Trim = "" Then
                                xOwn.InnerText = sNotes
                            Else
                                xOwn.InnerText = xOwn.InnerText.Trim & vbCrLf & sNotes
                            End If
                            iCount += 1
                        End If
                    End If
                    Exit For
                End If
            Next
        Next

        SaveBBFile(xmlBB, BBFile)
        ' Only the notes box is refreshed, from the current player's stored notes.
        txtNotes.Text = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/NOTES").InnerText.Trim
        tbTxtInfo.Text = iCount & " notes imported"
    End Sub

    ''' <summary>
    ''' Takes the fastball and breaking-ball ratings worked out from the Pitch FX data
    ''' (STATSvsLHB fields 60 and 61) as the pitcher's ratings (fields 24 and 25), and saves.
    ''' </summary>
    Private Sub btnImportPitcherFstBrk_Click(sender As System.Object, e As System.EventArgs) Handles btnImportPitcherFstBrk.Click
        If PlayerCurrentRecord < 1 Then Exit Sub
        Dim vsLHNode As Xml.XmlElement = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/PITCH/STATSvsLHB")
        ' Fields 60 and 61 are rounded half up to whole numbers: 6.5 becomes 7 and 6.4 becomes 6.
        ' Those whole numbers then replace fields 24 and 25.
        txtFastball.Text = Int(Val(TildaParser(vsLHNode.InnerText.Trim, 0, 60)) + 0.5).ToString
        txtBreakingball.Text = Int(Val(TildaParser(vsLHNode.InnerText.Trim, 0, 61)) + 0.5).ToString
        vsLHNode.InnerText = SetStatField(SetStatField(vsLHNode.InnerText, 24, txtFastball.Text), 25, txtBreakingball.Text)
        SaveBBFile(xmlBB, BBFile)
    End Sub

    ''' <summary>
    ''' Counts the chances (of 36) of walks, strikeouts, hit batters and wild pitches that are
    ''' actually on the four pitcher cards, to set beside the chances worked out for them. A card
    ''' cell n (2-12) counts as many chances as two dice have ways to roll n.
    ''' </summary>
    Private Sub btnActualBBSOHBPWP_Click(sender As System.Object, e As System.EventArgs) Handles btnActualBBSOHBPWP.Click
        Dim LF() As TextBox = {txtVsLFast2, txtVsLFast3, txtVsLFast4, txtVsLFast5, txtVsLFast6, txtVsLFast7, txtVsLFast8, txtVsLFast9, txtVsLFast10, txtVsLFast11, txtVsLFast12}
        Dim LB() As TextBox = {txtVsLBrk2, txtVsLBrk3, txtVsLBrk4, txtVsLBrk5, txtVsLBrk6, txtVsLBrk7, txtVsLBrk8, txtVsLBrk9, txtVsLBrk10, txtVsLBrk11, txtVsLBrk12}
        Dim RF() As TextBox = {txtVsRFast2, txtVsRFast3, txtVsRFast4, txtVsRFast5, txtVsRFast6, txtVsRFast7, txtVsRFast8, txtVsRFast9, txtVsRFast10, txtVsRFast11, txtVsRFast12}
        Dim RB() As TextBox = {txtVsRBrk2, txtVsRBrk3, txtVsRBrk4, txtVsRBrk5, txtVsRBrk6, txtVsRBrk7, txtVsRBrk8, txtVsRBrk9, txtVsRBrk10, txtVsRBrk11, txtVsRBrk12}
        ' Codes(c) is counted into row c of Boxes, so the order pairs 44 with the BB boxes, 43
        ' with SO, 45 with HBP and 41 with WP.
        Dim Codes() As Short = {44, 43, 45, 41}
        Dim Boxes(,) As TextBox = {{txtBBActLeftF, txtBBActLeftB, txtBBActRightF, txtBBActRightB},
                                   {txtSOActLeftF, txtSOActLeftB, txtSOActRightF, txtSOActRightB},
                                   {txtHBPActLeftF, txtHBPActLeftB, txtHBPActRightF, txtHBPActRightB},
                                   {txtWPActLeftF, txtWPActLeftB, txtWPActRightF, txtWPActRightB}}
        ' The card order matches the column order of Boxes: left fastball, left breaking ball,
        ' right fastball, right breaking ball.
        Dim Cards()() As TextBox = {LF, LB, RF, RB}
        Dim n As Integer
        For c As Integer = 0 To 3
            For k As Integer = 0 To 3
                n = 0
                ' For i = 5 (cell 7) the weight is 6 - 0 = 6, and for i = 0 (cell 2) it is 6 - 5 =
                ' 1. A card holding one code in every cell counts 36.
                For i As Integer = 0 To 10
                    ' Cell i + 2; the two dice roll 7 six ways, 6 and 8 five ways, down to 2 and 12 once.
                    If Val(Cards(k)(i).Text) = Codes(c) Then n += 6 - Math.Abs(5 - i)
                Next
                ' Val gives 0 for a blank or non-numeric box, which matches none of the codes.
                Boxes(c, k).Text = n.ToString
            Next
        Next
    End Sub

    ''' <summary>
    ''' Replaces the team abbreviation in TextBox2 by the one in TextBox3 in every player's MLB,
    ''' MLB2 and MLB3 and in the team of every stats entry, and saves.
    ''' </summary>
    Private Sub btnChangeTmAbbreviations_Click(sender As System.Object, e As System.EventArgs) Handles btnChangeTmAbbreviations.Click
        Dim sOld As String = TextBox2.Text.Trim
        Dim sNew As String = TextBox3.Text.Trim
        Dim iCount As Integer = 0
        ' A blank old abbreviation is refused before any change. A blank new one is accepted and
        ' blanks every match.
        If sOld = "" Then Exit Sub
        For Each x As Xml.XmlElement In xmlBB.SelectNodes("/LEAGUEDATA/PLAYERDATA/PLAYER")
            For Each a As String In {"MLB", "MLB2", "MLB3"}
                If x.GetAttribute(a).Trim = sOld Then
                    x.SetAttribute(a, sNew)
                    ' iCount covers player attributes only; the STATSDATA team changes below are
                    ' not counted.
                    iCount += 1
                End If
            Next
        Next
        For Each x As Xml.XmlElement In xmlBB.SelectNodes("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS")
            If x.GetAttribute("team").Trim = sOld Then x.SetAttribute("team", sNew)
        Next
        SaveBBFile(xmlBB, BBFile)
        ShowPlayer(PlayerCurrentRecord)
        tbTxtInfo.Text = iCount & " abbreviations changed"
    End Sub

    ''' <summary>
    ''' Sets every player's season to the league file's season (/LEAGUEDATA/SEASON), and saves.
    ''' </summary>
    Private Sub btnPrgSetSeason_Click(sender As System.Object, e As System.EventArgs) Handles btnPrgSetSeason.Click
        ' The trimmed text of /LEAGUEDATA/SEASON overwrites every player's season attribute,
        ' whatever it held before.
        Dim sSeason As String = xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim
        For Each x As Xml.XmlElement In xmlBB.SelectNodes("/LEAGUEDATA/PLAYERDATA/PLAYER")
            x.SetAttribute("season", sSeason)
        Next
        SaveBBFile(xmlBB, BBFile)
        txtSeason.Text = sSeason
        tbTxtInfo.Text = "Season set to " & sSeason
    End Sub

    Private Sub btnSwitchMLB1_Click(sender As System.Object, e As System.EventArgs) Handles btnSwitchMLB1.Click
        ' The swap is made in the boxes, and SavePlayer is then called with True, unlike the False
        ' passed by the other calls here.
        Dim s As String = txtPro.Text
        txtPro.Text = txtPro2.Text
        txtPro2.Text = s
        SavePlayer(True)
    End Sub

    Private Sub btnSwitchMLB2_Click(sender As System.Object, e As System.EventArgs) Handles btnSwitchMLB2.Click
        ' The same swap one step down, between the second and third team boxes.
        Dim s As String = txtPro2.Text
        txtPro2.Text = txtPro3.Text
        txtPro3.Text = s
        SavePlayer(True)
    End Sub
End Class
