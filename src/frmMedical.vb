Public Class frmMedical

    Private Sub ShowPlayers()
        Dim i As Short
        Dim xelePlayer As Xml.XmlElement
        Dim iSmallPlayerCode As Short
        Dim mystr As String = ""

        'Fill Checked List Box with names of players you want to rest
        'Checked = minor injury (if wanted)  UNChecked = serious injury
        'Occurs after games but before lineup is set
        'Purpose: write out file for manual setting of minor injuries

        'Show team name

        CheckedListBox1.Items.Clear()
        lblTeam.Text = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/TEAMNAME").InnerText.Trim
        ' Team slots are read from 1 to 100 because XPath positions start at 1.
        For i = 1 To 100
            'Get small code (position of team players) for player on current team
            iSmallPlayerCode = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/PLAYERS/PLAYER[" & i & "]").InnerText.Trim)
            ' Val gives 0 for an empty or non-numeric slot, so unused slots are skipped.
            If iSmallPlayerCode = 0 Then Continue For 'Skip to end of loop and get next player
            xelePlayer = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & iSmallPlayerCode & "]")
            mystr = (xelePlayer.GetAttribute("status" & LeagueCurrentRecord)).Trim & "  " & Mid(stuff.ExtractFirstName(iSmallPlayerCode), 1, 1) & "." & stuff.ExtractLastName(iSmallPlayerCode)
            ' Every player is added ticked, so Rest Marked rests the whole team unless some are
            ' unticked first.
            CheckedListBox1.Items.Add(mystr, True)
        Next i
    End Sub

    Private Sub tbbtnRestMarked_Click(sender As Object, e As EventArgs) Handles tbBtnRestMarked.Click
        'Clicking the RestMarked button resets the fatigue (stamina) level back to
        'maximum (zero) and sets the status of any players checked to "N"

        Dim iPlayerIndex As Short
        Dim xelePlayer As Xml.XmlElement
        Dim iSmallPlayerCode As Short
        Dim iRow As Short = -1

        For iPlayerIndex = 1 To 100
            'Get player at position iPlayerIndex on team

            xelePlayer = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/PLAYERS/PLAYER[" & iPlayerIndex & "]")
            iSmallPlayerCode = Val(xelePlayer.InnerText.Trim)
            If iSmallPlayerCode = 0 Then Continue For 'Skip to end of loop and get next player

            ' ShowPlayers lists only the filled slots, in slot order, so the filled slots are
            ' counted to find this slot's row.
            iRow += 1
            If CheckedListBox1.GetItemChecked(iRow) = True Then 'Yes! Rest this player
                ' Fatigue is kept on the team's slot element, while status is kept on the
                ' league-wide player record, once per league number.
                xelePlayer.SetAttribute("fatigue", "0") 'Set tired to zero
                xelePlayer = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & iSmallPlayerCode & "]")
                xelePlayer.SetAttribute("status" & LeagueCurrentRecord, "N")
            End If
        Next iPlayerIndex
        ' The file is saved even when nothing is ticked. Redrawing then shows the new statuses and
        ' ticks everyone again.
        stuff.SaveBBFile(xmlBB, BBFile)
        ShowPlayers()
    End Sub

    Private Sub frmMedical_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ShowPlayers()
    End Sub

    Private Sub tbBtnUnmarkAll_Click(sender As Object, e As EventArgs) Handles tbBtnUnmarkAll.Click
        Dim i As Int16
        For i = 0 To CheckedListBox1.Items.Count - 1
            CheckedListBox1.SetItemChecked(i, False)
        Next
    End Sub

    Private Sub tbBtnMarkAll_Click(sender As Object, e As EventArgs) Handles tbBtnMarkAll.Click
        Dim i As Int16
        For i = 0 To CheckedListBox1.Items.Count - 1
            CheckedListBox1.SetItemChecked(i, True)
        Next
    End Sub

    Private Sub tbBtnRestAll_Click(sender As Object, e As EventArgs) Handles tbBtnRestAll.Click
        ' Rests every team's players and reports progress on the toolbar bar, then redraws this
        ' team.
        stuff.RestAllPlayers(ProgressBar1)
        ShowPlayers()
    End Sub

    Private Sub tbBtnExit_Click(sender As Object, e As EventArgs) Handles tbBtnExit.Click
        Me.Close()
    End Sub
End Class
