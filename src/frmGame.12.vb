' Turns the current play into one PLAYDATA record appended to the stats XML document and saved,
' and wires the bench, bullpen and lineup controls to a player-detail dialog and to the lineup
' labels. StatsKeeper reads many shared game fields (possession, lineups, fielding grid, runners,
' scorers, dice) and writes each into a child at a fixed position, so the order of its AppendChild
' calls is the record layout. The list click handlers store the sender name in LastClicked, and
' btnDisplayPlayer_Click reads it to choose which roster array supplies PlayerCurrentRecord.
' LabelizePlayer looks up a player in the league XML and passes text to LabelSet, which colours a
' label by whether it is empty.
Imports System.Xml


Partial Public Class frmGame
    Inherits System.Windows.Forms.Form

#Region "GameVars"
    'GAME VARIABLES
    'DIE ROLLS
    'GAME COUNT
    'TERMINAL GAME (END OF PITCH)
    'LINEUP IDENTITY
    'PLAY-BY-PLAY MODE

#End Region 'GAME VARS
#Region "STATS"

    ''' <summary>
    ''' Builds one record from the current game state, appends a deep copy under the stats root and
    ''' saves. The record number comes from StatsCurrentRecord, which is advanced first, and
    ''' StatsLastRecord is moved with it.
    ''' </summary>
    Public Sub StatsKeeper()
        'This is for a sacrifice fly
        If SacFly = True And Scorers(3) <> 0 And Outs <> 3 Then Fielding(Outs, 60) = 1
        Dim attr As XmlAttribute
        StatsCurrentRecord += 1
        StatsLastRecord = StatsCurrentRecord
        Dim i, j As Short
        Dim nd As XmlElement
        Dim str As String
        'Add record
        nd = xmlStats.CreateElement("PLAYDATA")
        attr = xmlStats.CreateAttribute("num") : attr.Value = StatsCurrentRecord.ToString
        nd.Attributes.Append(attr)
        attr = xmlStats.CreateAttribute("pbp") : attr.Value = PBPCurrent.ToString
        ' PBPCurrent is cleared once it has been stored, so the next record starts at 0 unless it
        ' is set again in between.
        nd.Attributes.Append(attr) : PBPCurrent = 0
        ' Children are read back by position rather than by name, so each AppendChild must come
        ' right before the ChildNodes index it fills. Inserting or reordering an element shifts
        ' every later index.
        nd.AppendChild(xmlStats.CreateElement("POSSESSION")) : nd.ChildNodes(0).InnerText = Possession.Trim
        nd.AppendChild(xmlStats.CreateElement("INNING")) : nd.ChildNodes(1).InnerText = Inning.ToString
        nd.AppendChild(xmlStats.CreateElement("BATTER"))
        If Possession.Trim = lblScoreBoardV.Text.Trim Then
            nd.ChildNodes(2).InnerText = Hitter
        Else
            nd.ChildNodes(2).InnerText = Hitter
        End If
        nd.AppendChild(xmlStats.CreateElement("BATS")) : nd.ChildNodes(3).InnerText = Batting
        nd.AppendChild(xmlStats.CreateElement("PITCHER"))
        If Possession.Trim = lblScoreBoardV.Text.Trim Then
            nd.ChildNodes(4).InnerText = Pitcher
        Else
            nd.ChildNodes(4).InnerText = Pitcher
        End If
        nd.AppendChild(xmlStats.CreateElement("THROWS")) : nd.ChildNodes(5).InnerText = Throwing
        'DEFENSE
        For j = 1 To 9
            nd.AppendChild(xmlStats.CreateElement("DEFENSE" & j.ToString.Trim))
            ' When the visitors have possession the home lineup is fielding, and the reverse
            ' otherwise. Entries 11 to 20 of a lineup hold the position number of batting slots 1
            ' to 10.
            If Possession.Trim = lblScoreBoardV.Text.Trim Then
                For i = 1 To 10
                    ' Finds the slot playing position j. For example, if HLineup(14) = 6, slot 4
                    ' plays position 6, so HLineup(4) is written into DEFENSE6 at child index 11
                    ' (5 + 6). If no slot matches, the element stays empty and gets no positioning
                    ' attribute.
                    If HLineup(i + 10) = j Then
                        nd.ChildNodes(5 + j).InnerText = HLineup(i)
                        ' The positioning value joins the lane text from GetLaneFromNumber with
                        ' the depth number for that fielder.
                        attr = xmlStats.CreateAttribute("positioning") : attr.Value = GetLaneFromNumber(FielderLane(j)) & FielderDepth(j).ToString
                        nd.Attributes.Append(attr)
                        nd.ChildNodes(5 + j).Attributes.Append(attr)
                        Exit For
                    End If
                Next i
            Else
                For i = 1 To 10
                    If VLineup(i + 10) = j Then
                        nd.ChildNodes(5 + j).InnerText = VLineup(i)
                        attr = xmlStats.CreateAttribute("positioning") : attr.Value = GetLaneFromNumber(FielderLane(j)) & FielderDepth(j).ToString
                        nd.Attributes.Append(attr)
                        nd.ChildNodes(5 + j).Attributes.Append(attr)
                        Exit For
                    End If
                Next i
            End If
        Next j
        'FIELDING
        For i = 0 To 3
            str = ""
            For j = 0 To 70
                str = str & Fielding(i, j).ToString & "~"
            Next j
            nd.AppendChild(xmlStats.CreateElement("FIELDING" & i.ToString.Trim))
            nd.ChildNodes(15 + i).InnerText = str
        Next i
        'RESULT CODE
        nd.AppendChild(xmlStats.CreateElement("RESULTNUMBER")) : nd.ChildNodes(19).InnerText = ResultNumber.ToString
        'BATTER V
        nd.AppendChild(xmlStats.CreateElement("BATTERV")) : nd.ChildNodes(20).InnerText = BatterV.ToString
        'BATTER H
        nd.AppendChild(xmlStats.CreateElement("BATTERH")) : nd.ChildNodes(21).InnerText = BatterH.ToString
        'BEGIN RUNNERS
        nd.AppendChild(xmlStats.CreateElement("BEGINRUNNERS1")) : nd.ChildNodes(22).InnerText = BeginRunners(1).ToString
        nd.AppendChild(xmlStats.CreateElement("BEGINRUNNERS2")) : nd.ChildNodes(23).InnerText = BeginRunners(2).ToString
        nd.AppendChild(xmlStats.CreateElement("BEGINRUNNERS3")) : nd.ChildNodes(24).InnerText = BeginRunners(3).ToString
        'NUMBER OF SCORERS
        nd.AppendChild(xmlStats.CreateElement("SCORERS0")) : nd.ChildNodes(25).InnerText = Scorers(0).ToString
        nd.AppendChild(xmlStats.CreateElement("SCORERS1")) : nd.ChildNodes(26).InnerText = Scorers(1).ToString
        nd.AppendChild(xmlStats.CreateElement("SCORERS2")) : nd.ChildNodes(27).InnerText = Scorers(2).ToString
        nd.AppendChild(xmlStats.CreateElement("SCORERS3")) : nd.ChildNodes(28).InnerText = Scorers(3).ToString
        'NUMBER OF ERROR SCORERS
        nd.AppendChild(xmlStats.CreateElement("ERRORSCORERS0")) : nd.ChildNodes(29).InnerText = "0"
        nd.AppendChild(xmlStats.CreateElement("ERRORSCORERS1")) : nd.ChildNodes(30).InnerText = "0"
        nd.AppendChild(xmlStats.CreateElement("ERRORSCORERS2")) : nd.ChildNodes(31).InnerText = "0"
        nd.AppendChild(xmlStats.CreateElement("ERRORSCORERS3")) : nd.ChildNodes(32).InnerText = "0"
        'PITCHERRUNNERS
        nd.AppendChild(xmlStats.CreateElement("PITCHERRUNNERS0")) : nd.ChildNodes(33).InnerText = PitcherRunners(0).ToString
        nd.AppendChild(xmlStats.CreateElement("PITCHERRUNNERS1")) : nd.ChildNodes(34).InnerText = PitcherRunners(1).ToString
        nd.AppendChild(xmlStats.CreateElement("PITCHERRUNNERS2")) : nd.ChildNodes(35).InnerText = PitcherRunners(2).ToString
        nd.AppendChild(xmlStats.CreateElement("PITCHERRUNNERS3")) : nd.ChildNodes(36).InnerText = PitcherRunners(3).ToString
        'PITCHERSCORERS
        nd.AppendChild(xmlStats.CreateElement("PITCHERSCORERS0")) : nd.ChildNodes(37).InnerText = PitcherScorers(0).ToString
        nd.AppendChild(xmlStats.CreateElement("PITCHERSCORERS1")) : nd.ChildNodes(38).InnerText = PitcherScorers(1).ToString
        nd.AppendChild(xmlStats.CreateElement("PITCHERSCORERS2")) : nd.ChildNodes(39).InnerText = PitcherScorers(2).ToString
        nd.AppendChild(xmlStats.CreateElement("PITCHERSCORERS3")) : nd.ChildNodes(40).InnerText = PitcherScorers(3).ToString
        'RUNNERERROR RECORD
        nd.AppendChild(xmlStats.CreateElement("ERRORRUNNERS0")) : nd.ChildNodes(41).InnerText = ErrorRunners(0).ToString
        nd.AppendChild(xmlStats.CreateElement("ERRORRUNNERS1")) : nd.ChildNodes(42).InnerText = ErrorRunners(1).ToString
        nd.AppendChild(xmlStats.CreateElement("ERRORRUNNERS2")) : nd.ChildNodes(43).InnerText = ErrorRunners(2).ToString
        nd.AppendChild(xmlStats.CreateElement("ERRORRUNNERS3")) : nd.ChildNodes(44).InnerText = ErrorRunners(3).ToString
        'MATCHUPS
        nd.AppendChild(xmlStats.CreateElement("MATCHUPWINNER"))
        attr = xmlStats.CreateAttribute("matchup") : attr.Value = Matchup : nd.Attributes.Append(attr) : nd.ChildNodes(45).Attributes.Append(attr)
        attr = xmlStats.CreateAttribute("OPoints") : attr.Value = OPoints.ToString : nd.Attributes.Append(attr) : nd.ChildNodes(45).Attributes.Append(attr)
        attr = xmlStats.CreateAttribute("DPoints") : attr.Value = DPoints.ToString : nd.Attributes.Append(attr) : nd.ChildNodes(45).Attributes.Append(attr)
        'sendrunner record
        attr = xmlStats.CreateAttribute("sendRunner") : attr.Value = SendRunner.ToString : nd.Attributes.Append(attr) : nd.ChildNodes(45).Attributes.Append(attr)
        attr = xmlStats.CreateAttribute("sendRunnerSafeOut") : attr.Value = runFlag : nd.Attributes.Append(attr) : nd.ChildNodes(45).Attributes.Append(attr)
        nd.ChildNodes(45).InnerText = MatchupWinner
        'OUTS AND BALL STRIKES
        nd.AppendChild(xmlStats.CreateElement("OUTS")) : nd.ChildNodes(46).InnerText = Outs.ToString
        ' The ball and strike counts come from origBalls and origStrikes. PitchesThisPA(3) is the
        ' pitch text, and entries 1 and 2 go into the Balls and Strikes attributes.
        nd.AppendChild(xmlStats.CreateElement("BALLS")) : nd.ChildNodes(47).InnerText = origBalls.ToString
        nd.AppendChild(xmlStats.CreateElement("STRIKES")) : nd.ChildNodes(48).InnerText = origStrikes.ToString
        nd.AppendChild(xmlStats.CreateElement("PITCHES")) : nd.ChildNodes(49).InnerText = PitchesThisPA(3)
        attr = xmlStats.CreateAttribute("OPitch") : attr.Value = OPitch : nd.Attributes.Append(attr) : nd.ChildNodes(49).Attributes.Append(attr)
        attr = xmlStats.CreateAttribute("DPitch") : attr.Value = DPitch : nd.Attributes.Append(attr) : nd.ChildNodes(49).Attributes.Append(attr)
        attr = xmlStats.CreateAttribute("Balls") : attr.Value = PitchesThisPA(1) : nd.Attributes.Append(attr) : nd.ChildNodes(49).Attributes.Append(attr)
        attr = xmlStats.CreateAttribute("Strikes") : attr.Value = PitchesThisPA(2) : nd.Attributes.Append(attr) : nd.ChildNodes(49).Attributes.Append(attr)

        ' Both full lineups follow: visitor slots 1 to 10 at children 50 to 59 and home slots at
        ' 60 to 69. Each child has a pos attribute taken from the matching entry 11 to 20.
        For i = 1 To 10
            nd.AppendChild(xmlStats.CreateElement("VLINEUP")) : nd.ChildNodes(49 + i).InnerText = VLineup(i).ToString
            attr = xmlStats.CreateAttribute("pos") : attr.Value = VLineup(i + 10) : nd.Attributes.Append(attr) : nd.ChildNodes(49 + i).Attributes.Append(attr)
        Next i
        For i = 1 To 10
            nd.AppendChild(xmlStats.CreateElement("HLINEUP")) : nd.ChildNodes(59 + i).InnerText = HLineup(i).ToString
            attr = xmlStats.CreateAttribute("pos") : attr.Value = HLineup(i + 10) : nd.Attributes.Append(attr) : nd.ChildNodes(59 + i).Attributes.Append(attr)
        Next i
        nd.AppendChild(xmlStats.CreateElement("PITCHEROTHER")) : nd.ChildNodes(70).InnerText = PitcherOther
        nd.AppendChild(xmlStats.CreateElement("SHADOWOUTS")) : nd.ChildNodes(71).InnerText = ShadowOuts
        nd.AppendChild(xmlStats.CreateElement("SHADOWRUNNERS0")) : nd.ChildNodes(72).InnerText = ShadowRunners(0).ToString
        nd.AppendChild(xmlStats.CreateElement("SHADOWRUNNERS1")) : nd.ChildNodes(73).InnerText = ShadowRunners(1).ToString
        nd.AppendChild(xmlStats.CreateElement("SHADOWRUNNERS2")) : nd.ChildNodes(74).InnerText = ShadowRunners(2).ToString
        nd.AppendChild(xmlStats.CreateElement("SHADOWRUNNERS3")) : nd.ChildNodes(75).InnerText = ShadowRunners(3).ToString
        ' ShadowScorers entries 0 to 50 are joined with the same trailing "~" format as the
        ' fielding rows, which gives 51 separators.
        str = ""
        For i = 0 To 50
            str = str & ShadowScorers(i).ToString & "~"
        Next i
        nd.AppendChild(xmlStats.CreateElement("SHADOWSCORERS")) : nd.ChildNodes(76).InnerText = str
        ' DICE is child 77 and has no text. The five current rolls and the five dZRoll entries (1
        ' to 5) are stored as attributes.
        nd.AppendChild(xmlStats.CreateElement("DICE"))
        attr = xmlStats.CreateAttribute("d10a") : attr.Value = d10a.ToString : nd.Attributes.Append(attr) : nd.ChildNodes(77).Attributes.Append(attr)
        attr = xmlStats.CreateAttribute("d10b") : attr.Value = d10b.ToString : nd.Attributes.Append(attr) : nd.ChildNodes(77).Attributes.Append(attr)
        attr = xmlStats.CreateAttribute("d20") : attr.Value = d20.ToString : nd.Attributes.Append(attr) : nd.ChildNodes(77).Attributes.Append(attr)
        attr = xmlStats.CreateAttribute("d6a") : attr.Value = d6a.ToString : nd.Attributes.Append(attr) : nd.ChildNodes(77).Attributes.Append(attr)
        attr = xmlStats.CreateAttribute("d6b") : attr.Value = d6b.ToString : nd.Attributes.Append(attr) : nd.ChildNodes(77).Attributes.Append(attr)
        attr = xmlStats.CreateAttribute("d10aZ") : attr.Value = dZRoll(1).ToString : nd.Attributes.Append(attr) : nd.ChildNodes(77).Attributes.Append(attr)
        attr = xmlStats.CreateAttribute("d10bZ") : attr.Value = dZRoll(2).ToString : nd.Attributes.Append(attr) : nd.ChildNodes(77).Attributes.Append(attr)
        attr = xmlStats.CreateAttribute("d20Z") : attr.Value = dZRoll(3).ToString : nd.Attributes.Append(attr) : nd.ChildNodes(77).Attributes.Append(attr)
        attr = xmlStats.CreateAttribute("d6aZ") : attr.Value = dZRoll(4).ToString : nd.Attributes.Append(attr) : nd.ChildNodes(77).Attributes.Append(attr)
        attr = xmlStats.CreateAttribute("d6bZ") : attr.Value = dZRoll(5).ToString : nd.Attributes.Append(attr) : nd.ChildNodes(77).Attributes.Append(attr)
        nd.ChildNodes(77).InnerText = ""
        ' A deep clone is appended, so the appended record has its own copy of every child and
        ' attribute built above. SaveStats then writes the document right away, once per recorded
        ' play.
        xmlStats.DocumentElement.AppendChild(nd.CloneNode(True))
        SaveStats()
    End Sub

#End Region 'STATS
#Region "BENCHBULL"

    ''' <summary>
    ''' Clearing the visitor bullpen selection keeps a single visitor list selected at a time.
    ''' LastClicked records which list btnDisplayPlayer_Click should read.
    ''' </summary>
    Private Sub lstBenchV_Click(sender As Object, e As EventArgs) Handles lstBenchV.Click
        lstBullpenV.SelectedIndex = -1
        LastClicked = sender.Name
    End Sub
    Private Sub lstBenchV_DoubleClick(sender As Object, e As EventArgs) Handles lstBenchV.DoubleClick
        ' List indexes start at 0 and the roster arrays at 1, so the first list row maps to
        ' VBench(1).
        Dim slot As Short = lstBenchV.SelectedIndex + 1
        PlayerCurrentRecord = VBench(slot)
        ' Raising the display button runs the same lookup as a direct button click. That lookup is
        ' driven by LastClicked, which was set when the single click preceded this double click.
        btnDisplayPlayer.PerformClick()
    End Sub

    ''' <summary>
    ''' Clearing the home bench selection keeps a single home list selected at a time.
    ''' </summary>
    Private Sub lstBullpenH_Click(sender As Object, e As EventArgs) Handles lstBullpenH.Click
        lstBenchH.SelectedIndex = -1
        LastClicked = sender.Name
    End Sub

    Private Sub lstBullpenH_DoubleClick(sender As Object, e As EventArgs) Handles lstBullpenH.DoubleClick
        ' The row index plus 1 gives the bullpen array slot. For example, the third row reads
        ' HBullpen(3).
        Dim slot As Short = lstBullpenH.SelectedIndex + 1
        PlayerCurrentRecord = HBullpen(slot)
        btnDisplayPlayer.PerformClick()
    End Sub
    ''' <summary>
    ''' Clearing the visitor bench selection keeps a single visitor list selected at a time.
    ''' </summary>
    Private Sub lstBullpenV_Click(sender As Object, e As EventArgs) Handles lstBullpenV.Click
        lstBenchV.SelectedIndex = -1
        LastClicked = sender.Name
    End Sub
    Private Sub lstBullpenV_DoubleClick(sender As Object, e As EventArgs) Handles lstBullpenV.DoubleClick
        Dim slot As Short = lstBullpenV.SelectedIndex + 1
        PlayerCurrentRecord = VBullpen(slot)
        btnDisplayPlayer.PerformClick()
    End Sub
    ''' <summary>
    ''' Clearing the home bullpen selection keeps a single home list selected at a time.
    ''' </summary>
    Private Sub lstBenchH_Click(sender As Object, e As EventArgs) Handles lstBenchH.Click
        lstBullpenH.SelectedIndex = -1
        LastClicked = sender.Name
    End Sub
    Private Sub lstBenchH_DoubleClick(sender As Object, e As EventArgs) Handles lstBenchH.DoubleClick
        Dim slot As Short = lstBenchH.SelectedIndex + 1
        PlayerCurrentRecord = HBench(slot)
        btnDisplayPlayer.PerformClick()
    End Sub

