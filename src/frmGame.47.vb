' Handles in-game injuries, ejections and suspensions, and the end-of-game bookkeeping for a game
' form. Injury rolls or derives a status code, writes it onto the player's dressing entry in
' xmlStats, and removes him from the roster and lineup. After the game, InjuryUpdate copies those
' codes into xmlBB's status1 attributes, or counts down existing codes for players who did not
' dress, then saves the league file. CompileGameRequest compiles the game stats file and shows
' each team's updated pair of totals. The remaining handlers respond to dice choices, player
' double-clicks and home position changes.
Imports BrileNex.stuff
Imports System.Xml
Imports System.Math
Imports System.Drawing.Bitmap
Imports System.IO

Partial Public Class frmGame
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds PBPInjury and two codes: ThisParameter drives the play-by-play wording and lineup
    ''' removal, and ThisParameter2 is the status stored for InjuryUpdate. A "suspended" value
    ''' carries its game count as a suffix.
    ''' </summary>
    Private Sub Injury(ByVal x As Short, ByVal Injured As String)
        'Possible values for "injured" include yes, suspended, and ejected
        Dim ThisParameter As String = ""
        Dim ThisParameter2 As String = ""
        ' Only rolled injuries are skipped when UseInj is off, so ejections and suspensions are
        ' still processed.
        If UseInj = False And Injured = "yes" Then
            Return  'Don't run injuries
        End If
        PBPInjury = vbNewLine
        PBPInjury += ExtractFirstName(x) & " " & ExtractLastName(x)
        Dim i As Short
        If Injured = "yes" Then
            frmManualDice.titleBar = "Injury"
            RollDiceZ(False, False, True, False, False, True)
            Dim InjuryBonus As Short = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]").Attributes("inj").InnerText.Trim)
            ' Higher totals mean milder outcomes. For example, a roll of 6 with an inj bonus of 5
            ' gives 11, which falls in the >=10 band and yields "1"/"G1", reported as "for this
            ' and 1 more games". Anything below -4 becomes a season-long "S".
            Dim TotalD20Z = d20Z + InjuryBonus
            If TotalD20Z >= 18 Then
                ThisParameter = "N"
                ThisParameter2 = "N"
            ElseIf TotalD20Z >= 13 Then
                ThisParameter = "G"
                ThisParameter2 = "G0"
            ElseIf TotalD20Z >= 10 Then
                ThisParameter = "1"
                ThisParameter2 = "G1"
            ElseIf TotalD20Z >= 7 Then
                ThisParameter = "2"
                ThisParameter2 = "G2"
            ElseIf TotalD20Z >= 5 Then
                ThisParameter = "3"
                ThisParameter2 = "G3"
            ElseIf TotalD20Z >= 3 Then
                ThisParameter = "5"
                ThisParameter2 = "G5"
            ElseIf TotalD20Z >= 1 Then
                ThisParameter = "10"
                ThisParameter2 = "G10"
            ElseIf TotalD20Z = 0 Then
                ThisParameter = "15"
                ThisParameter2 = "G15"
            ElseIf TotalD20Z = -1 Then
                ThisParameter = "20"
                ThisParameter2 = "G20"
            ElseIf TotalD20Z = -2 Then
                ThisParameter = "25"
                ThisParameter2 = "G25"
            ElseIf TotalD20Z = -3 Then
                ThisParameter = "30"
                ThisParameter2 = "G30"
            ElseIf TotalD20Z = -4 Then
                ThisParameter = "35"
                ThisParameter2 = "G35"
            Else
                ThisParameter = "S"   'Season
                ThisParameter2 = "S"
            End If
            PBPInjury += " has been injured " & vbNewLine
        ElseIf Injured = "ejected" Then
            ' The message uses "G" (out for the rest of this game), but the stored status is "N",
            ' so no games are counted down afterwards.
            ThisParameter = "G" 'This will disappear the list next game
            ThisParameter2 = "N"
            PBPInjury += " has been ejected " & vbNewLine
        ElseIf InStr(Injured, "suspended") <> 0 Then
            ' Takes the text after the word "suspended". For example, "suspended3" gives "3" and a
            ' stored status of "G3".
            ThisParameter = Mid(Injured, Len("suspended") + 1, Len(Injured) - Len("suspended"))
            ThisParameter2 = "G" & ThisParameter
            PBPInjury += " has been ejected and suspended " & vbNewLine
        End If
        Dim j As Short
        For j = 1 To 2
            For i = 1 To Dressed
                ' Dressing slots are searched for both teams. When the player is found, i is set
                ' to -1 as a flag so the outer team loop also stops after the first match.
                If Rosters(j, i) = x Then
                    ' Store injury status in xmlStats so that it can be move to xmlBB after game
                    Dim xnode As XmlElement = xmlStats.SelectSingleNode("/STATSDATA/TEAMDATA[" & j & "]/PLAYERS[" & i & "]")
                    xnode.SetAttribute("status", ThisParameter2)
                    ' Saving right away keeps the status in the stats file, which InjuryUpdate
                    ' later reads back.
                    SaveStats()
                    ' Remove from roster so he can't play the field 
                    Rosters(j, i) = 0
                    i = -1
                    Exit For
                End If
            Next i
            If i = -1 Then
                Exit For
            End If
        Next j
        ' Only "N" leaves the player in the game. Every other outcome, including ejection's "G",
        ' clears his batting slot and the paired entry ten places higher, and records him as
        ' InjuredV or InjuredH.
        If ThisParameter <> "N" Then 'Not a minor injury
            'Take player out of the lineup
            For i = 1 To 10
                If VLineup(i) = x Then
                    VLineup(i) = 0
                    VLineup(i + 10) = 0
                    InjuredV = x
                End If
                If HLineup(i) = x Then
                    HLineup(i) = 0
                    HLineup(i + 10) = 0
                    InjuredH = x
                End If
            Next i
            ' For a player who can pitch, the current PitchesThisPA values are copied into the
            ' Fielding row for the present Outs before the lineups are redrawn.
            If FindPos(x, "1") > 0 Then 'Check if he is a pitcher
                Fielding(Outs, 69) = PitchesThisPA(3) 'The old pitcher will throw this number PAs
                Fielding(Outs, 68) = PitchesThisPA(2) 'The old mound ace will throw this number PAs
            End If
        End If
        ShowTeam("V")
        ShowTeam("H")
        ' The text goes on from "has been injured/ejected" to finish the sentence, using the
        ' duration chosen above.
        Select Case ThisParameter
            Case "N"
                PBPInjury += "but it is not serious and he remains in the game." & vbNewLine
            Case "G"
                PBPInjury += "and will miss the rest of the game." & vbNewLine
            Case "S"
                PBPInjury += "for the remainder of the season." & vbNewLine
            Case Else
                PBPInjury += "for this and " & ThisParameter & " more games." & vbNewLine
        End Select
    End Sub

    ''' <summary>
    ''' Must run after the game, while xmlStats still holds the statuses Injury wrote, because it is
    ''' the only place here that moves them into xmlBB. w=1 pairs with Visitor and w=2 with Home,
    ''' matching the TEAMDATA order in xmlStats.
    ''' </summary>
    Private Sub InjuryUpdate()
        Dim i As Short
        Dim status As String = ""
        Dim z, w, absp As Short
        Dim px As XmlElement
        Dim player As Short
        Dim found As Boolean = False
        ProgressBar1.Maximum = 100
        tbLblInfo.Text = "Updating Injury Status..."
        For w = 1 To 2
            Dim team As Short
            If w = 1 Then
                team = Visitor
            Else
                team = Home
            End If
            For z = 1 To 100
                Application.DoEvents()
                ProgressBar1.Value = z
                found = False
                ' A team's roster is scanned through up to 100 PLAYER slots; a zero entry is an
                ' empty slot and is skipped.
                player = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & team & "]/PLAYERS/PLAYER[" & z & "]").InnerText.Trim)
                If player = 0 Then
                    Continue For 'No player in this slot
                End If
                'Match player to dressing
                For i = 1 To Dressed
                    'The order of the dressing prevents players from different teams from being identical.
                    Dim xnode As XmlElement = xmlStats.SelectSingleNode("/STATSDATA/TEAMDATA[" & w & "]/PLAYERS[" & i & "]")
                    If Not xnode Is Nothing Then
                        If player = Val(xnode.InnerText.Trim) Then
                            status = xmlStats.SelectSingleNode("/STATSDATA/TEAMDATA[" & w & "]/PLAYERS[" & i & "]").Attributes("status").InnerText.Trim
                            px = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & player & "]")
                            px.SetAttribute("status1", status)
                            found = True
                            Exit For
                        End If
                    End If
                Next i
                ' A player who did not dress loses one game from a "G" count: "G3" becomes "G2",
                ' and "G1" or "G0" becomes "N". "S" and "A" persist, any "Z" code becomes "ZZZ",
                ' and anything else is cleared to "N".
                If found = False Then
                    ' This will adjust counters for players who were not in the line-up
                    px = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & player & "]")
                    status = px.Attributes("status1").InnerText.Trim
                    Select Case Mid(status, 1, 1)
                        Case "S"
                            status = "S"
                        Case "A"
                            status = "A"
                        Case "G"
                            absp = Val(Mid(status, 2))
                            absp -= 1
                            If absp <= 0 Then
                                status = "N"
                            Else
                                status = "G" & absp.ToString
                            End If
                        Case "Z"
                            status = "ZZZ"   'Typically means he is eligible but overused.
                        Case Else
                            status = "N"  'No injury
                    End Select
                    px.SetAttribute("status1", status)
                Else ' check pitchers who are on PA overuse
                    ' For a dressed pitcher, an overuse result replaces the status just copied
                    ' from the game with "ZZZ".
                    If FindPos(player, "1") > 0 AndAlso CheckPitcherOveruse(w, player) = True Then
                        px = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & player & "]")
                        px.SetAttribute("status1", "ZZZ")
                    End If
                End If
            Next 'z
        Next 'w
        ' Progress is shown per roster slot, and the whole league document is written once after
        ' both teams are processed.
        stuff.SaveBBFile(xmlBB, BBFile)
    End Sub

    Public Sub CompileGameRequest()
        Dim str As String = ""
        Dim HInitials As String = ""
        Dim VInitials As String = ""
        Dim myInt, i As Int16
        Dim Temp2(400), Temp6(400) As Integer
        Dim s As String = ""
        'Provide final stats information on the scoreboard
        'Check statistics for problems
        For i = 80 To 80
            Try
                myInt = CShort(Val(xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/TEAMDATA/TEAM[" & i & "]").Attributes("num").InnerText.Trim))
            Catch ex As Exception
                MsgBox("Team stats indicate they need to be reset.")
                tbLblInfo.Text = "Stats file needs to be reset."
                ResetStats(tbLblInfo, ProgressBar1, True)
            End Try
        Next i
        For i = PlayerLast To PlayerLast
            Try
                myInt = CShort(Val(xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & i & "]").Attributes("num").InnerText.Trim))
            Catch ex As Exception
                MsgBox("Player stats indicate they need to be reset.")
                tbLblInfo.Text = "Stats file needs to be reset."
                ResetStats(tbLblInfo, ProgressBar1, True)
            End Try
        Next i

        VInitials = xmlStats.SelectSingleNode("/STATSDATA/VISITINITIALS").InnerText.Trim
        HInitials = xmlStats.SelectSingleNode("/STATSDATA/HOMEINITIALS").InnerText.Trim
        s = FilePath & LeagueName & "\Games\" & VInitials & Visitor.ToString & "-" & HInitials & Home.ToString & "-" & LeagueCurrentRecord.ToString & "-" & xmlStats.SelectSingleNode("/STATSDATA/NETFILEID").InnerText.Trim & "STATS"
        str = s
        s &= ".XGC"
        ' So there is a stats file, now compile it and process
        If File.Exists(StatsFile) Then
            lblOffDef.Text = "End of Game:  Processing Stats..."
            Me.Cursor = Cursors.WaitCursor
            Compile(ProgressBar1, tbLblInfo, True, SchedCurrentRecord)
            Me.Cursor = Cursors.Default
            lblOffDef.Text = "End of Game:  Stats Processed"
            'If the user set the software to delete the compile, do so now.
            Try
                If Val(xmlUser.SelectSingleNode("/USER/SETTINGS/DeleteStats").InnerText.Trim) = 1 Then
                    Kill(StatsFile)
                    StatsFile = ""
                End If
            Catch ex As Exception
            End Try
        End If
        'Reverse stats retrieval
        GetStat(True, Visitor, Temp2, Temp6, "")
        lblVName.Text = lblScoreBoardV.Text & " (" & Temp2(81).ToString & "-" & Temp2(82).ToString & ")"
        GetStat(True, Home, Temp2, Temp6, "")
        lblHName.Text = lblScoreBoardH.Text & " (" & Temp2(81).ToString & "-" & Temp2(82).ToString & ")"
    End Sub
    Private Sub lstResultNumber_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstResultNumber.DoubleClick
        'It is possible for the user to not select a dice value when it is his turn to get past an automated play.
        Dim DiceResult As Short
        Dim FindHuman As Boolean = False
        Dim str1, str2 As String
        ' List index 0 stands for a dice total of 2, so index 10 stands for 12.
        DiceResult = lstResultNumber.SelectedIndex + 2
        FindHuman = False
        str1 = "" : str2 = ""
        ' When the programmer panel is visible, any pick is accepted. Otherwise, with
        ' WaitForDiceMatch on and the list shown, a pick that differs from d6a + d6b is ignored.
        If grpProgrammer.Visible = True Then
            'Do nothing
        ElseIf WaitForDiceMatch = True And lstResultNumber.Visible = True Then  'WaitForDiceMatch
            'This requires that the dice match the number picked.
            If DiceResult <> d6a + d6b Then
                Exit Sub
            End If
        End If
        RunPlayHelper()
        lblScoring.ForeColor = Color.Gold

        ' str1 is set to the coach file of the team not in possession, and str2 to the team in
        ' possession.
        If Possession = lblScoreBoardH.Text.Trim Then
            str2 = HCoachFile
            str1 = VCoachFile
        Else
            str2 = VCoachFile
            str1 = HCoachFile
        End If
        Select Case ProgramType
            Case "HELPER"
                FindHuman = True
            Case "NORMAL"
                ' In NORMAL mode, CBS 14 and CBS 4 hand control back whether str1 is "Human" or
                ' "AI", and CBS 1 always does. HELPER always does, and AutoPlay and RunSched never
                ' do.
                If CBS = 14 And str1 = "Human" Then '14 PAMod
                    FindHuman = True
                End If
                If CBS = 14 And str1 = "AI" Then '14 PAMod
                    FindHuman = True
                End If
                If CBS = 4 And str1 = "Human" Then 'CBS = 4 PH
                    FindHuman = True
                End If
                If CBS = 4 And str1 = "AI" Then 'CBS = 4 PH
                    FindHuman = True
                End If
                If CBS = 1 Then  ' Stealing -- force user response
                    FindHuman = True
                End If

            Case "AutoPlay"
                FindHuman = False
            Case "RunSched"
                FindHuman = False
        End Select
        If FindHuman Then
            CommandButtonsHelper()
        End If
    End Sub

    Private Sub lblBatterL_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblBatterR.DoubleClick, lblBatterL.DoubleClick
        ' PlayerCurrentRecord is the shared value frmDisplayPlayer shows; a zero record means
        ' nobody is there, so no dialog opens.
        PlayerCurrentRecord = Hitter
        If PlayerCurrentRecord = 0 Then
        Else
            Dim frm As New frmDisplayPlayer
            frm.ShowDialog()
        End If
    End Sub
    Private Sub lblRunner1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblRunner1.DoubleClick, lblRunner2.DoubleClick, lblRunner3.DoubleClick
        ' Each runner label's Tag holds its index into Runners.
        PlayerCurrentRecord = Runners(Val(sender.tag))
        If PlayerCurrentRecord = 0 Then
        Else
            Dim frm As New frmDisplayPlayer
            frm.ShowDialog()
        End If
    End Sub
    Private Sub btnReplay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReplay.Click
        ' Restores the play-by-play box from the PBP2 text.
        rtfPBP.Text = PBP2
    End Sub
    Private Sub tbBtnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbBtnHelp.Click
        HelpTopic = 301
        Dim frm As New frmHelp
        frm.ShowDialog()
        frm.Dispose()
    End Sub

    Private Sub tbBtnRotations_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbBtnRotations.Click
        Dim frm As New frmDisplayRotations
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' This will check the closer status.  Calling code can make modifications after checking this.
    ''' </summary>
    Private Function CloserQualify(ByVal VH As String) As Boolean
        ' The closer entry is read as a tilde-separated field list. The first of positions 1–3
        ' holding a positive value sets ic to that position. If none does, ic keeps the last
        ' parsed value, which matches no Case, so no inning limit applies.
        Dim i As Short = 1
        Dim px As XmlElement
        Dim ic As Short
        Dim RHB, VHB As Short
        Const MAXTYPES As Short = 3
        '1) Get the closer
        Do
            If VH = "V" Then
                px = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Visitor & "]/COACH/PITCHING/CLOSER")
            Else
                px = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Home & "]/COACH/PITCHING/CLOSER")
            End If
            ic = Val(TildaParser(px.InnerText.Trim, 10, i))
            If ic > 0 Then
                ic = i
                Exit Do
            End If
            i += 1
        Loop Until i > MAXTYPES
        'Is the pitcher available for a save situation?
        Select Case ic
            ' Position 1 needs at least the 9th inning, 2 the 8th and 3 the 7th. For example, ic =
            ' 2 in the 7th returns False.
            Case 1
                If Inning < 9 Then 'No save
                    Return False
                End If
            Case 2
                If Inning < 8 Then 'No save
                    Return False
                End If
            Case 3
                If Inning < 7 Then 'No save
                    Return False
                End If
        End Select
        'Is he in a save situation?
        For i = 1 To 2
            For z As Integer = 1 To 50
                If i = 1 Then
                    VHB += Score(i, z)
                Else
                    RHB += Score(i, z)
                End If
            Next z
        Next i
        ' It qualifies only when SituationScore2 for VH with these totals returns 1, 2 or 3.
        If SituationScore2(VH, VHB, RHB) > 0 And SituationScore2(VH, VHB, RHB) <= 3 Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' The combo's Tag is the home lineup slot. Move decides whether the choice stands; a rejected
    ''' choice resets the text to "Pos" and stops before DropDownPositions runs.
    ''' </summary>
    Private Sub cboPosH1_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPosH1.SelectionChangeCommitted, cboPosH9.SelectionChangeCommitted, cboPosH8.SelectionChangeCommitted, cboPosH7.SelectionChangeCommitted, cboPosH6.SelectionChangeCommitted, cboPosH5.SelectionChangeCommitted, cboPosH4.SelectionChangeCommitted, cboPosH3.SelectionChangeCommitted, cboPosH2.SelectionChangeCommitted
        Dim i As Short
        Dim Move As Boolean = False 'Assume that the user is attemping an illegal move
        ' 03/19/10 Fix DH issues, with 10 player lineup
        If sender.text = "PR" Then
            ' PR is allowed only if the player in this slot is currently one of the three runners.
            For i = 1 To 3
                If HLineup(sender.tag) = Runners(i) Then
                    Move = True
                End If
            Next i
        ElseIf sender.text = "DH" And (UseDH = False Or Val(sender.tag) <> DHSlotH) Then
            Move = False ' Prevent from jumping cursor to any other slot
        ElseIf sender.text = "DH" And (UseDH And Val(sender.tag) = DHSlotH) Then
            Move = True  ' Only allow if the DH is selected
        ElseIf UseDH And (Val(sender.tag) = DHSlotH) And sender.text <> "DH" And sender.text <> "PH" And sender.text <> "PR" Then
            Const info As String = "This will forfeit the DH.  Confirm?"
            Const title As String = "Forfeit DH"
            Dim style As MsgBoxStyle
            Dim response As MsgBoxResult
            style = MsgBoxStyle.OkCancel

            response = MsgBox(info, style, title)
            If response = MsgBoxResult.Ok Then
                Move = True
                PSlotH = 10 ' PitcherSlot
                DHSlotH = 0 'Clear out the DH slot
                btnHP.Visible = False
                MsgBox("You must now pick a slot in which the pitcher will bat.")
                ' 03/05/11 Prevent from substituting or keeping the DH after his removal.
                CBS = 15 ' PitcherNumber
                CommandButtonsHelper()
            Else    ' Do nothing
                Move = False
            End If
        ElseIf UseDH = False And sender.text = "P" Then ' 05/31/13 Forfeit D20
            ' Without a DH, "P" is allowed only if the player in the slot can play position 1, and
            ' then HLineup(20) is set to 1.
            If FindPos(HLineup(Val(sender.tag)), "1") > 0 Then  ' 03/31/06 If he is really in the game
                Move = True
                HLineup(20) = 1 ' PitcherNumber
            Else
                Move = False
            End If
        Else
            Move = True
        End If
        If Move = False Then
            sender.Text = "Pos"
            Exit Sub
        End If
        ' The player in the slot, the side, the slot number and the chosen index are passed on so
        ' the position change can be applied.
        DropDownPositions(HLineup(sender.tag), "H", Val(sender.TAG), (sender.selectedindex))
    End Sub

End Class
