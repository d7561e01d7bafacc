' Drafts, releases and trades players between a shared player pool and team rosters, all held in
' the XML document xmlBB and written back to disk through SaveBBFile after most changes. A search
' moves StartPlayerList to a last name, which sets where List1 starts and how its selected index
' maps back to a player number. Adding claims a player whose status for the current league is "A"
' into the team's first empty roster slot and marks him "N"; removing empties the slot, clears him
' from the lineups and marks him "A" again. A trade chains a removal and an add to the team picked
' in cboTrade, swapping TeamCurrentRecord for the duration. Active flags in ActiveRoster come from
' lineups and the pitching rotation, are topped up by suggestion routines, and are stored as each
' roster slot's "active" attribute.
Imports System.Xml

Partial Public Class frmDraft
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' First tries an exact last-name match, starting at the AlphaOrder entry for the search's
    ''' first letter and running to the end of the list. If that fails, it scans the whole list from
    ''' the start for the first name sharing the search's first two letters. If neither pass
    ''' matches, StartPlayerList keeps its old value.
    ''' </summary>
    Private Sub cmdSearch_Click(sender As System.Object, e As System.EventArgs) Handles cmdSearch.Click

        Dim Found As Boolean
        Dim Cnt As Int16, temp As String, LastName As String = ""

        ' The prompt is written into the search box itself rather than shown in a message box.
        If Len(Trim(txtSearch.Text)) < 2 Then
            txtSearch.Text = "Input at least 2 characters."
            Exit Sub
        End If

        ' For "SMITH", "S" is code 83, so 83 - 65 + 1 = 19 and AlphaOrder(19) gives the starting
        ' record. A search that starts with a non-letter begins at record 1.
        If Asc(Mid(UCase(txtSearch.Text), 1, 1)) >= Asc("A") And Asc(Mid(UCase(txtSearch.Text), 1, 1)) <= Asc("Z") Then
            Cnt = Asc(Mid(UCase(txtSearch.Text), 1, 1)) - Asc("A") + 1
            Cnt = AlphaOrder(Cnt)
        Else
            Cnt = 1
        End If

        ' Guards against AlphaOrder returning 0 or an index past the last player.
        If Cnt <= 0 Or Cnt > PlayerLast Then Cnt = 1

        ' The bar covers both passes: the first runs values up to PlayerLast, and the prefix pass
        ' runs from PlayerLast + 1 to 2 * PlayerLast.
        ProgressBar1.Maximum = (2 * PlayerLast) + 1

        temp = Trim(UCase(txtSearch.Text))
        Found = False

        ' The loop reuses Cnt as its own start. When it ends without a match, Cnt is PlayerLast +
        ' 1, so the Found flag is needed to tell the two cases apart.
        For Cnt = Cnt To PlayerLast
            ProgressBar1.Value = Cnt
            LastName = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Cnt & "]").Attributes("last").InnerText.Trim
            If temp = UCase(LastName) Then
                Found = True
                Exit For
            End If
        Next Cnt
        If Found Then
            StartPlayerList = Cnt
        Else
            For Cnt = 1 To PlayerLast
                ProgressBar1.Value = PlayerLast + Cnt
                LastName = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Cnt & "]").Attributes("last").InnerText.Trim
                ' Only the first two characters are compared, so "SMYTHE" lands on the first
                ' "SM..." name in record order.
                If Mid(temp, 1, 2) = Mid(UCase(Trim(LastName)), 1, 2) Then
                    StartPlayerList = Cnt
                    Exit For
                End If
            Next Cnt
        End If
        ProgressBar1.Value = 0
        ShowPlayers()

        txtSearch.SelectAll()
        txtSearch.Text = ""
        txtSearch.Focus()

    End Sub
    Private Sub txtSearch_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtSearch.KeyUp
        ' Lets Enter in the search box run the same search as the button.
        If e.KeyCode = Keys.Enter Then cmdSearch.PerformClick()
    End Sub

    Private Sub cmdAdd_Click(sender As System.Object, e As System.EventArgs) Handles cmdAdd.Click

        Dim SlotNumber As Int16
        SlotNumber = FindMan()
        AddMan(SlotNumber)

    End Sub
    ''' <summary>
    ''' The returned number is only set when the position filter is "All": List1 then shows players
    ''' from StartPlayerList on, so StartPlayerList 40 with index 3 gives player 43. Under any other
    ''' filter it returns 0, which AddMan treats as nothing to add.
    ''' </summary>
    Public Function FindMan() As Int16

        If cboPos.Text = "All" Then
            FindMan = StartPlayerList + List1.SelectedIndex
        End If

    End Function
    Private Sub AddMan(ByVal PlayerToAdd As Int16)

        Dim RetroLine As String
        Dim UpdateLine As XmlElement
        Dim ManCnt As Int16, FreeSpot As Int16

        ' Val of an empty slot gives 0, so this stops at the first free slot. If no slot is free,
        ' the loop ends with ManCnt at 101, which the next check catches.
        For ManCnt = 1 To 100
            If Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/PLAYERS/PLAYER[" & ManCnt & "]").InnerText.Trim) = 0 Then Exit For
        Next ManCnt
        FreeSpot = ManCnt
        If FreeSpot = 0 Or FreeSpot = 101 Then
            MsgBox("Roster already contains 100 players.")
            Exit Sub
        End If

        ' Checked after the roster-full test, so a full roster is reported even when no player was
        ' picked.
        If PlayerToAdd = 0 Then Exit Sub

        UpdateLine = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerToAdd & "]")
        'Check if player is available
        If UpdateLine.Attributes("status" & LeagueCurrentRecord).InnerText.Trim <> "A" Then
            'Player is not available
            MsgBox("That player is not available.")
            Exit Sub
        End If
        'Player is available

        RetroLine = UpdateLine.Attributes("retro").InnerText.Trim
        ' "N" marks the player as taken in the current league, so other teams see him as
        ' unavailable.
        UpdateLine.SetAttribute("status" & LeagueCurrentRecord, "N")

        UpdateLine = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & PlayerToAdd & "]")
        ' The stats record uses the same index as the player record, so it is tagged with the new
        ' team's initials.
        UpdateLine.SetAttribute("team", TeamInitials(TeamCurrentRecord))

        UpdateLine = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/PLAYERS/PLAYER[" & FreeSpot & "]")
        UpdateLine.InnerText = PlayerToAdd
        UpdateLine.SetAttribute("retro", RetroLine)
        UpdateLine.SetAttribute("active", "N")
        ' Restores the fatigue values that RemoveMan stored in tmpFatigue when it released this
        ' player, so a traded player keeps his fatigue.
        UpdateLine.SetAttribute("fatigue", tmpFatigue(PlayerToAdd, 0))
        UpdateLine.SetAttribute("lastplayed", tmpFatigue(PlayerToAdd, 1))
        UpdateLine.SetAttribute("sfatigue", tmpFatigue(PlayerToAdd, 2))

        RetroLine = RetroLine & " " & tmpFatigue(CInt(PlayerToAdd), 0) & " " & tmpFatigue(CInt(PlayerToAdd), 1) & " " _
    & tmpFatigue(CInt(PlayerToAdd), 2)

        SortRoster()
        SaveBBFile(xmlBB, BBFile)
        ShowPlayers()

        ShowTeam(0)

    End Sub

    Private Sub cmdRemove_Click(sender As System.Object, e As System.EventArgs) Handles cmdRemove.Click

        RemoveMan()

    End Sub
    ''' <summary>
    ''' The List2 row index plus one is used directly as the roster slot number; with no selection,
    ''' SelectedIndex is -1 and the slot works out to 0.
    ''' </summary>
    Private Sub RemoveMan()
        Dim xx As Int16, SelectedManNum As Int16, RepPlayer As Int16
        Dim RetroLine As String
        Dim UpdateLine As XmlElement
        Dim tmp(100) As Int16

        ' Resets the position filter to its first entry.
        cboPos.SelectedIndex = 0

        'Get removed player, if any, and show blank if none
        SelectedManNum = List2.SelectedIndex + 1
        If SelectedManNum = 0 Then
            MsgBox("Select a player, first.")
            Exit Sub
        End If
        ' The slot number has already been captured, so the selection can be moved back to the
        ' top.
        List2.SelectedIndex = 0

        UpdateLine = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/PLAYERS/PLAYER[" & SelectedManNum & "]")

        ' 1. Keep the fatigue values of the removed player in tmpFatigue
        RepPlayer = CInt(Val(UpdateLine.InnerText.Trim()))
        tmpFatigue(RepPlayer, 0) = UpdateLine.Attributes("fatigue").InnerText.Trim
        tmpFatigue(RepPlayer, 1) = UpdateLine.Attributes("lastplayed").InnerText.Trim
        tmpFatigue(RepPlayer, 2) = UpdateLine.Attributes("sfatigue").InnerText.Trim


        ' 2. Set it to zero and active/nonactive attributes, if applicable
        UpdateLine.InnerText = "0"
        UpdateLine.SetAttribute("retro", "")
        UpdateLine.SetAttribute("active", "N")
        UpdateLine.SetAttribute("fatigue", "0")
        UpdateLine.SetAttribute("lastplayed", "0")
        UpdateLine.SetAttribute("sfatigue", "0")

        RetroLine = tmpFatigue(CInt(RepPlayer), 0) & " " & tmpFatigue(CInt(RepPlayer), 1) & " " _
        & tmpFatigue(CInt(RepPlayer), 2)

        SaveBBFile(xmlBB, BBFile)

        ' The lineups are cleared by the player's retro ID, which ExtractRetro looks up from the
        ' player number; this needs RepPlayer, not the already-blanked slot.
        RemoveManLineup(RepPlayer)

        ' An empty row replaces the removed one, so List2 row positions keep matching roster slot
        ' numbers.
        List2.Items.RemoveAt(SelectedManNum - 1)
        List2.Items.Insert(SelectedManNum - 1, "")

        'Update status
        If RepPlayer = 0 Then Exit Sub
        'Mark the removed player as available
        UpdateLine = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & RepPlayer & "]")
        ' Marks the released player available again in the current league.
        UpdateLine.Attributes("status" & LeagueCurrentRecord).InnerText = "A"
        SaveBBFile(xmlBB, BBFile)
        'TradePlayer contains the player removed this is used in trades.
        StartPlayerList = RepPlayer
        ' TradePlayer is only set when a real player was released; cmdTrade_Click relies on this
        ' to decide whether a trade can continue.
        TradePlayer = RepPlayer
        SortRoster()
        ShowTeam(0)
        ShowPlayers()

    End Sub
    ''' <summary>
    ''' Scans all 9 slots of each of the 10 lineups and zeroes every slot holding the player's retro
    ''' ID, along with its position, not just the first match.
    ''' </summary>
    Private Sub RemoveManLineup(ByVal x As Int16)

        Dim manslot As XmlElement
        Dim Line As Int16, Slot As Int16

        For Line = 1 To 10
            For Slot = 1 To 9
                If ExtractRetro(x) = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/LINEUPS/LINEUP[" & Line & "]/SLOT[" & Slot & "]").InnerText.Trim() Then
                    manslot = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/LINEUPS/LINEUP[" & Line & "]/SLOT[" & Slot & "]")
                    manslot.InnerText = 0
                    manslot.SetAttribute("pos", 0)
                End If
            Next Slot
        Next Line
        SaveBBFile(xmlBB, BBFile)

    End Sub
    Private Sub cmdTrade_Click(sender As System.Object, e As System.EventArgs) Handles cmdTrade.Click
        ' Zeroed first so that, if RemoveMan exits early with no selection or an empty slot, the
        ' trade team list stays disabled.
        TradePlayer = 0
        RemoveMan()
        If TradePlayer = 0 Then Exit Sub
        cboTrade.Enabled = True
    End Sub

    ''' <summary>
    ''' TeamCurrentRecord is switched to the receiving team (combo index + 1) only for the AddMan
    ''' call and is then restored. RemoveMan set StartPlayerList to TradePlayer, so the List1
    ''' adjustment loop is normally skipped.
    ''' </summary>
    Private Sub cboTrade_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboTrade.SelectedIndexChanged

        Dim cnt As Int16
        Dim xTeam As Int16

        xTeam = TeamCurrentRecord
        TeamCurrentRecord = cboTrade.SelectedIndex + 1
        List1.SelectedIndex = 0

        If StartPlayerList <> TradePlayer Then
            For cnt = 1 To 25
                If StartPlayerList + cnt = TradePlayer Then
                    List1.SelectedIndex = cnt
                    Exit For
                End If
            Next
        End If

        'Call AddMan directly so that only active roster changes
        Call AddMan(TradePlayer)

        TeamCurrentRecord = xTeam
        ShowTeam(0)
        ShowPlayers()
        cboTrade.Enabled = False

    End Sub

    Private Sub cboSwitch_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboSwitch.SelectedIndexChanged

        ' With no selection, SelectedIndex -1 gives 0, which the next line rejects.
        TeamCurrentRecord = cboSwitch.SelectedIndex + 1

        If TeamCurrentRecord < 1 Then Exit Sub

        ShowTeam(0)

        ShowPlayers()

    End Sub

    Private Sub cmdDisplay_Click(sender As System.Object, e As System.EventArgs) Handles cmdDisplay.Click

        ' PlayerCurrentRecord is set when a row in List2 is clicked.
        If PlayerCurrentRecord < 1 Then
            MsgBox("Please select a player, first.")
            Exit Sub
        Else
            Dim frmDisplayPlayerTemp As New frmDisplayPlayer
            frmDisplayPlayerTemp.ShowDialog()
        End If

    End Sub

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick

        ' The count check and save run only after more than three ticks. Each List2 click
        ' re-enables the timer, so quick successive clicks lead to one save.
        tmr += 1
        If tmr > 3 Then
            CheckCount(TeamCurrentRecord)
            Timer1.Enabled = False
            tmr = 0
            SaveActiveRoster(TeamCurrentRecord)
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the active flags and List2 check marks for team Tm. A rostered player whose status1
    ''' is "N" is active if his retro ID appears in any lineup slot or in rotation spots 1–5 or
    ''' 10–20. Any other status is reported in txtNotes as a number of injured games. Categories
    ''' still short of 12, 2, 6 and 5 players are topped up by CheckSuggest, and the result is
    ''' recounted and saved.
    ''' </summary>
    Private Sub UpdateActiveRoster(ByVal Tm As Int16)

        Dim j As Int16, PlayerID As Int16, CheckVal As Int16, CheckVal2 As Int16
        Dim xl As Int16

        xl = 1

        'Set up your checked boxes from database
        txtNotes.Clear()
        ActiveTotal = 0
        ProgressBar1.Maximum = List2.Items.Count
        For j = 0 To 100
            ActiveRoster(j) = "N"
        Next j
        'Give players an initial unchecked value
        For j = 1 To List2.Items.Count
            ' Lets the form repaint and handle events during this slow loop of XML lookups.
            Windows.Forms.Application.DoEvents()
            ' The progress bar is only moved when the team being processed is the one on screen.
            If Tm = TeamCurrentRecord Then ProgressBar1.Value = j
            ActiveRoster(j) = "N"
            PlayerID = CInt(Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/PLAYERS/PLAYER[" & j & "]").InnerText.Trim))
            If PlayerID <> 0 Then
                If xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerID & "]").Attributes("status1").InnerText.Trim = "N" Then
                    For CheckVal = 1 To 10
                        For CheckVal2 = 1 To 9
                            ' Exit For only leaves the slot loop; the check on ActiveRoster(j)
                            ' after it leaves the lineup loop as well.
                            If ActiveRoster(j) = "N" Then
                                If ExtractRetro(PlayerID) = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/LINEUPS/LINEUP[" & CheckVal & "]/SLOT[" & CheckVal2 & "]").InnerText.Trim Then
                                    List2.SetItemChecked(j - 1, True)
                                    ActiveRoster(j) = "Y"
                                    ActiveTotal = ActiveTotal + 1
                                    Exit For
                                End If
                            End If
                        Next CheckVal2
                        If ActiveRoster(j) = "Y" Then Exit For
                    Next CheckVal
                    For CheckVal = 1 To 20
                        ' The condition skips rotation entries 6 to 9.
                        If ActiveRoster(j) = "N" And (CheckVal <= 5 Or CheckVal >= 10) Then
                            If ExtractRetro(PlayerID) = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/ROTATION/PITCHER[" & CheckVal & "]").InnerText.Trim Then
                                List2.SetItemChecked(j - 1, True)
                                ActiveRoster(j) = "Y"
                                ActiveTotal = ActiveTotal + 1
                                Exit For
                            End If
                        End If
                    Next CheckVal
                Else
                    txtNotes.Text = txtNotes.Text & ExtractLastName(PlayerID) & " is injured for " _
                    & xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerID & "]").Attributes("status" & LeagueCurrentRecord).InnerText.Trim & " games." & vbCrLf
                End If
            End If
        Next j

        CheckCount(Tm)

        If PlayerCount(1) < 12 Then CheckSuggest(1, 1, 12)
        If PlayerCount(2) < 2 Then CheckSuggest(1, 2, 2)
        If PlayerCount(3) < 6 Then CheckSuggest(1, 3, 6)
        If PlayerCount(4) < 5 Then CheckSuggest(1, 4, 5)

        CheckCount(Tm)

        SaveActiveRoster(Tm)
        ProgressBar1.Value = 0

    End Sub
    ''' <summary>
    ''' Works like UpdateActiveRoster but matches lineup and rotation entries by numeric player
    ''' number instead of retro ID, and sets no List2 check marks. Minimum category counts are
    ''' scaled from Dressed instead of being fixed. It also copies a text listing of each slot's
    ''' player number, name, active flag and P/C/- position tag to the clipboard.
    ''' </summary>
    Private Sub UpdateActiveRosterAuto(ByVal Tm As Int16)

        Dim j As Int16, PlayerID As Int16, Pos As Int16, Slot As Int16
        Dim TestVal As String

        TestVal = ""

        ActiveTotal = 0

        For j = 1 To 100
            ActiveRoster(j) = "N"
            ' Pos briefly holds the player number for each slot, which is copied into RosterNums
            ' for the listings below.
            Pos = CInt(Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/PLAYERS/PLAYER[" & j & "]").InnerText.Trim))
            RosterNums(j) = Pos
        Next j

        For j = 1 To 100
            PlayerID = CInt(Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/PLAYERS/PLAYER[" & j & "]").InnerText.Trim))
            If PlayerID <> 0 Then
                If xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerID & "]").Attributes("status1").InnerText.Trim = "N" Then
                    For Pos = 1 To 10
                        For Slot = 1 To 9
                            If ActiveRoster(j) = "N" Then
                                If PlayerID = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/LINEUPS/LINEUP[" & Pos & "]/SLOT[" & Slot & "]").InnerText.Trim) Then
                                    ActiveRoster(j) = "Y"
                                    ActiveTotal = ActiveTotal + 1
                                    Exit For
                                End If
                            End If
                        Next Slot
                        If ActiveRoster(j) = "Y" Then Exit For
                    Next Pos
                    For Pos = 1 To 20
                        If ActiveRoster(j) = "N" And (Pos <= 5 Or Pos >= 10) Then
                            If PlayerID = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/ROTATION/PITCHER[" & Pos & "]").InnerText.Trim) Then
                                ActiveRoster(j) = "Y"
                                ActiveTotal = ActiveTotal + 1
                                Exit For
                            End If
                        End If
                    Next Pos
                Else
                    txtNotes.Text = txtNotes.Text & ExtractLastName(PlayerID) & " is injured for " _
                    & xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerID & "]").Attributes("status" & LeagueCurrentRecord).InnerText.Trim & " games." & vbCrLf
                End If
            End If
        Next j

        For j = 1 To 100
            TestVal = TestVal & RosterNums(j).ToString & " " & ExtractLastName(RosterNums(j)) _
                & " " & ActiveRoster(j) & " "
            ' A player with position "1" is tagged P, otherwise one with position "2" is tagged C,
            ' and anyone else gets "-".
            If FindPos(RosterNums(j), "1") > 0 Then
                TestVal = TestVal & "P" & vbCrLf
            ElseIf FindPos(RosterNums(j), "2") > 0 Then
                TestVal = TestVal & "C" & vbCrLf
            Else
                TestVal = TestVal & "-" & vbCrLf
            End If
        Next j
        Clipboard.Clear()
        Clipboard.SetText(TestVal)
        CheckCountAuto(Tm)

        ' Each minimum is rounded to the nearest whole number: with Dressed = 25, 0.48 * 25 + 0.5
        ' = 12.5 gives 12, and the other lines give 2, 6 and 5. These equal the fixed minimums in
        ' UpdateActiveRoster.
        If PlayerCount(1) < Int(0.48 * Dressed + 0.5) Then CheckSuggestAuto(1, 1, Int(0.48 * Dressed + 0.5))
        If PlayerCount(2) < Int(0.08 * Dressed + 0.5) Then CheckSuggestAuto(1, 2, Int(0.08 * Dressed + 0.5))
        If PlayerCount(3) < Int(0.24 * Dressed + 0.5) Then CheckSuggestAuto(1, 3, Int(0.24 * Dressed + 0.5))
        If PlayerCount(4) < Int(0.2 * Dressed + 0.5) Then CheckSuggestAuto(1, 4, Int(0.2 * Dressed + 0.5))

        CheckCountAuto(Tm)

        TestVal = ""
        For j = 1 To 100
            TestVal = TestVal & RosterNums(j).ToString & " " & ExtractLastName(RosterNums(j)) _
                & " " & ActiveRoster(j) & " "
            If FindPos(RosterNums(j), "1") > 0 Then
                TestVal = TestVal & "P" & vbCrLf
            ElseIf FindPos(RosterNums(j), "2") > 0 Then
                TestVal = TestVal & "C" & vbCrLf
            Else
                TestVal = TestVal & "-" & vbCrLf
            End If
        Next j

        SaveActiveRoster(Tm)
        ProgressBar1.Value = 0

    End Sub
    Private Sub List2_Click(sender As System.Object, e As System.EventArgs) Handles List2.Click

        If List2.SelectedIndex + 1 < 1 Then Exit Sub
        ' Stores the player number in the clicked roster slot, which cmdDisplay_Click needs, and
        ' starts the delayed count and save in Timer1_Tick.
        PlayerCurrentRecord = CInt(Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/PLAYERS/PLAYER[" & List2.SelectedIndex + 1 & "]").InnerText.Trim()))
        Timer1.Enabled = True

    End Sub

    Private Sub btnDisplayP_Click(sender As System.Object, e As System.EventArgs) Handles btnDisplayAll.Click, btnDisplayOF.Click, btnDisplayIF.Click, btnDisplayC.Click, btnDisplayP.Click

        ' All five display buttons share this handler, and each button's Tag is passed to ShowTeam
        ' as the group to show.
        ShowTeam(sender.tag)

    End Sub
    Private Sub SaveActiveRoster(ByVal Tm As Int16)

        Dim j As Int16, xNode As XmlElement

        ' Writes all 100 flags, empty slots included, and then saves the whole document once.
        For j = 1 To 100
            xNode = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/PLAYERS/PLAYER[" & j & "]")
            xNode.SetAttribute("active", ActiveRoster(j))
        Next j
        SaveBBFile(xmlBB, BBFile)

    End Sub
    Private Sub SaveToolStripButton_Click(sender As System.Object, e As System.EventArgs) Handles SaveToolStripButton.Click, mnuSave.Click

        SaveActiveRoster(TeamCurrentRecord)

    End Sub
End Class
