' Builds per-player, per-position fielding statistics from the delimited play file named by SSFile
' and writes them back into the FIELD/STATS nodes of the xmlBB league document. Defense first
' loads each player's nine STATS strings into FieldData and zeroes the fields it recomputes. It
' then reads the file twice: once for weighted chance and inning-start counts, and once for games,
' putouts, assists, errors and flag-based counts. Finally it re-serialises the stats and saves
' with SaveBBFile. Before it runs, xmlBB must hold PLAYER nodes 1..PlayerLast, each with nine
' STATS children, and PlayerList, StatsNumber, StatsCount and Records must be set. Two handlers at
' the end open a new league file and start RegularImport.
Partial Public Class frmDataImporter
    Inherits System.Windows.Forms.Form

    Private Sub Defense()
        Dim PlayerCount As String = ""
        Dim LastID As String = "Start"
        ' One file row, indexed by the column slots listed in StatsNumber; unread slots keep the
        ' "0" default set before each row.
        Dim Cell(800) As String
        ' PCnt counts outs made while a player stood at a position. EventCnt is a 0/1 flag per
        ' player and position for the current game.
        Dim PCnt(PlayerLast, 9) As Short, EventCnt(PlayerLast, 9) As Short
        ' Indexed player (1..PlayerLast; index 0 collects credits for unmatched players), position
        ' 1..9, stat field 0..40.
        Dim FieldData(PlayerLast, 9, 40) As Single
        ' PlayerOrder(p) is the player index at position p for the current row.
        Dim PlayerOrder(9) As Short, BatterthrowsData(PlayerLast) As String, BatterBatsData(PlayerLast) As String
        Dim thenode As Xml.XmlElement
        Dim IP As Short, ICnt As Integer

        If SSFile = "*.APC" Or SSFile = "" Or SSFile = vbNullString Then
            Exit Sub
        End If
        If SSFile = "" Or SSFile = "*.CSV" Then Exit Sub
        ' The same handle in SSNum is reused for both passes, so each pass must close it before
        ' the next FreeFile.
        SSNum = FreeFile()

        Try
            FileOpen(SSNum, SSFile, OpenMode.Input)

        Catch
            MsgBox("Could not open file.")
            Exit Sub
        End Try
        ' Records is the expected row count; ICnt wraps back to 1 past it, so ProgressBar1.Value
        ' stays within range.
        ProgressBar1.Maximum = CInt(Records)
        ProgressBar2.Maximum = 10
        For IP = 1 To PlayerLast
            thenode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & IP & "]")
            BatterthrowsData(IP) = thenode.GetAttribute("throws").Trim
            BatterBatsData(IP) = thenode.GetAttribute("bats").Trim

            For ICnt = 1 To 9
                PlayerCount = ""
                thenode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & IP & "]/FIELD/STATS[" & ICnt & "]")

                For IH = 0 To 40
                    ' TildaParser picks the IH-th "~"-separated value, and Val turns a missing or
                    ' non-numeric part into 0.
                    FieldData(IP, ICnt, IH) = Val(TildaParser(thenode.InnerText.Trim, 0, IH))  'as single, not integer
                Next
                'set cyles defaults
                FieldData(IP, ICnt, 1) = 0
                FieldData(IP, ICnt, 3) = 0
                FieldData(IP, ICnt, 4) = 0
                FieldData(IP, ICnt, 5) = 0
                FieldData(IP, ICnt, 6) = 0
                FieldData(IP, ICnt, 7) = 0
                FieldData(IP, ICnt, 8) = 0
                FieldData(IP, ICnt, 9) = 0
                FieldData(IP, ICnt, 10) = 0
                ' Field 11 is cleared only for positions 1 and 2, and 39/40 only for position 2,
                ' because those are the only positions the passes below add to in those fields.
                ' Other positions keep their stored values.
                If ICnt <= 2 Then FieldData(IP, ICnt, 11) = 0
                If ICnt = 2 Then FieldData(IP, ICnt, 39) = 0 : FieldData(IP, ICnt, 40) = 0
                FieldData(IP, ICnt, 34) = 0
                FieldData(IP, ICnt, 35) = 0
                FieldData(IP, ICnt, 36) = 0
            Next
        Next IP

        ICnt = 0
        txtFoundLabels.Text &= vbNewLine & "Compiling Fielding Data " & vbNewLine
        lblProgress.Text = "Special Fielding"


        ' First pass: weighted chances (34), inning starts (35) and bonus plays (36).
        While EOF(SSNum) = False
            Application.DoEvents()
            For IP = 0 To 800
                Cell(IP) = "0"
            Next IP
            ' These two slots default to empty rather than "0".
            Cell(145) = ""
            Cell(146) = ""
            ICnt += 1
            If ICnt > Records Then ICnt = 1

            ProgressBar1.Value = ICnt
            lblCount.Text = ICnt.ToString & "/" & Records.ToString
            ' Input reads the next delimited value of the row into the slot its column maps to.
            For IP = 1 To StatsCount
                Input(SSNum, Cell(StatsNumber(IP)))
            Next IP

            ' The first row of each Records-sized cycle is never scored.
            If ICnt <> 1 Then

                ' PlayerOrder is cleared on each row, so a position with no match maps to row 0.
                If Cell(143) <> "0" Then 'Cell 143 = mm file 144
                    Array.Clear(PlayerOrder, 0, 10)
                    For IP = 1 To PlayerLast
                        If Cell(134) = PlayerList(IP) Then PlayerOrder(1) = IP
                        If Cell(152) = PlayerList(IP) Then PlayerOrder(2) = IP
                        If Cell(153) = PlayerList(IP) Then PlayerOrder(3) = IP
                        If Cell(154) = PlayerList(IP) Then PlayerOrder(4) = IP
                        If Cell(155) = PlayerList(IP) Then PlayerOrder(5) = IP
                        If Cell(156) = PlayerList(IP) Then PlayerOrder(6) = IP
                        If Cell(157) = PlayerList(IP) Then PlayerOrder(7) = IP
                        If Cell(158) = PlayerList(IP) Then PlayerOrder(8) = IP
                        If Cell(159) = PlayerList(IP) Then PlayerOrder(9) = IP
                    Next IP

                    ' Adds to field 40 of the position-2 player unless all three slots read as
                    ' empty.
                    If Cell(161) <> "" Or Cell(162) <> "" Or Cell(163) <> "" Then
                        FieldData(PlayerOrder(2), 2, 40) += 1
                    End If
                    ' Val(Cell(143)) is the position being charged; if no PlayerList entry matched
                    ' the name at that position, the row is reported and skipped.
                    If PlayerOrder(Val(Cell(143))) = 0 Then
                        MsgBox("Player in record is not found in player database.")
                    Else

                        ' Chances are weighted by batter hand. For "R", positions 5–7 get 0.8 and
                        ' others 1; otherwise positions 3–4 get 0.8, position 9 gets 0.8 and
                        ' others 1. For example, Cell(143)="6" with an "R" batter adds 0.8 to the
                        ' shortstop slot of that player.
                        If FindBatterHand(Cell(132), Cell(134), PlayerList, BatterthrowsData, BatterBatsData) = "R" Then
                            Select Case Cell(143) 'Cell 143 = mm file 144
                                Case "5", "6", "7"
                                    FieldData(PlayerOrder(Val(Cell(143))), Val(Cell(143)), 34) += 0.8
                                Case "9"
                                    'cell 181 = mm file 182,182 = 183,184 = 185,162 = 163,139 = 140
                                    If Cell(181) = "9" And Cell(184) = "9" And Cell(182) = "0" Then Exit Select
                                    FieldData(PlayerOrder(Val(Cell(143))), Val(Cell(143)), 34) += 1
                                Case Else
                                    FieldData(PlayerOrder(Val(Cell(143))), Val(Cell(143)), 34) += 1
                            End Select
                        Else
                            Select Case Cell(143)
                                Case "3", "4"
                                    FieldData(PlayerOrder(Val(Cell(143))), Val(Cell(143)), 34) += 0.8
                                Case "9"
                                    If Cell(181) = "9" And Cell(184) = "9" And Cell(182) = "0" Then Exit Select
                                    FieldData(PlayerOrder(Val(Cell(143))), Val(Cell(143)), 34) += 0.8
                                Case Else
                                    FieldData(PlayerOrder(Val(Cell(143))), Val(Cell(143)), 34) += 1
                            End Select
                        End If

                        'fielding bonus

                        If Cell(131) = "20" Or Cell(131) = "21" Or Cell(131) = "22" Or Cell(131) = "23" Then
                            ' Result codes 20 through 23 in slot 131 earn the charged fielder a
                            ' bonus in field 36.
                            FieldData(PlayerOrder(Val(Cell(143))), Val(Cell(143)), 36) += 1
                        End If

                        'start of innings
                        For IP = 1 To 9
                            ' Every qualifying row credits all nine position holders. An unmatched
                            ' position credits row 0.
                            FieldData(PlayerOrder(IP), IP, 35) += 1
                        Next
                    End If
                End If
            End If

        End While

        FileClose(SSNum)

        'Continue with retro SS file
        ProgressBar2.Value = 3
        ' The file is reopened so the second pass starts again from the first row.
        SSNum = FreeFile()
        Try
            FileOpen(SSNum, SSFile, OpenMode.Input)
        Catch
            MsgBox("Could not open file.")
            Exit Sub
        End Try
        txtFoundLabels.Text &= vbNewLine & "Compiling Traditional Fielding & Innings Data " & vbNewLine
        lblProgress.Text = "Traditional Fielding & Innings"
        ICnt = 0
        While EOF(SSNum) = False
            Application.DoEvents()
            For IP = 0 To 800
                Cell(IP) = "0"
            Next IP

            ICnt += 1
            If ICnt > Records Then ICnt = 1

            ProgressBar1.Value = ICnt
            lblCount.Text = ICnt.ToString & "/" & Records.ToString
            For IP = 1 To StatsCount
                Input(SSNum, Cell(StatsNumber(IP)))
            Next IP

            ' Positions are only filled when one of slots 161–163 is non-"0". Otherwise the row's
            ' credits land on row 0.
            For IP = 0 To 9
                PlayerOrder(IP) = 0
            Next


            ' A new game ID in slot 180 flushes the previous game's flags into field 1. A player
            ' seen at position 6 in any number of rows of one game adds exactly 1 there.
            If Cell(180) <> LastID Then
                ' Skips the flush for the initial "Start" value and for the "RETRO GAME ID"
                ' heading value.
                If LastID <> "Start" And LastID <> "RETRO GAME ID" Then
                    For IP = 1 To PlayerLast
                        For IH = 1 To 9
                            If EventCnt(IP, IH) = 0 Then GoTo DoNext6
                            FieldData(IP, IH, 1) += EventCnt(IP, IH)
                            EventCnt(IP, IH) = 0
