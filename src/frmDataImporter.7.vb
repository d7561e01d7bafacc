' Recounts player appearances, starts and per-starter pitching figures, and per-team and league
' totals, in the league XML document xmlBB from the delimited file SSFile. PGames first zeroes the
' counts it will rebuild and saves. It then reads the file row by row, groups consecutive rows by
' the game ID in column 180 and tallies into the Progress matrix each time that ID changes.
' Finally it writes Progress into each player's nodes, writes the team and league sums, and saves
' again. xmlBB, SSFile, SSNum, Records, PlayerLast, StatsCount and StatsNumber are form state
' shared with the rest of the class.
Imports System.Xml
Partial Public Class frmDataImporter
    Inherits System.Windows.Forms.Form

#Region "Phantom Games/P Games"
    ''' <summary>
    ''' Needs xmlBB loaded with 80 TEAMDATA nodes and PlayerLast PLAYER nodes, and StatsNumber
    ''' mapping each of the StatsCount fields in a row to its TestArray slot.
    ''' </summary>
    Private Sub PGames()
        Dim Progress(,) As Integer
        Dim NewID As String
        Dim node As XmlElement
        Dim TestArray(800) As String
        Dim ObjXML(,,) As Integer
        Dim ObjXMLTeam(,,) As Integer
        Dim vArray() As String
        Dim k As Integer
        Dim s As String
        Dim G As Integer
        Dim x As Single
        Dim t As Integer
        Dim z As Single
        Dim CheckArray() As String
        Dim LeftScoreCard() As Integer
        Dim RightScoreCard() As Integer
        Dim HitterArray() As Integer
        Dim PitcherArray() As Integer

        Dim AwayTeamCode As Integer
        Dim HomeTeamCode As Integer

        'preserve/hold all player retro ID's
        Dim PlayerRetro() As String

        Dim TeamRetro() As String

        ' Progress(player, c): c=0 games seen, c=1 starts, c=2 outs counted for a starter, c=3
        ' games where the side's starter was also its last matched pitcher, c=4 those of them
        ' whose opposite PitcherArray entry was 0. Row 0 stays unused because players are numbered
        ' from 1.
        ReDim Progress(PlayerLast, 4)
        ReDim ObjXML(80, 3, 80)
        ReDim ObjXMLTeam(0, 3, 80)
        ReDim TeamRetro(80)
        ReDim CheckArray(80)
        ReDim HitterArray(PlayerLast)
        ReDim PlayerRetro(PlayerLast)
        ' Each card has one slot per side: slot 0 when column 189 is 1, slot 1 when it is 0.
        ' LeftScoreCard holds the first starter of the current game and RightScoreCard the last
        ' pitcher matched.
        ReDim LeftScoreCard(1)
        ReDim RightScoreCard(1)
        ReDim PitcherArray(1)
        ReDim vArray(80)

        s = ""
        NewID = ""

        If SSFile = "*.APC" Or SSFile = "" Or SSFile = Nothing Then
            Exit Sub
        End If

        If SSFile = "" Or SSFile = "*.CSV" Then ' Exits if user closes the browse dialog without selecting a file or selects Excel file
            Exit Sub
        End If

        ' The file number stays open until FileClose after the read loop.
        SSNum = FreeFile()

        Try
            FileOpen(SSNum, SSFile, OpenMode.Input)
        Catch
            MsgBox("Could not open file.")
            Exit Sub
        End Try

        For G = 1 To 80
            node = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & G & "]/TEAMINITIALS")
            TeamRetro(G) = node.GetAttribute("retro").Trim()
            For t = 1 To 3
                ' Each stats text must split into at least 81 values, or CheckArray(k) fails for k
                ' up to 80.
                CheckArray = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & G & "]/STATS/PITCH[" & t & "]").InnerText.Trim().Split("~")
                For k = 0 To 80
                    ObjXML(G, t, k) = Val(CheckArray(k))
                Next
                ' Field 28 is recounted from zero, and only PITCH[3] gets increments later.
                ObjXML(G, t, 28) = 0
            Next
        Next

        For t = 1 To 3
            node = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/STATS[" & t & "]/PITCH[3]")
            CheckArray = node.InnerText.Trim().Split("~")
            For k = 0 To 80
                ObjXMLTeam(0, t, k) = Val(CheckArray(k))
            Next
            ObjXMLTeam(0, t, 28) = 0
        Next

        ProgressBar1.Maximum = Records
        ProgressBar2.Maximum = 8

        ' Zeroes each player's games and starts fields so the recount replaces the old values, not
        ' adds to them.
        For G = 1 To PlayerLast
            node = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & G & "]")
            PlayerRetro(G) = node.GetAttribute("retro").Trim()

            node = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & G & "]/FIELD/POS[1]")

            For x = 0 To 12
                vArray(x) = TildaParser(node.InnerText.Trim(), 0, x)
            Next
            vArray(1) = "0"

            s = ""

            For x = 0 To 12
                s = s & vArray(x) & "~"
            Next
            node.InnerText = s

            node = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & G & "]/FIELD/STATS[1]")

            For x = 0 To 12
                vArray(x) = TildaParser(node.InnerText.Trim(), 0, x)
            Next

            ' Keeps fields 13 to 40 and pads a missing one with "0", so FIELD/STATS has the 41
            ' fields that the final write reads.
            For x = 13 To 40
                vArray(x) = TildaParser(node.InnerText.Trim(), 0, x)
            Next

            vArray(1) = "0"
            vArray(2) = "0"

            s = ""

            For x = 0 To 40
                s = s & vArray(x) & "~"
            Next
            node.InnerText = s

            If FindPos(G, "1") > 0 Then
                node = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & G & "]/STATS")
                node.SetAttribute("G", "0")
                node.SetAttribute("GS", "0")
            End If
        Next

        ' From this save until the final one, the file on disk holds zeroed counts.
        SaveBBFile(xmlBB, BBFile)

        txtFoundLabels.Text &= vbCrLf & "Compiling Test Data " & vbCrLf

        lblProgress.Text = "P Games..."

        NewID = "Start"

        x = 0

        'The game and player are from the next ID
        Do
            System.Windows.Forms.Application.DoEvents()

            ' Any slot not read in this pass, and every slot on the pass after end of file, reads
            ' as "0".
            For G = 0 To 800
                TestArray(G) = "0"
            Next

            x = x + 1

            ' Keeps ProgressBar1.Value within Maximum if the file has more rows than Records.
            If x > Records Then

                x = 1

            End If

            ProgressBar1.Value = x

            lblCount.Text = x.ToString & "/" & Records.ToString

            ' At end of file the range is 1 To 0, so nothing is read and the row stays all "0".
            For G = 1 To If(EOF(SSNum), 0, StatsCount)
                Input(SSNum, TestArray(StatsNumber(G)))
            Next

            ' Settles the previous game before this row is tallied, so the cards still hold that
            ' game's pitchers.
            If TestArray(180) <> NewID Then

                'If the game, complete.  No more adjustments needs to be made.
                If LeftScoreCard(0) = RightScoreCard(0) And LeftScoreCard(0) <> 0 Then 'IF both rows have similar team codes, THEN

                    Progress(LeftScoreCard(0), 3) += 1
                    ObjXML(AwayTeamCode, 3, 28) += 1

                    If PitcherArray(1) = 0 Then

                        Progress(LeftScoreCard(0), 4) += 1

                    End If


                End If

                If LeftScoreCard(1) = RightScoreCard(1) And LeftScoreCard(1) <> 0 Then 'IF both rows have similar team codes, THEN

                    Progress(LeftScoreCard(1), 3) += 1
                    ObjXML(HomeTeamCode, 3, 28) += 1

                    If PitcherArray(0) = 0 Then

                        Progress(LeftScoreCard(1), 4) += 1

                    End If


                End If

                ' RightScoreCard is not cleared here, but the settle check also needs a nonzero
                ' LeftScoreCard, which only a start row of the new game sets.
                LeftScoreCard(0) = 0
                LeftScoreCard(1) = 0
                PitcherArray(0) = 0
                PitcherArray(1) = 0

                ' Each player matched in a game gains one game, however many rows matched him.
                For G = 1 To PlayerLast
                    If HitterArray(G) = 1 Then

                        Progress(G, 0) += 1

                    End If
                    HitterArray(G) = 0
                Next

            End If

            ' Every row but the header row is tallied.
            If x <> 1 Then

                If TestArray(180) <> "RETRO GAME ID" Then

                    ' These are overwritten on every row, so at settle time they hold the game's
                    ' last row.
                    PitcherArray(0) = Val(TestArray(191))
                    PitcherArray(1) = Val(TestArray(192))

                    For G = 1 To PlayerLast

                        'Hit for player byID
                        If PlayerList(G) = TestArray(134) Then

                            ' Records this player as the latest pitcher seen for the row's side.
                            If Val(TestArray(189)) = 0 Then
                                RightScoreCard(1) = G
                            ElseIf Val(TestArray(189)) = 1 Then
                                RightScoreCard(0) = G
                            End If

                            HitterArray(G) = 1

                            ' Only the first row with column 190 equal to 1 on each side sets the
                            ' starter, so starts rise by at most one per side per game.
                            If Val(TestArray(190)) = 1 Then

                                AwayTeamCode = 0
                                HomeTeamCode = 0
                                ' Home is the team whose retro code equals the first three
                                ' characters of the game ID, and away the one matching column 702.
                                ' Either stays 0 if none matches.
                                For t = 1 To 80
                                    If TeamRetro(t) = TestArray(702) Then
                                        AwayTeamCode = t
                                    End If

                                    If TeamRetro(t) = Mid(TestArray(180), 1, 3) Then
                                        HomeTeamCode = t
                                    End If
                                Next

                                If Val(TestArray(189)) = 0 Then
                                    If LeftScoreCard(1) = 0 Then
                                        Progress(G, 1) += 1
                                        LeftScoreCard(1) = G
                                    End If
                                ElseIf Val(TestArray(189)) = 1 Then
                                    If LeftScoreCard(0) = 0 Then
                                        Progress(G, 1) += 1
                                        LeftScoreCard(0) = G
                                    End If
                                End If

                            End If

                        End If

                    Next

                    ' Each of columns 181 to 183 that is not "0" adds one out to the starter when
                    ' this row's player is that starter, so two such columns add two.
                    For G = 1 To 3

                        If TestArray(180 + G) <> "0" Then
                            For t = 0 To 1

                                If TestArray(134) = PlayerRetro(LeftScoreCard(t)) Then
                                    Progress(LeftScoreCard(t), 2) += 1

                                End If
                            Next
                        End If

                    Next

                End If

                ' Updated only after the row is tallied, so the next row with a new ID triggers
                ' the settle step.
                NewID = TestArray(180)

            End If

            ' One more pass after the last row, with no input, settles the last game.
        Loop Until EOF(SSNum) And TestArray(180) = "0"
        FileClose(SSNum)

        For G = 1 To PlayerLast

            ' Writes each player's recounted games and starts back over the zeroed fields.
            node = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & G & "]/FIELD/POS[1]")

            For x = 0 To 12
                vArray(x) = TildaParser(node.InnerText.Trim(), 0, x)
            Next

            vArray(1) = Progress(G, 0).ToString

            s = ""

            For x = 0 To 12
                s = s & vArray(x) & "~"
            Next
            node.InnerText = s

            node = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & G & "]/FIELD/STATS[1]")

            For x = 0 To 40
                vArray(x) = TildaParser(node.InnerText.Trim(), 0, x)
            Next

            vArray(1) = Progress(G, 0).ToString
            vArray(2) = Progress(G, 1).ToString

            s = ""

            For x = 0 To 40
                s = s & vArray(x) & "~"
            Next

            node.InnerText = s

            If FindPos(G, "1") > 0 Then
                node = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & G & "]/STATS")
                node.SetAttribute("G", Progress(G, 0).ToString)
                node.SetAttribute("GS", Progress(G, 1).ToString)
            End If

            If FindPos(G, "1") > 0 Then
                s = ""
                node = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & G & "]/PITCH/STATSvsLHB")

                For x = 0 To 80
                    If x = 27 Then
                        ' Converts outs to innings notation, e.g. 20 outs gives 20 \ 3 = 6 plus
                        ' (20 Mod 3) * 0.1 = 0.2, so 6.2.
                        z = (Progress(G, 2) \ 3)
                        z += (Progress(G, 2) Mod 3) * 0.1
                        s = s & z.ToString & "~"
                    ElseIf x = 28 Then
                        s = s & Progress(G, 3).ToString & "~"
                    ElseIf x = 29 Then
                        s = s & Progress(G, 4).ToString & "~"
                    Else
                        ' All other fields are copied from the node's current text.
                        s = s & TildaParser(node.InnerText.Trim(), 80, x) & "~"
                    End If
                Next
                node.InnerText = s
            End If
        Next

        ' Writes all three PITCH lines per team; fields other than 28 go back as the integers read
        ' at the start.
        For G = 1 To 80
            For k = 1 To 3
                s = ""
                node = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & G & "]/STATS/PITCH[" & k & "]")
                For t = 0 To 80
                    s = s & ObjXML(G, k, t) & "~"
                Next
                node.InnerText = s
            Next
        Next

        For k = 1 To 2
            ' k=1 sums teams 1 to 40 into league STATS[1]; k=2 sums 41 to 80 into STATS[2].
            For G = (((k - 1) * 40) + 1) To (k * 40)
                ObjXMLTeam(0, k, 28) += ObjXML(G, 3, 28)
            Next
        Next

        For G = 1 To 80
            ' League STATS[3] gets the total over all 80 teams; all three sums start from the
            ' zeroed field 28.
            ObjXMLTeam(0, 3, 28) += ObjXML(G, 3, 28)
        Next

        For G = 1 To 3
            s = ""
            node = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/STATS[" & G & "]/PITCH[3]")
            For t = 0 To 80
                s = s & ObjXMLTeam(0, G, t).ToString & "~"
            Next
            node.InnerText = s
        Next

        ' This second save replaces the zeroed counts with the recounted ones.
        SaveBBFile(xmlBB, BBFile)

        ProgressBar1.Value = 0

    End Sub
#End Region

    Private Sub tbBtnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbBtnImport.Click
        ' Only shows a message; no import runs.
        MsgBox("No import test procedures attached at this time.")
    End Sub

    Private Sub tbBtnWPPB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbBtnWPPB.Click
        WPPB()
    End Sub

End Class
