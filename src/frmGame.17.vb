' Manages a team's dressed roster and both lineups around the start of play. CheckEligibleSched
' works on a usage-sorted copy of the team's ListRosters row. It pulls lineup players who sit on
' other teams onto this one, drops players whose league status bars them, and swaps lineup players
' into the active set or clears their lineup slots. It writes "active" flags into the shared xmlBB
' document, then rewrites ListRosters and saves the file. ValidateLineup writes a message into a
' toolbar text box and returns True when a lineup cannot be used. btnGetCount_Click runs it for
' both sides before GetCount, while btnBegin_Click picks the start routine from ProgramType.
Option Explicit On

Imports System.Xml
Imports System.Media

Partial Public Class frmGame
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lineup arrays hold player numbers in slots 1 to 10 and field position codes in slots 11 to
    ''' 20. tm is the team's TEAMDATA index. Changes are made in place to lnup, to ListRosters and
    ''' to the "active" attributes in xmlBB.
    ''' </summary>
    Private Sub CheckEligibleSched(ByVal tm As Int16, ByVal lnup() As Int16)
        Dim boolEligible As Boolean = False ' eligible or not
        Dim boolActiveFound As Boolean = False
        Dim stringStatus As String = "" ' "Z" (overused) or game or season countdown
        Dim i As Int16
        Dim strReport As String = ""

        Dim iHome0Visitor1 As Int16 = 0 'index for ListRoster

        ' Both arrays use indexes 1 to Dressed; index 0 stays 0 until the final sort.
        Dim PlayerListSort(Dressed) As Int16
        Dim FieldNumSort(Dressed) As Int16
        Dim K As Int16

        Dim j As Int16
        Dim PlayerInactive As Int16
        Dim PlayerActive As Int16
        Dim PlayerMoved As Int16
        Dim n As XmlElement
        Dim posplayer As Int16, pos As Int16
        Dim playerleaguestatus As String = ""
        Dim CountSched As Int16 = 0, CountOver As Int16 = 0 'counters for unavailable players
        Dim countdays As String

        If tm = Visitor Then iHome0Visitor1 = 1 Else iHome0Visitor1 = 2 '1 = visitor, 2 = home

        For i = 1 To Dressed
            PlayerListSort(i) = ListRosters(iHome0Visitor1, i) 'ListRosters can be larger than lineup
        Next
        For i = 1 To Dressed
            FieldNumSort(i) = ExtractStatsUseage(PlayerListSort(i)) 'move overused players to the top
        Next
        ' Sorts the roster copy by its ExtractStatsUseage value in ascending order, starting at
        ' index 1. The position searches below scan from index 1, so they meet low values first.
        Array.Sort(FieldNumSort, PlayerListSort, 1, CInt(Dressed))

        j = 1
        ' First pass: any lineup player that FindPlayer100 cannot find on this team is looked for
        ' on another team and moved here.
        Do While j <= 10
            If FindPlayer100(tm, lnup(j)) = 0 Then 'current batter not on this team
                PlayerMoved = 1
                ' Tries team indexes 1 to 80, skipping tm, and stops at the first team where
                ' FindPlayer100 returns a roster slot.
                Do While PlayerMoved <= 80
                    If PlayerMoved <> tm Then
                        K = FindPlayer100(PlayerMoved, lnup(j)) 'find roster slot from the other team
                        posplayer = lnup(j)
                        If K > 0 Then
                            RemoveMan(PlayerMoved, K, posplayer, tm)
                            ' Only the two teams in this game have ListRosters rows, so only those
                            ' rows lose the moved player.
                            Select Case PlayerMoved
                                Case Visitor
                                    For i = 1 To Dressed
                                        If ListRosters(1, i) = posplayer Then ListRosters(1, i) = 0
                                    Next
                                Case Home
                                    For i = 1 To Dressed
                                        If ListRosters(2, i) = posplayer Then ListRosters(2, i) = 0
                                    Next
                            End Select
                            ' playerleaguestatus is still empty during this pass, so nothing is
                            ' appended after each message in it.
                            strReport = strReport & ExtractFirstName(posplayer) & " " & ExtractLastName(posplayer) & " transferred to roster " & playerleaguestatus & vbNewLine
                            Exit Do
                        End If 'K>0
                    End If
                    PlayerMoved = PlayerMoved + 1
                Loop
                K = 0
                ' The field position code for this batting slot.
                pos = lnup(j + 10)
                For i = 1 To Dressed
                    ' A roster player matches if FindPos finds the position for him. Code 10 also
                    ' accepts anyone whose FindPos for "1" returns 0. The incoming player himself
                    ' is skipped.
                    If PlayerListSort(i) <> posplayer And (FindPos(PlayerListSort(i), pos.ToString) > 0 Or (pos = 10 And FindPos(PlayerListSort(i), "1") = 0)) Then 'found matching field pos
                        boolActiveFound = False
                        For PlayerActive = 1 To 10
                            If lnup(PlayerActive) = PlayerListSort(i) Then 'already on lineup
                                boolActiveFound = True
                                Exit For
                            End If
                        Next
                        If boolActiveFound = False Then
                            ' The XPath index comes from FindPlayer100 on tm, so the moved player
                            ' must now be on tm. If it returns 0, PLAYER[0] selects nothing and
                            ' SetAttribute fails on Nothing.
                            n = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & tm & "]/PLAYERS/PLAYER[" & FindPlayer100(tm, posplayer) & "]")
                            DirectCast(n, XmlElement).SetAttribute("active", "Y")
                            strReport = strReport & ExtractFirstName(posplayer) & " " & ExtractLastName(posplayer) & " made active for today's game " & playerleaguestatus & vbNewLine
                            n = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & tm & "]/PLAYERS/PLAYER[" & FindPlayer100(tm, PlayerListSort(i)) & "]")
                            DirectCast(n, XmlElement).SetAttribute("active", "N")
                            strReport = strReport & ExtractFirstName(PlayerListSort(i)) & " " & ExtractLastName(PlayerListSort(i)) & " made inactive for today's game " & playerleaguestatus & vbNewLine
                            ' The benched player's entry is overwritten by the incoming one, so
                            ' the dressed list keeps its size.
                            PlayerListSort(i) = posplayer
                            Exit For
                        End If 'already on active
                    End If 'player not in lineup
                Next 'i-loop for players on roster
            End If
            j = j + 1
        Loop 'j-loop for batting lineup

        ' Second pass: reads each dressed player's league status1, where "N" means available and
        ' "ZZZ" marks an overused player.
        For i = 1 To Dressed
            posplayer = PlayerListSort(i)
            If posplayer = 0 Then
                GoTo NEXTROSTERPLAYER
            End If
            playerleaguestatus = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & posplayer & "]").Attributes("status1").InnerText.Trim 'player status connected to PlayerListSort(i)
            ' Any other status takes the player off the active roster for this game.
            If playerleaguestatus <> "N" And playerleaguestatus <> "ZZZ" Then 'make unavailable players not eligible for today's game or overused players
                CountSched = CountSched + 1
                ' The header is written once; CountSched is also shared with the final pass, so
                ' the header cannot appear twice.
                If CountSched = 1 Then
                    strReport = strReport & "---Not on active roster---" & vbNewLine
                End If
                ' A status starting with "S" becomes " for the season". One starting with "G"
                ' gives the remaining count, so "G3" becomes " for 3 more games". Any other status
                ' is reported as it stands.
                countdays = Mid(playerleaguestatus, 1, 1)
                If countdays = "S" Then
                    playerleaguestatus = " for the season"
                ElseIf countdays = "G" Then
                    playerleaguestatus = " for " & Mid(playerleaguestatus, 2) & " more games"
                End If
                strReport = strReport & ExtractFirstName(posplayer) & " " & ExtractLastName(posplayer) & " out " & playerleaguestatus & vbNewLine
                ' A zero marks the entry as removed; zeros are squeezed out at the end.
                PlayerListSort(i) = 0
                n = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & tm & "]/PLAYERS/PLAYER[" & FindPlayer100(tm, posplayer) & "]")
                DirectCast(n, XmlElement).SetAttribute("active", "N")
            ElseIf playerleaguestatus = "ZZZ" Then
                CountOver = CountOver + 1
                If CountOver = 1 Then
                    strReport = strReport & "---Overused pitcher in today's lineup---" & vbNewLine
                End If
                strReport = strReport & ExtractFirstName(posplayer) & " " & ExtractLastName(posplayer) & " tired " & playerleaguestatus & vbNewLine
                CountOver = CountOver
                'don't change PlayerList to 0 since "ZZZ" can be played at a few other positions
            End If
NEXTROSTERPLAYER:
        Next

        ' finds replacements for open spots in the lineup

        j = 1
        ' Third pass: lineup slots whose player is no longer in the dressed list get a
        ' replacement, or are cleared.
        Do While j <= 10
            posplayer = 0
            For i = 1 To Dressed
                If lnup(j) = PlayerListSort(i) Then
                    ' -1 only flags that the slot's player was found, so the slot is left as it
                    ' is.
                    posplayer = -1 ' found player already on active roster
                    Exit For
                End If
            Next
            If posplayer = 0 Then
                posplayer = lnup(j)
                pos = lnup(j + 10)
                boolEligible = False
                ' Slots with no player or no position code are skipped.
                If posplayer > 0 And pos <> 0 Then  ' found an open spot in lineup
                ' find player to take his spot if any exists
                    If xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & posplayer & "]").Attributes("status1").InnerText.Trim = "N" Then
                        ' Val(Dressed) covers the same range as the other loops; the match rule is
                        ' the one used in the first pass.
                        For PlayerInactive = 1 To Val(Dressed) ' replaces relieve on lineup into an active spot
                            If PlayerListSort(PlayerInactive) <> posplayer And (FindPos(PlayerListSort(PlayerInactive), pos.ToString) > 0 Or (pos = 10 And FindPos(PlayerListSort(PlayerInactive), "1") = 0)) Then 'found matching field pos
                                boolActiveFound = False
                                ' Unlike the first pass, this scan does not stop at the first
                                ' match; it only needs to know whether one exists.
                                For PlayerActive = 1 To 10
                                    If lnup(PlayerActive) = PlayerListSort(PlayerInactive) Then 'already on lineup
                                        boolActiveFound = True
                                    End If
                                Next
                                If boolActiveFound = False Then
                                    n = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & tm & "]/PLAYERS/PLAYER[" & FindPlayer100(tm, posplayer) & "]")
                                    DirectCast(n, XmlElement).SetAttribute("active", "Y")
                                    strReport = strReport & ExtractFirstName(posplayer) & " " & ExtractLastName(posplayer) & " made active for today's game " & playerleaguestatus & vbNewLine
                                    n = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & tm & "]/PLAYERS/PLAYER[" & FindPlayer100(tm, PlayerListSort(PlayerInactive)) & "]")
                                    DirectCast(n, XmlElement).SetAttribute("active", "N")
                                    strReport = strReport & ExtractFirstName(PlayerListSort(PlayerInactive)) & " " & ExtractLastName(PlayerListSort(PlayerInactive)) & " made inactive for today's game " & playerleaguestatus & vbNewLine
                                    ' Recording the swap in PlayerListSort makes the next slots
                                    ' treat this player as already active.
                                    PlayerListSort(PlayerInactive) = posplayer ' keeps track of people removed
                                    boolEligible = True ' a spot in lineup is found
                                    Exit For
                                End If 'already on active
                            End If
                        Next
                        
                        ' if no matching position is found, place any inactive player in the lineup to take up the spot (ex. PR)

                        If boolEligible = False Then 
                            ' Fallback: any player who is not in the lineup and for whom FindPos
                            ' returns 0 for both "1" and "2" fills the spot, whatever his
                            ' position.
                            For PlayerInactive = 1 To Val(Dressed)
                                If PlayerListSort(PlayerInactive) <> posplayer And FindPos(PlayerListSort(PlayerInactive), "1") = 0 And FindPos(PlayerListSort(PlayerInactive), "2") = 0 Then
                                    boolActiveFound = False
                                    For PlayerActive = 1 To 10
                                        If lnup(PlayerActive) = PlayerListSort(PlayerInactive) Then
                                            boolActiveFound = True
                                        End If
                                    Next
                                    If boolActiveFound = False Then 'an inactive player is found
                                        n = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & tm & "]/PLAYERS/PLAYER[" & FindPlayer100(tm, posplayer) & "]")
                                        DirectCast(n, XmlElement).SetAttribute("active", "Y")
                                        strReport = strReport & ExtractFirstName(posplayer) & " " & ExtractLastName(posplayer) & " made active for today's game " & playerleaguestatus & vbNewLine
                                        n = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & tm & "]/PLAYERS/PLAYER[" & FindPlayer100(tm, PlayerListSort(PlayerInactive)) & "]")
                                        DirectCast(n, XmlElement).SetAttribute("active", "N")
                                        strReport = strReport & ExtractFirstName(PlayerListSort(PlayerInactive)) & " " & ExtractLastName(PlayerListSort(PlayerInactive)) & " made inactive for today's game " & playerleaguestatus & vbNewLine
                                        PlayerListSort(PlayerInactive) = posplayer
                                        boolEligible = True
                                        Exit For
                                    End If
                                End If
                            Next
                        End If
                        ' With no replacement found, the player's number and position code are
                        ' both zeroed. Only the first slot holding him is cleared.
                        If boolEligible = False Then ' old method
                            For PlayerActive = 1 To 10 'removes player from active lineup regardless of new or old method
                                If lnup(PlayerActive) = posplayer Then 'this player might be active in the lineup
                                    lnup(PlayerActive) = 0
                                    lnup(PlayerActive + 10) = 0
                                    Exit For
                                End If
                            Next
                        End If
                    Else 'player is not available
                        ' An unavailable player is cleared from his slot in the same way, without
                        ' looking for a replacement.
                        For PlayerActive = 1 To 10
                            If lnup(PlayerActive) = posplayer Then 'remove days off players in the lineup
                                lnup(PlayerActive) = 0
                                lnup(PlayerActive + 10) = 0
                                Exit For
                            End If
                        Next
                    End If 'if replacement is found
                End If 'open pos
            End If
        j = j + 1
        Loop  'j-loop for batting lineup

        'check each person on team
        For i = 1 To 100
            ' Final pass: walks team roster slots 1 to 100. The node text is converted to a player
            ' number, and 0 marks an empty slot.
            posplayer = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & tm & "]/PLAYERS/PLAYER[" & i & "]").InnerText.Trim
            If posplayer <> 0 Then
                boolActiveFound = False
                ' Players still in the dressed list are skipped; only undressed players are
                ' reported.
                For PlayerActive = 1 To Dressed
                    If posplayer = PlayerListSort(PlayerActive) Then
                        boolActiveFound = True
                        GoTo NEXTACTIVEPLAYER
                    End If
                Next
                playerleaguestatus = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & posplayer & "]").Attributes("status1").InnerText.Trim 'playerleague status is new string with days off
                ' Undressed players with any status other than "N" are listed as out. Here a
                ' status starting with "Z" reads as overuse.
                If playerleaguestatus <> "N" Then
                    CountSched = CountSched + 1
                    If CountSched = 1 Then
                        strReport = strReport & "---Not on active roster---" & vbNewLine
                    End If
                    countdays = Mid(playerleaguestatus, 1, 1)
                    If countdays = "S" Then
                        playerleaguestatus = " for the season"
                    ElseIf countdays = "G" Then
                        playerleaguestatus = " for " & Mid(playerleaguestatus, 2) & " more games"
                    ElseIf countdays = "Z" Then
                        playerleaguestatus = " for this game due to overuse"
                    End If
                    strReport = strReport & ExtractFirstName(posplayer) & " " & ExtractLastName(posplayer) & " out " & playerleaguestatus & vbNewLine
                End If
            End If
NEXTACTIVEPLAYER:
        Next

        ' The sort covers the whole array, including index 0, so zeros move to the front. For
        ' example, 0,12,0,7,0 becomes 0,0,0,7,12. The loop then copies 7 and 12 with K = 2.
        Array.Sort(PlayerListSort) 'move zeros
        K = 0
        ' The roster row is rebuilt in ascending player-number order, not in the usage order used
        ' above.
        For i = 1 To Dressed
            If PlayerListSort(i) <> 0 Then
                K = K + 1
                ListRosters(iHome0Visitor1, K) = PlayerListSort(i)
            End If
        Next

        ' Pads the rest of the row so no stale numbers stay behind the compacted players.
        For i = K + 1 To Dressed
            ListRosters(iHome0Visitor1, i) = 0
        Next

        ' Saves every "active" change made above to BBFile.
        SaveBBFile(xmlBB, BBFile)
    End Sub

    ''' <summary>
    ''' The autoplay-through-inning menu item is turned off before either start routine runs.
    ''' </summary>
    Private Sub btnBegin_Click(sender As Object, e As EventArgs) Handles btnBegin.Click
        mnuAutoPlayThroughInning.Enabled = False

        If ProgramType = "RunSched" Then
            BeginRunSchedule()
        Else
            BeginRegular()
        End If
        ' Keeps the text built during start-up in PBP2 and empties PBP for what follows.
        PBP2 = PBP
        PBP = ""
    End Sub


    ''' <summary>
    ''' Returns True when the lineup is unusable and leaves a message in tbLbl. VH is compared with
    ''' Possession to tell whether this side is batting. bgn makes an empty batting slot end the
    ''' check at once.
    ''' </summary>
    Private Function ValidateLineup(ByVal VH As String, ByVal lnup() As Int16, ByVal tbLbl As ToolStripTextBox, ByVal bgn As Boolean) As Boolean
        Dim i As Int16, j As Int16
        Dim mover(10) As Boolean
        Dim LineupIsIncorrect As Boolean = False

        For i = 1 To 10
            ' Every batting slot 1 to 10 needs a player number.
            If lnup(i) = 0 Then
                tbLbl.Text = VH & " lineup is not ready at slot " & i.ToString
                LineupIsIncorrect = True
            End If
        Next
        If bgn = True And LineupIsIncorrect = True Then Return True
        ' For the batting side with fewer than three outs, the checks after this point are skipped
        ' and the result is False.
        If VH = Possession And Outs < 3 Then
            Return False 'no validation of lineups in progress
        End If

        ' Only slots 1 to 9 are compared, so slot 10's position can repeat another. Each pair is
        ' hit twice and each write replaces the label text, so a clash in slots 2 and 5 ends up
        ' reported as "slots 5 and 2".
        For i = 1 To 9 ' checks for same positions
            Dim position As Int16 = lnup(i + 10)
            For j = 1 To 9
                If position = lnup(j + 10) And i <> j Then
                    tbLbl.Text = VH & " 2 players at same position, slots " & i.ToString & " and " & j.ToString
                    LineupIsIncorrect = True
                End If
            Next j
        Next i

        ' Checks the position half: 0 means no position, 11 is reported as PH and 12 as PR.
        For i = 11 To 20 ' checks for PR, PH and empty position
            If lnup(i) = 0 Then 'no position or only partial position is placed in
                tbLbl.Text = VH & " slot " & (i - 10).ToString & " does not have a fielding position"
                LineupIsIncorrect = True
            ElseIf lnup(i) = 11 Then
                ' PH and PR codes are rejected for the fielding side, or for the batting side once
                ' Outs equals 3.
                If VH <> Possession Or (VH = Possession And Outs = 3) Then
                    tbLbl.Text = VH & " replace PH in slot " & (i - 10).ToString
                    LineupIsIncorrect = True
                End If
            ElseIf lnup(i) = 12 Then
                If VH <> Possession Or (VH = Possession And Outs = 3) Then
                    tbLbl.Text = VH & " replace PR in slot " & (i - 10).ToString
                    LineupIsIncorrect = True
                End If
            End If
        Next i

        ' The label is cleared only when every check passed.
        If LineupIsIncorrect = True Then
            Return True
        Else
            tbLbl.Clear()
            Return False
        End If
    End Function

    Private Sub btnGetCount_Click(sender As Object, e As EventArgs) Handles btnGetCount.Click
        'this sub sets up the batter but waits till swing first
        Dim LineupIsIncorrect As Boolean = False

        ' Or evaluates both calls, so both lineups are always checked and both write to tbLblInfo.
        If ValidateLineup(lblScoreBoardV.Text.Trim, VLineup, tbLblInfo, False) = True Or ValidateLineup(lblScoreBoardH.Text.Trim, HLineup, tbLblInfo, False) = True Then LineupIsIncorrect = True

        If LineupIsIncorrect = True Then
            AdvanceTheBatter = False
            ' A failed check stops the batter from advancing and hands CBS = 13 to
            ' CommandButtonsHelper.
            CBS = 13
            CommandButtonsHelper()
        Else
            GetCount()
            ' AutoPlay and RunSched runs skip the button refresh after GetCount.
            If ProgramType <> "AutoPlay" And ProgramType <> "RunSched" Then CommandButtonsHelper() 'to catch autoplay through AtBat button
        End If

        ' Set after every click, whether or not the lineups passed.
        OptionExtraInningsRunner2ndBatterFaced = True
    End Sub

End Class