#End Region
#Region "DISPLAYPLAYERS"

    ''' <summary>
    ''' Sets PlayerCurrentRecord from the control named in LastClicked and opens a modal player
    ''' window. This handler does not continue until that window closes.
    ''' </summary>
    Private Sub btnDisplayPlayer_Click(sender As Object, e As EventArgs) Handles btnDisplayPlayer.Click
        'This sub displays stats for a selected lineup player

        Dim frmDP As frmDisplayPlayer

        Select Case LastClicked
            Case "lstBenchV"
                ' A SelectedIndex of -1 means no row is selected. It makes the sum 0, so the
                ' handler leaves without opening anything.
                If lstBenchV.SelectedIndex + 1 < 1 Then Exit Sub
                PlayerCurrentRecord = VBench(lstBenchV.SelectedIndex + 1)
            Case "lstBenchH"
                If lstBenchH.SelectedIndex + 1 < 1 Then Exit Sub
                PlayerCurrentRecord = HBench(lstBenchH.SelectedIndex + 1)
            Case "lstBullpenV"
                If lstBullpenV.SelectedIndex + 1 < 1 Then Exit Sub
                PlayerCurrentRecord = VBullpen(lstBullpenV.SelectedIndex + 1)
            Case "lstBullpenH"
                If lstBullpenH.SelectedIndex + 1 < 1 Then Exit Sub
                PlayerCurrentRecord = HBullpen(lstBullpenH.SelectedIndex + 1)
            Case Else
                'Lineup and pitcher
                If InStr(LastClicked, "H") <> 0 Then
                    ' Val reads only the leading digits of the name. For example, a name such as
                    ' "4H" gives slot 4, while a name starting with a letter gives 0 and leaves
                    ' PlayerCurrentRecord as it was.
                    Dim slot As Short = Val(LastClicked)
                    If slot <> 0 Then PlayerCurrentRecord = HLineup(slot)
                ElseIf InStr(LastClicked, "V") <> 0 Then
                    Dim slot As Short = Val(LastClicked)
                    If slot <> 0 Then PlayerCurrentRecord = VLineup(slot)
                End If
        End Select
        ' The dialog opens only when a non-zero record is set. That record may be one left over
        ' from an earlier selection if this click did not change it.
        If PlayerCurrentRecord = 0 Then Exit Sub
        frmDP = New frmDisplayPlayer
        frmDP.ShowDialog()
    End Sub

