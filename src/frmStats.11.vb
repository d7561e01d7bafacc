' Drives the statistics form's report buttons. Each generate handler turns the 80 team check boxes
' into a Boolean array indexed by team number 1 to 80, where list item I-1 holds team I. It then
' passes that array, together with shared form controls, to a report routine chosen by which
' report list has a selection. The three special-report selection handlers let only one of those
' lists hold a selection, and the generate handler relies on this when it tests the lists in
' order. Game results and game logs are built by walking schedule days 1 to 365 and asking
' schedule helpers for each game slot until a stop value comes back. The next-box-score button
' moves the shared SchedCurrentRecord and SchedCurrentGame counters forward until it finds a
' stored game involving TeamCurrentRecord.
Partial Public Class frmStats
    Inherits System.Windows.Forms.Form

    Private Sub btnGenerate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenerate.Click
        ' Slot 0 is never set; the array is sized so it can be indexed directly by team number.
        Dim TeamCheck(80) As Boolean

        For I As Short = 1 To 80
            If lstTeams.Items(I - 1).Checked = True Then
                TeamCheck(I) = True
            Else
                TeamCheck(I) = False
            End If
        Next I

        ' Lists are tested hit, then pitch, then field, and the selection handlers below clear the
        ' other two, so a single user pick matches only one branch.
        If lstSpecialReportsHit.SelectedIndex > -1 Then
            Select Case lstSpecialReportsHit.SelectedItem
                Case Is = "Hitting"
                    SpecStatsHTMLHit(ToolStripProgressBar1, TextBox1, WebBrowser1, chkPitcherHitting, chkTeamOnly, chkQualifiers, TeamCheck)
                ' Items starting with a dash choose the split variant, passed on as "LRT", "L" or
                ' "R".
                Case Is = "-L/R/Tot Splits"
                    SpecStatsHTMLHitSplits(ToolStripProgressBar1, TextBox1, WebBrowser1, chkPitcherHitting, chkTeamOnly, chkQualifiers, TeamCheck, "LRT")
                Case Is = "-L Splits"
                    SpecStatsHTMLHitSplits(ToolStripProgressBar1, TextBox1, WebBrowser1, chkPitcherHitting, chkTeamOnly, chkQualifiers, TeamCheck, "L")
                Case Is = "-R Splits"
                    SpecStatsHTMLHitSplits(ToolStripProgressBar1, TextBox1, WebBrowser1, chkPitcherHitting, chkTeamOnly, chkQualifiers, TeamCheck, "R")
                Case Is = "Actual Totals"
                    SpecStatsHTMLHitActual(ToolStripProgressBar1, TextBox1, WebBrowser1, chkPitcherHitting, chkTeamOnly, chkQualifiers, TeamCheck, "All")
                Case Else
                    MsgBox("Please select an option to display")
                    Exit Sub
            End Select
        ElseIf lstSpecialReportsPitch.SelectedIndex > -1 Then
            Select Case lstSpecialReportsPitch.SelectedItem
                Case Is = "Pitching"
                    SpecStatsHTMLPitch(ToolStripProgressBar1, TextBox1, WebBrowser1, chkPitcherHitting, chkTeamOnly, chkQualifiers, TeamCheck)
                Case Is = "-L/R/Tot Splits"
                    SpecStatsHTMLPitchSplits(ToolStripProgressBar1, TextBox1, WebBrowser1, chkPitcherHitting, chkTeamOnly, chkQualifiers, TeamCheck, "LRT")
                Case Is = "-L Splits"
                    SpecStatsHTMLPitchSplits(ToolStripProgressBar1, TextBox1, WebBrowser1, chkPitcherHitting, chkTeamOnly, chkQualifiers, TeamCheck, "L")
                Case Is = "-R Splits"
                    SpecStatsHTMLPitchSplits(ToolStripProgressBar1, TextBox1, WebBrowser1, chkPitcherHitting, chkTeamOnly, chkQualifiers, TeamCheck, "R")
                Case Is = "Actual Totals"
                    SpecStatsHTMLPitchActual(ToolStripProgressBar1, TextBox1, WebBrowser1, chkPitcherHitting, chkTeamOnly, chkQualifiers, TeamCheck, "All")
                Case Else
                    MsgBox("Please select an option to display")
                    Exit Sub
            End Select
        ElseIf lstSpecialReportsField.SelectedIndex > -1 Then
            Select Case lstSpecialReportsField.SelectedItem
                ' The fielding item is passed on trimmed, so the routine receives "All" or a
                ' position such as "-SS" unchanged.
                Case "All", "-P", "-C", "-1B", "-2B", "-3B", "-SS", "-LF", "-CF", "-RF"
                    SpecStatsHTMLField(ToolStripProgressBar1, TextBox1, WebBrowser1, chkPitcherHitting, chkTeamOnly, chkQualifiers, TeamCheck, lstSpecialReportsField.SelectedItem.trim)
                ' Goes on to the tab switch below without producing a report, whereas Actual
                ' Totals in the other two lists does produce one.
                Case Is = "Actual Totals"
                    ' do nothing intentionally
                Case Else
                    MsgBox("Please select an option to display")
                    Exit Sub
            End Select
        Else
            MsgBox("Please select an option to display")
            Exit Sub
        End If

        ' Reached only after a report call, because every message branch above exits first.
        TabControl1.SelectedTab = TabControl1.TabPages(0)
        tbTxtInfo.Clear()
    End Sub

    Private Sub lstSpecialReportsHit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstSpecialReportsHit.SelectedIndexChanged
        ' The index is saved because clearing another list raises that list's handler, which sets
        ' this list to -1. Restoring the saved index afterwards keeps the user's pick. For
        ' example, choosing item 2 here while a fielding item is selected runs the field handler,
        ' which clears this list, and the last line puts 2 back.
        Dim gui As Integer = Me.lstSpecialReportsHit.SelectedIndex

        Me.lstSpecialReportsField.SelectedIndex = -1
        Me.lstSpecialReportsPitch.SelectedIndex = -1
        Me.lstSpecialReportsHit.SelectedIndex = gui
    End Sub

    Private Sub lstSpecialReportsPitch_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstSpecialReportsPitch.SelectedIndexChanged
        ' Same save, clear and restore as the hitting handler, so a pitching pick survives the
        ' cascade from the other lists.
        Dim gui As Integer = Me.lstSpecialReportsPitch.SelectedIndex

        Me.lstSpecialReportsField.SelectedIndex = -1
        Me.lstSpecialReportsHit.SelectedIndex = -1
        Me.lstSpecialReportsPitch.SelectedIndex = gui
    End Sub

    Private Sub lstSpecialReportsField_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstSpecialReportsField.SelectedIndexChanged
        ' Same pattern for fielding; the other two lists are cleared and this list's index is
        ' restored.
        Dim gui As Integer = Me.lstSpecialReportsField.SelectedIndex

        Me.lstSpecialReportsPitch.SelectedIndex = -1
        Me.lstSpecialReportsHit.SelectedIndex = -1
        Me.lstSpecialReportsField.SelectedIndex = gui
    End Sub

    Private Sub tbBtnSelectAllExtracted_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbBtnSelectAllExtracted.Click
        Dim I As Short

        For I = 1 To 80
            ' Only teams with a name are checked, so empty team slots stay unchecked.
            If TeamNames(I) <> "" Then
                Me.lstTeamsExtracted.Items(I - 1).Checked = True
            Else
                Me.lstTeamsExtracted.Items(I - 1).Checked = False
            End If
        Next I
    End Sub

    Private Sub tbBtnSelectNoneExtracted_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbBtnSelectNoneExtracted.Click
        Dim I As Short

        For I = 1 To 80
            Me.lstTeamsExtracted.Items(I - 1).Checked = False
        Next I
    End Sub

    Private Sub tbBtnSelectLg1Extracted_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbBtnSelectLg1Extracted.Click
        Dim I As Short

        ' Clearing first matters because the loop below touches only teams 1 to 40; without it,
        ' teams 41 to 80 would keep their old checks.
        Me.tbBtnSelectNoneExtracted.PerformClick()

        For I = 1 To 40
            If TeamNames(I) <> "" Then
                Me.lstTeamsExtracted.Items(I - 1).Checked = True
            Else
                Me.lstTeamsExtracted.Items(I - 1).Checked = False
            End If
        Next I
    End Sub

    Private Sub tbBtnSelectLg2Extracted_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbBtnSelectLg2Extracted.Click
        Dim I As Short

        Me.tbBtnSelectNoneExtracted.PerformClick()

        ' The second group is teams 41 to 80; the earlier clear leaves teams 1 to 40 unchecked.
        For I = 41 To 80
            If TeamNames(I) <> "" Then
                Me.lstTeamsExtracted.Items(I - 1).Checked = True
            Else
                Me.lstTeamsExtracted.Items(I - 1).Checked = False
            End If
        Next I
    End Sub

    Private Sub btnGenerateExtracted_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenerateExtracted.Click
        Dim I As Short
        Dim TeamCheck(80) As Boolean
        Dim Tab As Short

        ' The button stays disabled while a report runs. Every exit path below, including each
        ' message-and-exit branch, enables it again.
        Me.btnGenerateExtracted.Enabled = False

        For I = 1 To 80
            If lstTeamsExtracted.Items(I - 1).Checked = True Then
                TeamCheck(I) = True
            Else
                TeamCheck(I) = False
            End If
        Next I

        ' Tab page shown at the end; it stays 0 unless Game Logs sets it to 4.
        Tab = 0

        If lstExtractedReportsHit.SelectedIndex > -1 Then
            Select Case lstExtractedReportsHit.SelectedItem
                Case Is = "Longest Streaks"
                    ExtractedStatsHTMLHitStreak(ToolStripProgressBar1, TextBox1, lblFileName, WebBrowser1, chkPitcherHitting, chkTeamOnly, chkQualifiers, TeamCheck)
                Case Is = "Most in a Game"
                    ExtractedStatsHTMLHitInGame(ToolStripProgressBar1, TextBox1, lblFileName, WebBrowser1, chkPitcherHitting, chkTeamOnly, chkQualifiers, TeamCheck)
                Case Is = "Situational Hitting"
                    ExtractedStatsHTMLHitSituational(ToolStripProgressBar1, TextBox1, lblFileName, WebBrowser1, chkPitcherHitting, chkTeamOnly, chkQualifiers, TeamCheck)
                Case Is = "Over Specified Time Period"
                    ' Element 0 is set to 1 before the schedule button is clicked. The array is
                    ' then passed to the report holding whatever range it has after that click.
                    SchedSetRange(0) = 1
                    tbBtnSchedule.PerformClick()
                    SchedSetRange = SchedSetRange
                    ExtractedStatsHTMLHitTime(ToolStripProgressBar1, TextBox1, lblFileName, tbTxtInfo, WebBrowser1, chkPitcherHitting, chkTeamOnly, chkQualifiers, TeamCheck, SchedSetRange)
                Case Else
                    MsgBox("Please select an option to display")
                    Me.btnGenerateExtracted.Enabled = True
                    Exit Sub
            End Select
        ElseIf lstExtractedReportsPitch.SelectedIndex > -1 Then
            Select Case lstExtractedReportsPitch.SelectedItem
                ' Accepted, but no report is produced; control still reaches the re-enable and tab
                ' switch at the end.
                Case Is = "Longest Streaks"
                Case Else
                    MsgBox("Please select an option to display")
                    Me.btnGenerateExtracted.Enabled = True
                    Exit Sub
            End Select
        ElseIf lstExtractedReportsField.SelectedIndex > -1 Then
        Else
            ' Team reports are checked only when none of the hit, pitch or field lists has a
            ' selection. An item other than the two handled here reaches the end without a
            ' message.
            If lstExtractedReportsTeam.SelectedIndex > -1 Then
                Select Case lstExtractedReportsTeam.SelectedItem
                    Case Is = "Game Results"
                        ExtractedGameResults(TeamCheck)
                    Case Is = "Game Logs"
                        ExtractedGameLog(TeamCheck)
                        Tab = 4
                End Select
            Else
                MsgBox("Please select an option to display")
                Me.btnGenerateExtracted.Enabled = True
                Exit Sub
            End If
        End If

        Me.btnGenerateExtracted.Enabled = True
        TabControl1.SelectedTab = TabControl1.TabPages(Tab)
        tbTxtInfo.Clear()
    End Sub

    ''' <summary>
    ''' Builds CSV game logs for every game involving a checked team and places them in TextBox1.
    ''' </summary>
    Private Sub ExtractedGameLog(ByVal Tm() As Boolean)
        Dim RetVal As String = ""
        Dim CntrM As Short
        Dim CntrC As Short
        Dim TmpText As String = ""

        ToolStripProgressBar2.Maximum = 365

        ' Days run from 1 to 365. For each day, CntrC counts game slots upward from 1.
        For CntrM = 1 To 365
            Application.DoEvents()
            ToolStripProgressBar2.Value = CntrM
            Do
                CntrC += 1
                ' "fail" ends the day by setting CntrC to 0, which stops the inner loop.
                ' "not-played" and an empty result move on to the next slot. Any other value is
                ' used as the path of a stats file.
                RetVal = ExtractSchedStreak(CntrM, CntrC)
                If RetVal = "fail" Then
                    CntrC = 0
                ElseIf RetVal = "not-played" Then
                    CntrC = CntrC
                ElseIf RetVal <> "" Then
                    tbTxtInfo.Text = RetVal
                    ' The log is built from xmlStats, so the found game is loaded first. Only games
                    ' of the checked teams are logged.
                    xmlStats.Load(RetVal)
                    ' Team numbers read from the file index the check array, so a game is logged
                    ' when either side is checked.
                    If Tm(Val(xmlStats.SelectSingleNode("/STATSDATA/VISITTEAM").InnerText)) Or Tm(Val(xmlStats.SelectSingleNode("/STATSDATA/HOMETEAM").InnerText)) Then
                        TmpText &= DisplayGameLogExtendedCSV(RetVal, ToolStripProgressBar1, tbTxtInfo)
                    End If
                End If
            Loop While CntrC <> 0
        Next CntrM

        ' The whole log replaces TextBox1's contents, and the text tab is shown.
        TextBox1.Text = TmpText
        TabControl1.SelectedTab = TabControl1.TabPages(4)
        ToolStripProgressBar1.Value = 0
    End Sub

    ''' <summary>
    ''' Builds an HTML page with one Chart.js bar chart per checked team, one bar per schedule day.
    ''' It writes the page to tmp.htm in the startup folder and shows it in WebBrowser1.
    ''' </summary>
    Private Sub ExtractedGameResults(ByVal Tm() As Boolean)
        Dim CntrC As Short
        Dim CntrG As Short
        Dim CntrM As Short
        Dim CntrD As Short
        Dim CntrD2, CntrD3 As Integer
        Dim CntrC2 As Short
        ' Filled by GetStat; the values in slots 81 and 82 are printed as the pair in each team
        ' heading.
        Dim GmScheduleG(400), GmScheduleL(400) As Integer
        Dim RetVal As String = ""
        Dim Score As String
        Dim HTML_Text1 As String
        Dim FH As Short
        Dim Dly As Integer
        Dim tmp As Short
        ' Per-day values for up to two results a day in columns 0 and 1, indexed by day 1 to 365.
        ' Only column 0 is charted.
        Dim Gm(365, 1) As Integer
        Dim ClickThrough(365, 1) As String
        Dim CntrM2 As Integer
        Dim ClickThroughEvent As String
        Dim NeedDate As Date

        HTML_Text1 = "<HTML>" & vbCrLf & "<TITLE>" & xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE").Attributes("name").InnerText.Trim & " " _
         & xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim & "</TITLE>" & vbCrLf
        HTML_Text1 &= "<HEAD><link rel=""stylesheet"" title=""RENMEFEN BB StyleSheet"" type=""text/css"" href=""BBStyleSheetStats.CSS"">" & vbCrLf
        ' Asks the IE-based WebBrowser control to use its newest document mode, so the canvas
        ' charts can render.
        HTML_Text1 &= "  <meta http-equiv='X-UA-Compatible' content='IE=edge' />" & vbCrLf
        HTML_Text1 &= "  <script type=""text/javascript"" src='Chart.js'></script>" & vbCrLf & "</HEAD>" & vbCrLf

        ' Closing tags, appended after all team sections.
        Score = "</BODY>" & vbCrLf & "</HTML>" & vbCrLf
        FH = FreeFile()                ' Get unused file number.

        ClickThroughEvent = ""

        Dly = 0
        ' CntrM2 holds the first day that produced a result. It is set during the first checked
        ' team's scan and kept for later teams, so their scans and charts start on that day.
        CntrM2 = 0

        HTML_Text1 &= "<BODY>"

        ToolStripProgressBar1.Maximum = 80
        For CntrM = 1 To 80
            Application.DoEvents()
            ToolStripProgressBar1.Value = CntrM
            ' Both arrays are reset for every team so the previous team's values cannot leak into
            ' this chart.
            For CntrG = 0 To 1
                For CntrD = 1 To 365
                    Gm(CntrD, CntrG) = 0
                    ClickThrough(CntrD, CntrG) = ""
                Next CntrD
            Next CntrG

            If Tm(CntrM) = True Then
                GetStat(True, CntrM, GmScheduleG, GmScheduleL, "")
                lblFileName.Text = "Processing " & TeamNames(CntrM) & "..."

                RetVal &= "<H4>" & TeamNames(CntrM) & " " & xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim & " (" & GmScheduleG(81).ToString & "-" _
                 & GmScheduleG(82).ToString & ")</H4>" & vbCrLf
                RetVal &= "<p>" & vbCrLf

                ' For the first checked team the scan covers all 365 days. Later teams start at
                ' CntrM2 and, once Dly has passed CntrM2, end at Dly.
                CntrD2 = 1
                CntrD3 = 365
                If CntrM2 > 0 Then CntrD2 = CntrM2
                If Dly > CntrM2 Then CntrD3 = Dly

                For CntrG = CntrD2 To CntrD3
                    Do
                        ' CntrC counts calls for the day. CntrC2 counts stored results, which fill
                        ' column 0 and then column 1.
                        CntrC += 1
                        ' A return of 10000 ends the day and 20000 is skipped. Any other value is
                        ' stored along with the ClickThroughEvent text set by the call.
                        tmp = ExtractSchedGameResult(CntrG, CntrC, CntrM, ClickThroughEvent)
                        ' Once the first result day is known, a day whose first call already
                        ' returns 10000 adds to Dly while Dly is below CntrM2, and a day with games
                        ' sets it back to 0. On the tenth such day in a row Dly becomes that day
                        ' minus 9. For example, with CntrM2 = 90 and the tenth day at 300, Dly = 291.
                        If CntrM2 > 0 And CntrC = 1 And tmp = 10000 And Dly < CntrM2 Then
                            Dly += 1
                            If Dly = 10 Then
                                Dly = CntrG - 9                     ' oops increment already made
                            End If
                        ElseIf CntrM2 > 0 And CntrC = 1 And Dly < CntrM2 Then
                            Dly = 0
                        End If
                        ' The first day that stores a value becomes CntrM2.
                        If tmp <> 10000 And tmp <> 20000 Then
                            If CntrM2 = 0 Then CntrM2 = CntrG
                            Gm(CntrG, CntrC2) = tmp
                            ClickThrough(CntrG, CntrC2) = ClickThroughEvent
                            CntrC2 += 1
                        End If
                    Loop Until tmp = 10000
                    ' Both counters restart for each day, so slot numbering and storage begin
                    ' again at the first game.
                    CntrC = 0
                    CntrC2 = 0
                Next CntrG

                ' The range is recomputed after the scan because Dly may have changed during it.
                ' Labels, data and colours all use this range so the three arrays line up. For
                ' example, CntrM2 = 90 and Dly = 291 give days 90 to 291, which is 202 entries in
                ' each array.
                CntrD2 = 1
                CntrD3 = 365
                If CntrM2 > 0 Then CntrD2 = CntrM2
                If Dly > CntrM2 Then CntrD3 = Dly

                RetVal &= "<div class=""container"">" & vbCrLf
                ' The canvas id joins the team initials and the team number, so each team's
                ' element and script variable are distinct on the page.
                RetVal &= "  <canvas id=""" & TeamInitials(CntrM) & CntrM.ToString & """ width=""400"" height=""75""></canvas>" & vbCrLf
                RetVal &= "</div>" & vbCrLf

                RetVal &= "<script>" & vbCrLf
                RetVal &= "  var " & TeamInitials(CntrM) & CntrM.ToString & " = document.getElementById('" & TeamInitials(CntrM) & CntrM.ToString & "');" & vbCrLf
                RetVal &= "  var ctx = " & TeamInitials(CntrM) & CntrM.ToString & ".getContext('2d');" & vbCrLf
                RetVal &= "  var myBarChart = new Chart(" & TeamInitials(CntrM) & CntrM.ToString & ", {" & vbCrLf
                RetVal &= "    type:'bar'," & vbCrLf
                RetVal &= "    data:{" & vbCrLf
                RetVal &= "        labels:["
                For CntrG = CntrD2 To CntrD3
                    ' Each label is the day's date from ExtractSchedDay plus the first result's
                    ' click-through text. The last day closes the array.
                    NeedDate = ExtractSchedDay(CntrG)
                    If CntrG <> CntrD3 Then
                        RetVal &= "'" & NeedDate.Month.ToString & "/" & NeedDate.Day.ToString & "/" & NeedDate.Year.ToString & " " & ClickThrough(CntrG, 0).ToString & "',"
                    Else
                        RetVal &= "'" & NeedDate.Month.ToString & "/" & NeedDate.Day.ToString & "/" & NeedDate.Year.ToString & " " & ClickThrough(CntrG, 0).ToString & "']," & vbCrLf
                    End If
                Next CntrG
                RetVal &= "      datasets:[{" & vbCrLf
                RetVal &= "        label:'Score Differential'," & vbCrLf
                RetVal &= "        data:["
                For CntrG = CntrD2 To CntrD3
                    If CntrG <> CntrD3 Then
                        RetVal &= Gm(CntrG, 0).ToString & ","
                    Else
                        ' Bar heights come only from column 0, the first stored result of each
                        ' day; days without a result stay 0 from the reset.
                        RetVal &= Gm(CntrG, 0).ToString & "]," & vbCrLf
                    End If
                Next CntrG
                RetVal &= "        backgroundColor:["
                For CntrG = CntrD2 To CntrD3
                    If CntrG <> CntrD3 Then
                        ' Negative values are drawn crimson; zero and positive values are drawn
                        ' limegreen.
                        If Gm(CntrG, 0) < 0 Then
                            RetVal &= "'crimson',"
                        Else
                            RetVal &= "'limegreen',"
                        End If
                    Else
                        If Gm(CntrG, 0) < 0 Then
                            RetVal &= "'crimson',]," & vbCrLf
                        Else
                            RetVal &= "'limegreen']," & vbCrLf
                        End If
                    End If
                Next CntrG
                RetVal &= "      }]" & vbCrLf
                RetVal &= "    }," & vbCrLf
                RetVal &= "    options:{" & vbCrLf
                RetVal &= "      scales:{" & vbCrLf
                RetVal &= "        xAxes: [{" & vbCrLf
                ' Day labels are hidden on the axis but remain in the data, so Chart.js can still
                ' show them in tooltips.
                RetVal &= "          display: false" & vbCrLf
                RetVal &= "      }]" & vbCrLf
                RetVal &= "    }," & vbCrLf
                RetVal &= "    }" & vbCrLf
                RetVal &= "});" & vbCrLf
                RetVal &= "</script>" & vbCrLf
            End If
        Next CntrM

        ' The full page is assembled in TextBox1 and then written from there.
        TextBox1.Text = HTML_Text1 & vbCrLf & vbCrLf & RetVal & vbCrLf & Score & vbCrLf

        ' CntrM is reused as a retry counter, and -1 marks success. Each exception leaves the
        ' count as it is so the loop tries again. This gives at most 11 attempts (counts 1 to 11)
        ' before it stops without a message.
        CntrM = 0
        Do
            CntrM += 1
            Try
                ' FH is closed first so that a handle left open by an earlier failed attempt does
                ' not block reopening the file.
                FileClose(FH)
                FileOpen(FH, Application.StartupPath & "\tmp.htm", OpenMode.Output, OpenAccess.Write)
                Print(FH, TextBox1.Text)                 ' Send text to file.
                FileClose(FH)
                ' The stylesheet and Chart.js are referenced by relative paths, so they are
                ' resolved against the startup folder where tmp.htm is written.
                WebBrowser1.Navigate(Application.StartupPath & "\tmp.htm")
                WebBrowser1.BringToFront()
                CntrM = -1
            Catch exc As Exception
                CntrM = CntrM
            End Try
        Loop Until CntrM = -1 Or CntrM > 10

        tbTxtInfo.Text = ""
        ToolStripProgressBar1.Value = 0
    End Sub

    ''' <summary>
    ''' Serves both the full and mini next buttons. The clicked button's Tag decides which display
    ''' is opened.
    ''' </summary>
    Private Sub tbBtnBoxNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbBtnBoxNext.Click, tbBtnBoxMiniNext.Click
        Dim AwayTeam, HomeTeam As Short

        ' find first generic "ShowBox"
        ShowBox(SchedCurrentRecord)
        ' loop to find next game game pre-generated
        Do
            ' Moves to the next game. Past SchedGameLast it moves to game 1 of the next day,
            ' capped at day 365, and shows that day.
            SchedCurrentGame += 1
            If SchedCurrentGame > SchedGameLast Then
                SchedCurrentRecord += 1
                SchedCurrentGame = 1
                If SchedCurrentRecord > 365 Then SchedCurrentRecord = 365
                ShowBox(SchedCurrentRecord)
            End If
            ' Only games with a stored stats file that exists on disk are considered. The away and
            ' home team numbers come from the xmlBB schedule for this day and game.
            If SchedStorage(SchedCurrentGame) <> "" Then
                StatsFile = SchedStorage(SchedCurrentGame)
                If IO.File.Exists(StatsFile) Then
                    xmlStats.Load(StatsFile)
                    AwayTeam = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & SchedCurrentRecord & "]/GAME[" & SchedCurrentGame & "]").Attributes("VIS").InnerText.Trim)
                    HomeTeam = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & SchedCurrentRecord & "]/GAME[" & SchedCurrentGame & "]").Attributes("HOM").InnerText.Trim)
                    If AwayTeam = TeamCurrentRecord Or HomeTeam = TeamCurrentRecord Then
                        ' A Tag of "Box" opens the full stats display; any other Tag opens the
                        ' mini box score.
                        If sender.tag = "Box" Then
                            mnuDisplayStats.PerformClick()                  ' simulate click
                        Else
                            tbBtnMiniBoxScore.PerformClick()
                        End If
                        Exit Do
                    End If
                End If
            End If
        Loop While SchedCurrentRecord < 365
    End Sub

End Class
