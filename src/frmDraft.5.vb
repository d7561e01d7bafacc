' Turns the league XML held in xmlBB into HTML rosters that are shown and printed through
' WebBrowser1, and runs the automatic draft and the release of every rostered player.
' PrepareRosterHTML builds one team's table. CreateWebRoster or CreateWebRosterAll wraps it into a
' full page, writes it to tmp.htm in the startup folder and loads that file into the browser.
' Drafting flows from cmdAutoDraft to AutoSelect, which rates every player and returns the best
' one. cmdAutoDraft then stores that player in the team's first empty slot and re-sorts the
' roster. The per-league "status" attribute ties drafting and release together: only "A" players
' are rated, a drafted player becomes "N", and release sets everyone back to "A".
Imports System.Xml

Partial Public Class frmDraft
    Inherits System.Windows.Forms.Form

#Region " Printing Web Page "

    ''' <summary>
    ''' Builds the page for team slot x: a heading with the team name and season, the txtNotes
    ''' paragraph when it is not empty, and the roster table. actv is passed straight to
    ''' PrepareRosterHTML. The finished page is put into TextBox1, and that text is what gets
    ''' written to disk.
    ''' </summary>
    Private Sub CreateWebRoster(x As Int16, actv As Boolean)

        Dim retry As Int16 = 0
        Dim k5 As Int16 = FreeFile()
        Dim endtable As String
        Dim starttable As String

        ' The stylesheet href is relative, so it resolves against tmp.htm's folder, which is the
        ' startup path.
        starttable = "<HTML>" & Chr(13) & Chr(10) &
                    "<TITLE>" & xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/TEAMNAME").InnerText.Trim() & " " & xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim() & "</TITLE>" & Chr(13) & Chr(10) &
                    "<HEAD><link rel=""stylesheet"" title=""RENMEFEN BB StyleSheet"" type=""text/css"" href=""BBStyleSheetStats.CSS"">" & Chr(13) & Chr(10) & "</HEAD>" & Chr(13) & Chr(10) &
                    "<BODY>"
        endtable = "</BODY>" & Chr(13) & Chr(10) & "</HTML>" & Chr(13) & Chr(10)
        tbTxtAction.Text = "Creating report..."
        ' txt is assigned here rather than appended to, so whatever an earlier report left in it
        ' is dropped.
        txt = "<h4>" & xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/TEAMNAME").InnerText.Trim() & " " & xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim() & "</h4>" & Chr(13) & Chr(10)
        If Len(txtNotes.Text) > 0 Then
            txt = txt & "<p>" & txtNotes.Text & "<p>" & Chr(13) & Chr(10)
        End If
        txt = txt + PrepareRosterHTML(x, actv)
        TextBox1.Text = starttable & Chr(13) & Chr(10) & txt & Chr(13) & Chr(10) & endtable & Chr(13) & Chr(10)

        ' retry starts at 0 and is set to -1 on success. Each failure leaves it at its attempt
        ' count, so after 101 failed attempts retry is 101 and the loop gives up without an error.
        Do
            Try
                retry = retry + 1
                FileSystem.FileOpen(k5, Application.StartupPath + "\tmp.htm", OpenMode.Output, OpenAccess.Write)
                Print(k5, TextBox1.Text)
                FileClose(k5)
                WebBrowser1.Navigate(Application.StartupPath + "\tmp.htm")
                retry = -1
            Catch ex As Exception
                ' On failure the browser is pointed away from tmp.htm before the next attempt.
                WebBrowser1.Navigate(Application.StartupPath + "\null.htm")
            End Try
        Loop Until retry = -1 Or retry > 100
        WebBrowser1.BringToFront()
        tbTxtAction.Clear()
        ProgressBar1.Value = 0
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Same page layout as CreateWebRoster, but it concatenates every team with a non-blank name
    ''' into one document. It also sets the wait cursor and drives ProgressBar1 while building.
    ''' </summary>
    Private Sub CreateWebRosterAll(actv As Boolean)

        Dim retry As Int16 = 0
        Dim k5 As Int16 = FreeFile()
        Dim txt As String
        Dim endtable As String
        Dim starttable As String
        Dim k1 As Int16

        starttable = "<HTML>" & Chr(13) & Chr(10) &
                     "<TITLE>" & xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE").Attributes("name").InnerText.Trim() & " " & xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim() & "</TITLE>" & Chr(13) & Chr(10) &
                     "<HEAD><link rel=""stylesheet"" title=""RENMEFEN BB StyleSheet"" type=""text/css"" href=""BBStyleSheetStats.CSS"">" & Chr(13) & Chr(10) & "</HEAD>" & Chr(13) & Chr(10) &
                     "<BODY>"
        endtable = "</BODY>" & Chr(13) & Chr(10) & "</HTML>" & Chr(13) & Chr(10)
        txt = ""
        tbTxtAction.Text = "Creating report..."
        ProgressBar1.Maximum = 80
        Me.Cursor = Cursors.WaitCursor
        ' Team slots are fixed at 1–80 here, the same range the release-all routine clears.
        For k1 = 1 To 80
            Application.DoEvents()
            ProgressBar1.Value = CInt(k1)
            ' Slots whose TEAMNAME is blank are skipped entirely, so they add no heading, notes or
            ' page break.
            If xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & k1 & "]/TEAMNAME").InnerText.Trim() <> "" Then
                txt = txt & "<h4>" & xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & k1 & "]/TEAMNAME").InnerText.Trim() & " " & xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim() & "</h4>" & Chr(13) & Chr(10)
                If Len(txtNotes.Text) > 0 Then
                    txt = txt & "<p>" & txtNotes.Text & "<p>" & Chr(13) & Chr(10)
                End If
                txt = txt + PrepareRosterHTML(k1, actv)
                ' A forced page break after each team makes each roster print on its own page.
                txt = txt & "<p style=""page-break-before: always"">" & Chr(13) & Chr(10)
            End If
        Next k1
        TextBox1.Text = starttable & Chr(13) & Chr(10) & txt & Chr(13) & Chr(10) & endtable & Chr(13) & Chr(10)
        Do
            Try
                retry = retry + 1
                FileSystem.FileOpen(k5, Application.StartupPath + "\tmp.htm", OpenMode.Output, OpenAccess.Write)
                Print(k5, TextBox1.Text)
                FileClose(k5)
                WebBrowser1.Navigate(Application.StartupPath + "\tmp.htm")
                retry = -1
            Catch ex As Exception
                WebBrowser1.Navigate(Application.StartupPath + "\null.htm")
            End Try
        Loop Until retry = -1 Or retry > 100
        WebBrowser1.BringToFront()
        tbTxtAction.Clear()
        ProgressBar1.Value = 0
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Returns the table for team slot x, or "" when that slot's team name is blank. It reads
    ''' player slots 1–100 and takes each slot's text as a player number, where 0 means empty. When
    ''' actv is True it lists every player with an extra column showing the "active" attribute. When
    ''' actv is False it lists only players whose "active" is "Y".
    ''' </summary>
    Private Function PrepareRosterHTML(x As Int16, actv As Boolean) As String

        Dim k1, k2 As Int16
        Dim j1 As String = ""
        Dim curpos As String
        Dim col As Int16

        PrepareRosterHTML = ""
        curpos = ""
        ' curpos does two jobs. Here it is the extra header cell, added only for actv. Inside the
        ' loop it is reused for each player's active flag.
        If actv Then
            curpos = Th("Actv", 0, 0)
        End If
        If xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/TEAMNAME").InnerText.Trim() = "" Then
            Exit Function
        End If
        j1 = j1 + "<table width='95%'>" & Chr(13) & Chr(10)
        j1 = j1 & "<tr>" & Th("Num", 0, 0) & curpos & Th("Last Name", 0, 0) & Th("First Name", 0, 0) & Th("Bats", 0, 0) & Th("Thrw", 0, 0) &
            Th(PosByNum(1), 0, 0) & Th(PosByNum(2), 0, 0) & Th(PosByNum(3), 0, 0) & Th(PosByNum(4), 0, 0) &
            Th(PosByNum(5), 0, 0) & Th(PosByNum(6), 0, 0) & Th(PosByNum(7), 0, 0) & Th(PosByNum(8), 0, 0) & Th(PosByNum(9), 0, 0)
        k2 = 1
        Do
            ' Val turns empty or non-numeric text into 0, and a zero k1 fails the If below, so
            ' empty slots produce no row.
            k1 = CShort(Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/PLAYERS/PLAYER[" & k2 & "]").InnerText.Trim()))
            If k1 Then
                curpos = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/PLAYERS/PLAYER[" & k2 & "]").Attributes("active").InnerText.Trim()
                If actv Then
                    ' col counts only the rows actually written, so the first column reads 1, 2,
                    ' 3… even when filled slots are not next to each other.
                    col = col + 1
                    j1 = j1 & "<tr>" & Td(col.ToString(), 0) & Td(curpos, 0) & ExtractName2(k1, True, True, True, True, True, True) & "</tr>" & Chr(13) & Chr(10)
                ElseIf curpos = "Y" Then
                    col = col + 1
                    j1 = j1 & "<tr>" & Td(col.ToString(), 0) & ExtractName2(k1, True, True, True, True, True, True) & "</tr>" & Chr(13) & Chr(10)
                End If
            End If
            k2 = k2 + 1
        Loop Until k2 > 100
        j1 = j1 + "<tr><tfoot>"
        j1 = j1 & "<td colspan='14' class=""b"">&#x24D2; " & Date.Now.Year.ToString() & " zalbeVan</td>"
        j1 = j1 & "</tfoot></tr>"
        j1 = j1 + "</table>" & Chr(13) & Chr(10)
        PrepareRosterHTML = j1

    End Function

    ''' <summary>
    ''' Both print commands switch TabControl1 to index 1 and then use the browser's own dialog, so
    ''' they print whatever page was last loaded into WebBrowser1.
    ''' </summary>
    Private Sub tbBtnPrint_Click(sender As System.Object, e As System.EventArgs) Handles mnuPrint.Click, tbBtnPrint.Click
        TabControl1.SelectedIndex = 1
        WebBrowser1.ShowPrintDialog()
    End Sub

    Private Sub tbBtnPrintPreview_Click(sender As System.Object, e As System.EventArgs) Handles tbBtnPrintPreview.Click, mnuPrintPreview.Click
        TabControl1.SelectedIndex = 1
        WebBrowser1.ShowPrintPreviewDialog()
    End Sub

    Private Sub AllPlayersToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AllPlayersToolStripMenuItem.Click
        ' "All players" passes True, which lists everyone with the active column. Nothing is built
        ' when no team is selected, but the tab switch still happens.
        If TeamCurrentRecord > 0 Then CreateWebRoster(TeamCurrentRecord, True)
        TabControl1.SelectedTab = TabControl1.TabPages(1)
    End Sub

    Private Sub ActiveOnlyToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ActiveOnlyToolStripMenuItem.Click
        If TeamCurrentRecord > 0 Then CreateWebRoster(TeamCurrentRecord, False)
        TabControl1.SelectedTab = TabControl1.TabPages(1)
    End Sub

    Private Sub AllPlayersToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles AllPlayersToolStripMenuItem1.Click
        ' Builds the all-teams report. True gives every player, and False below gives only the "Y"
        ' players.
        CreateWebRosterAll(True)
        TabControl1.SelectedTab = TabControl1.TabPages(1)
    End Sub

    Private Sub ActiveOnlyToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles ActiveOnlyToolStripMenuItem1.Click
        CreateWebRosterAll(False)
        TabControl1.SelectedTab = TabControl1.TabPages(1)
    End Sub

#End Region

    ''' <summary>
    ''' Rating of the player most recently chosen by AutoSelect, read back by cmdAutoDraft for
    ''' display.
    ''' </summary>
    Private lastAutoRate As Single

    ''' <summary>
    ''' Drafts the best available player for the draft type chosen in cboPos into team
    ''' TeamCurrentRecord. Order matters: pick with AutoSelect, fill the first empty slot, mark the
    ''' player taken in this league, then sort the roster and redraw.
    ''' </summary>
    Private Sub cmdAutoDraft_Click(sender As System.Object, e As System.EventArgs) Handles cmdSelectBest.Click, mnuAutoDraft.Click
        Dim ArrSort(100) As Int16
        Dim rate() As Single
        Dim retro As String = ""
        Dim pos As Int16, k1, k2 As Int16
        Dim x1 As Int16
        Dim novar As String = ""
        Dim trg As Int16
        Dim player As XmlElement

        ReDim rate(PlayerLast)
        If cboPos.SelectedIndex < 0 Then
            MsgBox("Please select a draft type from the drop-down list, first.")
            Exit Sub
        End If
        x1 = AutoSelect(cboPos.SelectedIndex)
        If x1 = 0 Then
            Exit Sub
        End If
        ' Scans slots 1–100 for the first one whose number is 0. Reaching 101 means every slot is
        ' filled, and nothing is changed.
        k1 = 1
        Do
            If k1 = 101 Then
                MsgBox("Team has the maximum of 100 players.")
                Exit Sub
            End If
            If Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/PLAYERS/PLAYER[" & k1 & "]").InnerText.Trim()) = 0 Then
                player = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/PLAYERS/PLAYER[" & k1 & "]")
                player.InnerText = x1
                ' The roster entry takes its "retro" value from the player's master record and
                ' starts as active "Y".
                retro = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x1 & "]").Attributes("retro").InnerText.Trim()
                player.SetAttribute("retro", retro)
                player.SetAttribute("active", "Y")
                SaveBBFile(xmlBB, BBFile)
                Exit Do
            End If
            k1 = k1 + 1
        Loop Until 1 = 2
        Me.Cursor = Cursors.WaitCursor
        player = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x1 & "]")
        ' Setting the league status to "N" makes AutoSelect rate this player 0 from now on, so the
        ' same player cannot be drafted twice.
        player.SetAttribute("status" & LeagueCurrentRecord, "N")
        ' The rating is rounded half up, e.g. 312.5 shows as 313 and 1190.4 as 1190.
        txtSelection.Text = ExtractFirstName(x1) & " " & ExtractLastName(x1) & " " & Int(lastAutoRate + 0.5).ToString()
        SaveBBFile(xmlBB, BBFile)
        For k1 = 1 To 100
            ArrSort(k1) = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/PLAYERS/PLAYER[" & k1 & "]").InnerText.Trim())
        Next
        ' Shell sort with gaps 50, 25, 12, 6, 3, 1 (integer halving) that puts the roster's player
        ' numbers in ascending order.
        k2 = 50
        Do While k2 >= 1
            Application.DoEvents()
            For k1 = k2 + 1 To 100
                trg = ArrSort(k1)
                ' A zero being placed is carried as 10000 so it sorts after real player numbers.
                ' It is turned back into 0 below before being written.
                If trg = 0 Then trg = 10000
                For pos = k1 - k2 To 1 Step -k2
                    If trg < ArrSort(pos) Then
                        ArrSort(pos + k2) = ArrSort(pos)
                    Else
                        Exit For
                    End If
                Next pos
                ArrSort(pos + k2) = trg
            Next k1
            k2 = k2 \ 2
        Loop
        For k1 = 1 To 100
            If ArrSort(k1) = 10000 Then ArrSort(k1) = 0
            player = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/PLAYERS/PLAYER[" & k1 & "]")
            player.InnerText = ArrSort(k1).ToString()
        Next
        SaveBBFile(xmlBB, BBFile)
        ' StartPlayerList is set to the drafted player before ShowPlayers redraws the player list.
        ShowTeam(0)
        StartPlayerList = x1
        ShowPlayers()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Returns the number of the highest-rated player whose league status is "A", or 0 after
    ''' telling the user none remain. typ is the cboPos index: 1–9 require and reward that position,
    ''' and any other value (such as 0) rewards each player's strongest position. It also puts one
    ''' line per player (last name, position, rating) on the clipboard.
    ''' </summary>
    Private Function AutoSelect(typ As Int16) As Int16

        Dim ArrSort(100) As Int16
        Dim rate() As Single
        Dim k1, k2 As Int16
        Dim xBest As Int16
        Dim nBest As Int16
        Dim best As Single
        Dim player As XmlElement
        Dim novar As String = ""
        Dim s As String = ""

        xBest = 0
        ReDim rate(PlayerLast)
        ProgressBar1.Maximum = PlayerLast
        Me.Cursor = Cursors.WaitCursor
        For k1 = 1 To PlayerLast
            Application.DoEvents()
            ProgressBar1.Value = k1
            player = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & k1 & "]/STATS")
            ' Hitting rating: AB + BB + 1000·(AVG + SLG + OBP). For example, AB 150, BB 20, AVG
            ' .280, SLG .450 and OBP .350 give 170 + 1080 = 1250.
            If FindPos(k1, "1") = 0 And cboPos.SelectedIndex <> 1 Then
                rate(k1) = Val(player.GetAttribute("AB")) + Val(player.GetAttribute("BB"))
                rate(k1) = rate(k1) + (Val(player.GetAttribute("AVG")) * 1000)
                rate(k1) = rate(k1) + (Val(player.GetAttribute("SLG")) * 1000)
                rate(k1) = rate(k1) + (Val(player.GetAttribute("OBP")) * 1000)
                ' Each AB threshold the player falls under halves the rating again. With AB 150,
                ' the 300 and 200 checks apply, so 1250 becomes 312.5.
                If Val(player.GetAttribute("AB")) < 300 Then rate(k1) = rate(k1) / 2
                If Val(player.GetAttribute("AB")) < 200 Then rate(k1) = rate(k1) / 2
                If Val(player.GetAttribute("AB")) < 100 Then rate(k1) = rate(k1) / 2
                If Val(player.GetAttribute("AB")) < 50 Then rate(k1) = rate(k1) / 2
                If Val(player.GetAttribute("AB")) < 25 Then rate(k1) = rate(k1) / 2
                If Val(player.GetAttribute("AB")) < 10 Then rate(k1) = rate(k1) / 2
            ElseIf FindPos(k1, "1") > 0 And (cboPos.SelectedIndex = 0 Or cboPos.SelectedIndex = 1) Then
                rate(k1) = Val(player.GetAttribute("IP"))
                rate(k1) = rate(k1) + (Val(player.GetAttribute("W")) * 30)
                rate(k1) = rate(k1) + (Val(player.GetAttribute("SV")) * 15)
                rate(k1) = rate(k1) + ((1000 - (Val(player.GetAttribute("ERA")) * 100)))
            End If
            ' Positions 2–9 add their FindPos result × 100 and position 1 adds × 50. A zero
            ' FindPos result for the requested position zeroes the rating, which leaves that
            ' player out.
            Select Case typ
                Case 1
                    rate(k1) = rate(k1) + (FindPos(k1, "1") * 50)
                    If FindPos(k1, "1") = 0 Then rate(k1) = 0
                Case 2
                    rate(k1) = rate(k1) + (FindPos(k1, "2") * 100)
                    If FindPos(k1, "2") = 0 Then rate(k1) = 0
                Case 3
                    rate(k1) = rate(k1) + (FindPos(k1, "3") * 100)
                    If FindPos(k1, "3") = 0 Then rate(k1) = 0
                Case 4
                    rate(k1) = rate(k1) + (FindPos(k1, "4") * 100)
                    If FindPos(k1, "4") = 0 Then rate(k1) = 0
                Case 5
                    rate(k1) = rate(k1) + (FindPos(k1, "5") * 100)
                    If FindPos(k1, "5") = 0 Then rate(k1) = 0
                Case 6
                    rate(k1) = rate(k1) + (FindPos(k1, "6") * 100)
                    If FindPos(k1, "6") = 0 Then rate(k1) = 0
                Case 7
                    rate(k1) = rate(k1) + (FindPos(k1, "7") * 100)
                    If FindPos(k1, "7") = 0 Then rate(k1) = 0
                Case 8
                    rate(k1) = rate(k1) + (FindPos(k1, "8") * 100)
                    If FindPos(k1, "8") = 0 Then rate(k1) = 0
                Case 9
                    rate(k1) = rate(k1) + (FindPos(k1, "9") * 100)
                    If FindPos(k1, "9") = 0 Then rate(k1) = 0
                ' Takes the position with the largest FindPos result, keeping the earlier one on a
                ' tie. Position 1 weighs 50 per point and the others 100.
                Case Else ' find overall best
                    nBest = 0
                    For k2 = 1 To 9
                        If FindPos(k1, k2.ToString()) > nBest Then
                            nBest = FindPos(k1, k2.ToString())
                            xBest = k2
                        End If
                    Next
                    If xBest > 1 Then
                        rate(k1) = rate(k1) + (nBest * 100)
                    Else
                        rate(k1) = rate(k1) + (nBest * 50)
                    End If
            End Select
            ' Anyone whose status in the current league is not "A" is rated 0, which leaves out
            ' drafted players.
            If xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & k1 & "]").Attributes("status" & LeagueCurrentRecord).InnerText.Trim() <> "A" Then
                rate(k1) = 0
            End If
            s = s & ExtractLastName(k1) & "," & PosByNum(xBest) & "," & rate(k1).ToString() & Chr(13) & Chr(10)
        Next
        Clipboard.SetText(s)
        ProgressBar1.Maximum = PlayerLast
        best = 0
        For k1 = 1 To PlayerLast
            ProgressBar1.Value = k1
            Application.DoEvents()
            ' Strict > keeps the lowest-numbered player on a tie. best starts at 0, so zero-rated
            ' players are never picked.
            If rate(k1) > best Then
                nBest = k1
                best = rate(k1)
            End If
        Next
        ProgressBar1.Value = 0
        Me.Cursor = Cursors.Default
        If rate(nBest) = 0 Or nBest = 0 Then
            MsgBox("There are no more players available")
            Return 0
        End If
        ' Kept for cmdAutoDraft to display after the pick.
        lastAutoRate = rate(nBest)
        Return nBest

    End Function

    ''' <summary>
    ''' After confirmation, empties every roster slot of teams 1–80 and then makes every player
    ''' available ("A") again in the current league.
    ''' </summary>
    Private Sub mnuReleaseAllTeams_Click(sender As System.Object, e As System.EventArgs) Handles mnuReleaseAllTeams.Click
        Dim k1, k2 As Int16
        Dim player As System.Xml.XmlElement
        Dim reply As System.Windows.Forms.DialogResult

        reply = MsgBox("Are you sure you want to release all players?", vbOKCancel, "Release All Players")
        If reply = System.Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If
        ProgressBar1.Maximum = 80
        For k1 = 1 To 80
            Application.DoEvents()
            ProgressBar1.Value = k1
            ' Each slot is reset to player 0 with an empty "retro" and active "N", the same
            ' "empty" state the draft's slot search looks for.
            For k2 = 1 To 100
                player = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & k1 & "]/PLAYERS/PLAYER[" & k2 & "]")
                player.InnerText = "0"
                player.SetAttribute("retro", "")
                player.SetAttribute("active", "N")
            Next
        Next
        SaveBBFile(xmlBB, BBFile)
        ProgressBar1.Maximum = PlayerLast
        ' This undoes the "N" set by cmdAutoDraft, so AutoSelect can rate every player again.
        For k1 = 1 To PlayerLast
            Application.DoEvents()
            ProgressBar1.Value = k1
            player = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & k1 & "]")
            player.SetAttribute("status" & LeagueCurrentRecord, "A")
        Next
        SaveBBFile(xmlBB, BBFile)
        ShowPlayers()
        ShowTeam(0)
        ProgressBar1.Value = 0

    End Sub
End Class
