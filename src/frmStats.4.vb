' Handles the stats form's commands: opening a game stat file and checking its season against the
' open league data, editing the style sheet in a text box laid over the browser, showing box
' scores and season stats in WebBrowser1, resetting the season, and printing. Most work goes to
' the stuff object, which is handed the progress bar and info box so it can report as it runs.
' Shared fields link the handlers: opening a file sets StatsFile before the box-score buttons read
' it, and picking a team sets TeamCurrentRecord before the player editors use it. The editors work
' on 401-slot stat arrays in which most batting figures sit in a left slot and a right slot 100
' apart, and the totals shown are sums of those slots.
Imports System.Xml.XPath
Imports System.IO
Imports System.Drawing.Printing
Partial Public Class frmStats
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads a game file into xmlStats and accepts it only if its SEASON text matches the league's
    ''' SEASON text in xmlBB. On any rejection StatsFile is cleared, so the box-score handler then
    ''' finds no file and asks for one.
    ''' </summary>
    Private Sub mnuOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbBtnOpenFile.Click, mnuOpen.Click
        Dim scratchpath As String
        Dim expectedSeason As String
        ' Read before the dialog opens, so a league document without a SEASON node raises outside
        ' the Try below.
        expectedSeason = xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim()
        OpenFileDialog1.Filter = "Game Stat File (*.XGS)|*.XGS|Game In Progress File (*.XGM)|*.XGM|Compiled Stat Files (*.XGC)|*XGC"
        OpenFileDialog1.FilterIndex = 1
        ' The file name is preset to the first filter's wildcard so the dialog opens listing only
        ' .XGS files.
        OpenFileDialog1.FileName = "*.XGS"
        OpenFileDialog1.InitialDirectory = FilePath & LeagueName & "\Games\"
        OpenFileDialog1.RestoreDirectory = True

        If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            StatsFile = OpenFileDialog1.FileName

            If File.Exists(StatsFile) Then
                lblFileName.Text = StatsFile
                Me.Cursor = Cursors.WaitCursor
                Try
                    xmlStats.Load(StatsFile)
                    ' NETFILEID is stored before the season check, so NetFileID keeps this file's
                    ' value even when the season does not match.
                    NetFileID = xmlStats.SelectSingleNode("/STATSDATA/NETFILEID").InnerText.Trim()
                    scratchpath = xmlStats.SelectSingleNode("/STATSDATA/SEASON").InnerText.Trim()
                    ' Both values are trimmed, so whitespace around the SEASON text does not cause
                    ' a mismatch; any other difference in the text does.
                    If expectedSeason <> scratchpath Then
                        MsgBox("The season listing for this game does not match the season file open.")
                        StatsFile = ""
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If
                Catch ex As Exception
                    ' Reached when the XML cannot be loaded and also when a required node is
                    ' missing, since calling InnerText on a missing node throws.
                    MsgBox("This file appears to be corrupt.")
                    StatsFile = ""
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End Try
            Else
                Exit Sub
            End If
        End If
        ' Reached after a successful load and also when the dialog is cancelled, so the mini box
        ' score is rebuilt from whatever StatsFile already holds.
        tbBtnMiniBoxScore.PerformClick()
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Shows the contents of CSSFile for editing by sizing TextBox1 to WebBrowser1's width, height
    ''' and top and bringing it to the front. A read error is shown in the same box in place of the
    ''' sheet.
    ''' </summary>
    Private Sub mnuOpenStyleSheet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpenStyleSheet.Click
        Dim MyReader As System.IO.StreamReader
        Try
            ' create a reader and open the file 
            MyReader = New System.IO.StreamReader(CSSFile)
            ' read it all 
            TextBox1.Text = MyReader.ReadToEnd
            'close file
            MyReader.Close()
        Catch ex As System.Exception
            ' The exception text takes the place of the file contents, so saving right away would
            ' write that message to CSSFile.
            TextBox1.Text = ex.Message
        End Try
        TextBox1.Width = WebBrowser1.Width
        TextBox1.Height = WebBrowser1.Height
        TextBox1.Top = WebBrowser1.Top
        TextBox1.BringToFront()
    End Sub
    ''' <summary>
    ''' Writes TextBox1's text to CSSFile through the VB file-number API. Output mode creates the
    ''' file or overwrites it. Print adds no line break at the end, so the file holds exactly the
    ''' box text.
    ''' </summary>
    Private Sub mnuSaveStyleSheet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSaveStyleSheet.Click
        Dim fnReader As Integer
        ' fnReader is a new local here, so this test sees 0 and the FileClose is skipped.
        If fnReader <> 0 Then FileClose(fnReader)
        fnReader = FreeFile()
        Try
            FileOpen(fnReader, CSSFile, OpenMode.Output, OpenAccess.Write)
            ' Print data to the file. 
            Print(fnReader, TextBox1.Text)
            FileClose(fnReader)
        Catch ex As System.Exception
            ' On failure the editor stays in front, so the text the user typed is not hidden.
            MsgBox(ex.Message)
            Exit Sub
        End Try
        ' The editor is hidden once the save succeeds.
        TextBox1.SendToBack()
    End Sub
    ''' <summary>
    ''' Hides the style-sheet editor behind the browser without saving, so unsaved edits stay in
    ''' TextBox1 until it is next filled.
    ''' </summary>
    Private Sub mnuSSHide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSSHide.Click
        TextBox1.SendToBack()
    End Sub
    Private Sub CompileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CompileToolStripMenuItem.Click, mnuCompile.Click
        ' Compiles with the progress bar and info box for feedback. False and 1 are passed
        ' unchanged to stuff.Compile.
        stuff.Compile(ToolStripProgressBar1, tbTxtInfo, False, 1)
    End Sub
    ''' <summary>
    ''' Builds the box-score HTML for StatsFile, writes it to tmpp.htm in the startup folder and
    ''' points the browser at that file. The HTML is also put in TextBox1, and the file is written
    ''' from there.
    ''' </summary>
    Private Sub mnuDisplayStats_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuDisplayStats.Click, tbBtnBoxScore.Click
        Dim x As Short
        Dim html As String = ""
        ' One file number is taken once and reused for every write attempt in the loop below.
        Dim filenum As Short = CShort(FreeFile())
        'stats
        ToolStripProgressBar1.Maximum = 8
        ToolStripProgressBar1.Value = 1
        'what is open
        If Not File.Exists(StatsFile) Then
            tbTxtInfo.Text = "Please select a game stat file, first."
            ToolStripProgressBar1.Value = 0
            Exit Sub
        End If
        tbTxtInfo.Clear()

        'show stats
        html = stuff.DisplayGameStats(StatsFile, ToolStripProgressBar1, tbTxtInfo)
        TextBox1.Text = html
        'put on webbrowser tab
        Do
            x = CShort(x + 1)
            Try
                FileOpen(filenum, Application.StartupPath & "\tmpp.htm", OpenMode.Output, OpenAccess.Write)
                Print(filenum, TextBox1.Text)
                FileClose(filenum)
                WebBrowser1.Navigate(Application.StartupPath & "\tmpp.htm")
                WebBrowser1.BringToFront()
                x = -1
            Catch ex As Exception
                ' Only the last failed attempt sets this message; earlier failures retry with no
                ' message.
                If x > 10 Then tbTxtInfo.Text = "Unable to display box"
            End Try
        Loop Until ((x = -1) Or x > 10)
        ToolStripProgressBar1.Value = 0
    End Sub
    ''' <summary>
    ''' Rebuilds the season stats page using the three check boxes as options, then switches to the
    ''' first tab and clears the info box.
    ''' </summary>
    Private Sub mnuShowStats_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuShowStats.Click, tbBtnSeasonStats.Click
        stuff.ShowStatsHTML(ToolStripProgressBar1, TextBox1, WebBrowser1, chkPitcherHitting, chkTeamOnly, chkAllTeamPlayers)
        TabControl1.SelectedTab = TabControl1.TabPages(0)
        tbTxtInfo.Clear()
    End Sub
    ''' <summary>
    ''' Switches the form to the chosen team: sets TeamCurrentRecord, colours the name box with the
    ''' team's colours, blanks the stat boxes, fills the player and pitcher lists and refreshes
    ''' season stats.
    ''' </summary>
    Private Sub tbCboTeams_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbCboTeams.SelectedIndexChanged
        Dim fg, bg As Integer
        ' SelectedIndex is -1 when nothing is selected, so this exits before any lookup.
        If tbCboTeams.SelectedIndex + 1 < 1 Then Exit Sub
        ' Combo index 0 becomes record 1, which matches XPath's 1-based TEAMDATA[n] position. For
        ' example, the third entry reads TEAMDATA[3].
        TeamCurrentRecord = CShort(tbCboTeams.SelectedIndex + 1)
        ' Val turns a non-numeric colour value into 0. FromWin32 reads each integer as a Win32
        ' COLORREF, with red in the low byte.
        fg = CInt(Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/FGKOLOR").InnerText.Trim()))
        bg = CInt(Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/BGKOLOR").InnerText.Trim()))

        tbTxtTeamName.BackColor = ColorTranslator.FromWin32(bg)
        tbTxtTeamName.ForeColor = ColorTranslator.FromWin32(fg)
        tbTxtTeamName.Text = tbCboTeams.Text

        Dim p As Control
        Dim t As TextBox
        Dim pit As Control
        Dim mt As Control


        ' Blanks every TextBox in the three stat panels. InStr returns the match position, so any
        ' nonzero result counts as True for a type name containing "TextBox".
        For Each p In TableLayoutPanel1.Controls
            If InStr(p.GetType.ToString, "TextBox") Then
                t = CType(p, System.Windows.Forms.TextBox)
                t.Text = ""
            End If
        Next p
        For Each pit In TableLayoutPanel3.Controls
            If InStr(pit.GetType.ToString, "TextBox") Then
                t = CType(pit, System.Windows.Forms.TextBox)
                t.Text = ""
            End If
        Next pit
        For Each mt In TableLayoutPanel5.Controls
            If InStr(mt.GetType.ToString, "TextBox") Then
                t = CType(mt, System.Windows.Forms.TextBox)
                t.Text = ""
            End If
        Next mt
        ' The add-games boxes start at "1", so entering one game's figures counts one game by
        ' default.
        txtFieldAddG.Text = "1"
        txtAddG.Text = "1"
        txtAddPG.Text = "1"
        PopulatePlayerList()
        PopulatePitcherList()
        ' Clicking the button runs mnuShowStats_Click, so the season page reflects the new team.
        tbBtnSeasonStats.PerformClick()
        tbTxtInfo.Clear()
        TabControl1.Focus()
    End Sub
    ''' <summary>
    ''' After an OK confirmation, runs the stats, schedule, player-rest and roster resets in that
    ''' order with the buttons disabled, then rebuilds the season stats page.
    ''' </summary>
    Private Sub mnuResetStats_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuResetStats.Click
        Dim res As Windows.Forms.DialogResult
        res = MsgBox("Are you sure you want to delete all season stats?", MsgBoxStyle.OkCancel)
        ' MsgBox returns MsgBoxResult, which is compared here with DialogResult.Cancel. Both are 2
        ' for Cancel, so only Cancel stops the reset.
        If res = DialogResult.Cancel Then Exit Sub
        EnableButtons(False)
        stuff.ResetStats(tbTxtInfo, ToolStripProgressBar1, True)
        stuff.ResetSchedule(False, ToolStripProgressBar1, True)
        stuff.RestAllPlayers(ToolStripProgressBar1)
        stuff.ResetOriginalRosters(ToolStripProgressBar1)
        stuff.ResetRosters(ToolStripProgressBar1)
        tbBtnSeasonStats.PerformClick()
        EnableButtons(True)
    End Sub
    ''' <summary>
    ''' Selects the first tab, the one season stats switch to after rendering, before opening the
    ''' browser's print dialog.
    ''' </summary>
    Private Sub mnuPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbBtnPrint.Click, mnuPrint.Click
        TabControl1.SelectedIndex = 0
        WebBrowser1.ShowPrintDialog()
    End Sub
    Private Sub tbBtnPrintPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbBtnPrintPreview.Click
        TabControl1.SelectedIndex = 0
        WebBrowser1.ShowPrintPreviewDialog()
    End Sub
    ''' <summary>
    ''' Saves hand-entered batting totals for the chosen player. It loads the player's current
    ''' arrays, overwrites the edited slots, checks them and writes them back. It then saves xmlBB
    ''' to BBFile and reloads the display.
    ''' </summary>
    Private Sub btnSaveHandStats_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveHandStats.Click
        Dim x As Short
        Dim tmpHitArray() As Integer
        Dim tmpPitchArray() As Integer
        x = CShort(cboPlayer.SelectedIndex + 1)
        ' ReDim 400 gives slots 0 to 400, which covers the highest slot used here (180).
        ReDim tmpHitArray(400)
        ReDim tmpPitchArray(400)
        If x < 1 Then Exit Sub
        ' PlayerListRecord turns the combo position into a player record number. A 0 means no
        ' record, and nothing is saved.
        PlayerCurrentRecord = PlayerListRecord(x)
        If PlayerCurrentRecord = 0 Then Exit Sub
        stuff.GetStat(False, PlayerCurrentRecord, tmpPitchArray, tmpHitArray, TeamInitials(CInt(TeamCurrentRecord)))

        'get hand data
        tmpHitArray(71) = CInt(Val(txtStatGtot.Text))
        ' Val returns a Double, and assigning it to an Integer slot rounds it.
        tmpHitArray(72) = Val(txtStatGStot.Text)
        tmpHitArray(31) = Val(txtStatRTot.Text)
        tmpHitArray(32) = Val(txtStatSBtot.Text)
        tmpHitArray(34) = Val(txtStatCStot.Text)
        tmpHitArray(36) = Val(txtStatSACtot.Text)
        tmpHitArray(60) = Val(txtStatSFtot.Text)
        tmpHitArray(45) = Val(txtStatHBPtot.Text)
        tmpHitArray(61) = Val(txtStatGIDPtot.Text)
        ' Both checks run before PutStat, so a rejected entry leaves the stored stats as they
        ' were.
        If tmpHitArray(72) > tmpHitArray(71) Then
            MsgBox("GS cannot be greater than G")
            Exit Sub
        End If
        'lhb
        tmpHitArray(80) = Val(txtStatABL.Text)
        tmpHitArray(29) = Val(txtStatDOL.Text)
        tmpHitArray(39) = Val(txtStatTRL.Text)
        tmpHitArray(49) = Val(txtStatHRL.Text)
        tmpHitArray(50) = Val(txtStatRBIL.Text)
        tmpHitArray(44) = Val(txtStatBBL.Text)
        tmpHitArray(43) = Val(txtStatSOL.Text)
        ' Only the remainder is stored in slot 19: hits minus doubles, triples and home runs. For
        ' example, 10 hits with 2, 1 and 3 of those leaves 4 in slot 19.
        tmpHitArray(19) = CInt(Val(txtStatHitsL.Text) - tmpHitArray(29) - tmpHitArray(39) - tmpHitArray(49))
        If tmpHitArray(19) < 0 Then
            MsgBox("Cannot have negative hits")
            Exit Sub
        End If
        'rhp
        tmpHitArray(180) = Val(txtStatABR.Text)
        tmpHitArray(129) = Val(txtStatDOR.Text)
        tmpHitArray(139) = Val(txtStatTRR.Text)
        tmpHitArray(149) = Val(txtStatHRR.Text)
        tmpHitArray(150) = Val(txtStatRBIR.Text)
        tmpHitArray(144) = Val(txtStatBBR.Text)
        tmpHitArray(143) = Val(txtStatSOR.Text)
        tmpHitArray(119) = CInt(Val(txtStatHitsR.Text) - tmpHitArray(129) - tmpHitArray(139) - tmpHitArray(149))
        If tmpHitArray(119) < 0 Then
            MsgBox("Cannot have negative hits")
            Exit Sub
        End If
        'post it
        For Each i As Short In {71, 72, 31, 32, 34, 36, 60, 45, 61, 80, 29, 39, 49, 50, 44, 43, 19, 180, 129, 139, 149, 150, 144, 143, 119} : tmpPitchArray(i) = tmpHitArray(i) : Next
        stuff.PutStat(False, PlayerCurrentRecord, tmpPitchArray, tmpHitArray, TeamInitials(CInt(TeamCurrentRecord)))
        'write bb file
        stuff.SaveBBFile(xmlBB, BBFile)
        ' Reloading the player fills the boxes from the saved arrays and resets the add fields.
        ShowIndBatter(CShort(PlayerCurrentRecord), TeamInitials(CInt(TeamCurrentRecord)))
    End Sub
    ''' <summary>
    ''' Fills the batter boxes from the player's arrays. Each total adds a left slot and the
    ''' matching right slot 100 higher. For example, AB is 80 plus 180: 40 and 55 show as 95.
    ''' </summary>
    Private Sub ShowIndBatter(ByVal x As Short, ByVal tm As String)
        Dim tmpHitArray() As Integer
        Dim tmpPitchArray() As Integer
        ReDim tmpHitArray(400)
        ReDim tmpPitchArray(400)
        ' Record numbers start at 1; a lower value leaves the boxes as they were.
        If x < 1 Then Exit Sub
        stuff.GetStat(False, x, tmpPitchArray, tmpHitArray, tm)
        txtStatGtot.Text = CStr(tmpHitArray(71))
        txtStatGStot.Text = CStr(tmpHitArray(72))
        txtStatABtot.Text = CStr(tmpHitArray(80) + tmpHitArray(180))
        txtStatRTot.Text = CStr(tmpHitArray(31) + tmpHitArray(131))
        ' Total hits add the single, double, triple and home run slots on both sides. These are
        ' the slots the L and R hit boxes below add up separately.
        txtStatHitstot.Text = CStr(tmpHitArray(11) + tmpHitArray(12) + tmpHitArray(13) + tmpHitArray(14) + _
                                   tmpHitArray(15) + tmpHitArray(16) + tmpHitArray(17) + tmpHitArray(18) + _
                                   tmpHitArray(19) + tmpHitArray(23) + tmpHitArray(25) + tmpHitArray(27) + _
                                   tmpHitArray(28) + tmpHitArray(29) + tmpHitArray(37) + tmpHitArray(38) + _
                                   tmpHitArray(39) + tmpHitArray(47) + tmpHitArray(48) + tmpHitArray(49) + _
                                   tmpHitArray(111) + tmpHitArray(112) + tmpHitArray(113) + tmpHitArray(114) + _
                                   tmpHitArray(115) + tmpHitArray(116) + tmpHitArray(117) + tmpHitArray(118) + _
                                   tmpHitArray(119) + tmpHitArray(123) + tmpHitArray(125) + tmpHitArray(127) + _
                                   tmpHitArray(128) + tmpHitArray(129) + tmpHitArray(137) + tmpHitArray(138) + _
                                   tmpHitArray(139) + tmpHitArray(147) + tmpHitArray(148) + tmpHitArray(149))
        txtStatDOtot.Text = CStr(tmpHitArray(23) + tmpHitArray(25) + tmpHitArray(27) + tmpHitArray(28) + tmpHitArray(29) + _
                                   tmpHitArray(123) + tmpHitArray(125) + tmpHitArray(127) + tmpHitArray(128) + tmpHitArray(129))
        txtStatTRtot.Text = CStr(tmpHitArray(37) + tmpHitArray(38) + tmpHitArray(39) + tmpHitArray(137) + _
                                   tmpHitArray(138) + tmpHitArray(139))
        txtStatHRtot.Text = CStr(tmpHitArray(47) + tmpHitArray(48) + tmpHitArray(49) + tmpHitArray(147) + _
                                   tmpHitArray(148) + tmpHitArray(149))
        txtStatRBItot.Text = CStr(tmpHitArray(50) + tmpHitArray(150))
        txtStatBBtot.Text = CStr(tmpHitArray(44) + tmpHitArray(144))
        txtStatSOtot.Text = CStr(tmpHitArray(43) + tmpHitArray(143))
        ' Stolen bases add slots 26 and 32, and caught stealing uses only slot 34; neither has a
        ' slot 100 higher.
        txtStatSBtot.Text = CStr(tmpHitArray(26) + tmpHitArray(32))
        txtStatCStot.Text = CStr(tmpHitArray(34))
        txtStatSACtot.Text = CStr(tmpHitArray(36) + tmpHitArray(136))
        txtStatSFtot.Text = CStr(tmpHitArray(60) + tmpHitArray(160))
        txtStatHBPtot.Text = CStr(tmpHitArray(45) + tmpHitArray(145))
        txtStatGIDPtot.Text = CStr(tmpHitArray(61) + tmpHitArray(161))
        'lhb
        txtStatABL.Text = CStr(tmpHitArray(80))
        txtStatHitsL.Text = CStr(tmpHitArray(11) + tmpHitArray(12) + tmpHitArray(13) + tmpHitArray(14) + _
                                   tmpHitArray(15) + tmpHitArray(16) + tmpHitArray(17) + tmpHitArray(18) + _
                                   tmpHitArray(19) + tmpHitArray(23) + tmpHitArray(25) + tmpHitArray(27) + _
                                   tmpHitArray(28) + tmpHitArray(29) + tmpHitArray(37) + tmpHitArray(38) + _
                                   tmpHitArray(39) + tmpHitArray(47) + tmpHitArray(48) + tmpHitArray(49))
        txtStatDOL.Text = CStr(tmpHitArray(23) + tmpHitArray(25) + tmpHitArray(27) + tmpHitArray(28) + tmpHitArray(29))
        txtStatTRL.Text = CStr(tmpHitArray(37) + tmpHitArray(38) + tmpHitArray(39))
        txtStatHRL.Text = CStr(tmpHitArray(47) + tmpHitArray(48) + tmpHitArray(49))
        txtStatRBIL.Text = CStr(tmpHitArray(50))
        txtStatBBL.Text = CStr(tmpHitArray(44))
        txtStatSOL.Text = CStr(tmpHitArray(43))
        'rhp
        txtStatABR.Text = CStr(tmpHitArray(180))
        txtStatHitsR.Text = CStr(tmpHitArray(111) + tmpHitArray(112) + tmpHitArray(113) + tmpHitArray(114) + _
                                   tmpHitArray(115) + tmpHitArray(116) + tmpHitArray(117) + tmpHitArray(118) + _
                                   tmpHitArray(119) + tmpHitArray(123) + tmpHitArray(125) + tmpHitArray(127) + _
                                   tmpHitArray(128) + tmpHitArray(129) + tmpHitArray(137) + tmpHitArray(138) + _
                                   tmpHitArray(139) + tmpHitArray(147) + tmpHitArray(148) + tmpHitArray(149))
        txtStatDOR.Text = CStr(tmpHitArray(123) + tmpHitArray(125) + tmpHitArray(127) + tmpHitArray(128) + tmpHitArray(129))
        txtStatTRR.Text = CStr(tmpHitArray(137) + tmpHitArray(138) + tmpHitArray(139))
        txtStatHRR.Text = CStr(tmpHitArray(147) + tmpHitArray(148) + tmpHitArray(149))
        txtStatRBIR.Text = CStr(tmpHitArray(150))
        txtStatBBR.Text = CStr(tmpHitArray(144))
        txtStatSOR.Text = CStr(tmpHitArray(143))
        ' Every add field is cleared, and the games field is then set to 1. The cursor goes to AB
        ' ready for the next entry.
        txtAddG.Clear()
        txtAddAB.Clear()
        txtAddRuns.Clear()
        txtAddHits.Clear()
        txtAddDO.Clear()
        txtAddTR.Clear()
        txtAddHR.Clear()
        txtAddRBI.Clear()
        txtAddBB.Clear()
        txtAddSO.Clear()
        txtAddSB.Clear()
        txtAddCS.Clear()
        txtAddSAC.Clear()
        txtAddSF.Clear()
        txtAddHBP.Clear()
        txtAddGIDP.Clear()
        txtAddG.Text = "1"
        txtAddAB.Focus()
    End Sub
    ''' <summary>
    ''' Fills the pitcher boxes from the record's arrays. L boxes read slots in the 200s and R boxes
    ''' the matching slots 100 higher in the 300s.
    ''' </summary>
    Private Sub ShowIndPitcher(ByVal x As Short, ByVal tm As String)
        Dim tmpHitArray() As Integer
        Dim tmpPitchArray() As Integer
        ReDim tmpHitArray(400)
        ReDim tmpPitchArray(400)
        If x < 1 Then Exit Sub
        ' The two arrays go in the opposite order to ShowIndBatter, so tmpPitchArray here is the
        ' array in GetStat's fourth argument.
        stuff.GetStat(False, x, tmpHitArray, tmpPitchArray, tm)
        ' Slot 70 counts outs, shown as whole innings and leftover thirds. For example, 20 outs
        ' shows 6 and 2, meaning 6 2/3 innings.
        txtStatIPBigTot.Text = CStr(CInt(tmpPitchArray(70) \ 3))
        txtStatIPSmallTot.Text = CStr(CInt(tmpPitchArray(70) Mod 3))
        txtStatPGtot.Text = CStr(tmpPitchArray(71))
        txtStatPGStot.Text = CStr(tmpPitchArray(72))
        txtStatPHits.Text = CStr(tmpPitchArray(211) + tmpPitchArray(212) + tmpPitchArray(213) + tmpPitchArray(214) + _
                                   tmpPitchArray(215) + tmpPitchArray(216) + tmpPitchArray(217) + tmpPitchArray(218) + _
                                   tmpPitchArray(219) + tmpPitchArray(223) + tmpPitchArray(225) + tmpPitchArray(227) + _
                                   tmpPitchArray(228) + tmpPitchArray(229) + tmpPitchArray(233) + tmpPitchArray(235) + _
                                   tmpPitchArray(237) + tmpPitchArray(238) + tmpPitchArray(239) + tmpPitchArray(247) + _
                                   tmpPitchArray(248) + tmpPitchArray(249) + tmpPitchArray(311) + tmpPitchArray(312) + _
                                   tmpPitchArray(313) + tmpPitchArray(314) + tmpPitchArray(315) + tmpPitchArray(316) + _
                                   tmpPitchArray(317) + tmpPitchArray(318) + tmpPitchArray(319) + tmpPitchArray(323) + _
                                   tmpPitchArray(325) + tmpPitchArray(327) + tmpPitchArray(328) + tmpPitchArray(329) + _
                                   tmpPitchArray(333) + tmpPitchArray(335) + tmpPitchArray(337) + tmpPitchArray(338) + _
                                   tmpPitchArray(339) + tmpPitchArray(347) + tmpPitchArray(348) + tmpPitchArray(349))
        txtStatPRuns.Text = CStr(tmpPitchArray(62))
        txtStatPER.Text = CStr(tmpPitchArray(63))
        txtStatPBB.Text = CStr(tmpPitchArray(244) + tmpPitchArray(344))
        txtStatPSO.Text = CStr(tmpPitchArray(243) + tmpPitchArray(343))
        txtStatPHB.Text = CStr(tmpPitchArray(245) + tmpPitchArray(345))
        txtStatPHR.Text = CStr(tmpPitchArray(247) + tmpPitchArray(248) + tmpPitchArray(249) + _
                                   tmpPitchArray(347) + tmpPitchArray(348) + tmpPitchArray(349))
        txtStatBF.Text = CStr(tmpPitchArray(240) + tmpPitchArray(340))
        txtStatPitch.Text = CStr(tmpPitchArray(269) + tmpPitchArray(369))
        txtStatWins.Text = CStr(tmpPitchArray(81))
        txtStatLoss.Text = CStr(tmpPitchArray(82))
        txtStatSaves.Text = CStr(tmpPitchArray(83))
        txtStatWP.Text = CStr(tmpPitchArray(241) + tmpPitchArray(341))
        txtStatBK.Text = CStr(tmpPitchArray(246) + tmpPitchArray(346))
        txtStatCG.Text = CStr(tmpPitchArray(84))
        txtStatSHO.Text = CStr(tmpPitchArray(85))
        'lhp
        txtStatPHitsL.Text = CStr(tmpPitchArray(211) + tmpPitchArray(212) + tmpPitchArray(213) + _
                                   tmpPitchArray(214) + _
                                   tmpPitchArray(215) + tmpPitchArray(216) + tmpPitchArray(217) + _
                                   tmpPitchArray(218) + _
                                   tmpPitchArray(219) + tmpPitchArray(223) + tmpPitchArray(225) + _
                                   tmpPitchArray(227) + tmpPitchArray(228) + tmpPitchArray(229) + _
                                   tmpPitchArray(233) + tmpPitchArray(235) + tmpPitchArray(237) + _
                                   tmpPitchArray(238) + tmpPitchArray(239) + tmpPitchArray(247) + _
                                   tmpPitchArray(248) + tmpPitchArray(249))
        txtStatPBBL.Text = CStr(tmpPitchArray(244))
        txtStatPSOL.Text = CStr(tmpPitchArray(243))
        txtStatPHBL.Text = CStr(tmpPitchArray(245))
        txtStatPHRL.Text = CStr(tmpPitchArray(247) + tmpPitchArray(248) + tmpPitchArray(249))
        txtStatBFL.Text = CStr(tmpPitchArray(240))
        txtStatPitchL.Text = CStr(tmpPitchArray(269))
        'rhp
        txtStatPHitsR.Text = CStr(tmpPitchArray(311) + tmpPitchArray(312) + tmpPitchArray(313) + _
                                   tmpPitchArray(314) + _
                                   tmpPitchArray(315) + tmpPitchArray(316) + tmpPitchArray(317) + _
                                   tmpPitchArray(318) + _
                                   tmpPitchArray(319) + tmpPitchArray(323) + tmpPitchArray(325) + _
                                   tmpPitchArray(327) + _
                                   tmpPitchArray(328) + tmpPitchArray(329) + tmpPitchArray(333) + _
                                   tmpPitchArray(335) + tmpPitchArray(337) + tmpPitchArray(338) + _
                                   tmpPitchArray(339) + tmpPitchArray(347) + tmpPitchArray(348) + tmpPitchArray(349))
        txtStatPBBR.Text = CStr(tmpPitchArray(344))
        txtStatPSOR.Text = CStr(tmpPitchArray(343))
        txtStatPHBR.Text = CStr(tmpPitchArray(345))
        txtStatPHRR.Text = CStr(tmpPitchArray(347) + tmpPitchArray(348) + tmpPitchArray(349))
        txtStatBFR.Text = CStr(tmpPitchArray(340))
        txtStatPitchR.Text = CStr(tmpPitchArray(369))
        txtAddIPBig.Clear()
        txtAddIPSmall.Clear()
        txtAddPG.Clear()
        txtAddPGS.Clear()
        txtAddPHits.Clear()
        txtAddPRuns.Clear()
        txtAddPER.Clear()
        txtAddPBB.Clear()
        txtAddPSO.Clear()
        txtAddPHB.Clear()
        txtAddPHR.Clear()
        txtAddWP.Clear()
        txtAddBK.Clear()
        txtAddWins.Clear()
        txtAddLoss.Clear()
        txtAddSaves.Clear()
        txtAddBF.Clear()
        txtAddPitch.Clear()
        txtAddPG.Text = "1"
        txtAddCG.Clear()
        txtAddSHO.Clear()
        txtAddIPBig.Focus()
    End Sub
    ''' <summary>
    ''' Fills the fielding boxes for one position or, when pos is 10, for the whole team. The team
    ''' view sums positions 1 to 9 and turns editing off.
    ''' </summary>
    Private Sub ShowIndFielder(ByVal x As Short, ByVal pos As Short, ByVal tm As String)
        Dim tmpHitArray() As Integer
        Dim tmpPitchArray() As Integer
        ReDim tmpHitArray(400)
        ReDim tmpPitchArray(400)
        If x < 1 Then Exit Sub
        If pos = 10 Then
            ' The team view passes True with TeamCurrentRecord in place of the player record, so x
            ' matters only for the check above.
            stuff.GetStat(True, TeamCurrentRecord, tmpPitchArray, tmpHitArray, tm)
            txtFieldG.Text = CStr(tmpHitArray(72))
            ' Slots 101 to 109 hold putouts for positions 1 to 9, and the assist (200s) and error
            ' (300s) slots follow the same pattern.
            txtFieldPO.Text = (tmpHitArray(101) + tmpHitArray(102) + tmpHitArray(103) + tmpHitArray(104) + tmpHitArray(105) + tmpHitArray(106) + tmpHitArray(107) + tmpHitArray(108) + tmpHitArray(109)).ToString()
            txtFieldA.Text = (tmpHitArray(201) + tmpHitArray(202) + tmpHitArray(203) + tmpHitArray(204) + tmpHitArray(205) + tmpHitArray(206) + tmpHitArray(207) + tmpHitArray(208) + tmpHitArray(209)).ToString()
            txtFieldE.Text = (tmpHitArray(301) + tmpHitArray(302) + tmpHitArray(303) + tmpHitArray(304) + tmpHitArray(305) + tmpHitArray(306) + tmpHitArray(307) + tmpHitArray(308) + tmpHitArray(309)).ToString()
            txtFieldPB.Text = CStr(tmpHitArray(42))
            AllowEdit = False
        Else
            stuff.GetStat(False, x, tmpPitchArray, tmpHitArray, tm)
            ' A single position reads slots offset from 50, 100, 200 and 300. For example, pos 3
            ' reads games from 53, putouts from 103, assists from 203 and errors from 303.
            txtFieldG.Text = CStr(tmpHitArray(50 + pos))
            txtFieldPO.Text = CStr(tmpHitArray(100 + pos))
            txtFieldA.Text = CStr(tmpHitArray(200 + pos))
            txtFieldE.Text = CStr(tmpHitArray(300 + pos))
            txtFieldPB.Text = CStr(tmpHitArray(42))
            AllowEdit = True
        End If
        ' Each add field is cleared, games defaults to 1, and the cursor goes to putouts.
        txtFieldAddG.Clear()
        txtFieldAddA.Clear()
        txtFieldAddE.Clear()
        txtFieldAddPO.Clear()
        txtFieldAddG.Text = "1"
        txtFieldAddPO.Focus()
    End Sub
End Class
