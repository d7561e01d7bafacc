' Builds HTML reports for the stats form and shows them in WebBrowser1, and handles saving, menu
' enabling and team selection. The mini box score passes StatsFile to DisplayGameMiniBox2 and
' keeps the returned HTML in TextBox1. The three leader handlers read the shared xmlBB document
' into a per-player totals array and a per-team array, and pass both to the DisplayLd* builders.
' Each handler wraps the result in an HTML page, writes it to a temp file under the startup
' folder, and then navigates WebBrowser1 to it. Save As depends on the selected tab and on
' TextBox1 or WebBrowser1 holding the latest output. The selection buttons map team slots 1 to 80
' onto lstTeams items 0 to 79.
Imports System.IO
Imports System.Drawing.Printing
Imports System.Xml

Partial Public Class frmStats
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Needs StatsFile to point to an existing file. The progress bar runs on a scale of 8, and
    ''' DisplayGameMiniBox2 receives the bar and the info box so it can update them while it works.
    ''' </summary>
    Private Sub tbBtnMiniBoxScore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbBtnMiniBoxScore.Click
        Dim Counter As Int16
        Dim retString As String
        Dim File As Int16
        retString = ""
        ' FreeFile is called once, so every retry below reuses the same file number.
        File = FreeFile()

        ToolStripProgressBar1.Maximum = 8
        ToolStripProgressBar1.Value = 1
        If IO.File.Exists(StatsFile) = False Then
            tbTxtInfo.Text = "Please select a game stat file, first."
            ToolStripProgressBar1.Value = 0
            Exit Sub
        End If
        tbTxtInfo.Clear()
        ' The HTML goes into TextBox1 as well as the temp file, so Save As on tab 4 can write it
        ' out later.
        retString = DisplayGameMiniBox2(StatsFile, ToolStripProgressBar1, tbTxtInfo)
        TextBox1.Text = retString
        ' Counter starts at 0, so the loop makes at most 11 attempts. A success sets Counter to
        ' -1, and the info message appears only after the 11th failure.
        Do
            Counter = Counter + 1
            Try
                ' tmpp.htm is a separate file from the tmp.htm used by the leader reports, so the
                ' two kinds of output do not overwrite each other.
                FileOpen(File, Application.StartupPath & "\tmpp.htm", OpenMode.Output, OpenAccess.Write, OpenShare.Default)
                Print(File, TextBox1.Text)
                FileClose(File)
                ToolStripProgressBar1.Value = 1

                WebBrowser1.Navigate(Application.StartupPath & "\tmpp.htm")
                WebBrowser1.BringToFront()
                Counter = -1
            Catch ex As Exception
                If Counter > 10 Then
                    tbTxtInfo.Text = "Unable to display box"
                End If
            End Try
        Loop While Counter <> -1 And Counter <= 10
        ToolStripProgressBar1.Value = 0
    End Sub
    ''' <summary>
    ''' The three league menu handlers pass False to their display routines, and all their work
    ''' happens there.
    ''' </summary>
    Private Sub HittingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HittingToolStripMenuItem.Click
        DisplayLgBatting(False)
    End Sub

    Private Sub PitchingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PitchingToolStripMenuItem.Click
        DisplayLgPitching(False)
    End Sub

    Private Sub FieldingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FieldingToolStripMenuItem.Click
        DisplayLgFielding(False)
    End Sub
    ''' <summary>
    ''' Builds the batting leaders page from two sections. Every player's TOTAL values are copied
    ''' into PlayerTotals, each team's value at index 71 goes into ldrTotals, and both arrays are
    ''' handed to DisplayLdBatting1 and DisplayLdBatting2.
    ''' </summary>
    Private Sub HittingToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HittingToolStripMenuItem1.Click
        Dim File As Int16
        Dim Player, I, Counter As Short
        Dim tmpElement As System.Xml.XmlElement
        Dim retString, thisTeam, TeamLdrString As String
        Dim PlayerHdr, PlayerTrl As String
        File = FreeFile()
        ' Rows run 0 to PlayerLast, with row 0 unused. Columns 0 to 400 hold the values
        ' TildaParser returns for each index of the player's TOTAL text. Column 401 holds the
        ' matched team index from 1 to 80, or stays 0 when no TeamInitials entry matches.
        Dim PlayerTotals(PlayerLast, 401) As Short
        ' Indexes 1 to 80 line up with TEAM[1] to TEAM[80]; index 0 stays 0.
        Dim ldrTotals(80) As Short
        retString = ""
        TeamLdrString = ""
        thisTeam = ""
        ' The stylesheet and sorttable.js are relative links, so they resolve against the folder
        ' of the written tmp.htm, which is the startup path.
        PlayerHdr = "<HTML>" & vbCrLf & "<TITLE>" & xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE").Attributes("name").InnerText.Trim & " " & _
            xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim & " Leaders</TITLE>" & vbCrLf & _
            "<HEAD><link rel=""stylesheet"" title=""SBL BB StyleSheet"" type=""text/css"" href=""BBStyleSheetStats.CSS"">" & _
            "<H3>" & xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE").Attributes("name").InnerText.Trim & _
            " " & xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim & " Batting</H3>" & vbCrLf & _
            "<script src='sorttable.js'></script></HEAD>" & vbCrLf & "<BODY>"
        PlayerTrl = "</BODY>" & vbCrLf & "</HTML>" & vbCrLf

        tbTxtInfo.Text = "Sorting Leaders..."
        ToolStripProgressBar1.Maximum = 80
        'STATS AB is 71 in team totals
        For I = 1 To 80
            ' DoEvents lets the progress bar repaint and the form respond during the 80 XPath
            ' lookups. It also lets other events run in the middle of this handler.
            Application.DoEvents()
            ToolStripProgressBar1.Value = I
            tmpElement = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/TEAMDATA/TEAM[" & I & "]/STATS")
            ' Val converts the returned text to a number, which is then narrowed into a Short
            ' slot; non-numeric text gives 0.
            ldrTotals(I) = Val(TildaParser(tmpElement.InnerText.Trim, 400, 71))
        Next I
        ToolStripProgressBar1.Value = 0
        ToolStripProgressBar1.Maximum = PlayerLast
        For Player = 1 To PlayerLast
            Application.DoEvents()
            ToolStripProgressBar1.Value = Player
            'get player information from player data
            For I = 1 To 80
                ' Scans team slots in order and keeps the first whose initials equal the player's
                ' trimmed team attribute. The attribute is re-read on every pass, whereas the
                ' pitching and fielding handlers read the element once.
                If TeamInitials(I) = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & Player & "]").Attributes("team").InnerText.Trim Then
                    PlayerTotals(Player, 401) = I
                    thisTeam = TeamInitials(I)
                    Exit For
                End If
            Next I
            'get player information from team totals
            tmpElement = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & Player & "]/TOTAL")
            ' A player without a TOTAL child keeps an all-zero row, apart from the team index in
            ' column 401.
            If Not tmpElement Is Nothing Then

                retString = tmpElement.InnerText.Trim
                ' Only rows with a nonzero value at index 71 are filled. For example, a TOTAL
                ' whose index 71 parses to 0 leaves columns 0 to 400 at zero, and the leader
                ' builders then see that player as having nothing recorded.
                If Val(TildaParser(retString, 400, 71)) <> 0 Then
                    ' Each of the 401 indexes calls TildaParser on the whole string again, so the
                    ' cost per player grows with the string length.
                    For I = 0 To 400
                        PlayerTotals(Player, I) = TildaParser(retString, 400, I)
                    Next I
                End If
            End If
        Next Player
        ToolStripProgressBar1.Value = 0
        ' The table rows come entirely from the builders. The hitting page adds the second
        ' builder's output inside an extra tr, which the pitching and fielding pages do not have.
        TeamLdrString += "<table width='95%'>" & vbCrLf
        ' chkQualifiers.Checked is passed through unchanged, so the checkbox takes effect only
        ' inside the builders.
        TeamLdrString += DisplayLdBatting1(ToolStripProgressBar1, chkQualifiers.Checked, PlayerTotals, ldrTotals)
        TeamLdrString += "<tr>" & vbCrLf
        TeamLdrString += DisplayLdBatting2(ToolStripProgressBar1, chkQualifiers.Checked, PlayerTotals, ldrTotals)
        TeamLdrString += "</tr>" & vbCrLf
        TeamLdrString += "<tr><tfoot>"
        ' The footer spans 24 columns and takes its year from the clock at build time.
        TeamLdrString += "<td colspan='24' class=""b"">&#x24D2; " & Date.Now.Year.ToString & " Sample Ballpark Labs</td>"
        TeamLdrString += "</tfoot></tr>"
        TeamLdrString += "</table>" & vbCrLf
        ' Header and trailer are added last, so PlayerHdr's head and body tags enclose the table.
        TeamLdrString = PlayerHdr & TeamLdrString & PlayerTrl
        Counter = 0
        ' This has the same retry scheme as the mini box score: up to 11 write attempts, with
        ' Counter set to -1 on success. Every leader report writes to the same tmp.htm, so each
        ' new report replaces the last.
        Do
            Counter = Counter + 1
            Try
                FileOpen(File, Application.StartupPath & "\tmp.htm", OpenMode.Output, OpenAccess.Write, OpenShare.Default)
                Print(File, TeamLdrString)
                FileClose(File)
                WebBrowser1.Navigate(Application.StartupPath & "\tmp.htm")
                WebBrowser1.BringToFront()
                Counter = -1
            Catch ex As Exception
                ' The message box appears only once the attempts run out; earlier failures are
                ' retried silently.
                If Counter > 10 Then
                    MsgBox("Program cannot load tmp.htm file at this time.")
                End If
            End Try
        Loop Until Counter > 10 Or Counter = -1
        ToolStripProgressBar1.Value = 0
        tbTxtInfo.Text = ""
    End Sub
    ''' <summary>
    ''' Follows the same steps as the batting handler, but the page has a single DisplayLdPitching1
    ''' section and a Pitching heading.
    ''' </summary>
    Private Sub PitchingToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PitchingToolStripMenuItem1.Click
        Dim File As Int16
        Dim Player, I, Counter As Short
        Dim tmpElement As System.Xml.XmlElement
        Dim retString, thisTeam, TeamLdrString As String
        Dim PlayerHdr, PlayerTrl As String
        File = FreeFile()
        Dim PlayerTotals(PlayerLast, 401) As Short
        Dim ldrTotals(80) As Short
        retString = ""
        TeamLdrString = ""
        thisTeam = ""
        PlayerHdr = "<HTML>" & vbCrLf & "<TITLE>" & xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE").Attributes("name").InnerText.Trim & " " & _
            xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim & " Leaders</TITLE>" & vbCrLf & _
            "<HEAD><link rel=""stylesheet"" title=""SBL BB StyleSheet"" type=""text/css"" href=""BBStyleSheetStats.CSS"">" & _
            "<H3>" & xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE").Attributes("name").InnerText.Trim & _
            " " & xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim & " Pitching</H3>" & vbCrLf & _
            "<script src='sorttable.js'></script></HEAD>" & vbCrLf & "<BODY>"
        PlayerTrl = "</BODY>" & vbCrLf & "</HTML>" & vbCrLf

        tbTxtInfo.Text = "Sorting Leaders..."
        ToolStripProgressBar1.Maximum = 80
        'STATS AB is 71 in team totals
        For I = 1 To 80
            Application.DoEvents()
            ToolStripProgressBar1.Value = I
            tmpElement = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/TEAMDATA/TEAM[" & I & "]/STATS")
            ldrTotals(I) = Val(TildaParser(tmpElement.InnerText.Trim, 400, 71))
        Next I
        ToolStripProgressBar1.Value = 0
        ToolStripProgressBar1.Maximum = PlayerLast
        For Player = 1 To PlayerLast
            Application.DoEvents()
            ToolStripProgressBar1.Value = Player
            ' The STATS element is fetched once per player so the team scan below reads its
            ' attribute without repeating the XPath query.
            tmpElement = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & Player & "]")
            'get player information from player data
            For I = 1 To 80
                ' GetAttribute returns an empty string when the attribute is absent, so such a
                ' player matches no team unless a TeamInitials slot is empty.
                If TeamInitials(I) = tmpElement.GetAttribute("team").Trim Then
                    PlayerTotals(Player, 401) = I
                    thisTeam = TeamInitials(I)
                    Exit For
                End If
            Next I
            'get player information from team totals
            tmpElement = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & Player & "]/TOTAL")
            If Not tmpElement Is Nothing Then

                retString = tmpElement.InnerText.Trim
                If Val(TildaParser(retString, 400, 71)) <> 0 Then
                    For I = 0 To 400
                        PlayerTotals(Player, I) = TildaParser(retString, 400, I)
                    Next I
                End If
            End If
        Next Player
        ToolStripProgressBar1.Value = 0
        TeamLdrString += "<table width='95%'>" & vbCrLf
        TeamLdrString += DisplayLdPitching1(ToolStripProgressBar1, chkQualifiers.Checked, PlayerTotals, ldrTotals)
        ' No extra tr section follows the single builder call, unlike the batting page.
        TeamLdrString += "<tr><tfoot>"
        TeamLdrString += "<td colspan='24' class=""b"">&#x24D2; " & Date.Now.Year.ToString & " Sample Ballpark Labs</td>"
        TeamLdrString += "</tfoot></tr>"
        TeamLdrString += "</table>" & vbCrLf
        TeamLdrString = PlayerHdr & TeamLdrString & PlayerTrl
        Counter = 0
        Do
            Counter = Counter + 1
            Try
                FileOpen(File, Application.StartupPath & "\tmp.htm", OpenMode.Output, OpenAccess.Write, OpenShare.Default)
                Print(File, TeamLdrString)
                FileClose(File)
                WebBrowser1.Navigate(Application.StartupPath & "\tmp.htm")
                WebBrowser1.BringToFront()
                Counter = -1
            Catch ex As Exception
                If Counter > 10 Then
                    MsgBox("Program cannot load tmp.htm file at this time.")
                End If
            End Try
        Loop Until Counter > 10 Or Counter = -1
        ToolStripProgressBar1.Value = 0
        tbTxtInfo.Text = ""
    End Sub
    ''' <summary>
    ''' Follows the same steps as the pitching handler, with DisplayLdFielding1 and a Fielding
    ''' heading. The team-level values are still taken from index 71 of each team's STATS.
    ''' </summary>
    Private Sub FieldingToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FieldingToolStripMenuItem1.Click
        Dim File As Int16
        Dim Player, I, Counter As Short
        Dim tmpElement As System.Xml.XmlElement
        Dim retString, thisTeam, TeamLdrString As String
        Dim PlayerHdr, PlayerTrl As String
        File = FreeFile()
        Dim PlayerTotals(PlayerLast, 401) As Short
        Dim ldrTotals(80) As Short
        retString = ""
        TeamLdrString = ""
        thisTeam = ""
        PlayerHdr = "<HTML>" & vbCrLf & "<TITLE>" & xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE").Attributes("name").InnerText.Trim & " " & _
            xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim & " Leaders</TITLE>" & vbCrLf & _
            "<HEAD><link rel=""stylesheet"" title=""SBL BB StyleSheet"" type=""text/css"" href=""BBStyleSheetStats.CSS"">" & _
            "<H3>" & xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE").Attributes("name").InnerText.Trim & _
            " " & xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim & " Fielding</H3>" & vbCrLf & _
            "<script src='sorttable.js'></script></HEAD>" & vbCrLf & "<BODY>"
        PlayerTrl = "</BODY>" & vbCrLf & "</HTML>" & vbCrLf

        tbTxtInfo.Text = "Sorting Leaders..."
        ToolStripProgressBar1.Maximum = 80
        'STATS AB is 71 in team totals
        For I = 1 To 80
            Application.DoEvents()
            ToolStripProgressBar1.Value = I
            tmpElement = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/TEAMDATA/TEAM[" & I & "]/STATS")
            ldrTotals(I) = Val(TildaParser(tmpElement.InnerText.Trim, 400, 71))
        Next I
        ToolStripProgressBar1.Value = 0
        ToolStripProgressBar1.Maximum = PlayerLast
        For Player = 1 To PlayerLast
            Application.DoEvents()
            ToolStripProgressBar1.Value = Player
            tmpElement = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & Player & "]")
            'get player information from player data
            For I = 1 To 80
                If TeamInitials(I) = tmpElement.GetAttribute("team").Trim Then
                    PlayerTotals(Player, 401) = I
                    thisTeam = TeamInitials(I)
                    Exit For
                End If
            Next I
            'get player information from team totals
            tmpElement = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & Player & "]/TOTAL")
            If Not tmpElement Is Nothing Then

                retString = tmpElement.InnerText.Trim
                If Val(TildaParser(retString, 400, 71)) <> 0 Then
                    For I = 0 To 400
                        PlayerTotals(Player, I) = TildaParser(retString, 400, I)
                    Next I
                End If
            End If
        Next Player
        ToolStripProgressBar1.Value = 0
        TeamLdrString += "<table width='95%'>" & vbCrLf
        TeamLdrString += DisplayLdFielding1(ToolStripProgressBar1, chkQualifiers.Checked, PlayerTotals, ldrTotals)
        TeamLdrString += "<tr><tfoot>"
        TeamLdrString += "<td colspan='24' class=""b"">&#x24D2; " & Date.Now.Year.ToString & " Sample Ballpark Labs</td>"
        TeamLdrString += "</tfoot></tr>"
        TeamLdrString += "</table>" & vbCrLf
        TeamLdrString = PlayerHdr & TeamLdrString & PlayerTrl
        Counter = 0
        Do
            Counter = Counter + 1
            Try
                FileOpen(File, Application.StartupPath & "\tmp.htm", OpenMode.Output, OpenAccess.Write, OpenShare.Default)
                Print(File, TeamLdrString)
                FileClose(File)
                WebBrowser1.Navigate(Application.StartupPath & "\tmp.htm")
                WebBrowser1.BringToFront()
                Counter = -1
            Catch ex As Exception
                If Counter > 10 Then
                    MsgBox("Program cannot load tmp.htm file at this time.")
                End If
            End Try
        Loop Until Counter > 10 Or Counter = -1
        ToolStripProgressBar1.Value = 0
        tbTxtInfo.Text = ""
    End Sub
    Private Sub GameLogToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GameLogToolStripMenuItem.Click
        GameLog()
    End Sub
    ''' <summary>
    ''' Chooses the default type and file name from the selected tab. Tab 4 is text output and tab 0
    ''' is the browser; the other tabs have the menu disabled by TabControl1_SelectedIndexChanged.
    ''' </summary>
    Private Sub mnuSaveAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSaveAs.Click
        Dim Filehdr, FileType As String
        Dim TabPage As Integer
        TabPage = TabControl1.SelectedIndex
        Filehdr = ""
        If TabPage = 4 Then
            ' A quote-comma-quote sequence marks the text as CSV. For example, text containing
            ' "A","B" gives CSV, and plain text without that sequence gives TXT.
            If InStr(TextBox1.Text, Chr(34) & "," & Chr(34), vbBinaryCompare) > 0 Then
                Filehdr = "CSV"
            Else
                Filehdr = "TXT"
            End If
        ElseIf TabPage = 0 Then
            Filehdr = "HTM"
        End If
        ' The filter order fixes the index mapping below: 1 is TXT, 2 is CSV and 3 is HTM, since
        ' FilterIndex counts from 1.
        SaveFileDialog1.Filter = "TXT file|*.TXT|CSV file|*.CSV|HTML file|*.HTM"
        SaveFileDialog1.Title = "Save File"
        ' If Filehdr is still empty, the suggested name ends in a bare dot and the Case Else picks
        ' the HTML filter.
        SaveFileDialog1.FileName = NetFileID & "." & Filehdr
        FileType = Filehdr
        Select Case FileType
            Case "TXT"
                SaveFileDialog1.FilterIndex = 1
            Case "CSV"
                SaveFileDialog1.FilterIndex = 2
            Case Else
                SaveFileDialog1.FilterIndex = 3
        End Select
        ' Cancelling the dialog skips everything, and an empty name returns without writing.
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            If SaveFileDialog1.FileName = "" Then
                Exit Sub
            End If
            ' The branch follows Filehdr, the tab-based choice, not the extension picked in the
            ' dialog. For example, choosing the TXT filter on tab 0 still writes the browser HTML.
            If Filehdr = "HTM" Then
                Try
                    ' Tab 0 saves the HTML the browser currently holds.
                    My.Computer.FileSystem.WriteAllText(SaveFileDialog1.FileName, WebBrowser1.DocumentText, False)
                Catch ex As Exception
                    MsgBox(ex.ToString)
                End Try
            ElseIf Filehdr = "PDF" Then

            Else
                Try
                    ' On tab 4 it writes the raw text of TextBox1, which for the mini box score is
                    ' the same HTML that went into tmpp.htm.
                    My.Computer.FileSystem.WriteAllText(SaveFileDialog1.FileName, TextBox1.Text, False)
                Catch ex2 As Exception
                    MsgBox(ex2.ToString)
                End Try
            End If
        End If
    End Sub
    ''' <summary>
    ''' Keeps Save As available only on tabs 0 and 4, which are the only tabs mnuSaveAs_Click treats
    ''' as having savable content.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        Dim TabPage As Integer
        TabPage = TabControl1.SelectedIndex
        If TabPage = 4 Or TabPage = 0 Then
            'enable mnuSaveAs
            mnuSaveAs.Enabled = True
        Else
            mnuSaveAs.Enabled = False
        End If
    End Sub


    Private Sub tbBtnGameLogExtendedHTML_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbBtnGameLogExtendedHTML.Click
        GameLogExtended()
    End Sub

    Private Sub tbBtnGameLogExtendedCSV_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbBtnGameLogExtendedCSV.Click
        GameLogExtendedCSV()
    End Sub
    Private Sub mnuDeleteFiles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDeleteFiles.Click
        DeleteAllFiles()
    End Sub
    ''' <summary>
    ''' Sets every listed toolbar button, four menu items and the team combo box to the same state
    ''' in one call.
    ''' </summary>
    Private Sub EnableButtons(ByVal x As Boolean)
        tbBtnBoxScore.Enabled = x
        tbBtnCompile.Enabled = x
        tbBtnExit.Enabled = x
        tbBtnGameLog.Enabled = x
        tbBtnGameLogExtendedCSV.Enabled = x
        tbBtnGameLogExtendedHTML.Enabled = x
        tbBtnLgLeaders.Enabled = x
        tbBtnLgStats.Enabled = x
        tbBtnMiniBoxScore.Enabled = x
        tbBtnOpenFile.Enabled = x
        tbBtnPrint.Enabled = x
        tbBtnPrintPreview.Enabled = x
        tbBtnSeasonStats.Enabled = x
        tbBtnStandings.Enabled = x
        MenuItem1.Enabled = x
        MenuItem2.Enabled = x
        MenuItem4.Enabled = x
        MenuItem5.Enabled = x
        tbCboTeams.Enabled = x
    End Sub
    ''' <summary>
    ''' Checks only slots whose TeamNames entry is non-empty and unchecks the rest, so unused team
    ''' slots never stay selected.
    ''' </summary>
    Private Sub tbBtnSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbBtnSelectAll.Click
        ' Team slot D is lstTeams item D-1, which assumes the list holds at least 80 items.
        For D As Int16 = 1 To 80
            If TeamNames(D) <> "" Then
                lstTeams.Items(D - 1).Checked = True
            Else
                lstTeams.Items(D - 1).Checked = False
            End If
        Next D
    End Sub

    ''' <summary>
    ''' Clears all 80 items without regard to team names.
    ''' </summary>
    Private Sub tbBtnSelectNone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbBtnSelectNone.Click
        For D As Int16 = 1 To 80
            lstTeams.Items(D - 1).Checked = False
        Next D
    End Sub

    ''' <summary>
    ''' Clears every item first through the Select None handler, so only teams 1 to 40 with names
    ''' end up checked.
    ''' </summary>
    Private Sub tbBtnSelectLg1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbBtnSelectLg1.Click
        tbBtnSelectNone.PerformClick()
        For D As Int16 = 1 To 40
            If TeamNames(D) <> "" Then
                lstTeams.Items(D - 1).Checked = True
            Else
                lstTeams.Items(D - 1).Checked = False
            End If
        Next D
    End Sub

    ''' <summary>
    ''' Same as the first-league button for slots 41 to 80, meaning list items 40 to 79.
    ''' </summary>
    Private Sub tbBtnSelectLg2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbBtnSelectLg2.Click
        tbBtnSelectNone.PerformClick()
        For D As Int16 = 41 To 80
            If TeamNames(D) <> "" Then
                lstTeams.Items(D - 1).Checked = True
            Else
                lstTeams.Items(D - 1).Checked = False
            End If
        Next D
    End Sub
End Class