#End Region
#Region "LABELS"

    ''' <summary>
    ''' Fills the lineup label for slot 1 to 9, or the pitcher label for slot 10, of team VH with
    ''' player x from the league data. The player is read by 1-based position in the PLAYERDATA
    ''' list.
    ''' </summary>
    Private Sub LabelizePlayer(ByVal x As Short, ByVal VH As String, ByVal slot As Short)
        Dim PlayerName, PlayerBats, PlayerHand As String
        PlayerName = "" : PlayerBats = "" : PlayerHand = ""


        ' Player 0 means an empty slot. Both strings stay empty, so LabelSet turns the label red
        ' and clears its tooltip text.
        If x = 0 Then
            PlayerName = ""
        Else
            ' The pitcher slot shows the throwing hand before the last name. Batting slots show
            ' the batting side instead, for example a bats value of "L" followed by the last name.
            If slot = 10 Then
                PlayerName = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]").Attributes("throws").InnerText.Trim
            Else
                PlayerName = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]").Attributes("bats").InnerText.Trim
            End If
            PlayerName = PlayerName & " " & xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]").Attributes("last").InnerText.Trim
            ' The tooltip holds the full name followed by the stats text from ExtractStats.
            PlayerBats = ExtractFirstName(x) & " " & ExtractLastName(x) & " " & ExtractStats(x)
        End If
        If VH = "V" Then
            If slot = 1 Then LabelSet(lblPlatoon1V, PlayerName, PlayerBats)
            If slot = 2 Then LabelSet(lblPlatoon2V, PlayerName, PlayerBats)
            If slot = 3 Then LabelSet(lblPlatoon3V, PlayerName, PlayerBats)
            If slot = 4 Then LabelSet(lblPlatoon4V, PlayerName, PlayerBats)
            If slot = 5 Then LabelSet(lblPlatoon5V, PlayerName, PlayerBats)
            If slot = 6 Then LabelSet(lblPlatoon6V, PlayerName, PlayerBats)
            If slot = 7 Then LabelSet(lblPlatoon7V, PlayerName, PlayerBats)
            If slot = 8 Then LabelSet(lblPlatoon8V, PlayerName, PlayerBats)
            If slot = 9 Then LabelSet(lblPlatoon9V, PlayerName, PlayerBats)
            ' The shared lblPitcher is written only for the team in the field.
            If slot = 10 Then LabelSet(lblPitcherV, PlayerName, PlayerBats) : If Possession = lblScoreBoardH.Text.Trim Then lblPitcher.Text = ExtractFirstName(x) & " " & ExtractLastName(x)
        Else
            If slot = 1 Then LabelSet(lblPlatoon1H, PlayerName, PlayerBats)
            If slot = 2 Then LabelSet(lblPlatoon2H, PlayerName, PlayerBats)
            If slot = 3 Then LabelSet(lblPlatoon3H, PlayerName, PlayerBats)
            If slot = 4 Then LabelSet(lblPlatoon4H, PlayerName, PlayerBats)
            If slot = 5 Then LabelSet(lblPlatoon5H, PlayerName, PlayerBats)
            If slot = 6 Then LabelSet(lblPlatoon6H, PlayerName, PlayerBats)
            If slot = 7 Then LabelSet(lblPlatoon7H, PlayerName, PlayerBats)
            If slot = 8 Then LabelSet(lblPlatoon8H, PlayerName, PlayerBats)
            If slot = 9 Then LabelSet(lblPlatoon9H, PlayerName, PlayerBats)
            ' This is the home side of the rule above: the shared pitcher name is written only
            ' while the visitors hold possession.
            If slot = 10 Then LabelSet(lblPitcherH, PlayerName, PlayerBats) : If Possession = lblScoreBoardV.Text.Trim Then lblPitcher.Text = ExtractFirstName(x) & " " & ExtractLastName(x)
        End If
    End Sub

    ''' <summary>
    ''' A label with empty text turns red to flag an open slot, and a filled label is WhiteSmoke.
    ''' The tooltip is replaced on every call, including with an empty string.
    ''' </summary>
    Private Sub LabelSet(ByVal L As Label, ByVal t As String, ByVal t2 As String)
        If t = "" Then
            L.BackColor = Color.Red
        Else
            L.BackColor = Color.WhiteSmoke
        End If
        L.Text = t
        ToolTip1.SetToolTip(L, t2)
    End Sub

#End Region
End Class