DoNext6:
                        Next
                    Next
                End If
                'LastID boxscore ID
                LastID = Cell(180)
            End If
            If ICnt <> 1 Then
                If Cell(161) <> "0" Or Cell(162) <> "0" Or Cell(163) <> "0" Then
                    For IP = 1 To PlayerLast
                        If Cell(134) = PlayerList(IP) Then PlayerOrder(1) = IP : EventCnt(IP, 1) = 1
                        If Cell(152) = PlayerList(IP) Then PlayerOrder(2) = IP : EventCnt(IP, 2) = 1
                        If Cell(153) = PlayerList(IP) Then PlayerOrder(3) = IP : EventCnt(IP, 3) = 1
                        If Cell(154) = PlayerList(IP) Then PlayerOrder(4) = IP : EventCnt(IP, 4) = 1
                        If Cell(155) = PlayerList(IP) Then PlayerOrder(5) = IP : EventCnt(IP, 5) = 1
                        If Cell(156) = PlayerList(IP) Then PlayerOrder(6) = IP : EventCnt(IP, 6) = 1
                        If Cell(157) = PlayerList(IP) Then PlayerOrder(7) = IP : EventCnt(IP, 7) = 1
                        If Cell(158) = PlayerList(IP) Then PlayerOrder(8) = IP : EventCnt(IP, 8) = 1
                        If Cell(159) = PlayerList(IP) Then PlayerOrder(9) = IP : EventCnt(IP, 9) = 1
                    Next IP
                End If
                ' The last row has no following ID change, so its game is flushed here.
                If ICnt = Records Then
                    For IP = 1 To PlayerLast
                        For IH = 1 To 9
                            If EventCnt(IP, IH) = 0 Then GoTo DoNext7
                            FieldData(IP, IH, 1) += EventCnt(IP, IH)
                            EventCnt(IP, IH) = 0
