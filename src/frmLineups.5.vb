Partial Public Class frmLineups
    Inherits System.Windows.Forms.Form

    REM contains the three character initials of the players being used

    Private Sub CreateLineup()
        Dim numLineups As Short
        numLineups = Convert.ToInt16(Me.numLineups.Value)
        REM number of lineups to create

        REM ReorderH holds the fielding stat for each position, PresetH holds
        REM the player number that goes with it.
        Dim ReorderH(,), PresetH(,) As Short
        Dim i, gap, j, k As Short
        Dim TotalL() As Short
        Dim EmptyPos, n As Short
        Dim xmlNode As Xml.XmlElement
        REM this is a temporary holder to manipulate the data in the XML files
        Dim SortMax As Short
        Dim TotalR() As Short
        Dim tries As Short
        REM ReorderV holds the hitting stat for each slot, PresetV holds
        REM the player number that goes with it.
        Dim ReorderV(,) As Short
        Dim slotsvPrev() As Short
        Dim PresetV(,) As Short
        Dim LineupNum As Short
        REM Slotsv(1-10) holds the players in batting order,
        REM Slotsv(11-20) holds their positions
        Dim Slotsv(20) As Short
        Dim slotsh(20) As Short

        ReDim ReorderV(10, 100)
        ReDim PresetV(10, 100)
        ReDim ReorderH(10, 100)
        ReDim PresetH(10, 100)
        ReDim TotalR(10)
        ReDim TotalL(10)
        ReDim slotsvPrev(10)

        ' n is the number of batting slots filled from the hitting ranking.
        If chkUseDH.Checked = True Then
            n = 9
        Else
            n = 8
        End If

        Cursor = Cursors.WaitCursor
        tbTxtInfo.Text = "Creating"
        txtMessage.Clear()

        Dim tmpPlayer, tmpValue, vOrh, PlayerNum, EmptyRank As Short
        Dim fFound As Boolean
        Dim tmpDis() As Boolean

        REM
        REM prepares a blank lineup for each team
        REM
        REM this clears all lineups for the team.
        For i = 1 To 10
            For j = 1 To 9
                xmlNode = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/LINEUPS/LINEUP[" & i & "]/SLOT[" & j & "]")
                xmlNode.InnerText = "0"
                xmlNode.SetAttribute("pos", "0")
                xmlNode.SetAttribute("name", "empty")
                xmlNode.SetAttribute("freqL", "0")
                xmlNode.SetAttribute("freqR", "0")
            Next j
        Next i

        cboPresetV.Items.Clear()

        ' slotsvPrev holds, per batting slot, the rank of the hitter to try next.
        For i = 1 To 10
            slotsvPrev(i) = 1
        Next i

        ProgressBar1.Maximum = numLineups

        REM primary loop for lineups
        Do
            ' Lets the form repaint and update the progress bar during the long build.
            Application.DoEvents()
            vOrh += 1

            ProgressBar1.Value = vOrh
            tbTxtInfo.Text += "."

            LineupNum += 1
            ' The first numLineups \ 2 lineups are vs LHP and the rest vs RHP. With 7 lineups that
            ' gives 3 vs LHP and 4 vs RHP. LineupNum and the slot pointers restart so the RHP set
            ' begins from the top ranks.
            If vOrh = numLineups \ 2 + 1 Then
                REM the second half of the lineups is vs RHP
                LineupNum = 1
                For i = 1 To 10
                    slotsvPrev(i) = 1
                Next i
            End If

            For i = 1 To 20
                Slotsv(i) = 0
            Next i

            ReDim ReorderV(10, 100)
            ReDim PresetV(10, 100)
            ReDim ReorderH(10, 100)
            ReDim PresetH(10, 100)

            REM we are going to loop through the players of the team and find the
            REM player stats from the database
            For i = 1 To 100
                xmlNode = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/PLAYERS/PLAYER[" & i & "]")
                PlayerNum = Val(xmlNode.InnerText.Trim)
                If PlayerNum <> 0 And xmlNode.GetAttribute("active").Trim = "Y" Then
                    For j = 1 To 9
                        PresetV(j, i) = PlayerNum
                        PresetH(j, i) = PresetV(j, i)
                        xmlNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerNum & "]/HIT/STATSvsLHP")
                        If vOrh <= numLineups \ 2 Then
                            ReorderV(j, i) = Val(TildaParser(xmlNode.InnerText.Trim, 80, 31 + j))
                        End If
                        xmlNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerNum & "]/HIT/STATSvsRHP")
                        If vOrh > numLineups \ 2 Then
                            ReorderV(j, i) = Val(TildaParser(xmlNode.InnerText.Trim, 80, 31 + j))
                        End If
                        xmlNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerNum & "]/STATS")
                        REM pitchers are not used as hitters
                        If Val(xmlNode.GetAttribute("IP").Trim) > 2 Then ReorderV(j, i) = 0
                        xmlNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerNum & "]/FIELD/STATS[" & j & "]")
                        ReorderH(j, i) = Val(TildaParser(xmlNode.InnerText.Trim, 80, 1))
                    Next j
                End If
            Next i

            REM gets rid of players with a low fielding stat.  The limit
            REM decreases as the lineup number increases.
            For i = 1 To 100
                For j = 1 To 9
                    ' The limit is 40 for lineup 1 and 0 from lineup 5 on, so later lineups keep
                    ' weaker fielders.
                    If ReorderH(j, i) <= 50 - LineupNum * 10 Then PresetH(j, i) = 0
                    If ReorderH(j, i) = 0 Then PresetH(j, i) = 0
                Next j
            Next i

            REM sort the hitting stats for each slot, highest first
            For k = 1 To n
                SortMax = 100
                gap = SortMax \ 2
                tmpValue = 0
                tmpPlayer = 0
                Do While gap >= 1
                    Application.DoEvents()
                    For i = gap + 1 To SortMax
                        tmpValue = ReorderV(k, i)
                        tmpPlayer = PresetV(k, i)
                        ' Scanning stops at the first value that is greater or equal, giving
                        ' highest-first order. The player number moves with its stat so both
                        ' arrays stay paired.
                        For j = i - gap To 1 Step -gap
                            If tmpValue <= ReorderV(k, j) Then Exit For
                            PresetV(k, j + gap) = PresetV(k, j)
                            ReorderV(k, j + gap) = ReorderV(k, j)
                        Next j
                        PresetV(k, j + gap) = tmpPlayer
                        ReorderV(k, j + gap) = tmpValue
                    Next i
                    gap = gap \ 2
                Loop
            Next k

            REM sort the fielding stats for each position, highest first
            For k = 1 To 9
                SortMax = 100
                gap = SortMax \ 2
                tmpValue = 0
                tmpPlayer = 0
                Do While gap >= 1
                    Application.DoEvents()
                    For i = gap + 1 To SortMax
                        tmpValue = ReorderH(k, i)
                        tmpPlayer = PresetH(k, i)
                        For j = i - gap To 1 Step -gap
                            If tmpValue <= ReorderH(k, j) Then Exit For
                            PresetH(k, j + gap) = PresetH(k, j)
                            ReorderH(k, j + gap) = ReorderH(k, j)
                        Next j
                        PresetH(k, j + gap) = tmpPlayer
                        ReorderH(k, j + gap) = tmpValue
                    Next i
                    gap = gap \ 2
                Loop
            Next k

            REM pick the next best hitter for each slot
            For i = 1 To n
                Slotsv(i) = PresetV(i, slotsvPrev(i))
                ' Keeps the hitter ranked just above the pointer when the next one's stat falls
                ' below that hitter's stat divided by LineupNum * 3. With LineupNum 2 and a
                ' previous stat of 60, the limit is 10, so a next stat of 8 keeps the previous
                ' hitter. Row 0 is never filled or sorted, so on the first pick the comparison is
                ' against 0 and the pointer advances.
                If ReorderV(i, slotsvPrev(i)) < ReorderV(i, slotsvPrev(i) - 1) / (LineupNum * 3) Then
                    Slotsv(i) = PresetV(i, slotsvPrev(i) - 1)
                Else
                    slotsvPrev(i) += 1
                End If
            Next i

            REM a player can only bat once in the lineup
            For k = LineupNum + 1 To 10
                For i = 1 To n
                    For j = 1 To i
                        If Slotsv(i) = Slotsv(j) And i <> j Then
                            Slotsv(i) = PresetV(i, k)
                            slotsvPrev(i) = k - 1
                            Exit For
                        End If
                    Next j
                Next i
            Next k

            REM assign a position to each hitter
            ReDim tmpDis(10)
            For i = 1 To 9
                tmpValue = Slotsv(i)
                ' Only the top ten fielders at each position are considered, so a hitter outside
                ' them is left without a position for the loop below.
                For j = 1 To 10
                    fFound = False
                    ' Positions are tried from 9 down to 1, so a hitter who ranks among the top
                    ' ten fielders at several positions gets the highest-numbered free one.
                    For k = 9 To 1 Step -1
                        If tmpValue = PresetH(k, j) And Not tmpDis(k) And tmpValue <> 0 Then
                            Slotsv(10 + i) = k
                            tmpDis(k) = True
                            fFound = True
                            Exit For
                        End If
                    Next k
                    If fFound Then Exit For
                Next j
            Next i

            tries = 0
            EmptyRank = 0
            REM EmptyPos is the slot without a position, EmptyRank is the
            REM position that is not manned.
            Do
                EmptyPos = 0

                tries += 1

                For i = 1 To 10
                    tmpDis(i) = False
                Next i

                For i = 1 To n
                    ' EmptyPos ends as the last batting slot without a position, and only that one
                    ' is filled on each pass.
                    If Slotsv(10 + i) <> 0 Then tmpDis(Slotsv(10 + i)) = True
                    If Slotsv(10 + i) = 0 Then EmptyPos = i
                Next i

                ' Position 1 is never filled here. With the DH, n + 1 is 10, and position 10 is
                ' assigned directly because it has no fielding ranking.
                For i = 2 To n + 1
                    If Not tmpDis(i) Then
                        EmptyRank = i
                        Exit For
                    End If
                Next i

                If EmptyPos <> 0 Then
                    If EmptyRank = 10 Then
                        Slotsv(EmptyPos + 10) = EmptyRank
                    Else
                        REM find the best fielder at the open position who is
                        REM not already in the lineup
                        For i = 1 To 100
                            If PresetH(EmptyRank, i) <> 0 Then
                                For j = 1 To 10
                                    tmpValue = PresetH(EmptyRank, i)
                                    If Slotsv(j) = tmpValue Then Exit For
                                Next j
                                ' j reaches 11 only when the For loop ran through slots 1 to 10
                                ' without finding the fielder in the lineup.
                                If j = 11 And tmpValue <> 0 Then
                                    Slotsv(EmptyPos) = tmpValue
                                    Slotsv(EmptyPos + 10) = EmptyRank
                                    Exit For
                                End If
                            End If
                        Next i
                    End If
                End If

                ' On every 100th try the first batter who is among the top ten fielders at the
                ' open position is given it, even if he already has a position. Setting EmptyRank
                ' to 0 ends the search.
                If tries Mod 100 = 0 And EmptyPos <> 0 Then
                    For i = 1 To 10
                        For j = 1 To 10
                            If Slotsv(i) = PresetH(EmptyRank, j) Then
                                Slotsv(i + 10) = EmptyRank
                                EmptyRank = 0
                                Exit For
                            End If
                        Next j
                        If EmptyRank = 0 Then Exit For
                    Next i
                End If
            Loop Until EmptyPos = 0 Or tries > 1000

            If tries > 1000 Then
                With txtMessage
                    .Text += "Failed to fill slot " & EmptyPos.ToString & " on lineup " & vOrh.ToString & vbCrLf
                End With
            End If

            REM add up the hitting stats of the lineup
            For i = 1 To 10
                If Slotsv(i) <> 0 Then
                    xmlNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Slotsv(i) & "]/HIT/STATSvsLHP")
                    ' TotalL is filled for both the LHP and RHP halves and is indexed by lineup
                    ' number. Its size limits numLineups to 10.
                    If vOrh <= numLineups \ 2 Then TotalL(vOrh) += Val(TildaParser(xmlNode.InnerText.Trim, 80, 31 + i))
                    xmlNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Slotsv(i) & "]/HIT/STATSvsRHP")
                    If vOrh > numLineups \ 2 Then TotalL(vOrh) += Val(TildaParser(xmlNode.InnerText.Trim, 80, 31 + i))
                End If
            Next i

            If vOrh <= numLineups \ 2 Then
                xmlNode = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/LINEUPS/LINEUP[" & vOrh & "]")
                xmlNode.SetAttribute("name", "vs LHP " & LineupNum.ToString)
            Else
                xmlNode = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/LINEUPS/LINEUP[" & vOrh & "]")
                xmlNode.SetAttribute("name", "vs RHP " & LineupNum.ToString)
            End If

            For i = 1 To 9
                xmlNode = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/LINEUPS/LINEUP[" & vOrh & "]/SLOT[" & i & "]")
                ' The slot stores the player's entry from PlayerList, not the player number.
                xmlNode.InnerText = PlayerList(Slotsv(i))
                xmlNode.SetAttribute("pos", Slotsv(i + 10).ToString)
            Next i

        Loop Until vOrh = numLineups

        ' Keeps the slots of the last lineup built.
        Lineup = Slotsv

        REM this part stores the frequency of use of each lineup.
        tries = 0
        For i = 1 To numLineups \ 2
            tries += TotalL(i)
        Next i
        For i = 1 To numLineups \ 2
            xmlNode = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/LINEUPS/LINEUP[" & i & "]")
            ' Each lineup's share of its half's total, as a percentage. Totals of 300 and 200 give
            ' 60 and 40.
            xmlNode.SetAttribute("freqL", (CDbl(TotalL(i) * 100) / tries).ToString)
        Next i

        tries = 0
        For i = numLineups \ 2 + 1 To numLineups
            tries += TotalL(i)
        Next i
        For i = numLineups \ 2 + 1 To numLineups
            xmlNode = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/LINEUPS/LINEUP[" & i & "]")
            xmlNode.SetAttribute("freqR", (CDbl(TotalL(i) * 100) / tries).ToString)
        Next i

        SaveBBFile(xmlBB, BBFile)
        ShowLineup()
        tbTxtInfo.Text = "Created " & numLineups & " lineups"
        ShowTeam(TeamCurrentRecord, lblVisitor, cboPresetV)

        Cursor = Cursors.Default
        ProgressBar1.Value = 0

    End Sub


    Private Sub btnCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCheck.Click
        Dim i, j As Short
        Dim ErrMessage As String
        Dim maxslot As Short
        Dim xmlNode As Xml.XmlElement
        Dim Occupied(10) As Short
        Dim tmpInitials As String = ""
        ErrMessage = ""
        tbTxtInfo.Text = "Checking Lineups"

        If chkUseDH.Checked = True Then
            maxslot = 9
        Else
            maxslot = 8
        End If

        REM this is a check whether a position is manned on a lineup.
        REM we don't care who is manning it at this point.
        ProgressBar1.Maximum = 10
        tmpInitials = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/TEAMINITIALS").InnerText.Trim
        ' A team without initials skips every check and is reported as OK.
        If tmpInitials <> "" Then
            For i = 1 To 10
                ProgressBar1.Value = i
                ' Cleared for each lineup so positions from an earlier lineup do not count.
                For j = 0 To 10
                    Occupied(j) = 0
                Next j
                Dim m As Short
                For j = 1 To maxslot
                    xmlNode = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/LINEUPS/LINEUP[" & i & "]/SLOT[" & j & "]")
                    m = FindPlayerRetro(xmlNode.InnerText.Trim, PlayerList)
                    ' Marks the position stored on the slot, whoever holds it.
                    Occupied(Val(xmlNode.GetAttribute("pos").Trim)) = 1
                    If m = 0 Then ErrMessage = ErrMessage & "Lineup slot " & j.ToString & " is empty on lineup #" & i.ToString & vbCrLf
                Next j
                REM if we have no errors yet, then check to make sure that every other
                REM position is occupied as well
                If ErrMessage = "" Then
                    REM starts at 2 because we don't need to check the pitcher on this version
                    For j = 2 To maxslot + 1
                        If Occupied(j) <> 1 Then ErrMessage = ErrMessage & "Position " & j.ToString & " is not manned on lineup #" & i.ToString & vbCrLf
                    Next j
                End If

                REM if there is an error, then the loop ends.
                If ErrMessage <> "" Then Exit For
            Next i
        End If

        If ErrMessage = "" Then
            tbTxtInfo.Text = "Lineups OK"
            txtMessage.Text = "Lineups OK"
        Else
            tbTxtInfo.Text = "Lineup Problem"
            txtMessage.Text = ErrMessage
        End If
        ProgressBar1.Value = 0

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim i, j As Short
        Dim Node As Xml.XmlElement

        For i = 1 To 10
            For j = 1 To 9
                Node = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/LINEUPS/LINEUP[" & i & "]/SLOT[" & j & "]")
                ' Only players and positions are cleared; lineup names and frequencies stay.
                Node.InnerText = "0"
                Node.SetAttribute("pos", "0")
            Next j
        Next i

        cboPresetV.Items.Clear()
        SaveBBFile(xmlBB, BBFile)
        ShowTeam(TeamCurrentRecord, lblVisitor, cboPresetV)

    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        REM If they hit zero, they ain't selecting a player.
        If ListRosters(List1.SelectedIndex + 1) < 1 Then Exit Sub
        PlayerCurrentRecord = ListRosters(List1.SelectedIndex + 1)
        Dim newForm As frmDisplayPlayer = New frmDisplayPlayer
        newForm.ShowDialog()
        newForm.Dispose()
    End Sub

End Class
