' Shows one schedule day from the league XML and starts games from it or from teams picked by
' hand, and opens the lineup and draft dialogs. ShowSched puts one row per valid GAME of a TODAY
' element into lstSched2. A played game with a stats file on disk shows its score, and each row's
' Tag holds its GAME index. btnReady_Click reads that Tag from the selected row, or falls back to
' the Visitor and Home values set by btnVisitor_Click and btnHome_Click. It then validates both
' teams, runs the options and game dialogs, and calls ShowSched and DisplayStandings again to
' refresh the view. The lineup and draft handlers save TeamCurrentRecord before their dialog and
' restore it afterward.
Option Explicit On
Option Strict Off

Imports System
Imports System.IO
Imports System.Math
Imports System.Xml

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Standard menu Functions"

    ''' <summary>
    ''' d is the 1-based TODAY position under SchedString, and up to 50 GAME elements are read from
    ''' it. The first exception ends the loop and keeps the rows already added, so a missing TODAY
    ''' element or a GAME without a PLAY attribute stops the listing there.
    ''' </summary>
    Public Sub ShowSched(ByVal d As Short)

        Dim iVis As Short = 0
        Dim iHome As Short = 0
        Dim VisitingTeamName As String = ""
        Dim HomeTeamName As String = ""
        Dim GameToLoad As String = ""

        Dim ScoreArr(1) As Integer
        Dim i As Short
        Dim Recordi As XmlElement
        Dim ThisDate As Date
        Dim SD As Integer

        lstSched2.Items.Clear()
        lstSched2.BeginUpdate()

        ToolTip1.SetToolTip(lblToday2, "Today's Date (day #" & d.ToString() & ")")

        ' SchedStorage is indexed by GAME number, and an entry gets a path only when that game's
        ' stats file exists.
        System.Array.Clear(SchedStorage, 0, 50)

        For i = 1 To 50

            ' The score is reset to 0-0 for every game, so whatever FindScore leaves in ScoreArr
            ' becomes that row's score.
            ScoreArr(0) = 0
            ScoreArr(1) = 0

            ' Letting pending UI messages run keeps the form responsive while up to 50 games are
            ' looked up.
            System.Windows.Forms.Application.DoEvents()
            Try

                ' The date fields and calendar are set on every pass from the same TODAY element,
                ' so they end up showing day d even when that day has no games.
                ThisDate = CDate((xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & d & "]").Attributes("THISDATE").InnerText.Trim))

                txtStartDate.Text = ThisDate.Month.ToString() & "/" & ThisDate.Day.ToString() & "/" & ThisDate.Year.ToString()
                lblToday2.Text = txtStartDate.Text

                Calendar1.SelectionStart = ThisDate
                Calendar1.SelectionEnd = ThisDate

                Recordi = xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & d & "]/GAME[" & i & "]")

                If Not Recordi Is Nothing Then

                    ' Val gives 0 for blank or non-numeric text, so an empty VIS or HOM attribute
                    ' counts as a missing team below.
                    iVis = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & d & "]/GAME[" & i & "]").Attributes("VIS").InnerText.Trim)
                    iHome = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & d & "]/GAME[" & i & "]").Attributes("HOM").InnerText.Trim)

                    ' A game missing either team adds no row, so each row keeps its GAME index in
                    ' its Tag.
                    If iVis = 0 Or iHome = 0 Then
                    Else

                        ' Builds the stats file name from initials, team numbers and the GAME
                        ' text. For example, visitor 3 with initials AB, home 7 with CD and GAME
                        ' text X give AB3-CD7-X.
                        GameToLoad = TeamInitials(iVis) & CShort(iVis).ToString() & "-"
                        GameToLoad = GameToLoad & TeamInitials(iHome) & CShort(iHome).ToString() & "-"
                        GameToLoad = GameToLoad & xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & d & "]/GAME[" & i & "]").InnerText.Trim

                        ' The suffix is appended only when the name does not already contain it,
                        ' so AB3-CD7-X becomes Games\AB3-CD7-XSTATS.XGC under the league folder.
                        If InStr(GameToLoad, "STATS.XGC") = 0 Then
                            GameToLoad = FilePath & LeagueName & "\Games\" & GameToLoad.Trim & "STATS.XGC"
                        Else
                            GameToLoad = FilePath & LeagueName & "\Games\" & GameToLoad.Trim
                        End If

                        If File.Exists(GameToLoad) Then

                            ' Loading the stats document comes before FindScore so the score is
                            ' taken for this game rather than the previous one.
                            xmlStats.Load(GameToLoad)

                            SchedStorage(i) = GameToLoad
                            FindScore(ScoreArr)

                            lstSched2.Items.Add(TeamInitials(iVis) & " " & ScoreArr(0).ToString() & " @ " & TeamInitials(iHome) & " " & ScoreArr(1).ToString()).Checked = False

                        Else

                            ' For a game without a stats file, the row's checkbox mirrors its PLAY
                            ' attribute, and a value of 1 means checked. Rows with a stats file
                            ' are always unchecked.
                            If (Val(xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & d & "]/GAME[" & i & "]").Attributes("PLAY").InnerText.Trim) = 1) Then
                                lstSched2.Items.Add(TeamInitials(iVis) & " @ " & TeamInitials(iHome)).Checked = True
                            Else
                                lstSched2.Items.Add(TeamInitials(iVis) & " @ " & TeamInitials(iHome)).Checked = False
                            End If

                        End If
                        ' The Tag goes on the row just added, whichever branch added it, and
                        ' btnReady_Click later uses it as the GAME index.
                        lstSched2.Items(lstSched2.Items.Count - 1).Tag = i

                    End If

                End If

            Catch ex As Exception

                Exit For

            End Try

        Next

        If lstSched2.Items.Count > 0 Then

            For SD = 0 To lstSched2.Items.Count - 1
                lstSched2.Items.Item(SD).ForeColor = Color.Black
                lstSched2.Items.Item(SD).BackColor = Color.White
                ' InStr matches anywhere in the row text, so initials contained in another team's
                ' initials also highlight that team's rows. An empty txtTeamInitials matches every
                ' row.
                If InStr(lstSched2.Items.Item(SD).ToString(), txtTeamInitials.Text) > 0 Then
                    lstSched2.Items.Item(SD).ForeColor = Color.White
                    lstSched2.Items.Item(SD).BackColor = Color.Red
                End If
            Next

        End If

        lstSched2.EndUpdate()

        SaveSchedGameStatus()

        ' ShowSched resets the progress bar and restores the default cursor, including when
        ' btnReady_Click calls it after setting the wait cursor.
        ProgressBar1.Value = 0

        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' The lineup dialog needs a current team. TeamCurrentRecord is restored after the dialog
    ''' closes, so a change made while the dialog was open does not persist.
    ''' </summary>
    Private Sub mnuLineups_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLineups.Click, tbBtnLineup.Click

        If TeamCurrentRecord < 1 Then
            tbTxtInfo.Text = "Select a team, first"
            Exit Sub
        End If

        tbTxtInfo.Clear()

        ' The team number is the list position plus ten per earlier division. For example,
        ' division 2 with the fourth team selected gives 3 + 1 + 10 = 14.
        Visitor = CShort(lstTeams.SelectedIndex + 1 + ((DivisionCurrentRecord - 1) * 10))

        EditLineup = True

        TeamCurrentWhenLastHere = TeamCurrentRecord

        ' Display Lineups
        Dim lineupsForm As frmLineups = New frmLineups()
        lineupsForm.ShowDialog()

        TeamCurrentRecord = TeamCurrentWhenLastHere

    End Sub

#End Region

#Region "New Game Button"

    ''' <summary>
    ''' A selected schedule row makes this a SCHEDULE game, read from the XML. With no row selected,
    ''' GameNum stays 0 and the Visitor and Home picked by hand make it an EXHIBITION game.
    ''' </summary>
    Private Sub btnReady_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReady.Click

        Dim GameNum As Short
        Dim HomeActiveCount As Short
        Dim VisActiveCount As Short
        Dim i As Short
        Dim ThisDate As Date

        Dim VisitorSelected As String = ""
        Dim GameReady As Boolean = False

        StatsFile = ""

        TypeOfGame = "EXHIBITION"

        GameDate = Calendar1.SelectionRange.Start

        ' Game selected from the schedule?
        If lstSched2.Items.Count > 0 Then
            For i = 0 To lstSched2.Items.Count - 1
                If lstSched2.Items.Item(i).Selected Then
                    ' The row's Tag is the 1-based GAME index that ShowSched listed on it.
                    GameNum = lstSched2.Items.Item(i).Tag
                    Exit For
                End If
            Next
        End If

        If GameNum > 0 Then

            ' Finds the TODAY element whose THISDATE, in the current culture's short date form,
            ' matches the M/D/YYYY text ShowSched wrote. Then it reads the teams, stats file, PLAY
            ' flag and DAYNIGHT for the selected game.
            For i = 1 To 365

                ThisDate = CDate((xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & i & "]").Attributes("THISDATE").InnerText.Trim))

                VisitorSelected = ThisDate.ToString("d")

                If VisitorSelected = txtStartDate.Text Then

                    Try
                        Visitor = CShort(Val(xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & i & "]/GAME[" & GameNum & "]").Attributes("VIS").InnerText.Trim))
                        Home = CShort(Val(xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & i & "]/GAME[" & GameNum & "]").Attributes("HOM").InnerText.Trim))
                        StatsFile = xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & i & "]/GAME[" & GameNum & "]").InnerText.Trim
                        If (Val(xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & i & "]/GAME[" & GameNum & "]").Attributes("PLAY").InnerText.Trim) = 1) Then
                            GameReady = True
                        End If
                        DayNight = CShort(Val(xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & i & "]/GAME[" & GameNum & "]").Attributes("DAYNIGHT").InnerText.Trim))

                        SchedCurrentRecord = i
                        SchedCurrentGame = GameNum

                    Catch ex As Exception

                        lblTeams.Text = "No teams selected."
                        Exit Sub

                    End Try

                End If

                ' The search stops once both teams are set and the matched game is marked for
                ' play. A matched game that is not marked for play keeps the search running
                ' through later days.
                If Visitor <> 0 And Home <> 0 And GameReady Then
                    Exit For
                End If

            Next

            If GameReady = False Then
                lblTeams.Text = "Selected game from schedule is not marked for play."
                Exit Sub
            Else
                TypeOfGame = "SCHEDULE"
                ' GameDate becomes the matched day's date instead of the calendar selection taken
                ' above.
                GameDate = ThisDate
            End If

        End If

        If Visitor = 0 Then
            lblTeams.Text = "No visitor selected."
            Exit Sub
        End If

        If Home = 0 Then
            lblTeams.Text = "No home team selected."
            Exit Sub
        End If

        ' With one particular registration code, only games between teams 1 through 10 may start.
        ' Any other pairing clears both selections and stops here.
        If xmlUser.SelectSingleNode("/USER/REGISTRATION/IDCode").InnerText.Trim = "DEMO10" Then
            If Home >= 1 And Home <= 10 And Visitor >= 1 And Visitor <= 10 Then
                Home = Home
                Visitor = Visitor
                lblTeams.Text = TeamNames(Visitor) & " @ " & TeamNames(Home)
            Else
                Home = 0
                Visitor = 0
                lblTeams.Text = "Not a demo game"
                Exit Sub
            End If
        End If

        ' A team name that starts with a space is treated as an empty team slot.
        If Mid(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Visitor & "]/TEAMNAME").InnerText, 1, 1) = " " Then
            lblTeams.Text = "No visitor selected."
            Exit Sub
        Else
            lblTeams.Text = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Visitor & "]/TEAMNAME").InnerText.Trim
        End If

        If Mid(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Home & "]/TEAMNAME").InnerText, 1, 1) = " " Then
            lblTeams.Text = "No home team selected."
            Exit Sub
        Else
            lblTeams.Text = lblTeams.Text & " vs. " & xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Home & "]/TEAMNAME").InnerText.Trim
        End If

        ' Both lineups are cleared before the options dialog. A zero first visitor entry after the
        ' dialog means no lineup was set, so the game does not start.
        For i = 1 To 20
            VLineup(i) = 0
            HLineup(i) = 0
        Next

        ' Check for active players
        For i = 1 To 100

            If (xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Visitor & "]/PLAYERS/PLAYER[" & i & "]").Attributes("active").InnerText.Trim) = "Y" Then
                VisActiveCount = VisActiveCount + 1
            End If

            If (xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Home & "]/PLAYERS/PLAYER[" & i & "]").Attributes("active").InnerText.Trim) = "Y" Then
                HomeActiveCount = HomeActiveCount + 1
            End If

        Next

        If VisActiveCount < 15 Then
            lblTeams.Text = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Visitor & "]/TEAMNAME").InnerText & " does not have enough active players.  Please visit the Team Management module."
            Exit Sub
        ElseIf HomeActiveCount < 15 Then
            lblTeams.Text = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Home & "]/TEAMNAME").InnerText & " does not have enough active players.  Please visit the Team Management module."
            Exit Sub
        End If

        BC = "NEWGAME"
        Using optionsForm As New frmGameOptions()
            optionsForm.ShowDialog()
        End Using

        Me.Cursor = Cursors.WaitCursor

        ' A non-zero first visitor entry starts the game dialog. Otherwise both picks are cleared
        ' so the next game starts from a fresh selection.
        If VLineup(1) <> 0 Then
            Dim gameForm As frmGame = New frmGame()
            gameForm.ShowDialog()
        Else
            Visitor = 0
            Home = 0
        End If

        lblTeams.Text = ""

        ' Refills the team name and initials fields from the current team, and ShowSched uses
        ' those initials for highlighting.
        If TeamCurrentRecord <> 0 Then
            txtTeamEdit.Text = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/TEAMNAME").InnerText.Trim
            txtTeamInitials.Text = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/TEAMINITIALS").InnerText.Trim
        End If

        tbTxtInfo.Text = "Loading Calendar File..."

        ' Redraws the day in SchedCurrentRecord. After a scheduled game that is the matched day;
        ' after an exhibition it is whatever day was stored before.
        ShowSched(SchedCurrentRecord)

        DisplayStandings()

        tbTxtInfo.Clear()

        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Clearing every schedule selection makes btnReady_Click see no GameNum, so it uses the teams
    ''' picked by hand rather than a schedule row.
    ''' </summary>
    Private Sub btnVisitor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVisitor.Click

        ' Making sure a team is selected from the list
        If lstTeams.SelectedIndex < 0 Then
            tbTxtInfo.Text = "Select a team, first"
            Exit Sub
        End If

        If lstSched2.Items.Count > 0 Then
            For i As Int32 = 0 To lstSched2.Items.Count - 1
                lstSched2.Items.Item(i).Selected = False
            Next
        End If

        tbTxtInfo.Clear()
        Visitor = CShort(lstTeams.SelectedIndex + 1 + ((DivisionCurrentRecord - 1) * 10))

        ' Ready is enabled only once both teams are set, and the label shows the matchup, or just
        ' this pick if the other team is still 0.
        If Visitor <> 0 And Home <> 0 Then
            lblTeams.Text = TeamNames(Visitor) & " @ " & TeamNames(Home)
            btnReady.Enabled = True
        Else
            lblTeams.Text = "Vis-" & TeamNames(Visitor)
        End If

    End Sub

    ''' <summary>
    ''' Mirrors btnVisitor_Click for the home side, using the same division offset to compute the
    ''' team number.
    ''' </summary>
    Private Sub btnHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHome.Click

        ' Making sure a team is selected from the list
        If lstTeams.SelectedIndex < 0 Then
            tbTxtInfo.Text = "Select a team, first"
            Exit Sub
        End If

        If lstSched2.Items.Count > 0 Then
            For i As Int32 = 0 To lstSched2.Items.Count - 1
                lstSched2.Items.Item(i).Selected = False
            Next
        End If

        tbTxtInfo.Clear()
        Home = CShort(lstTeams.SelectedIndex + 1 + ((DivisionCurrentRecord - 1) * 10))

        If Visitor <> 0 And Home <> 0 Then
            lblTeams.Text = TeamNames(Visitor) & " @ " & TeamNames(Home)
            btnReady.Enabled = True
        Else
            lblTeams.Text = "Home-" & TeamNames(Home)
        End If

    End Sub
#End Region

#Region "Edit Team Buttons"

    ''' <summary>
    ''' After the draft dialog, the team list selection is cleared and TeamCurrentRecord is
    ''' restored. The league is then reopened through OpenFile so the form reads the data again.
    ''' </summary>
    Private Sub tbBtnDraft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDraft.Click, tbBtnDraft.Click

        If TeamCurrentRecord < 1 Then
            tbTxtInfo.Text = "Select a team, first"
            Exit Sub
        End If

        TeamCurrentWhenLastHere = TeamCurrentRecord

        tbTxtInfo.Clear()
        Dim draftForm As frmDraft = New frmDraft()
        draftForm.ShowDialog()

        lstTeams.SelectedIndex = -1
        TeamCurrentIndex = -1

        TeamCurrentRecord = TeamCurrentWhenLastHere
        OpenFile(LeagueCurrentRecord)

    End Sub

#End Region

End Class