DoNext7:
                        Next
                    Next IP
                End If
                ' Slots 181–183 each name a putout fielder by position, credited in field 4.
                For IP = 1 To 3
                    If Cell(180 + IP) <> "0" Then
                        If Val(Cell(180 + IP)) >= 7 Then
                            'fix on site for give away 7 which some sites use when away ball went for hit in scorer's eyes with no play being made
                            If Cell(180 + IP) = Cell(184) Then
                                ' Example: with 181="8", 182="0" and 184="8", nothing is credited.
                                ' With 182="6", the 8 gets the putout.
                                If Cell(180 + IP + 1) <> "0" And Cell(180 + IP + 1) <> Cell(184) Then
                                    FieldData(PlayerOrder(Cell(180 + IP)), Val(Cell(180 + IP)), 4) += 1
                                End If
                            Else
                                FieldData(PlayerOrder(Cell(180 + IP)), Val(Cell(180 + IP)), 4) += 1
                            End If
                        Else
                            FieldData(PlayerOrder(Cell(180 + IP)), Val(Cell(180 + IP)), 4) += 1
                        End If
                        ' Each putout adds one out to every player currently at each of the nine
                        ' positions; these become innings after the loop.
                        For IHI = 1 To 9
                            PCnt(PlayerOrder(IHI), IHI) += 1
                        Next IHI
                    End If
                Next IP

                ' Slots 184–188 are assist fielders (field 5), using the same outfield rule
                ' mirrored against slots 181 and 182.
                For IP = 1 To 5
                    If Cell(183 + IP) <> "0" Then
                        If Val(Cell(183 + IP)) >= 7 Then
                            If Cell(181) = Cell(183 + IP) Then
                                If Cell(182) <> "0" And Cell(182) <> Cell(183 + IP) Then
                                    FieldData(PlayerOrder(Cell(183 + IP)), Val(Cell(183 + IP)), 5) += 1
                                End If
                            Else
                                FieldData(PlayerOrder(Cell(183 + IP)), Val(Cell(183 + IP)), 5) += 1
                            End If
                        Else
                            FieldData(PlayerOrder(Cell(183 + IP)), Val(Cell(183 + IP)), 5) += 1
                        End If
                    End If
                Next IP

                For IP = 1 To 3
                    ' Slots 193–195 charge field 6 to the named positions.
                    If Cell(192 + IP) <> "0" Then FieldData(PlayerOrder(Cell(192 + IP)), Val(Cell(192 + IP)), 6) += 1
                Next IP

                ' Field 7 is credited at most once per position per row, if that position appears
                ' anywhere in slots 181–188. The string is compared to the number by conversion.
                If Cell(139) = "T" Then
                    For IHI = 1 To 9
                        For IP = 1 To 8
                            If Cell(180 + IP) = IHI Then
                                FieldData(PlayerOrder(IHI), IHI, 7) += 1
                                Exit For
                            End If
                        Next IP
                    Next IHI
                End If

                ' A "T" in slot 148 credits field 8 to both the position-1 and position-2 players.
                If Cell(148) = "T" Then
                    FieldData(PlayerOrder(1), 1, 8) += 1
                    FieldData(PlayerOrder(2), 2, 8) += 1
                End If
                For IP = 1 To 3 'flags are to account for the missing infield fly ball modifier in the SS file.
                    ' For each of the three slots, only the first matching flag group counts.
                    If Cell(163 + IP) = "T" Then
                        FieldData(PlayerOrder(1), 1, 9) += 1
                        FieldData(PlayerOrder(2), 2, 9) += 1
                    ElseIf Cell(166 + IP) = "T" Then
                        FieldData(PlayerOrder(1), 1, 10) += 1
                        FieldData(PlayerOrder(2), 2, 10) += 1
                    ElseIf Cell(169 + IP) = "T" Then
                        FieldData(PlayerOrder(1), 1, 11) += 1
                        FieldData(PlayerOrder(2), 2, 39) += 1
                    End If
                Next IP
                'cell(141)=miscplays
                If InStr(Cell(141), "*") <> 0 Then FieldData(PlayerOrder(2), 2, 11) += 1

            End If


        End While

        ' ProgressBar2 keeps its maximum of 10 for small rosters.
        If PlayerLast > 10 Then
            ProgressBar2.Maximum = PlayerLast
        End If

        For IP = 1 To PlayerLast
            Application.DoEvents()
            ProgressBar2.Value = IP
            For IH = 1 To 9
                ' Innings are whole thirds of outs. For example, 26 outs gives Int(26/3) = 8; the
                ' remainder is dropped. Field 3 was zeroed on load, so this sets it.
                FieldData(IP, IH, 3) += Int(PCnt(IP, IH) / 3)
            Next IH
        Next IP
        For IP = 1 To PlayerLast
            Application.DoEvents()
            ProgressBar2.Value = IP
            For ICnt = 1 To 9
                PlayerCount = ""
                thenode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & IP & "]/FIELD/STATS[" & ICnt & "]")
                For IH = 0 To 40
                    ' Rebuilds the stored string as 41 values, each followed by "~", in field
                    ' order 0..40, which is the format read back by TildaParser above.
                    PlayerCount &= FieldData(IP, ICnt, IH).ToString & "~"
                Next IH
                thenode.InnerText = PlayerCount
            Next ICnt

        Next IP

        FileClose(SSNum)
        ' Nothing is saved if either open fails, because both failures exit before this line.
        SaveBBFile(xmlBB, BBFile)

    End Sub

    ''' <summary>
    ''' Runs CreateNewLeague on a new editor instance and copies its info text into this form's box.
    ''' </summary>
    Private Sub CreateNewPlayerFileToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CreateNewPlayerFileToolStripMenuItem.Click
        With New frmPlayerEditor()
            .CreateNewLeague() : tbTxtInfo.Text = .tbTxtInfo.Text     'the new file's path
        End With
    End Sub

    ''' <summary>
    ''' Starts the standard import.
    ''' </summary>
    Private Sub tbBtnMasterImport_Click(sender As System.Object, e As System.EventArgs) Handles tbBtnMasterImport.Click
        RegularImport()
    End Sub

End Class
