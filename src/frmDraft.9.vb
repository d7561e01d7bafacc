' Edits a league's draft order held in the shared XML document xmlBB, and also runs roster
' auto-setup from the same form. Each draft round is a ROUND element under DRAFT whose text is a
' tilde-separated list of team numbers, with 0 marking an empty slot. The DRAFT element's manual
' attribute holds a separate list in the same format. The add, remove and insert handlers read the
' round into a Short array from index 1, change it, write it back, save the whole document through
' SaveBBFile and call ShowDraftOrder to refresh the lists. DraftRound is shared with the
' navigation buttons and scroll bar and picks which round those edits and the clear-round button
' act on.
Partial Public Class frmDraft
    Inherits System.Windows.Forms.Form

    Private Sub mnuImportRoster_Click(sender As System.Object, e As System.EventArgs) Handles mnuImportRoster.Click

        ImportAll(TeamCurrentRecord)

    End Sub


    Private Sub HelpToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripButton.Click

        HelpTopic = 101
        Dim frmHelp As New frmHelp
        frmHelp.ShowDialog()
        ' A form shown with ShowDialog is only hidden when it closes, so it is disposed here
        ' explicitly.
        frmHelp.Dispose()

    End Sub

    ''' <summary>
    ''' Rebuilds both lists for round rond. lstDraftOrder gets each nonzero slot as its slot number
    ''' followed by the team name, so empty slots leave gaps in the numbering. lstDraftManual gets
    ''' the names from the manual attribute in stored order.
    ''' </summary>
    Private Sub ShowDraftOrder(ByVal rond As Short)

        Dim d, x As Short
        Dim y As String
        Dim pPlayerNode As Xml.XmlElement

        lstDraftOrder.BeginUpdate()
        lstDraftOrder.Items.Clear()

        ' XPath positions are 1-based, so rond 1 selects the first ROUND element.
        pPlayerNode = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/DRAFT/ROUND[" & rond & "]")

        For d = 1 To TildaCount(pPlayerNode.InnerText.Trim, "~"c)
            y = TildaParser(pPlayerNode.InnerText.Trim, 0, d)
            x = Val(y)
            ' Val returns 0 for an empty or non-numeric field, so such fields are skipped the same
            ' way as blank slots.
            If x <> 0 Then lstDraftOrder.Items.Add(d.ToString & " " & TeamNames(x))
        Next
        lstDraftOrder.EndUpdate()

        lstDraftManual.BeginUpdate()
        lstDraftManual.Items.Clear()

        pPlayerNode = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/DRAFT")
        For d = 1 To TildaCount(pPlayerNode.GetAttribute("manual").Trim, "~"c)
            y = TildaParser(pPlayerNode.GetAttribute("manual").Trim, 0, d)
            x = Val(y)
            If x <> 0 Then lstDraftManual.Items.Add(TeamNames(x))
        Next

        lstDraftManual.EndUpdate()

        lblRecord.Text = rond.ToString

    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click

        Dim mydraftorder(100) As Short, playerrecord, d As Short, pPlayerNode As Xml.XmlElement
        Dim OutStr As String = ""

        ' Team numbers are list positions plus one. With nothing selected, SelectedIndex is -1,
        ' which gives 0 and exits.
        playerrecord = lstDraftTeams.SelectedIndex + 1
        If playerrecord < 1 Then Exit Sub

        pPlayerNode = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/DRAFT/ROUND[" & DraftRound & "]")
        For d = 1 To TildaCount(pPlayerNode.InnerText.Trim, "~"c)
            mydraftorder(d) = Val(TildaParser(pPlayerNode.InnerText.Trim, 0, d))
        Next

        ' Find next blank
        For d = 1 To TildaCount(pPlayerNode.InnerText.Trim, "~"c)
            ' If no slot is zero the round is full: nothing is placed, but the unchanged round is
            ' still written and saved.
            If mydraftorder(d) = 0 Then
                mydraftorder(d) = playerrecord
                Exit For
            End If
        Next

        ' Starting at index 0 writes a leading 0 entry before slots 1 through the count. The read
        ' loop never fills slot 0, so it always stays 0.
        For d = 0 To TildaCount(pPlayerNode.InnerText.Trim, "~"c)
            OutStr = OutStr & mydraftorder(d) & "~"
        Next d

        pPlayerNode.InnerText = OutStr
        SaveBBFile(xmlBB, BBFile)
        ShowDraftOrder(DraftRound)

    End Sub

    Private Sub btnNext_Click( _
    ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click, btnPrev.Click, btnPrevFirst.Click, btnNextLast.Click

        ' The four navigation buttons share this handler, and each button's Tag holds the step to
        ' add. For example, a Tag of "-1" would move back one round.
        DraftRound += Val(sender.tag)
        ' Clamps the round to 1..100, the same rounds the clear-all handler writes.
        If DraftRound < 1 Then DraftRound = 1
        If DraftRound > 100 Then DraftRound = 100

        ' Setting Value in code does not raise the Scroll event, so the lists are refreshed
        ' directly below.
        HScrollBar1.Value = DraftRound

        ShowDraftOrder(DraftRound)

    End Sub

    Private Sub HScrollBar1_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HScrollBar1.Scroll

        ' Runs only when the user moves the bar, and keeps DraftRound in step with it.
        DraftRound = HScrollBar1.Value
        ShowDraftOrder(DraftRound)

    End Sub

    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click

        Dim mydraftorder(100) As Short, playerrecord, d As Short, pPlayerNode As Xml.XmlElement
        Dim OutStr As String = ""

        ' The selected row's index plus one is used as the slot number to clear.
        playerrecord = lstDraftOrder.SelectedIndex + 1
        If playerrecord < 1 Then Exit Sub

        pPlayerNode = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/DRAFT/ROUND[" & DraftRound & "]")
        For d = 1 To TildaCount(pPlayerNode.InnerText.Trim, "~"c)
            mydraftorder(d) = Val(TildaParser(pPlayerNode.InnerText.Trim, 0, d))
        Next

        ' One pass pulls each later entry forward over a zero. For example, [5,0,7,9] becomes
        ' [5,7,0,9] at d=2 and then [5,7,9,0] at d=3, keeping the same length.
        mydraftorder(playerrecord) = 0
        For d = 1 To TildaCount(pPlayerNode.InnerText.Trim, "~"c) - 1
            If mydraftorder(d) = 0 Then
                mydraftorder(d) = mydraftorder(d + 1)
                mydraftorder(d + 1) = 0
            End If
        Next

        For d = 0 To TildaCount(pPlayerNode.InnerText.Trim, "~"c)
            OutStr = OutStr & mydraftorder(d) & "~"
        Next d

        pPlayerNode.InnerText = OutStr
        SaveBBFile(xmlBB, BBFile)
        ShowDraftOrder(DraftRound)

    End Sub

    Private Sub btnInsert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInsert.Click

        Dim mydraftorder(100) As Short, playerrecord As Short, team As Short, d As Short, pPlayerNode As Xml.XmlElement
        Dim OutStr As String = ""

        playerrecord = lstDraftOrder.SelectedIndex + 1
        If playerrecord < 1 Then Exit Sub
        team = lstDraftTeams.SelectedIndex + 1
        If team < 1 Then Exit Sub

        pPlayerNode = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/DRAFT/ROUND[" & DraftRound & "]")
        For d = 1 To TildaCount(pPlayerNode.InnerText.Trim, "~"c)
            mydraftorder(d) = Val(TildaParser(pPlayerNode.InnerText.Trim, 0, d))
        Next

        ' Shifts slots from the selected one upward, working from the top down so no entry is
        ' overwritten before it is copied. The last slot's team falls off. For example, [3,5,7,9]
        ' with team 2 inserted at slot 2 becomes [3,2,5,7].
        For d = TildaCount(pPlayerNode.InnerText.Trim, "~"c) - 1 To playerrecord Step -1
            mydraftorder(d + 1) = mydraftorder(d)
        Next

        mydraftorder(playerrecord) = team

        For d = 0 To TildaCount(pPlayerNode.InnerText.Trim, "~"c)
            OutStr = OutStr & mydraftorder(d) & "~"
        Next d

        pPlayerNode.InnerText = OutStr
        SaveBBFile(xmlBB, BBFile)
        ShowDraftOrder(DraftRound)

    End Sub

    Private Sub btnAutoSetupDraftOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAutoSetupDraftOrder.Click

        ' DraftArray is sized from numRounds before the zero check, with one row per round and
        ' columns for slots.
        Dim DraftArray(Val(numRounds.Value), 100) As Short, firstgame As Short, team As Short, rond As Short, d As Short, pPlayerNode As Xml.XmlElement, blankcount As Short
        Dim OutStr As String = "", retval As DialogResult

        If Val(numRounds.Value) = 0 Then
            MsgBox("Set the number of rounds before using this option.")
            Exit Sub
        End If

        pPlayerNode = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/DRAFT/ROUND[" & 1 & "]")
        ' Only the first 80 slots of round 1 are read, and all generated rounds use the same 80
        ' slots.
        firstgame = 80
        For team = 1 To firstgame

            DraftArray(1, team) = Val(TildaParser(pPlayerNode.InnerText.Trim, 0, team))
            ' blankcount counts nonzero slots at this point, so 0 means round 1 is empty.
            If DraftArray(1, team) <> 0 Then blankcount += 1
        Next


        ' The team-list order is offered only for an empty round 1. Otherwise the existing round 1
        ' serves as the template for every later round.
        If blankcount = 0 Then
            retval = MsgBox("Set up draft order based on Team List order?", MsgBoxStyle.OkCancel, "Draft Order")
            If retval = MsgBoxResult.Cancel Then Exit Sub

            ' Define Round 1 order
            For team = 1 To 80
                ' Each team with a name takes the next empty slot, so named teams keep their
                ' team-list order.
                If TeamNames(team) <> "" Then
                    For d = 1 To firstgame
                        If DraftArray(1, d) = 0 Then
                            DraftArray(1, d) = team
                            Exit For
                        End If
                    Next d
                End If
            Next


        End If


        ' start at round 2
        For rond = 2 To Val(numRounds.Value)

            ' Here blankcount is reused as the next write position for the reversed order.
            blankcount = 0
            If chkSerpentine.Checked = True Then

                'Round 2 is opposite of round 1
                ' round 3 is same as round one
                If rond Mod 2 = 0 Then ' even
                    ' Even rounds take round 1's nonzero teams in reverse, packed to the front.
                    ' For example, [4,2,7,0] gives [7,2,4,0]. Odd rounds, and every round without
                    ' serpentine, copy round 1 as is.
                    For team = firstgame To 1 Step -1
                        If DraftArray(1, team) <> 0 Then
                            blankcount = blankcount + 1
                            DraftArray(rond, blankcount) = DraftArray(1, team)
                        End If
                    Next
                Else
                    For team = 1 To firstgame
                        DraftArray(rond, team) = DraftArray(1, team)
                    Next
                End If

            Else
                For team = 1 To firstgame
                    DraftArray(rond, team) = DraftArray(1, team)
                Next
            End If

        Next

        ' Writes rounds 1 through numRounds, each as 81 entries starting with the always-zero slot
        ' 0. Rounds above numRounds keep their old contents.
        For rond = 1 To Val(numRounds.Value)

            OutStr = ""

            pPlayerNode = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/DRAFT/ROUND[" & rond & "]")
            For team = 0 To firstgame
                OutStr = OutStr & "" & DraftArray(rond, team) & "~"
            Next team
            pPlayerNode.InnerText = OutStr
        Next
        SaveBBFile(xmlBB, BBFile)
        ShowDraftOrder(DraftRound)

    End Sub

    Private Sub btnClearRound_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearRound.Click

        Dim d, total As Short, pPlayerNode As Xml.XmlElement
        Dim OutStr As String = "", retval As DialogResult

        retval = MsgBox("Clear this round?", MsgBoxStyle.OkCancel, "Draft Order")
        If retval = MsgBoxResult.Cancel Then Exit Sub

        pPlayerNode = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/DRAFT/ROUND[" & DraftRound & "]")
        ' Writes 80 zero entries for the current round only.
        total = 80
        For d = 1 To total
            OutStr = OutStr & "0~"
        Next d

        pPlayerNode.InnerText = OutStr
        SaveBBFile(xmlBB, BBFile)
        ShowDraftOrder(DraftRound)


    End Sub

    Private Sub btnClearAllRounds_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearAllRounds.Click

        Dim d, rnd, total As Short, pPlayerNode As Xml.XmlElement
        Dim OutStr As String = "", retval As DialogResult

        retval = MsgBox("Clear all rounds?", MsgBoxStyle.OkCancel, "Draft Order")
        If retval = MsgBoxResult.Cancel Then Exit Sub

        total = 80
        ' Builds 81 zero entries, indexes 0 to 80, and the same string is written to all 100
        ' rounds.
        For d = 0 To total
            OutStr = OutStr & "0~"
        Next d

        For rnd = 1 To 100
            pPlayerNode = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/DRAFT/ROUND[" & rnd & "]")
            pPlayerNode.InnerText = OutStr
        Next rnd

        SaveBBFile(xmlBB, BBFile)
        ShowDraftOrder(DraftRound)


    End Sub

    Private Sub btnDraftManualAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDraftManualAdd.Click

        Dim d As Short, mydraftorder(50) As Short, playerrecord As Short, pPlayerNode As Xml.XmlElement
        Dim OutStr As String = ""

        playerrecord = lstDraftTeams.SelectedIndex + 1
        If playerrecord < 1 Then Exit Sub

        pPlayerNode = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/DRAFT")
        ' A missing manual attribute is treated as an empty list of 51 zero slots.
        If pPlayerNode.Attributes("manual") Is Nothing Then
            For d = 0 To 50
                mydraftorder(d) = 0
            Next
        Else
            For d = 0 To 50
                ' Unlike the round handlers, index 0 is read here as well, so slot 0 keeps
                ' whatever value it was stored with.
                mydraftorder(d) = Val(TildaParser(pPlayerNode.GetAttribute("manual").Trim, 0, d))
            Next
        End If

        For d = 1 To 50
            ' A team already in the manual list is not added twice, and the handler exits without
            ' saving.
            If mydraftorder(d) = playerrecord Then Exit Sub
        Next

        ' Find next blank
        For d = 1 To 50
            ' With all 50 slots taken, the team is not added but the list is still saved
            ' unchanged.
            If mydraftorder(d) = 0 Then
                mydraftorder(d) = playerrecord
                Exit For
            End If
        Next

        For d = 0 To 50
            OutStr = OutStr & mydraftorder(d).ToString & "~"
        Next d

        pPlayerNode.SetAttribute("manual", OutStr.ToString)
        SaveBBFile(xmlBB, BBFile)
        ShowDraftOrder(DraftRound)
    End Sub

    Private Sub btnDraftManualRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDraftManualRemove.Click

        Dim mydraftorder(50) As Short, d, playerrecord As Short, pPlayerNode As Xml.XmlElement
        Dim OutStr As String = ""

        playerrecord = lstDraftManual.SelectedIndex + 1
        If playerrecord < 1 Then Exit Sub

        pPlayerNode = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/DRAFT")
        For d = 0 To 50
            mydraftorder(d) = Val(TildaParser(pPlayerNode.GetAttribute("manual").Trim, 0, d))
        Next

        ' Same single-pass compaction as the round remove, over slots 1 to 50.
        mydraftorder(playerrecord) = 0
        For d = 1 To 49
            If mydraftorder(d) = 0 Then
                mydraftorder(d) = mydraftorder(d + 1)
                mydraftorder(d + 1) = 0
            End If
        Next

        For d = 0 To 50
            OutStr = OutStr & mydraftorder(d).ToString & "~"
        Next d

        pPlayerNode.SetAttribute("manual", OutStr.ToString)
        SaveBBFile(xmlBB, BBFile)
        ShowDraftOrder(DraftRound)
    End Sub

    Private Sub AutoSetAllRosterToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AutoSetAllRosterToolStripMenuItem.Click

        Dim holdteam As Short, i As Short, txt As String = ""

        ' The current team is kept and restored after the loop so the form returns to the team the
        ' user was viewing.
        holdteam = TeamCurrentRecord

        txtNotes.Clear()

        ' Controls stay disabled while the loop runs, because DoEvents lets clicks through that
        ' could otherwise start other actions mid-run.
        EnableButtons(False)
        For i = 1 To 80
            Application.DoEvents()
            ' Maximum is set before Value on every pass, so Value i never exceeds it.
            ProgressBar1.Maximum = 80
            ProgressBar1.Value = i
            ' Only team numbers with initials are processed. txt is shown in txtNotes once all 80
            ' numbers have been visited.
            If TeamInitials(i) <> "" Then UpdateActiveRosterAutoGlobal(i, ProgressBar1, txt)
        Next

        TeamCurrentRecord = holdteam
        ShowTeam(0)
        EnableButtons(True)
        txtNotes.Text = txt
        tbTxtAction.Text = "Finished"
        ProgressBar1.Value = 0

    End Sub

    Private Sub AutoSetThisRosterToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AutoSetThisRosterToolStripMenuItem.Click

        Dim txt As String = ""

        EnableButtons(False)
        ' Runs the same roster auto-setup for the current team only, with the same control lockout
        ' and notes display.
        UpdateActiveRosterAutoGlobal(TeamCurrentRecord, ProgressBar1, txt)
        ShowTeam(0)
        EnableButtons(True)

        txtNotes.Text = txt
        tbTxtAction.Text = "Finished"
        ProgressBar1.Value = 0

    End Sub

    ''' <summary>
    ''' Turns a fixed set of toolbar buttons, buttons, lists, combo boxes and menu items on or off
    ''' together.
    ''' </summary>
    Private Sub EnableButtons(ByVal x As Boolean)

        tbBtnAutoSetRoster.Enabled = x
        tbBtnExit.Enabled = x
        tbBtnPrint.Enabled = x
        tbBtnPrintPreview.Enabled = x
        SaveToolStripButton.Enabled = x
        btnAdd.Enabled = x
        btnRemove.Enabled = x
        btnDisplayAll.Enabled = x
        btnDisplayC.Enabled = x
        btnDisplayIF.Enabled = x
        btnDisplayOF.Enabled = x
        btnDisplayP.Enabled = x
        cmdTrade.Enabled = x
        cmdDisplay.Enabled = x
        btnEdit.Enabled = x
        ToolStripSplitButton1.Enabled = x
        cmdSearch.Enabled = x
        cmdSelectBest.Enabled = x
        cmdAdd.Enabled = x
        cmdRemove.Enabled = x
        cboTrade.Enabled = x
        cboSwitch.Enabled = x
        cboPos.Enabled = x
        List1.Enabled = x
        List2.Enabled = x
        MenuItem4.Enabled = x
        MenuItem6.Enabled = x
        MenuItem7.Enabled = x
        MenuItem10.Enabled = x
        MenuItem18.Enabled = x
        btnA.Enabled = x
        btnB.Enabled = x
        btnC.Enabled = x
        btnD.Enabled = x
        btnE.Enabled = x
        btnF.Enabled = x
        btnG.Enabled = x
        btnH.Enabled = x
        btnI.Enabled = x
        btnJ.Enabled = x
        btnKL.Enabled = x
        btnL.Enabled = x
        btnM.Enabled = x
        btnN.Enabled = x
        btnO.Enabled = x
        btnPL.Enabled = x
        btnQ.Enabled = x
        btnR.Enabled = x
        btnS.Enabled = x
        btnT.Enabled = x
        btnU.Enabled = x
        btnV.Enabled = x
        btnW.Enabled = x
        btnX.Enabled = x
        btnY.Enabled = x
        btnZ.Enabled = x

    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click

        Dim myform As New frmPlayerEditor

        If List1.SelectedIndex > -1 Then
            ' List1 rows map to consecutive player records starting at StartPlayerList.
            PlayerCurrentRecord = StartPlayerList + List1.SelectedIndex
        ElseIf List2.SelectedIndex > -1 Then
            ' List2 rows map to the current team's PLAYER elements, whose text holds the player
            ' record number.
            PlayerCurrentRecord = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/PLAYERS/PLAYER[" & List2.SelectedIndex + 1 & "]").InnerText.Trim)
        End If

        ' With neither list selected, PlayerCurrentRecord keeps its earlier value, and only a
        ' positive value opens the editor.
        If PlayerCurrentRecord <= 0 Then
            MsgBox("Please select a player to display, first.")
        Else
            myform.ShowDialog()
        End If


    End Sub

End Class
