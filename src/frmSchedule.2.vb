Imports System.IO
Imports System.Xml

Partial Public Class frmSchedule
    Inherits System.Windows.Forms.Form

    Private Sub tbBtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click, tbBtnExit.Click
        Me.Close()
    End Sub

    Private Sub FindCalendar()

        Dim Count As Short
        Dim Count1 As Short
        Dim play As Short
        Dim ACount As Short
        Dim sNode As XmlElement
        Dim Comment As String
        Dim ScheduleComp As Boolean = False

        play = 0
        ACount = 0
        Count1 = 0
        ProgressBar1.Maximum = 365

        'Look for schedule and see if it is compacted if we have already set it up
        SkedCurrent = 0
        tbTxtInfo.Text = "Analyzing Calendar..."

        'See if we should be using as played schedule or original last time we loaded the schedule
        If Val(xmlUser.SelectSingleNode("/USER/SETTINGS/UseAsPlayedSchedule").InnerText.Trim) = 1 Then
            UseAsPlayedSched = True
            SchedString = "SCHEDDATAB"
        Else
            UseAsPlayedSched = False
            SchedString = "SCHEDDATA"
        End If

        'Make sure the radio button is configured based on xmlUser entries
        If UseAsPlayedSched = True Then
            ' Setting Checked raises CheckedChanged only when the value actually changes. That
            ' handler rewrites and saves the user file, and it skips ShowSched here because
            ' SkedCurrent was set to 0 above.
            rdoUseAsPlayedSched.Checked = True
        Else
            rdoUseOriginalSched.Checked = True
        End If

        'Get the current game number based on the schedule being used
        'Since this is the League Side of the equation, we're going to use the LEAGUEDATA section of xmlBB
        SkedCurrent = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/" & BrileNex.SchedString & "/FIRSTGAME").InnerText.Trim)
        play = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/" & BrileNex.SchedString & "/PLAYTHROUGH").InnerText.Trim)
        tbTxtSeason.Text = xmlBB.SelectSingleNode("/LEAGUEDATA/" & BrileNex.SchedString & "/SEASON").InnerText.Trim
        tbTxtLeagueName.Text = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE").Attributes("name").InnerText.Trim
        sNode = xmlBB.SelectSingleNode("/LEAGUEDATA/" & BrileNex.SchedString & "")

        ' The jump attribute takes FIRSTGAME exactly as it was read, before any search below. A
        ' stored jump of 0 is treated the same as a missing one.
        If Not sNode.Attributes("jump") Is Nothing Then
            'This is an update, use the jump game entry to set the beginning of Playthrough for calendar
            Count1 = Val(sNode.GetAttribute("jump"))
            If Count1 = 0 Then
                Count1 = SkedCurrent
                sNode.SetAttribute("jump", Count1.ToString)
                stuff.SaveBBFile(xmlBB, BBFile)
            End If
        Else
            'No, this is an original (or conversion). Add the jump entry to all schedule files with SkedCurrent
            Count1 = SkedCurrent
            sNode.SetAttribute("jump", Count1.ToString)
            stuff.SaveBBFile(xmlBB, BBFile)
        End If

        If SkedCurrent <> 0 Then
            'Verify that we are starting with an even date (VIS team = 0)
            Try
                If Val(xmlBB.SelectSingleNode("/LEAGUEDATA/" & BrileNex.SchedString & "/TODAY[" & SkedCurrent & "]/GAME[1]").Attributes("VIS").InnerText.Trim) <> 0 Then
                End If
            Catch ex As Exception
                SchedCurrentGame = 0
            End Try
        Else
            'We don't have a current schedule position which means we need to find a place on the schedule to start
            'Look for first game listed to begin schedule compile
            'Once we find that, we know our starting place in the schedule (SkedCurrent).  
            For Count = 1 To 365
                ' DoEvents keeps the form repainting during the scan, but it also lets other UI
                ' events run before SkedCurrent is settled.
                Application.DoEvents()
                ProgressBar1.Value = Count
                Me.Cursor = Cursors.WaitCursor
                ' An exception here leaves only the GameNum loop, for example when TODAY has no
                ' THISDATE. Scanning then goes on with the next day.
                For GameNum As Integer = 1 To 50
                    Try
                        sNode = xmlBB.SelectSingleNode("/LEAGUEDATA/" & BrileNex.SchedString & "/TODAY[" & Count & "]/GAME[" & GameNum & "]")
                        If Not sNode Is Nothing Then
                            StartDate = CDate(xmlBB.SelectSingleNode("/LEAGUEDATA/" & BrileNex.SchedString & "/TODAY[" & Count & "]").Attributes("THISDATE").InnerText.Trim)
                            Calendar1.SelectionStart = StartDate
                            Calendar1.SelectionEnd = StartDate
                            SkedCurrent = Count
                            StartCalendar = Count
                            Exit For
                        End If
                    Catch ex As Exception
                        Exit For
                    End Try
                Next
                'If SkedCurrent has a value then we found the truest start to our schedule
                If SkedCurrent <> 0 Then Exit For
            Next
            'Now that we have the foundation established for SkedCurrent, let's read that into the current game key of xmlBB
            If SkedCurrent <> 0 Then
                ' The start that was found is stored in FIRSTGAME, so later loads take the branch
                ' above and skip the scan.
                sNode = xmlBB.SelectSingleNode("/LEAGUEDATA/" & BrileNex.SchedString & "/FIRSTGAME")
                sNode.InnerText = SkedCurrent.ToString
                stuff.SaveBBFile(xmlBB, BBFile)
            End If
        End If

        'Better be sure a starting point was established or we will have NO SCHEDULE
        If SkedCurrent = 0 Then
            ' Day 1 is the fallback so ShowSched always gets a position. XPath positions start at
            ' 1, so TODAY[0] would match nothing.
            SkedCurrent = 1
        End If

        'Call routine to see schedule for game for sked
        ShowSched(SkedCurrent)

        'Read xmlBB for the current schedule for next game and show it on the bottom of the screen
        Try
            ' A PLAYTHROUGH of 0, or a day with no THISDATE, makes this throw. PLAYTHROUGH is then
            ' reset to the displayed day and saved.
            lblPlayThrough.Text = Date.Parse(xmlBB.SelectSingleNode("/LEAGUEDATA/" & BrileNex.SchedString & "/TODAY[" & play & "]").Attributes("THISDATE").InnerText.Trim)
        Catch ex As Exception
            play = SkedCurrent
            sNode = xmlBB.SelectSingleNode("/LEAGUEDATA/" & BrileNex.SchedString & "/PLAYTHROUGH")
            sNode.InnerText = play.ToString
            stuff.SaveBBFile(xmlBB, BBFile)
        End Try
        tbTxtInfo.Clear()
        ProgressBar1.Value = 0
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' The list's ticks are written to PLAY of the day shown. Only the in-memory xmlBB changes, and
    ''' nothing here saves the file.
    ''' </summary>
    Private Sub SaveSchedGameStatus()
        ' With an empty list, no PLAY attribute is touched.
        If lstSched2.Items.Count = 0 Then Exit Sub
        stuff.SaveSchedPlayMarks(lstSched2, SkedCurrent)
    End Sub

    Public Sub ShowSched(ByVal d As Short)
        Dim Count As Integer
        Dim Count1 As Short
        Dim VIS As Short
        Dim HOM As Short
        Dim sNode As XmlElement
        Dim TF As String
        Dim Score As String
        Dim score2() As Integer
        Dim dd As Date
        Dim HAdd As String

        '*** Purpose of this routine is to display all games scheduled for specified day "d" in ***
        '*** the element lstSched2.  If there are no games scheduled for day "d" then NOTHING    ***
        '*** will be displayed.                                                                   ***

        VIS = 0
        HOM = 0
        TF = ""
        Score = ""
        HAdd = ""
        ReDim score2(1)

        SchedLoading = True
        lstSched2.Items.Clear()
        lstSched2.BeginUpdate()

        'Set ToolTip to indicate day of calendar displayed
        ToolTip1.SetToolTip(lblDate, "Today's Date (day #" & d.ToString & ")")

        'Now change SchedStorage elements to "" so when statistics are included later we do not get multiple sets of stats
        Array.Clear(SchedStorage, 0, 50)

        ' Up to 50 games per day. Any exception ends the listing for this day, for example a
        ' missing TODAY, a missing VIS/HOM/PLAY attribute, or a game file that fails to load.
        For Count1 = 1 To 50
            'Reset score for new game lookup
            score2(0) = 0
            score2(1) = 0
            Application.DoEvents()
            Try
                dd = CDate(xmlBB.SelectSingleNode("/LEAGUEDATA/" & BrileNex.SchedString & "/TODAY[" & d & "]").Attributes("THISDATE").InnerText.Trim)
                txtStartDate.Text = dd.Month.ToString & "/" & dd.Day.ToString & "/" & dd.Year.ToString
                tbLblSchedCurrentRecord.Text = txtStartDate.Text
                Calendar1.SelectionStart = dd
                Calendar1.SelectionEnd = dd
                sNode = xmlBB.SelectSingleNode("/LEAGUEDATA/" & BrileNex.SchedString & "/TODAY[" & d & "]/GAME[" & Count1 & "]")

                If Not sNode Is Nothing Then
                    VIS = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/" & BrileNex.SchedString & "/TODAY[" & d & "]/GAME[" & Count1 & "]").Attributes("VIS").InnerText.Trim)
                    HOM = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/" & BrileNex.SchedString & "/TODAY[" & d & "]/GAME[" & Count1 & "]").Attributes("HOM").InnerText.Trim)

                    'If HOM and VIS have a value and are not 0 then we have a game to display
                    If VIS <> 0 And HOM <> 0 Then
                        ' Builds the game file name from initials, team number and the GAME text.
                        ' Example: visitor "ABC" 3, home "XYZ" 7 and text "1" give
                        ' Games\ABC3-XYZ7-1STATS.XGC under FilePath and LeagueName. If the text
                        ' already contains STATS.XGC, nothing is appended.
                        HAdd = BrileNex.TeamInitials(VIS) & VIS.ToString & "-"
                        HAdd = HAdd & BrileNex.TeamInitials(HOM) & HOM.ToString & "-"
                        HAdd = HAdd & xmlBB.SelectSingleNode("/LEAGUEDATA/" & BrileNex.SchedString & "/TODAY[" & d & "]/GAME[" & Count1 & "]").InnerText.Trim
                        If InStr(HAdd, "STATS.XGC") = 0 Then
                            HAdd = FilePath & LeagueName & "\Games\" & HAdd.Trim & "STATS.XGC"
                        Else
                            HAdd = FilePath & LeagueName & "\Games\" & HAdd.Trim
                        End If
                        'OK, we know the name of a possible game file
                        'see if it is there
                        If File.Exists(HAdd) Then

                            'The file exists so load it and get the score
                            xmlStats.Load(HAdd)
                            'Put the storage path into the schedstorage array (index = scheduled game #) for later population of results
                            SchedStorage(Count1) = HAdd
                            'Determine the score of the playing and completed game
                            stuff.FindScore(score2)
                            ' A game with a saved file counts as played. It is listed as visitor
                            ' score @ home score and is always unchecked, so the save below writes
                            ' PLAY=0 for it.
                            lstSched2.Items.Add(BrileNex.TeamInitials(VIS) & " " & score2(0).ToString & " @ " & BrileNex.TeamInitials(HOM) & " " & score2(1).ToString).Checked = False
                        Else
                            'If we get here then we must check for manually changed game play selection for not yet played games
                            If Val(xmlBB.SelectSingleNode("/LEAGUEDATA/" & BrileNex.SchedString & "/TODAY[" & d & "]/GAME[" & Count1 & "]").Attributes("PLAY").InnerText.Trim) = 1 Then
                                'Yes, add the game and check the checkbox
                                lstSched2.Items.Add(BrileNex.TeamInitials(VIS) & " @ " & BrileNex.TeamInitials(HOM)).Checked = True
                            Else
                                'No, add the game and do not check the checkbox
                                lstSched2.Items.Add(BrileNex.TeamInitials(VIS) & " @ " & BrileNex.TeamInitials(HOM)).Checked = False
                            End If
                        End If
                        ' A game missing either team adds no row, so each row keeps its GAME index in its Tag.
                        lstSched2.Items(lstSched2.Items.Count - 1).Tag = Count1
                    End If
                End If
            Catch ex As Exception
                Exit For
            End Try
        Next

        If lstSched2.Items.Count > 0 Then
            For Count = 0 To lstSched2.Items.Count - 1
                lstSched2.Items.Item(Count).ForeColor = Color.Black
                lstSched2.Items.Item(Count).BackColor = Color.White
                ' ListViewItem.ToString includes the item text. A row is highlighted when the team
                ' initials appear anywhere in it, as visitor or home.
                If tbTxtTeamInitials.Text <> "" AndAlso InStr(lstSched2.Items.Item(Count).ToString, tbTxtTeamInitials.Text) > 0 Then
                    lstSched2.Items.Item(Count).ForeColor = Color.White
                    lstSched2.Items.Item(Count).BackColor = Color.Red
                End If
            Next
        End If

        lstSched2.EndUpdate()
        SchedLoading = False
        ' This runs after the list is rebuilt, so the PLAY attributes always mirror the checkboxes
        ' just shown.
        SaveSchedGameStatus()
        ProgressBar1.Value = 0
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Both radio buttons share this handler. One switch raises it twice, once for the button being
    ''' cleared and once for the one being set, and each pass saves the user file.
    ''' </summary>
    Private Sub rdoUseAsPlayedSched_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoUseOriginalSched.CheckedChanged, rdoUseAsPlayedSched.CheckedChanged
        Dim s As String = Application.StartupPath & "\Pics\Help\Check.png"

        If sender.BackgroundImage IsNot Nothing Then sender.BackgroundImage.Dispose()
        If sender.checked = True Then
            If File.Exists(s) Then
                ' The check image is shown only if the file exists. Without it the button simply
                ' has no background.
                sender.BackgroundImage() = Image.FromFile(s.Replace("\", IO.Path.DirectorySeparatorChar))
            Else
                sender.BackgroundImage() = Nothing
            End If
        Else
            sender.BackgroundImage() = Nothing
        End If

        'Change schedule being used configuration in xmlUser
        If rdoUseAsPlayedSched.Checked Then
            ' The number is converted implicitly to the text "1" or "0", which is what
            ' FindCalendar reads back with Val.
            xmlUser.SelectSingleNode("/USER/SETTINGS/UseAsPlayedSchedule").InnerText = 1
        Else
            xmlUser.SelectSingleNode("/USER/SETTINGS/UseAsPlayedSchedule").InnerText = 0
        End If

        'Make sure the SchedString identifier to other routines is updated
        If Val(xmlUser.SelectSingleNode("/USER/SETTINGS/UseAsPlayedSchedule").InnerText) = 1 Then
            UseAsPlayedSched = True
            SchedString = "SCHEDDATAB"
        Else
            UseAsPlayedSched = False
            SchedString = "SCHEDDATA"
        End If

        xmlUser.Save(UserFile)
        'Redisplay schedule
        If SkedCurrent <> 0 Then
            ' The same day number is reused in the other schedule, not the same date, so the
            ' listing can fall on a different calendar date.
            ShowSched(SkedCurrent)
        End If
    End Sub
End Class
