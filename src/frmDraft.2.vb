' Draft form that fills its team lists, reads the current team's dress option, then shows a
' 15-player window of the player data in two list boxes. ShowPlayers builds that window from
' StartPlayerList, adding a name-and-positions line to List1 and a name-and-stats line to ListBox1
' at the same row. It also refills the shared PosList grid so that row n (1 to 15) matches the nth
' visible player, and it appends each positions line to txt. Load sets StartPlayerList and the
' scroll bar range before the first ShowPlayers call.
Partial Public Class frmDraft
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The menu item and the toolbar Exit button both close the form.
    ''' </summary>
    Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click, tbBtnExit.Click
        Me.Close()
    End Sub

    Private Sub frmDraft_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim x As Short
        Dim M As String = ""

        Me.Cursor = Cursors.WaitCursor

        HelpProvider1.HelpNamespace = Application.StartupPath() & "\help.chm"

        ' Start the list at the first player and the draft at round one; ShowPlayers reads
        ' StartPlayerList.
        StartPlayerList = 1
        DraftRound = 1

        ' The scroll bar range covers all players, and the bar is sized and placed to sit beside
        ' List1.
        VScroll1.Maximum = PlayerLast
        VScroll1.Top = List1.Top
        VScroll1.Height = List1.Height

        Label1.Text = "Player"
        Label2.Text = Label1.Text
        cboPos.SelectedIndex = 0

        ' The three team lists are filled together, so cboSwitch's count stands for all of them on
        ' a reload.
        If cboSwitch.Items.Count <> 0 Then
            cboSwitch.Items.Clear()
            cboTrade.Items.Clear()
            lstDraftTeams.Items.Clear()
        End If

        ProgressBar1.Maximum = 80
        ' All 80 team slots are added, blank ones included, so each list index is the TeamNames
        ' index minus one.
        For x = 1 To 80 Step 1
            ProgressBar1.Value = x
            cboSwitch.Items.Add(TeamNames(x))
            cboTrade.Items.Add(TeamNames(x))
            lstDraftTeams.Items.Add(TeamNames(x))
            ' Only nonblank names add to NumberOfTeams.
            If Trim2(TeamNames(x)) <> "" Then 'Skip delimiters
                NumberOfTeams += 1
            End If
        Next
        cboTrade.Enabled = False

        ' Val turns the trimmed optionDress attribute of the current team's TEAMDATA node into a
        ' number; text that doesn't start with digits gives 0.
        Dressed = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]").Attributes("optionDress").InnerText.Trim)
        ShowPlayers()
        ShowTeam(0)
        ShowDraftOrder(1)
        ' Auto placement is offered only when LeagueCurrentRecord is 1.
        If LeagueCurrentRecord <> 1 Then
            mnuAutoPlace.Enabled = False
        Else
            mnuAutoPlace.Enabled = True
        End If
        ProgressBar1.Value = 0
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub ShowPlayers()
        Dim x, y, j As Short
        Dim str As String = ""
        Dim TP As Short
        Dim XELT As Xml.XmlElement
        Dim s0, str_L, str_R, str_EOL As String
        Dim tc As Short
        ' Save the scroll position so that the rebuilt List1 can return to it.
        tc = List1.TopIndex
        s0 = ""
        str_L = ""
        str_R = ""
        str_EOL = ""
        VScroll1.Value = StartPlayerList
        y = 0
        List1.BeginUpdate()
        ListBox1.BeginUpdate()
        List1.Items.Clear()
        ListBox1.Items.Clear()
        Me.Cursor = Cursors.WaitCursor
        ' Clear the position grid before it is refilled for the new window.
        For x = 1 To 25 Step 1
            For j = 0 To 9 Step 1
                PosList(x, j) = 0
            Next
        Next
        ' Show 15 players, and shift back a window that runs past the end; for example, PlayerLast
        ' 100 and start 95 give players 86 to 100.
        EndPlayerList = StartPlayerList + 14
        If EndPlayerList > PlayerLast Then
            StartPlayerList = PlayerLast - 14
            EndPlayerList = PlayerLast
        End If
        If EndPlayerList > PlayerLast Then
            EndPlayerList = PlayerLast
        End If
        ' With fewer than 15 players, the shift above can drop below 1.
        If StartPlayerList < 1 Then
            StartPlayerList = 1
        End If
        ' Near the end of the list, the scroll bar is pushed to its maximum.
        If (EndPlayerList + 15) >= PlayerLast Then
            VScroll1.Value = PlayerLast
        Else
            VScroll1.Value = StartPlayerList
        End If
        For x = StartPlayerList To EndPlayerList Step 1
            y = y + 1

            ' Players whose status1 is not "A" are marked with a leading arrow.
            If xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]").Attributes("status1").InnerText.Trim = "A" Then
                str = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]").Attributes("last").InnerText.Trim & ", " _
                & xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]").Attributes("first").InnerText.Trim
            Else
                str = "-►" & xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]").Attributes("last").InnerText.Trim & ", " _
                & xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]").Attributes("first").InnerText.Trim
            End If

            ' Cut the name to 19 characters and pad it to 20, so the positions and stats start in
            ' one column.
            If Len(str) > 19 Then
                str = Mid(str, 1, 19)
            End If
            str = str + Space(20 - Len(str))
            s0 = str
            ' Column 0 of the grid row holds the player's number; columns 1 to 9 flag the
            ' positions where FindPos returns more than 0.
            PosList(x - StartPlayerList + 1, 0) = x.ToString
            For j = 1 To 9 Step 1
                TP = FindPos(x, j.ToString)
                If TP > 0 Then
                    ' Each found position adds its PosByNum label and FindPos's value, joined by a
                    ' dash.
                    str = str & PosByNum(j) & "-" & TP.ToString & " "
                    PosList(x - StartPlayerList + 1, j) = 1
                End If
            Next j
            List1.Items.Add(str)
            txt = txt & str & vbCrLf
            ' A player with a value above 0 for position 1 gets pitching stats, and every other
            ' player gets batting stats.
            If FindPos(x, "1") > 0 Then
                'pitchers

                XELT = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]/STATS")

                s0 = s0 + "G-" + XELT.Attributes("G").InnerText.Trim + " "
                s0 = s0 + "GS-" + XELT.Attributes("GS").InnerText.Trim + " "
                s0 = s0 + "ERA-" + XELT.Attributes("ERA").InnerText.Trim + " "
                s0 = s0 + "W-" + XELT.Attributes("W").InnerText.Trim + " "
                s0 = s0 + "L-" + XELT.Attributes("L").InnerText.Trim + " "
                s0 = s0 + "Sv-" + XELT.Attributes("SV").InnerText.Trim + " "
            Else
                'batters
                XELT = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]/STATS")

                s0 = s0 + "G-" + XELT.Attributes("G").InnerText.Trim + " "
                s0 = s0 + "AVG-" + XELT.Attributes("AVG").InnerText.Trim + " "
                s0 = s0 + "DO-" + XELT.Attributes("DO").InnerText.Trim + " "
                s0 = s0 + "TR-" + XELT.Attributes("TR").InnerText.Trim + " "
                s0 = s0 + "HR-" + XELT.Attributes("HR").InnerText.Trim + " "
                s0 = s0 + "RBI-" + XELT.Attributes("RBI").InnerText.Trim + " "
                s0 = s0 + "SB-" + XELT.Attributes("SB").InnerText.Trim + " "
            End If
            ListBox1.Items.Add(s0)
        Next x
        ' Put List1 back at its saved top row; ListBox1 is not rescrolled.
        List1.TopIndex = tc
        List1.EndUpdate()
        ListBox1.EndUpdate()
        Me.Cursor = Cursors.Default
    End Sub
End Class
