' These form handlers work on the league XML document xmlBB, which is shared across the class.
' They release the current team's players, rebuild rosters, run a multi-round automatic draft,
' cancel that draft and export. A team's roster is the slots TEAMDATA[n]/PLAYERS/PLAYER[1..100],
' where each slot's text is a PLAYERDATA index and 0 marks an empty slot. A player's pool state is
' the attribute "status" & LeagueCurrentRecord, and the draft counts status "A" as available. The
' cancel button only sets CancelFlag, which the draft loop checks between picks because it calls
' DoEvents, and each long handler ends by refreshing the player and team views.
Partial Public Class frmDraft
    Inherits System.Windows.Forms.Form

    Private Sub mnuReleaseAllPlayers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReleaseAllPlayers.Click
        Dim mr As DialogResult
        ' The prompt must be confirmed with OK; Cancel leaves every slot untouched.
        mr = MsgBox("Are you sure you want to release all players from this team?", MsgBoxStyle.OkCancel, "Release Players")
        If mr = DialogResult.Cancel Then Exit Sub

        Dim xmlBBel As Xml.XmlElement
        Dim i, x As Short
        ' A maximum of 101 keeps values 1 through 100 inside the bar's range.
        ProgressBar1.Maximum = 101
        For i = 1 To 100
            Application.DoEvents()
            ProgressBar1.Value = i
            xmlBBel = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/PLAYERS/PLAYER[" & i & "]")
            ' The player number is read before the slot is overwritten with "0" so that the player
            ' can still be returned to the pool below.
            x = Val(xmlBBel.InnerText.Trim)
            xmlBBel.InnerText = "0"
            xmlBBel.SetAttribute("retro", "")
            xmlBBel.SetAttribute("active", "N")

            ' An empty slot holds 0 and has no PLAYERDATA entry to update.
            If x <> 0 Then
                xmlBBel = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]")
                xmlBBel.SetAttribute("status" & LeagueCurrentRecord, "A")
            End If
        Next

        ' The file is written once, after all 100 slots are cleared, and before the views are
        ' redrawn.
        SaveBBFile(xmlBB, BBFile)

        ShowPlayers()
        ShowTeam(0)
        ProgressBar1.Value = 0
    End Sub
    Private Sub mnuAutoPlace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAutoPlace.Click
        ' Buttons stay disabled while ResetOriginalRosters runs, so no other action starts in the
        ' middle of it.
        EnableButtons(False)
        ResetOriginalRosters(ProgressBar1)
        ShowPlayers()
        ShowTeam(0)
        EnableButtons(True)
    End Sub

    Private Sub mnuAutoDraftFillRosters_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAutoDraftFillRosters.Click

        ' Both the number of picks per round and the highest team index are 80, which sets the
        ' bounds of DraftPos, ManTeam and TeamPos.
        Const endRound As Short = 80
        Dim roundLast As Short
        Dim NumberOfRounds As Short
        Dim i, t, x, y, k As Short
        Dim xCtr As Integer
        ' DraftPos(round, pick) holds the team number for that pick.
        Dim DraftPos(100, 80) As Short
        Dim manual(80) As Boolean
        ' TeamPos(team, 0) is roster size and TeamPos(team, 1..9) counts players per position;
        ' TeamPos(0, 0) is the count of available players.
        Dim TeamPos(80, 9) As Integer
        Dim xmlAttr As Xml.XmlElement
        Dim mr As DialogResult
        Dim ManTeam(80) As Boolean
        Dim teamString As String = ""
        Dim selection As Short
        Dim bestPos As Short
        Dim lowPos As Short
        Dim playerNum As Short
        Dim posRank As Short

        If NumberOfTeams > 0 Then
            ' Integer division gives rounds per team, capped at 20; for example, 450 players and
            ' 12 teams give 37, which is capped to 20. When NumberOfTeams is 0, numRounds keeps
            ' its current value.
            NumberOfRounds = PlayerLast \ NumberOfTeams
            If NumberOfRounds > 20 Then NumberOfRounds = 20
            numRounds.Value = NumberOfRounds
        End If
        mr = MsgBox("This function will select " & numRounds.Value.ToString & " players, by rank, for each team. Are you sure you want to do this?", MsgBoxStyle.YesNo, "AutoDraft Option")
        If mr = DialogResult.No Then Exit Sub

        tbBtnCancel.Enabled = True
        roundLast = endRound

        tbTxtAction.Text = "Setting Draft Order..."
        For i = 1 To 100
            xmlAttr = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/DRAFT/ROUND[" & i & "]")
            For t = 1 To roundLast
                ' Each ROUND element holds a "~"-separated list of team numbers in pick order. A
                ' token that does not parse becomes 0, and that pick is skipped in the draft loop.
                DraftPos(i, t) = Val(TildaParser(xmlAttr.InnerText.Trim, 0, t))
            Next
        Next
        xmlAttr = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/DRAFT")
        ' The manual attribute is a "~"-separated list of team numbers; nonzero entries are
        ' flagged in manual().
        For t = 1 To TildaCount(xmlAttr.GetAttribute("manual").Trim, "~"c)
            x = Val(TildaParser(xmlAttr.GetAttribute("manual").Trim, 0, t))
            If x <> 0 Then manual(x) = True
        Next
        ' count available players
        tbTxtAction.Text = "Inspecting players..."
        ProgressBar1.Maximum = PlayerLast
        For i = 1 To PlayerLast
            Application.DoEvents()
            ProgressBar1.Value = i
            xmlAttr = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & i & "]")
            ' Only players marked "A" for the current league add to the pool count.
            If xmlAttr.GetAttribute("status" & LeagueCurrentRecord).Trim = "A" Then
                TeamPos(0, 0) += 1
            End If
        Next

        tbTxtAction.Text = "Analyzing rosters..."

        ProgressBar1.Maximum = 80
        Me.Cursor = Cursors.WaitCursor
        For i = 1 To 80
            Application.DoEvents()
            ProgressBar1.Value = i
            ' Only teams with nonblank initials are tallied, and xCtr counts them for the
            ' end-of-pool test.
            teamString = Trim2(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & i & "]/TEAMINITIALS").InnerText.Trim)
            If teamString <> "" Then
                ManTeam(i) = True
                xCtr += 1
                For t = 1 To 100
                    y = 0
                    posRank = 0
                    x = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & i & "]/PLAYERS/PLAYER[" & t & "]").InnerText.Trim)
                    If x <> 0 Then
                        TeamPos(i, 0) += 1
                        ' Each rostered player is counted at the single position k with the
                        ' highest FindPos value. Because the test is strictly greater, a tie keeps
                        ' the lower k.
                        For k = 1 To 9
                            If FindPos(x, k.ToString) > posRank Then
                                posRank = FindPos(x, k.ToString)
                                y = k
                            End If
                        Next
                        TeamPos(i, y) += 1
                    End If
                Next
            End If
        Next

        ' DraftRound advances once for every round run here.
        For i = 1 To Val(numRounds.Value.ToString)
            DraftRound += 1
            tbTxtAction.Text = "Round " & i.ToString & " ............"
            txtSelection.Text += "Round " & i.ToString & " ............" & vbNewLine
            For t = 1 To endRound Step 1
                Application.DoEvents()
                ' Cancellation is checked once per pick. Answering No clears the flag and
                ' continues with the current pick.
                If CancelFlag = True Then
                    mr = MsgBox("Are you sure you want to stop the process?", MsgBoxStyle.YesNo, "Stop Draft?")
                    If mr = DialogResult.Yes Then
                        tbBtnCancel.Enabled = False
                        CancelFlag = False
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    Else
                        CancelFlag = False
                    End If
                End If

                TeamCurrentRecord = DraftPos(i, t)
                ' A pick with team 0 is skipped. A team already holding 100 players is only logged
                ' as full.
                If DraftPos(i, t) <> 0 And TeamPos(TeamCurrentRecord, 0) < 100 Then
                    teamString = Trim2(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/TEAMINITIALS").InnerText.Trim)
                    bestPos = Short.MaxValue
                    ' While roster size is at or below numBestAvailableTil, selection 0 asks for
                    ' the best available player. Otherwise the target is the first position with
                    ' no players, then catcher (1) if catchers are under half the roster, then the
                    ' first position with exactly one, then the position with the lowest count.
                    ' For example, a roster of 12 with 5 catchers and no empty position gives 5 <
                    ' 6, so selection is 1.
                    Select Case TeamPos(TeamCurrentRecord, 0)
                        Case Is <= CInt(Val(numBestAvailableTil.Value.ToString))
                            selection = 0
                            If TeamPos(TeamCurrentRecord, 1) = 0 Then
                                ' find empty Position
                                selection = 0
                            End If
                        Case Else
                            If t = 1 Then
                                t = t
                            End If
                            selection = 0
                            ' find empty Position
                            For x = 1 To 9
                                If TeamPos(TeamCurrentRecord, x) = 0 Then
                                    selection = x
                                    Exit For
                                End If
                            Next

                            ' no empty position
                            If selection = 0 Then

                                ' check for number of catchers
                                If (TeamPos(TeamCurrentRecord, 1)) < (TeamPos(TeamCurrentRecord, 0) \ 2) Then
                                    selection = 1
                                End If
                            End If

                            ' no empty position
                            If selection = 0 Then
                                For x = 1 To 9
                                    If TeamPos(TeamCurrentRecord, x) = 1 Then
                                        selection = x
                                        Exit For
                                    End If
                                Next
                            End If

                            ' no empty position
                            If selection = 0 Then
                                For x = 1 To 9
                                    If TeamPos(TeamCurrentRecord, x) < bestPos Then
                                        bestPos = TeamPos(TeamCurrentRecord, x)
                                        lowPos = x
                                    End If
                                Next
                                selection = lowPos
                            End If
                    End Select

                    ' set the selection to best available when all teams have a position
                    If (TeamPos(0, 0) <= xCtr) Then selection = 0
                    ' A return of 0 means nobody was taken for this pick, and the log gets no
                    ' line.
                    playerNum = AutoSelect(selection)
                    If playerNum <> 0 Then
                        ' Roster and pool counts change only when AutoSelect returns a player.
                        TeamPos(TeamCurrentRecord, 0) += 1
                        TeamPos(0, 0) -= 1
                        y = 0
                        posRank = 0
                        For k = 1 To 9
                            ' A player rated above 0 at the requested position is counted there
                            ' unless a later position rates higher than that position. For
                            ' example, with selection 3 and ratings of 5 at position 1 and 2 at
                            ' position 3, the player is counted at position 3.
                            If FindPos(playerNum, k.ToString) > posRank Or (k = selection And FindPos(playerNum, k.ToString) > 0) Then
                                posRank = FindPos(playerNum, k.ToString)
                                y = k
                            End If
                        Next
                        TeamPos(TeamCurrentRecord, y) += 1
                        AddMan(playerNum)
                        txtSelection.Text = txtSelection.Text & teamString & " selects " & PosByNum(y) & " " & ExtractLastName(playerNum) & vbNewLine
                    End If
                ElseIf DraftPos(i, t) <> 0 Then
                    teamString = Trim2(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/TEAMINITIALS").InnerText.Trim)
                    txtSelection.Text = txtSelection.Text & teamString & " has a full roster" & vbNewLine
                End If
                ' Moving the caret to the end keeps the newest log line visible.
                txtSelection.SelectionStart = Len(txtSelection.Text) ' scroll
                txtSelection.ScrollToCaret()
            Next t
        Next i
        tbTxtAction.Text = "Finished"
        txtSelection.Text = txtSelection.Text & "Finished" & vbNewLine

        tbBtnCancel.Enabled = False
        Me.Cursor = Cursors.Default
        ProgressBar1.Value = 0
        ShowPlayers()
        ' After the draft, the team view returns to team 1.
        TeamCurrentRecord = 1
        ShowTeam(0)


    End Sub

    Private Sub tbBtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbBtnCancel.Click
        ' The draft loop reads this flag only at its next pick.
        CancelFlag = True

    End Sub


    ''' <summary>
    ''' Export is handed entirely to ExportAll with argument 0.
    ''' </summary>
    Private Sub mnuExportAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExportAll.Click
        ExportAll(0)
    End Sub

End Class
