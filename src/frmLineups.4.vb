' Edits a team's stored batting lineups in the in-memory XML league document xmlBB. Choosing a
' preset loads its nine slots into the Lineup array, the slot labels and the position drop-downs,
' and double-clicking a slot empties it. SaveLineup writes the array back and saves the file.
' Lineup entries 1 to 9 hold player indexes and entries 11 to 19 hold the position for the same
' slot, so slot 3 uses Lineup(3) and Lineup(13); entry 10 is the one checked for a pitcher. Each
' edit sets TeamSaved to False and a save sets it to True, while LineupCurrentRecord selects which
' LINEUP element the XPath lookups address.
Imports System.Xml

Partial Public Class frmLineups
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' t is the 1-based team position used in the XPath. Each of the nine SLOT elements gets its
    ''' position from Lineup(10+slot) and its text from the PlayerList name at Lineup(slot), so slot
    ''' 3 with Lineup(3)=12 and Lineup(13)=6 stores pos="6" and PlayerList(12).
    ''' </summary>
    Private Sub SaveLineup(ByVal t As Int16)
        Dim slot, tpos As Int16
        Dim tempval As Int16 = 0
        Dim fpos As Int16 = 0
        tpos = 0

        Dim xLineup As XmlElement

        Cursor = Cursors.WaitCursor


        ' Record 0 is not a stored lineup, so nothing is written, but the file is still saved and
        ' TeamSaved still becomes True.
        If LineupCurrentRecord <> 0 Then
            ' The LINEUP element and its nine SLOT children must already exist, because
            ' SetAttribute is called on each lookup result without a Nothing check.
            xLineup = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t & "]/LINEUPS/LINEUP[" & LineupCurrentRecord & "]")
            xLineup.SetAttribute("name", txtVLineupName.Text.Trim)

            For slot = 1 To 9
                xLineup = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t & "]/LINEUPS/LINEUP[" & LineupCurrentRecord & "]/SLOT[" & slot & "]")
                xLineup.SetAttribute("pos", Lineup(10 + slot).ToString)
                xLineup.InnerText = PlayerList(Lineup(slot))

            Next slot
        End If
        SaveBBFile(xmlBB, BBFile)
        TeamSaved = True


        Cursor = Cursors.Default

    End Sub

    Private Sub cboPresetV_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPresetV.SelectionChangeCommitted
        'This might be useful: http://vb.net-informations.com/xmldata/vbxml-find-value-with-attribute.htm

        Dim slot, ctr As Int16
        Dim xLineup As XmlElement
        Dim test As Int16
        Dim found As Boolean
        Dim mPlayer As String = ""

        ' The combo index is used directly as the XPath position, so combo entry 0, or -1 with no
        ' selection, exits before the current lineup is cleared.
        LineupCurrentRecord = cboPresetV.SelectedIndex
        If LineupCurrentRecord <= 0 Then
            Exit Sub
        End If

        ClearLineup()
        For slot = 1 To 9

            found = False

            mPlayer = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/LINEUPS/LINEUP[" & LineupCurrentRecord & "]/SLOT[" & slot & "]").InnerText.Trim

            ' The stored slot text is a player name; the value FindPlayerRetro returns is matched
            ' against the current roster below.
            test = FindPlayerRetro(mPlayer, PlayerList)
            ' Only players still found in roster entries 1 to 100 are shown, using the slot's
            ' stored pos attribute, which Val turns into 0 if it is not numeric.
            For ctr = 1 To 100
                If test = ListRosters(ctr) Then
                    LabelizePlayer(test, "V", slot)
                    DropDownPositions(test, "V", slot, Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/LINEUPS/LINEUP[" & LineupCurrentRecord & "]/SLOT[" & slot & "]").Attributes("pos").InnerText.Trim))
                    found = True
                    Exit For
                End If
            Next ctr

            ' The slot is zeroed only in memory; the change reaches the file only after SaveLineup
            ' runs.
            If Not found Then
                '** the player changed -- no longer on team.
                xLineup = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/LINEUPS/LINEUP[" & LineupCurrentRecord & "]/SLOT[" & slot & "]")
                xLineup.InnerText = "0"
                xLineup.SetAttribute("pos", "0")
            End If

        Next slot


        txtVLineupName.Text = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/LINEUPS/LINEUP[" & LineupCurrentRecord & "]").Attributes("name").InnerText.Trim


        ShowField()
        ShowTeam(TeamCurrentRecord, lblVisitor, cboPresetV)
        ' Loading may have zeroed slots in the XML, so the team is marked unsaved.
        TeamSaved = False
    End Sub

    Private Sub ClearLineup()
        Dim slot, ctr As Int16

        lblPos2.Text = ""
        lblPos3.Text = ""
        lblPos4.Text = ""
        lblPos5.Text = ""
        lblPos6.Text = ""
        lblPos7.Text = ""
        lblPos8.Text = ""
        lblPos9.Text = ""

        ' Clearing indexes 0 to 19 resets the nine players, the pitcher entry 10 and the nine
        ' positions together.
        Array.Clear(Lineup, 0, 20)
        For slot = 1 To 9
            LabelizePlayer(0, "V", slot)
            DropDownPositions(0, "V", slot, 0)
        Next slot
        ShowField()
    End Sub

    ''' <summary>
    ''' Redraws the slots from the Lineup array rather than from the XML; empty slots and players no
    ''' longer on the roster are left as they are.
    ''' </summary>
    Private Sub ShowLineup()
        Dim found As Boolean = False
        Dim test As Int16
        Dim slot, ctr As Integer

        For slot = 1 To 9
            found = False
            test = Lineup(slot)

            If test = 0 Then
                Continue For
            End If

            For ctr = 1 To 100 'roster players
                If test = ListRosters(ctr) Then
                    LabelizePlayer(test, "V", slot)
                    DropDownPositions(test, "V", slot, Lineup(slot + 10))
                    found = True
                    Exit For
                End If
            Next ctr

        Next slot


    End Sub

    Private Sub btnDisplayPlayer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDisplayPlayer.Click
        ' List1 indexes start at 0 and ListRosters at 1, hence the +1; a value below 1 means an
        ' empty roster entry.
        If ListRosters(List1.SelectedIndex + 1) < 1 Then
            Exit Sub
        End If

        PlayerCurrentRecord = ListRosters(List1.SelectedIndex + 1)

        Dim frm As New frmDisplayPlayer()

        frm.ShowDialog()
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here.
        frm.Dispose()

    End Sub

    Private Sub btnNull_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNull.Click

    End Sub

    Private Sub tbCboTeams_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbCboTeams.SelectedIndexChanged

        ' Team positions in the XML start at 1, while the combo starts at 0.
        TeamCurrentRecord = tbCboTeams.SelectedIndex + 1

        ' The preset list is emptied first so that ShowTeam fills it for the new team only.
        cboPresetV.Items.Clear()
        ClearLineup()
        ShowTeam(TeamCurrentRecord, lblVisitor, cboPresetV)
        ShowField()

        '** Reset lineup
        btnNull.PerformClick()
        txtMessage.Clear()

    End Sub

    Private Sub lblV1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblV1.DoubleClick, lblV2.DoubleClick, lblV3.DoubleClick, lblV4.DoubleClick, lblV5.DoubleClick, lblV6.DoubleClick, lblV7.DoubleClick, lblV8.DoubleClick, lblV9.DoubleClick
        '//sender = label
        '// Tag (pos), 
        'remove a player from the positions.
        Dim xLineup As XmlElement
        ' Each slot label's Tag holds its slot number, 1 to 9, and Val converts it for array use.
        Dim oldPos As Int16 = Lineup(Val(sender.tag) + 10)

        '**** clear out the attribute *****
        xLineup = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/LINEUPS/LINEUP[" & LineupCurrentRecord & "]/SLOT[" & sender.TAG & "]")
        ' With no preset chosen, LINEUP[0] matches nothing in XPath, so only the array and the
        ' display are cleared.
        If xLineup IsNot Nothing Then
            xLineup.InnerText = "0"
            xLineup.SetAttribute("pos", "0")
        End If


        Lineup(Val(sender.tag)) = 0
        Lineup(Val(sender.tag) + 10) = 0

        LabelizePlayer(0, "V", Val(sender.tag))
        ' The position entry was zeroed just above, so the drop-down is reset to 0.
        DropDownPositions(0, "V", Val(sender.tag), Lineup(Val(sender.tag) + 10))


        ShowTeam(TeamCurrentRecord, lblVisitor, cboPresetV)
        ShowField()

        TeamSaved = False
    End Sub

    ''' <summary>
    ''' Returns True when a problem is found and False when the lineup passes, putting the reason in
    ''' txtMessage and stopping at the first failure.
    ''' </summary>
    Private Function ValidateLineup() As Boolean
        'must fit the following criteria to validate:
        'make sure there are 1-9 with a battingorder, and position.
        Dim ctr, ctr2 As Int16
        Dim BO, BO2, pos, foundPitcher As Int16
        Dim t As String

        foundPitcher = 0

        t = lblVisitor.Text.Trim

        '// check to see if any slot is equal to anyother slot
        For ctr = 1 To 9
            BO = Lineup(ctr)
            For ctr2 = 1 To 9
                BO2 = Lineup(ctr2)
                ' Zero entries are skipped so that empty slots do not count as duplicates; with
                ' Lineup(2)=Lineup(5)=14 the message names slots 2 and 5.
                If BO2 = BO And ctr2 <> ctr And BO <> 0 Then
                    txtMessage.Text = "Slots " & ctr.ToString & " and " & ctr2.ToString & " have the same player for " & t & ".  Please repair and try again."
                    Return True
                End If
            Next ctr2
        Next ctr

        '// check to see if any postion is equal to any positions
        For ctr = 11 To 19
            pos = Lineup(ctr)
            For ctr2 = 11 To 19
                BO2 = Lineup(ctr2)
                If BO2 = pos And ctr2 <> ctr And pos <> 0 Then
                    txtMessage.Text = "Slots " & (ctr - 10).ToString & " and " & (ctr2 - 10).ToString & " have two players in the same position for " & t & ".  Please repair and try again."
                    Return True
                End If
            Next ctr2
        Next ctr

        ' The pitcher entry is required only when not editing a stored lineup.
        If Not EditLineup Then
            If Lineup(10) = 0 Then
                txtMessage.Text = t & " does not have a pitcher.  Please repair and try again."
                Return True
            End If
        End If 'EditLineup

        '/////////////////New Test?? 0 in a slot 01072014 //////////////////////////////////////
        If chkUseDH.Checked Then 'if testCboDH (DH option), test that all positions are filled, or at the very least, that there is a DH if a position is empty
            ' Slots are checked in batting order: a 10 ends the check as passing, a 0 met before
            ' any 10 fails, and reaching slot 9 without a 10 fails. For example, positions 2 to 9
            ' followed by 10 pass, because the DH test comes before the slot-9 test, and slots
            ' after a DH are not examined.
            For ctr = 1 To 9
                If Lineup(ctr + 10) = 10 Then 'found 10, which is the DH, so bail out.
                    Exit For
                End If
                If Lineup(ctr + 10) = 0 Then
                    txtMessage.Text = t & " has an empty fielding position to fill."
                    Return True
                End If

                If ctr = 9 Then
                    txtMessage.Text = t & " has no DH."
                    Return True
                End If

            Next ctr
        End If

        '//////////////////////////////////////////////////////////////////////////////////////
        If Not chkUseDH.Checked Then
            For ctr = 1 To 9
                If Lineup(ctr + 10) = 10 Then
                    txtMessage.Text = t & " has a DH in their fielding positions, but the ""Use DH"" check box has not been checked."
                    Return True
                End If
            Next ctr
        End If

        txtMessage.Clear()
        Return False
    End Function

    Private Sub cboPosV1_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPosV1.SelectionChangeCommitted, cboPosV2.SelectionChangeCommitted, cboPosV3.SelectionChangeCommitted, cboPosV4.SelectionChangeCommitted, cboPosV5.SelectionChangeCommitted, cboPosV6.SelectionChangeCommitted, cboPosV7.SelectionChangeCommitted, cboPosV8.SelectionChangeCommitted, cboPosV9.SelectionChangeCommitted
        'sender.tag hold original pos var... source var

        DropDownPositions(Lineup(Val(sender.tag)), "V", Val(sender.TAG), sender.selectedindex)

        TeamSaved = False
        ShowField()
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' The exit fires on the fourth tick; the timer is disabled first so that it cannot trigger
        ' the exit again.
        exitNowCtr = exitNowCtr + 1

        If exitNowCtr > 3 Then
            exitNowCtr = 0
            Timer2.Enabled = False
            ExitToolStripMenuItem.PerformClick()
        End If
    End Sub


    Private Sub btnHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        ' HelpTopic is set before the help dialog opens.
        HelpTopic = 401
        Dim h As New frmHelp

        h.ShowDialog()
        h.Dispose()
    End Sub

    Private Sub List1_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles List1.DrawItem
        e.DrawBackground()

        ' A negative index comes with an empty list; the background has already been drawn.
        If e.Index < 0 Then
            Exit Sub
        End If

        '//POS VARIABLE    '(0, PlayerListIndex, PosNumber (0-9))

        'Lineup pos colors.  Default is if player is used, then it is backcolor.
        If PosList(0, e.Index + 1, 1) > 0 Then 'Lineups
            e.Graphics.FillRectangle(Brushes.PowderBlue, e.Bounds)
        ElseIf PosList(0, e.Index + 1, 2) > 0 Then 'Pitching
            e.Graphics.FillRectangle(Brushes.LightGoldenrodYellow, e.Bounds)
        ElseIf PosList(0, e.Index + 1, 3) > 0 Or PosList(0, e.Index + 1, 4) > 0 _
                Or PosList(0, e.Index + 1, 5) > 0 Or PosList(0, e.Index + 1, 6) > 0 Then 'INFIELD
            e.Graphics.FillRectangle(Brushes.LightPink, e.Bounds)
        ElseIf PosList(0, e.Index + 1, 7) > 0 Or PosList(0, e.Index + 1, 8) > 0 Or PosList(0, e.Index + 1, 9) > 0 Then 'OUTFIELD
            e.Graphics.FillRectangle(Brushes.LightGreen, e.Bounds)
        End If

        e.Graphics.DrawString(List1.Items(e.Index).ToString, e.Font, Brushes.Black, New PointF(e.Bounds.X, e.Bounds.Y))

        ' A selected item is filled over in SteelBlue, which hides its usage color.
        If (e.State And DrawItemState.Selected) = DrawItemState.Selected Then
            e.Graphics.FillRectangle(Brushes.SteelBlue, e.Bounds)
            e.Graphics.DrawString(List1.Items(e.Index).ToString, e.Font, Brushes.White, New PointF(e.Bounds.X, e.Bounds.Y))
        End If

        e.DrawFocusRectangle()


    End Sub

    Private Sub btnCreateLineups_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCreateLineups.Click
        CreateLineup()
    End Sub


End Class
