Partial Public Class frmSchedule
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' True while ShowSched or a bulk change sets the check boxes of lstSched2, so ItemChecked
    ''' does not write and save each row.
    ''' </summary>
    Dim SchedLoading As Boolean

    ''' <summary>
    ''' Runs in a fixed order: lstTeams is filled, DetermineTeamsDivConf runs, the current team's
    ''' initials are shown, FindCalendar runs, and numGmsDiv_ValueChanged is called directly with
    ''' Nothing arguments, so that handler must not use sender or e.
    ''' </summary>
    Private Sub frmSchedule_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim t As Short

        ' One row per team slot, so SelectedIndex + 1 is the team number.
        lstTeams.Items.Clear()
        For t = 1 To 80
            lstTeams.Items.Add(TeamNames(t))
        Next
        DetermineTeamsDivConf()
        ' A TeamCurrentRecord of 0 means no current team, and the initials box is then left as it
        ' is.
        If TeamCurrentRecord > 0 Then tbTxtTeamInitials.Text = TeamInitials(TeamCurrentRecord)
        FindCalendar()
        numGmsDiv_ValueChanged(Nothing, Nothing)
    End Sub

    Private Sub Calendar1_DateSelected(sender As Object, e As DateRangeEventArgs) Handles Calendar1.DateSelected
        Dim i As Short

        ' Days are checked in order from TODAY[1] to TODAY[365]; the first one whose trimmed
        ' THISDATE converts to the picked date becomes SkedCurrent. For example, if TODAY[12]
        ' matches, SkedCurrent becomes 12 and day 12 is shown. If no day matches, SkedCurrent
        ' keeps its old value.
        For i = 1 To 365
            If CDate(xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & i & "]").Attributes("THISDATE").InnerText.Trim) = e.Start.Date Then
                SkedCurrent = i
                ShowSched(SkedCurrent)
                Exit Sub
            End If
        Next
        tbTxtInfo.Text = "Date not on schedule"
    End Sub

    Private Sub OriginalToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OriginalToolStripMenuItem.Click
        rdoUseOriginalSched.Checked = True
        ' ImportSchedule writes to SCHEDDATA by fixed path.
        SchedString = "SCHEDDATA"
        ' OpenCSVUniversal runs before ImportSchedule, and the current day is then redrawn from
        ' the reimported data.
        OpenCSVUniversal()
        ImportSchedule()
        ShowSched(SkedCurrent)
    End Sub

    ''' <summary>
    ''' Stores the selected slot in V as a 1-based team number; selecting row 4 sets V to 5. V and H
    ''' are shared with btnHome, btnSaveGameToSchedule and lstSched2_SelectedIndexChanged, and that
    ''' last handler overwrites both.
    ''' </summary>
    Private Sub btnVisitor_Click(sender As Object, e As EventArgs) Handles btnVisitor.Click
        ' OrElse keeps the name check from running when nothing is selected. A blank name marks an
        ' empty team slot, and an empty slot cannot be chosen.
        If lstTeams.SelectedIndex < 0 OrElse Trim2(TeamNames(lstTeams.SelectedIndex + 1)) = "" Then
            tbTxtInfo.Text = "Select a team, first"
            Exit Sub
        End If
        tbTxtInfo.Clear()
        V = lstTeams.SelectedIndex + 1
        If V <> 0 And H <> 0 Then
            lblTeams.Text = TeamNames(V) & " @ " & TeamNames(H)
        Else
            lblTeams.Text = "Vis-" & TeamNames(V)
        End If
    End Sub

    ''' <summary>
    ''' Mirrors btnVisitor_Click but sets H. The label shows "visitor @ home" only after both teams
    ''' have been chosen.
    ''' </summary>
    Private Sub btnHome_Click(sender As Object, e As EventArgs) Handles btnHome.Click
        If lstTeams.SelectedIndex < 0 OrElse Trim2(TeamNames(lstTeams.SelectedIndex + 1)) = "" Then
            tbTxtInfo.Text = "Select a team, first"
            Exit Sub
        End If
        tbTxtInfo.Clear()
        H = lstTeams.SelectedIndex + 1
        If V <> 0 And H <> 0 Then
            lblTeams.Text = TeamNames(V) & " @ " & TeamNames(H)
        Else
            lblTeams.Text = "Home-" & TeamNames(H)
        End If
    End Sub

    ''' <summary>
    ''' Adds V @ H to the day on display. The file is saved and the day redrawn only if AddGame
    ''' succeeds; AddGame returns False when the day already holds 50 games.
    ''' </summary>
    Private Sub btnSaveGameToSchedule_Click(sender As Object, e As EventArgs) Handles btnSaveGameToSchedule.Click
        If V = 0 Or H = 0 Or V = H Then
            tbTxtInfo.Text = "Select a visitor and a home team, first"
            Exit Sub
        End If
        If Not AddGame(SkedCurrent, V, H, "0") Then
            MsgBox("There are no more slots open for games on this day.")
            Exit Sub
        End If
        SaveBBFile(xmlBB, BBFile)
        ShowSched(SkedCurrent)
    End Sub

    Private Sub btnCloneSched_Click(sender As Object, e As EventArgs) Handles btnCloneSched.Click
        Dim g As Short = FindSelectedGame()
        Dim game As XmlElement

        ' A negative g means no game is selected, and FindSelectedGame has already written the
        ' message. Day 365 has no following day, so cloning stops there.
        If g < 0 Or SkedCurrent >= 365 Then Exit Sub
        ' g is 0-based but XPath positions start at 1. For example, Tag 3 gives g = 2, which
        ' selects GAME[3]. AddGame gives the copy its own NUM and builds a game code from the next
        ' day's date.
        game = xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & SkedCurrent & "]/GAME[" & g + 1 & "]")
        If Not AddGame(SkedCurrent + 1, Val(game.GetAttribute("VIS")), Val(game.GetAttribute("HOM")), game.GetAttribute("DAYNIGHT")) Then
            MsgBox("There are no more slots open for games on the next day.")
            Exit Sub
        End If
        SaveBBFile(xmlBB, BBFile)
        tbTxtInfo.Text = "Cloned to " & xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & SkedCurrent + 1 & "]").Attributes("THISDATE").InnerText.Trim
    End Sub

    Private Sub btnDeleteGameFromSchedule_Click(sender As Object, e As EventArgs) Handles btnDeleteGameFromSchedule.Click
        Dim g As Short = FindSelectedGame()

        If g < 0 Then Exit Sub
        If MsgBox("Delete the selected game from the schedule?", MsgBoxStyle.YesNo, "Delete Game") = MsgBoxResult.Yes Then
            ' DeleteSelectedGame takes the 1-based position, so g + 1 is passed.
            DeleteSelectedGame(SkedCurrent, g + 1)
            SaveBBFile(xmlBB, BBFile)
            ShowSched(SkedCurrent)
        End If
    End Sub

    Private Sub btnPlayThrough_Click(sender As Object, e As EventArgs) Handles btnPlayThrough.Click
        ' Stores the current day number as PLAYTHROUGH, shows that day's date, and saves at once.
        xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/PLAYTHROUGH").InnerText = SkedCurrent.ToString
        lblPlayThrough.Text = Date.Parse(xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & SkedCurrent & "]").Attributes("THISDATE").InnerText.Trim)
        SaveBBFile(xmlBB, BBFile)
    End Sub

    ''' <summary>
    ''' One handler serves both buttons; the sender decides whether rows become checked or
    ''' unchecked.
    ''' </summary>
    Private Sub btnSelectAll_Click(sender As Object, e As EventArgs) Handles btnSelectAll.Click, btnSelectNone.Click
        Dim i As Short

        ' Games already played (a stats file was found) stay unchecked.
        SchedLoading = True
        ' Each row's Tag indexes SchedStorage, and a non-empty entry marks a played game. Setting
        ' SchedLoading stops ItemChecked from saving each row separately.
        For i = 0 To lstSched2.Items.Count - 1
            If SchedStorage(lstSched2.Items(i).Tag) = "" Then lstSched2.Items(i).Checked = (sender Is btnSelectAll)
        Next
        SchedLoading = False
        ' After the loop, SaveSchedGameStatus writes every row's state and the file is saved once.
        SaveSchedGameStatus()
        SaveBBFile(xmlBB, BBFile)
    End Sub

    ''' <summary>
    ''' Sets PLAY on every game the selected team plays across all 365 days, not only the day on
    ''' display.
    ''' </summary>
    Private Sub btnSelectAllTm_Click(sender As Object, e As EventArgs) Handles btnSelectAllTm.Click, btnSelectNoneTm.Click
        Dim tm, d As Short
        Dim vis, hom As Short
        Dim gFile As String

        tm = lstTeams.SelectedIndex + 1
        ' When no team is selected, SelectedIndex is -1, so tm is 0 and the handler stops here.
        If tm < 1 Then
            tbTxtInfo.Text = "Select a team, first"
            Exit Sub
        End If
        For d = 1 To 365
            For Each game As XmlElement In xmlBB.SelectNodes("/LEAGUEDATA/" & SchedString & "/TODAY[" & d & "]/GAME")
                vis = Val(game.GetAttribute("VIS"))
                hom = Val(game.GetAttribute("HOM"))
                If vis = tm Or hom = tm Then
                    ' A game with a stats file has been played; its PLAY flag is left alone.
                    gFile = TeamInitials(vis) & vis.ToString & "-" & TeamInitials(hom) & hom.ToString & "-" & game.InnerText.Trim
                    ' The file name is built from visitor initials and number, a dash, home
                    ' initials and number, another dash, and the game code. STATS.XGC is appended
                    ' unless the code already contains it.
                    If InStr(gFile, "STATS.XGC") = 0 Then gFile = gFile & "STATS.XGC"
                    If Not IO.File.Exists(FilePath & LeagueName & "\Games\" & gFile) Then
                        game.SetAttribute("PLAY", If(sender Is btnSelectAllTm, "1", "0"))
                    End If
                End If
            Next
        Next
        ' The file is saved once for the whole loop, and then the current day is redrawn.
        SaveBBFile(xmlBB, BBFile)
        ShowSched(SkedCurrent)
    End Sub

    Private Sub lstSched2_ItemChecked(sender As Object, e As ItemCheckedEventArgs) Handles lstSched2.ItemChecked
        Dim game As XmlElement

        If SchedLoading Then Exit Sub
        ' A played game cannot be scheduled again.
        If SchedStorage(e.Item.Tag) <> "" Then
            If e.Item.Checked Then
                ' Unchecking the item raises ItemChecked again. SchedLoading is set around this
                ' step so the second call exits at once.
                SchedLoading = True
                e.Item.Checked = False
                SchedLoading = False
            End If
            Exit Sub
        End If
        ' Tag holds the game's 1-based GAME position within the current day.
        game = xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & SkedCurrent & "]/GAME[" & e.Item.Tag & "]")
        If game Is Nothing Then Exit Sub
        game.SetAttribute("PLAY", If(e.Item.Checked, "1", "0"))
        SaveBBFile(xmlBB, BBFile)
    End Sub

    Private Sub lstSched2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstSched2.SelectedIndexChanged
        Dim game As XmlElement

        If lstSched2.SelectedIndices.Count = 0 Then Exit Sub
        game = xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & SkedCurrent & "]/GAME[" & lstSched2.Items(lstSched2.SelectedIndices(0)).Tag & "]")
        If game Is Nothing Then Exit Sub
        ' Only a DAYNIGHT of "1" shows as Day. Every other value, including the "0" that this form
        ' passes to AddGame, shows as Night.
        If game.GetAttribute("DAYNIGHT") = "1" Then
            lblGameCode.Text = game.InnerText.Trim & " (Day)"
        Else
            lblGameCode.Text = game.InnerText.Trim & " (Night)"
        End If
        ' Loading V and H from the selected game makes the Save and Clone actions work on this
        ' matchup.
        V = Val(game.GetAttribute("VIS"))
        H = Val(game.GetAttribute("HOM"))
        lblTeams.Text = TeamNames(V) & " @ " & TeamNames(H)
    End Sub

    Private Sub lstTeams_Click(sender As Object, e As EventArgs) Handles lstTeams.Click
        Dim tm As Short

        If lstTeams.SelectedIndex < 0 Then Exit Sub
        tm = lstTeams.SelectedIndex + 1
        ' TeamCurrentIndex is 0-based, while tm is the 1-based team number.
        TeamCurrentIndex = lstTeams.SelectedIndex
        tbTxtTeamInitials.Text = TeamInitials(tm)
        ShowSched(SkedCurrent)
        ' The handler is called directly with Nothing arguments. The web schedule is built only
        ' when the slot has a team name.
        btnUpdateNumberOfGames_Click(Nothing, Nothing)
        If Trim2(TeamNames(tm)) <> "" Then GenerateWebSched(tm)
    End Sub

End Class
