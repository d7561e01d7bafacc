Imports System.Math
Partial Public Class frmGameOptions
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the player's "last, first" name into the label for slot in the V or H lineup. Slot 10
    ''' is the pitcher label, player 0 blanks the label, and any other slot value changes nothing.
    ''' </summary>
    Private Sub LabelizePlayer(ByVal x As Short, ByVal VH As String, ByVal slot As Short)
        Dim strPlayerInfo As String = ""


        If x = 0 Then
            strPlayerInfo = "" 'Get rid of the players info
        Else
            strPlayerInfo = ExtractLastName(x) & ", " & ExtractFirstName(x)
        End If

        If VH = "V" Then
            If slot = 1 Then lblV1.Text = strPlayerInfo
            If slot = 2 Then lblV2.Text = strPlayerInfo
            If slot = 3 Then lblV3.Text = strPlayerInfo
            If slot = 4 Then lblV4.Text = strPlayerInfo
            If slot = 5 Then lblV5.Text = strPlayerInfo
            If slot = 6 Then lblV6.Text = strPlayerInfo
            If slot = 7 Then lblV7.Text = strPlayerInfo
            If slot = 8 Then lblV8.Text = strPlayerInfo
            If slot = 9 Then lblV9.Text = strPlayerInfo
            If slot = 10 Then lblVP.Text = strPlayerInfo
        Else
            If slot = 1 Then lblH1.Text = strPlayerInfo
            If slot = 2 Then lblH2.Text = strPlayerInfo
            If slot = 3 Then lblH3.Text = strPlayerInfo
            If slot = 4 Then lblH4.Text = strPlayerInfo
            If slot = 5 Then lblH5.Text = strPlayerInfo
            If slot = 6 Then lblH6.Text = strPlayerInfo
            If slot = 7 Then lblH7.Text = strPlayerInfo
            If slot = 8 Then lblH8.Text = strPlayerInfo
            If slot = 9 Then lblH9.Text = strPlayerInfo
            If slot = 10 Then lblHP.Text = strPlayerInfo
        End If

    End Sub

    ''' <summary>
    ''' Keeps a team's lineup array and its position controls in step. Index slot holds the player
    ''' number and slot + 10 holds his position, so slot 3 uses VLineup(3) and VLineup(13), and the
    ''' pitcher slot 10 uses VLineup(20). Position 0 means none, 1 is pitcher, and 10 gets no
    ''' rating.
    ''' </summary>
    Private Sub DropDownPositions(ByVal x As Short, ByVal VH As String, ByVal slot As Short, ByVal Pos As Short)
        Dim z As Short
        Dim strDropDown As String = ""
        Dim strPosition As String = ""

        ' Pos is forced to 0 below when the player is 0, so the first value is kept in z. That way
        ' the field label for the position just vacated is still found and blanked.
        z = Pos

        If x = 0 Then Pos = 0

        ' "clear" blanks only the nine field-diagram labels. The lineup arrays, combos and rating
        ' labels are left as they are.
        If VH = "clear" Then
            lblFieldPos1.Text = ""
            lblFieldPos2.Text = ""
            lblFieldPos3.Text = ""
            lblFieldPos4.Text = ""
            lblFieldPos5.Text = ""
            lblFieldPos6.Text = ""
            lblFieldPos7.Text = ""
            lblFieldPos8.Text = ""
            lblFieldPos9.Text = ""

            Return
        End If

        If x = 0 Then
            strDropDown = ""
            strPosition = ""
        Else
            ' A rating is shown only for positions 1 to 9; position 0 and position 10 get an empty
            ' rating label.
            If x <> 0 And Pos <> 0 And Pos <> 10 Then
                strDropDown = FindPos(x, Pos).ToString
            Else
                strDropDown = ""
            End If

            ' The field diagram shows one team at a time (tab 0 is the visitor), so a name is
            ' written only when the player's team matches the tab on show.
            If TabControl1.SelectedIndex = 0 Then
                If x <> 0 And VH = "V" Then
                    strPosition = ExtractLastName(x)
                Else
                    strPosition = ""
                End If
            Else
                If x <> 0 And VH = "H" Then
                    strPosition = ExtractLastName(x)
                Else
                    strPosition = ""
                End If
            End If
        End If

        If VH = "V" Then
            ' The position is stored only for a nonzero player, so a removal never writes to the
            ' array here; callers zero the entry themselves.
            If x <> 0 Then VLineup(slot + 10) = Pos
            ' Setting SelectedIndex to a different value raises the combo's SelectedIndexChanged
            ' event, which calls this method again for every slot. Slot 10 has no combo, so only
            ' the array and field label are updated for it.
            If slot = 1 Then cboPosV1.SelectedIndex = Pos : lblRatV1.Text = strDropDown
            If slot = 2 Then cboPosV2.SelectedIndex = Pos : lblRatV2.Text = strDropDown
            If slot = 3 Then cboPosV3.SelectedIndex = Pos : lblRatV3.Text = strDropDown
            If slot = 4 Then cboPosV4.SelectedIndex = Pos : lblRatV4.Text = strDropDown
            If slot = 5 Then cboPosV5.SelectedIndex = Pos : lblRatV5.Text = strDropDown
            If slot = 6 Then cboPosV6.SelectedIndex = Pos : lblRatV6.Text = strDropDown
            If slot = 7 Then cboPosV7.SelectedIndex = Pos : lblRatV7.Text = strDropDown
            If slot = 8 Then cboPosV8.SelectedIndex = Pos : lblRatV8.Text = strDropDown
            If slot = 9 Then cboPosV9.SelectedIndex = Pos : lblRatV9.Text = strDropDown
        Else
            If x <> 0 Then HLineup(slot + 10) = Pos
            If slot = 1 Then cboPosH1.SelectedIndex = Pos : lblRatH1.Text = strDropDown
            If slot = 2 Then cboPosH2.SelectedIndex = Pos : lblRatH2.Text = strDropDown
            If slot = 3 Then cboPosH3.SelectedIndex = Pos : lblRatH3.Text = strDropDown
            If slot = 4 Then cboPosH4.SelectedIndex = Pos : lblRatH4.Text = strDropDown
            If slot = 5 Then cboPosH5.SelectedIndex = Pos : lblRatH5.Text = strDropDown
            If slot = 6 Then cboPosH6.SelectedIndex = Pos : lblRatH6.Text = strDropDown
            If slot = 7 Then cboPosH7.SelectedIndex = Pos : lblRatH7.Text = strDropDown
            If slot = 8 Then cboPosH8.SelectedIndex = Pos : lblRatH8.Text = strDropDown
            If slot = 9 Then cboPosH9.SelectedIndex = Pos : lblRatH9.Text = strDropDown
        End If

        If z = 1 Then lblFieldPos1.Text = strPosition
        If z = 2 Then lblFieldPos2.Text = strPosition
        If z = 3 Then lblFieldPos3.Text = strPosition
        If z = 4 Then lblFieldPos4.Text = strPosition
        If z = 5 Then lblFieldPos5.Text = strPosition
        If z = 6 Then lblFieldPos6.Text = strPosition
        If z = 7 Then lblFieldPos7.Text = strPosition
        If z = 8 Then lblFieldPos8.Text = strPosition
        If z = 9 Then lblFieldPos9.Text = strPosition
    End Sub

    Private Sub btnDisplayPlayerH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDisplayPlayerH.Click
        Dim i As Short
        Dim PlayerNum As Short

        PlayerNum = -1 'Init the variable
        For i = 0 To lstViewHome.Items.Count - 1 'loop thru the number of players
            If lstViewHome.Items.Item(i).Selected = True Then 'Player found get their user num
                PlayerNum = i + 1 'Player found set num
                Exit For 'We don't need to look any more
            End If
        Next i

        ' PlayerNum stays -1 when no row is selected, so nothing is shown.
        If PlayerNum > 0 Then 'Found a player
            'Get the user number of the selected player
            PlayerCurrentRecord = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Home & "]/PLAYERS/PLAYER[" & PlayerNum & "]").InnerText.Trim) 'Get user number of player
            ' Val gives 0 for empty or non-numeric text, and then no player dialog is opened.
            If PlayerCurrentRecord = 0 Then Exit Sub
            frmDisplayPlayer.ShowDialog()
        End If
    End Sub

    Private Sub btnDisplayPlayerV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDisplayPlayerV.Click
        Dim i As Short
        Dim PlayerNum As Short

        PlayerNum = -1 'Init the variable
        For i = 0 To lstViewVisitor.Items.Count - 1 'loop thru the number of players
            If lstViewVisitor.Items.Item(i).Selected = True Then 'Player found get their user num
                PlayerNum = i + 1 'Player found set num
                Exit For 'We don't need to look any more
            End If
        Next i

        If PlayerNum > 0 Then 'Found a player
            'Get the user number of the selected player
            PlayerCurrentRecord = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Visitor & "]/PLAYERS/PLAYER[" & PlayerNum & "]").InnerText.Trim) 'Get user number of player
            If PlayerCurrentRecord = 0 Then Exit Sub
            frmDisplayPlayer.ShowDialog()
        End If
    End Sub

    Private Sub SetRosters()
        Rosters = ListRosters
    End Sub

    Private Sub btnV1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnV1.Click, btnV2.Click, btnV3.Click, btnV4.Click, btnV5.Click, btnV6.Click, btnV7.Click, btnV8.Click, btnV9.Click
        Dim i As Short
        Dim PlayerUserNum As Short
        Dim TempNum As Short
        Dim PlayerNum As Short
        Dim slot As Short

        PlayerNum = -1 'Clear the variable
        ' The slot number comes from the button caption, so btnV1 to btnV9 must carry the captions
        ' 1 to 9.
        slot = Val(sender.text)

        '===
        'The selected player has to be checked before he can be put on the lineup
        '===

        For i = 0 To lstViewVisitor.Items.Count - 1 'Cycle thru players
            If lstViewVisitor.Items.Item(i).Selected = True Then 'Found selected player
                If lstViewVisitor.Items.Item(i).Checked = False Then 'Need to check this guy before we put him in the lineup
                    Exit Sub 'Player is not checked; get out of here
                End If
                ' List rows are zero-based but XPath positions are one-based, hence i + 1.
                PlayerNum = i + 1 'Find out who that is
                Exit For
            End If
        Next i

        If PlayerNum <= 0 Then Exit Sub 'No one selected; gtfo

        ' Val returns 0 for non-numeric text.
        PlayerUserNum = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Visitor & "]/PLAYERS/PLAYER[" & PlayerNum & "]").InnerText.Trim) 'Get user number of player

        If CheckInLineup(PlayerUserNum, VLineup, If(chkVUseDH.Checked, 10, 9)) Then 'Check for player already in lineup; the pitcher's slot 10 only with the DH
            txtMessage.Text = "That player is already in the lineup."
            Exit Sub
        End If

        VLineup(slot) = PlayerUserNum

        '===
        'Check to see if the player is a pitcher
        '===

        If VLineup(10) = PlayerUserNum Then 'Player is a pitcher; fake him
            VLineup(Val(sender.TEXT) + 10) = 1
            LabelizePlayer(PlayerUserNum, "V", slot)
            DropDownPositions(PlayerUserNum, "V", slot, 1)
        Else
            ' The position stays with the batting slot, not the player. The slot's old position is
            ' saved and handed back to DropDownPositions, which stores it again for the new
            ' player.
            TempNum = VLineup(slot + 10)
            VLineup(slot + 10) = 0
            LabelizePlayer(PlayerUserNum, "V", slot)
            DropDownPositions(PlayerUserNum, "V", slot, TempNum) 'put the position back in the combo
        End If

        ShowTeam(Visitor)
        ' Selects the same row again, zero-based, after ShowTeam.
        lstViewVisitor.Items.Item(PlayerNum - 1).Selected = True
    End Sub

    Private Sub btnH1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnH1.Click, btnH2.Click, btnH3.Click, btnH4.Click, btnH5.Click, btnH6.Click, btnH7.Click, btnH8.Click, btnH9.Click
        Dim i As Short
        Dim PlayerUserNum As Short
        Dim TempNum As Short
        Dim PlayerNum As Short
        Dim slot As Short

        PlayerNum = -1 'Init the variable
        slot = Val(sender.text)

        '===
        'The selected player has to be checked before he can be put on the lineup
        '===

        For i = 0 To lstViewHome.Items.Count - 1 'Cycle thru players
            If lstViewHome.Items.Item(i).Selected = True Then 'Found selected player
                If lstViewHome.Items.Item(i).Checked = False Then 'Need to check this guy before we put him in the lineup
                    Exit Sub 'Player is not checked; get out of here
                End If
                PlayerNum = i + 1 'Find out who that is
                Exit For
            End If
        Next i

        If PlayerNum <= 0 Then Exit Sub 'No one selected; gtfo

        PlayerUserNum = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Home & "]/PLAYERS/PLAYER[" & PlayerNum & "]").InnerText.Trim) 'Get user number of player

        If CheckInLineup(PlayerUserNum, HLineup, If(chkHUseDH.Checked, 10, 9)) Then 'Check for player already in lineup; the pitcher's slot 10 only with the DH
            txtMessage.Text = "That player is already in the lineup."
            Exit Sub
        End If

        HLineup(slot) = PlayerUserNum

        '===
        'Check to see if the player is a pitcher
        '===

        If HLineup(10) = PlayerUserNum Then 'Player is a pitcher; fake him
            HLineup(Val(sender.TEXT) + 10) = 1 'Give pitcher a position
            LabelizePlayer(PlayerUserNum, "H", slot)
            DropDownPositions(PlayerUserNum, "H", slot, 1)
        Else
            TempNum = HLineup(slot + 10)
            HLineup(slot + 10) = 0
            LabelizePlayer(PlayerUserNum, "H", slot)
            DropDownPositions(PlayerUserNum, "H", slot, TempNum) 'put the position back in the combo
        End If

        ShowTeam(Home)
        lstViewHome.Items.Item(PlayerNum - 1).Selected = True
    End Sub

    Private Sub btnHP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHP.Click
        Dim slot As Short
        Dim PlayerUserNum As Short
        Dim PlayerNum As Short
        Dim i As Short
        Dim j As Short

        slot = 10
        PlayerNum = -1 'Init the variable
        '===
        'The selected player has to be checked before he can be put on the lineup
        '===
        For i = 0 To lstViewHome.Items.Count - 1 'Cycle thru players
            If lstViewHome.Items.Item(i).Selected = True Then 'Found selected player
                If lstViewHome.Items.Item(i).Checked = False Then 'Need to check this guy before we put him in the lineup
                    Exit Sub 'Player is not checked; get out of here
                End If
                PlayerNum = i + 1 'Find out who that is
                Exit For
            End If
        Next i

        If PlayerNum <= 0 Then Exit Sub 'No one selected; gtfo

        PlayerUserNum = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Home & "]/PLAYERS/PLAYER[" & PlayerNum & "]").InnerText.Trim) 'Get user number of player

        ' Only players with a nonzero rating at position 1 may be put in the pitcher slot.
        If FindPos(PlayerUserNum, "1") = 0 Then 'Is this guy a pitcher
            txtMessage.Text = "That player is not a pitcher."
            Exit Sub
        End If

        ' With the DH in use the pitcher may not also bat, so a player already in slots 1 to 9 is
        ' refused. Without the DH this check is skipped.
        For j = 1 To 9
            If HLineup(j) = PlayerUserNum And chkHUseDH.Checked = True Then
                txtMessage.Text = "That player is already in the lineup."
                Exit Sub
            End If
        Next j

        '===
        'Check to see if there is an empty hole in the lineup
        '===

        For j = 1 To 9
            ' A batting slot whose position is 1 belongs to the current pitcher. The new pitcher
            ' takes over that slot and his position stays 1.
            If HLineup(j + 10) = 1 Then 'Yes there is a hole in the lineup so use it
                HLineup(j) = PlayerUserNum
                HLineup(j + 10) = 1
                LabelizePlayer(PlayerUserNum, "H", j)
                DropDownPositions(PlayerUserNum, "H", j, 1)
                Exit For
            End If
        Next j

        ' If the pitcher already bats in a slot, that slot's position becomes 1. This also matches
        ' the slot just filled by the loop above.
        For j = 1 To 9
            If HLineup(j) = PlayerUserNum Then 'Pitcher already in lineup so just fake him
                HLineup(j + 10) = 1
                LabelizePlayer(PlayerUserNum, "H", j)
                DropDownPositions(PlayerUserNum, "H", j, 1)
                Exit For
            End If
        Next j
        'Saying he has a pitch in his hole
        '===
        HLineup(slot) = PlayerUserNum
        ' DropDownPositions below stores 1 here, because it writes Pos whenever the player number
        ' is nonzero.
        HLineup(slot + 10) = 0
        LabelizePlayer(PlayerUserNum, "H", slot)
        DropDownPositions(PlayerUserNum, "H", slot, 1)

        ShowTeam(Home)
        lstViewHome.Items.Item(PlayerNum - 1).Selected = True
    End Sub

    Private Sub btnVP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVP.Click
        Dim slot As Short
        Dim PlayerUserNum As Short
        Dim PlayerNum As Short
        Dim i As Short
        Dim j As Short

        slot = 10
        PlayerNum = -1
        '===
        'The selected player has to be checked before he can be put on the lineup
        '===
        For i = 0 To lstViewVisitor.Items.Count - 1
            If lstViewVisitor.Items.Item(i).Selected = True Then
                If lstViewVisitor.Items.Item(i).Checked = False Then
                    Exit Sub
                End If
                PlayerNum = i + 1
                Exit For
            End If
        Next i

        If PlayerNum <= 0 Then Exit Sub

        PlayerUserNum = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Visitor & "]/PLAYERS/PLAYER[" & PlayerNum & "]").InnerText.Trim) 'Get user number of player

        If FindPos(PlayerUserNum, "1") = 0 Then 'Is this guy a pitcher
            txtMessage.Text = "That player is not a pitcher."
            Exit Sub
        End If

        For j = 1 To 9
            If VLineup(j) = PlayerUserNum And chkVUseDH.Checked = True Then 'He is a pitcher and the vistor wants to use a DH
                txtMessage.Text = "That player is already in the lineup."
                Exit Sub
            End If
        Next j

        '===
        'Check to see if there is an empty hole in the lineup
        '===

        For j = 1 To 9
            If VLineup(j + 10) = 1 Then 'Yes there is a hole in the lineup so use it
                VLineup(j) = PlayerUserNum
                VLineup(j + 10) = 1
                LabelizePlayer(PlayerUserNum, "V", j)
                DropDownPositions(PlayerUserNum, "V", j, 1)
                Exit For
            End If
        Next j

        For j = 1 To 9
            If VLineup(j) = PlayerUserNum Then 'Pitcher already in lineup so just fake him
                VLineup(j + 10) = 1
                LabelizePlayer(PlayerUserNum, "V", j)
                DropDownPositions(PlayerUserNum, "V", j, 1)
                Exit For
            End If
        Next j
        'Saying he has a pitch in his hole
        '===
        VLineup(slot) = PlayerUserNum
        ' DropDownPositions below stores 1 here in any case, because the player number is nonzero.
        VLineup(slot + 10) = 1
        LabelizePlayer(PlayerUserNum, "V", slot)
        DropDownPositions(PlayerUserNum, "V", slot, 1)

        ShowTeam(Visitor)
        lstViewVisitor.Items.Item(PlayerNum - 1).Selected = True
    End Sub

    Private Sub lblV1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblV1.DoubleClick, lblV2.DoubleClick, lblV3.DoubleClick, lblV4.DoubleClick, lblV5.DoubleClick, lblV6.DoubleClick, lblV7.DoubleClick, lblV8.DoubleClick, lblV9.DoubleClick, lblVP.DoubleClick
        Dim slot As Short
        Dim TempNum As Short

        ' The slot number comes from the label's Tag. lblV1 to lblV9 must carry 1 to 9 and lblVP
        ' must carry 10.
        slot = Val(sender.tag)
        TempNum = VLineup(slot + 10)
        VLineup(slot) = 0
        VLineup(slot + 10) = 0

        LabelizePlayer(0, "V", slot)
        ' The old position is passed so the player's name is cleared from that spot on the field
        ' diagram. The combo is still reset to 0, because the player is 0.
        DropDownPositions(0, "V", slot, TempNum)

        ShowTeam(Visitor)
    End Sub

    Private Sub lblH1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblH1.DoubleClick, lblH2.DoubleClick, lblH3.DoubleClick, lblH4.DoubleClick, lblH5.DoubleClick, lblH6.DoubleClick, lblH7.DoubleClick, lblH8.DoubleClick, lblH9.DoubleClick, lblHP.DoubleClick
        Dim slot As Short
        Dim TempNum As Short

        slot = Val(sender.tag)
        TempNum = HLineup(slot + 10)
        HLineup(slot) = 0
        HLineup(slot + 10) = 0

        LabelizePlayer(0, "H", slot)
        DropDownPositions(0, "H", slot, TempNum)

        ShowTeam(Home)
    End Sub

    Private Sub cboPosV1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPosV1.SelectedIndexChanged, cboPosV2.SelectedIndexChanged, cboPosV3.SelectedIndexChanged, cboPosV4.SelectedIndexChanged, cboPosV5.SelectedIndexChanged, cboPosV6.SelectedIndexChanged, cboPosV7.SelectedIndexChanged, cboPosV8.SelectedIndexChanged, cboPosV9.SelectedIndexChanged
        Dim slot As Short
        ' Indexes 0 to 10 cover every position value a combo can store.
        Dim used(10) As Boolean

        ' VLineup still holds this slot's old position here, because the new index is stored only
        ' by the DropDownPositions call below. Its lblFieldPos label has to be blanked before that
        ' call.
        If VLineup(sender.tag + 10) = 2 Then lblFieldPos2.Text = ""
        If VLineup(sender.tag + 10) = 3 Then lblFieldPos3.Text = ""
        If VLineup(sender.tag + 10) = 4 Then lblFieldPos4.Text = ""
        If VLineup(sender.tag + 10) = 5 Then lblFieldPos5.Text = ""
        If VLineup(sender.tag + 10) = 6 Then lblFieldPos6.Text = ""
        If VLineup(sender.tag + 10) = 7 Then lblFieldPos7.Text = ""
        If VLineup(sender.tag + 10) = 8 Then lblFieldPos8.Text = ""
        If VLineup(sender.tag + 10) = 9 Then lblFieldPos9.Text = ""

        ' All highlights are reset first, so a position that is no longer duplicated goes back to
        ' normal colours.
        lblPos2.BackColor = Drawing.Color.Transparent : lblPos2.ForeColor = Drawing.Color.White
        lblPos3.BackColor = Drawing.Color.Transparent : lblPos3.ForeColor = Drawing.Color.White
        lblPos4.BackColor = Drawing.Color.Transparent : lblPos4.ForeColor = Drawing.Color.White
        lblPos5.BackColor = Drawing.Color.Transparent : lblPos5.ForeColor = Drawing.Color.White
        lblPos6.BackColor = Drawing.Color.Transparent : lblPos6.ForeColor = Drawing.Color.White
        lblPos7.BackColor = Drawing.Color.Transparent : lblPos7.ForeColor = Drawing.Color.White
        lblPos8.BackColor = Drawing.Color.Transparent : lblPos8.ForeColor = Drawing.Color.White
        lblPos9.BackColor = Drawing.Color.Transparent : lblPos9.ForeColor = Drawing.Color.White

        DropDownPositions(VLineup(sender.tag), "V", Val(sender.TAG), sender.selectedindex)

        ' Redraws all nine slots and highlights any position from 2 to 9 held by more than one
        ' slot. The first slot with a position only marks it in used; the second and later ones
        ' set the colour. Repeats of 0, 1 or 10 are never highlighted.
        For slot = 1 To 9
            DropDownPositions(VLineup(slot), "V", slot, VLineup(slot + 10))

            If used(VLineup(slot + 10)) = True Then
                If VLineup(slot + 10) = 2 Then lblPos2.BackColor = Drawing.Color.White : lblPos2.ForeColor = Drawing.Color.DarkGreen
                If VLineup(slot + 10) = 3 Then lblPos3.BackColor = Drawing.Color.White : lblPos3.ForeColor = Drawing.Color.DarkGreen
                If VLineup(slot + 10) = 4 Then lblPos4.BackColor = Drawing.Color.White : lblPos4.ForeColor = Drawing.Color.DarkGreen
                If VLineup(slot + 10) = 5 Then lblPos5.BackColor = Drawing.Color.White : lblPos5.ForeColor = Drawing.Color.DarkGreen
                If VLineup(slot + 10) = 6 Then lblPos6.BackColor = Drawing.Color.White : lblPos6.ForeColor = Drawing.Color.DarkGreen
                If VLineup(slot + 10) = 7 Then lblPos7.BackColor = Drawing.Color.White : lblPos7.ForeColor = Drawing.Color.DarkGreen
                If VLineup(slot + 10) = 8 Then lblPos8.BackColor = Drawing.Color.White : lblPos8.ForeColor = Drawing.Color.DarkGreen
                If VLineup(slot + 10) = 9 Then lblPos9.BackColor = Drawing.Color.White : lblPos9.ForeColor = Drawing.Color.DarkGreen
            Else
                used(VLineup(slot + 10)) = True
            End If
        Next slot

    End Sub

End Class
