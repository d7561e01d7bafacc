' Drives record-by-record navigation in the player editor, builds an HTML comparison of league
' players against matching players in loaded import files, and fills the lineup-slot boxes from
' split stats. Every navigation handler saves the current player and moves PlayerCurrentRecord. It
' then clears the stats and browser and either runs WebCompare, when any import file is listed in
' tbList, or shows the player directly. The open-import handler records each import file in a
' 30-slot list and caches each file's player retro codes in ImportPlayerCodeList, which WebCompare
' later matches against the league player's retro attribute. WebCompare writes its page to tmp.htm
' in the startup folder, shows it in WebBrowser1 and ends by calling ShowPlayer.
Imports System.Xml
Partial Public Class frmPlayerEditor
    Inherits System.Windows.Forms.Form

    ' Buttons
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        ' Saving first keeps the edits of the record being left; every step after this works on
        ' the new PlayerCurrentRecord.
        SavePlayer(True)
        PlayerCurrentRecord = PlayerCurrentRecord + 1
        ' Stepping past PlayerLast clamps back to it and reports the end; Str puts a leading space
        ' before the number, so the message reads like "End of File 250".
        If PlayerCurrentRecord > PlayerLast Then
            PlayerCurrentRecord = PlayerLast
            MsgBox("End of File" & Str(PlayerLast))
        End If
        ' Stats and browser are cleared before the new record is drawn so nothing from the
        ' previous player stays visible.
        ClearStats()
        ClearWebBrowser()
        ' With any import file listed, WebCompare builds the comparison for this one record and
        ' calls ShowPlayer itself; HScrollBar1 is only moved in the other branch.
        If tbList.Items.Count > 0 Then
            WebCompare(PlayerCurrentRecord)
        Else
            HScrollBar1.Value = PlayerCurrentRecord
            ShowPlayer(PlayerCurrentRecord)
        End If
    End Sub
    Private Sub btnPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrev.Click
        SavePlayer(True)
        PlayerCurrentRecord = PlayerCurrentRecord - 1
        ' Stepping below the first record silently stays at record 1, unlike the next button,
        ' which reports the end.
        If PlayerCurrentRecord < 1 Then PlayerCurrentRecord = 1
        ClearStats()
        ClearWebBrowser()
        If tbList.Items.Count > 0 Then
            WebCompare(PlayerCurrentRecord)
        Else
            HScrollBar1.Value = PlayerCurrentRecord
            ShowPlayer(PlayerCurrentRecord)
        End If
    End Sub
    ''' <summary>
    ''' Jumps to record 1 using the same save, clear and display order as the step buttons.
    ''' </summary>
    Private Sub btnPrevFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevFirst.Click
        SavePlayer(True)
        PlayerCurrentRecord = 1
        ClearStats()
        ClearWebBrowser()
        If tbList.Items.Count > 0 Then
            WebCompare(PlayerCurrentRecord)
        Else
            HScrollBar1.Value = PlayerCurrentRecord
            ShowPlayer(PlayerCurrentRecord)
        End If
    End Sub
    ''' <summary>
    ''' Jumps straight to PlayerLast, so no bounds message is needed.
    ''' </summary>
    Private Sub btnNextLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextLast.Click
        SavePlayer(True)
        PlayerCurrentRecord = PlayerLast
        ClearStats()
        ClearWebBrowser()
        If tbList.Items.Count > 0 Then
            WebCompare(PlayerCurrentRecord)
        Else
            HScrollBar1.Value = PlayerCurrentRecord
            ShowPlayer(PlayerCurrentRecord)
        End If
    End Sub
    Private Sub btnPrevTeam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevTeam.Click
        Dim PlayerSaveRecord As Int16
        Dim TestRecord As Int16

        ' The starting record is kept so it can be restored when no earlier team member is found.
        PlayerSaveRecord = PlayerCurrentRecord
        TestRecord = 0

        SavePlayer(True)
        Dim X As Int16
        ' Scans the current team's player slots from 100 down to 1 and stops at the first nonzero
        ' record number below the current one; with slots holding 5, 12 and 30 and the rest 0,
        ' starting from 30 the scan passes the zeros and 30 and stops at 12.
        For X = 100 To 1 Step -1
            TestRecord = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/PLAYERS/PLAYER[" & X & "]").InnerText.Trim)
            If TestRecord < PlayerCurrentRecord And TestRecord <> 0 Then
                PlayerCurrentRecord = TestRecord
                Exit For
            End If
        Next X
        ' When the loop runs to completion X ends at 0, so X < 1 means no earlier team member was
        ' found and the saved record is restored.
        If PlayerCurrentRecord = 0 Or X < 1 Then PlayerCurrentRecord = PlayerSaveRecord
        ' The record can only be below 1 here if it already was on entry; it is then forced to
        ' record 1.
        If PlayerCurrentRecord < 1 Then
            PlayerCurrentRecord = 1
            MsgBox("Beginning of File")
        End If
        ClearStats()
        ClearWebBrowser()
        If tbList.Items.Count > 0 Then
            WebCompare(PlayerCurrentRecord)
        Else
            HScrollBar1.Value = PlayerCurrentRecord
            ShowPlayer(PlayerCurrentRecord)
        End If
    End Sub
    Private Sub btnNextTeam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextTeam.Click
        Dim PlayerSaveRecord As Int16
        Dim TestRecord As Int16

        PlayerSaveRecord = PlayerCurrentRecord
        TestRecord = 0
        SavePlayer(True)
        Dim X As Int16
        ' Scans slots 1 to 100 and takes the first record number greater than the current one;
        ' zero slots never qualify while the current record is 0 or more. With slots 5, 12 and 30,
        ' starting from 12 the scan stops at 30.
        For X = 1 To 100
            TestRecord = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/PLAYERS/PLAYER[" & X & "]").InnerText.Trim)
            If TestRecord > PlayerCurrentRecord Then
                PlayerCurrentRecord = TestRecord
                Exit For
            End If
        Next X
        ' A completed loop leaves X at 101, meaning no later team member, so the starting record
        ' is restored.
        If PlayerCurrentRecord = 0 Or X = 101 Then PlayerCurrentRecord = PlayerSaveRecord
        If PlayerCurrentRecord < 1 Then
            PlayerCurrentRecord = 1
            MsgBox("Beginning of File")
        End If
        ClearStats()
        ClearWebBrowser()
        If tbList.Items.Count > 0 Then
            WebCompare(PlayerCurrentRecord)
        Else
            HScrollBar1.Value = PlayerCurrentRecord
            ShowPlayer(PlayerCurrentRecord)
        End If
    End Sub
    Private Sub ClearWebBrowser()
        ' Loads the blank page from the startup folder so a previous comparison is not left
        ' showing while the next one is built.
        WebBrowser1.Navigate(Application.StartupPath & "\empty.htm")
        WebBrowser1.BringToFront()
    End Sub
    ''' <summary>
    ''' Builds an HTML table that lists each league player, then one row per listed import file for
    ''' the player with the same retro code, or a DNP row when that file has none. When p equals
    ''' PlayerCurrentRecord only that record is listed; any other p lists records 1 to PlayerLast. A
    ''' p of 0 adds a Num column, a heading and blank separator rows, and skips navigating the
    ''' browser; any nonzero p shows the page in WebBrowser1.
    ''' </summary>
    Private Sub WebCompare(ByVal p As Int16)

        Dim P1 As Integer
        Dim P2 As Integer
        Dim P3 As Integer
        Dim PN As Int16

        Dim playerTmp As String
        Dim retroTmp As String

        ' Slots 1 to 9 hold the nine fielding positions, 10 the run attribute, 11 arm and 12 armC;
        ' index 0 and 13 to 20 are not used.
        Dim PlayerStats(20) As String
        Dim PlayerStatsImport(20) As String

        Dim TempStats As String
        Dim TagHTML2 As String
        Dim TagHTML1 As String

        Dim fileHTML As Int16
        Dim FirstRecord As Int16
        Dim LastRecord As Int16
        Dim PlayerFound As Boolean
        Dim FileDuplicate As Int16

        Dim PlayerNode As XmlElement
        Dim StatsNode As XmlElement
        Dim xmlImportNode As XmlNode

        retroTmp = ""
        playerTmp = ""
        TempStats = ""

        TagHTML1 = "<HTML>" & vbNewLine
        TagHTML1 = TagHTML1 & "<TITLE>Player Comparisons " & xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim & "</TITLE>" & vbNewLine
        TagHTML1 = TagHTML1 & "<HEAD><link rel=""stylesheet"" title=""RENMEFEN BB StyleSheet"" type=""text/css"" href=""BBStyleSheetCompare.CSS"">"
        ' The page heading is only added for the full listing with p = 0.
        If p = 0 Then
            TagHTML1 = TagHTML1 & "<H3>Player Comparisons " & xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim & "</H3>" & vbNewLine
        End If
        TagHTML1 = TagHTML1 & "</HEAD>" & vbNewLine
        TagHTML1 = TagHTML1 & "<BODY>"
        TagHTML2 = "</BODY>" & vbNewLine
        TagHTML2 = TagHTML2 & "</HTML>" & vbNewLine

        TempStats = TempStats & "<TABLE width='95%'>" & vbNewLine
        ProgressBar1.Maximum = PlayerLast

        FirstRecord = 1
        LastRecord = PlayerLast
        PlayerFound = False
        ' ImportFileCurrent is changed while each import file is loaded below, so its value on
        ' entry is kept to restore it afterwards and to tell which file's match sets
        ' ImportPlayerCurrentRecord.
        FileDuplicate = ImportFileCurrent

        ' Comparing the shown record narrows the loop to that single record.
        If p = PlayerCurrentRecord Then
            FirstRecord = p
            LastRecord = p
        End If
        fileHTML = FreeFile()
        ' Without a loaded import season or any listed file there is nothing to compare, so the
        ' method leaves before touching the browser or calling ShowPlayer.
        If Val(ImportPlayerYear) = 0 Or tbList.Items.Count = 0 Then
            Exit Sub
        End If

        For P1 = FirstRecord To LastRecord
            ' The progress bar tracks league records against the PlayerLast maximum set above.
            ProgressBar1.Value = P1
            For P2 = 1 To 9
                PlayerNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & P1 & "]/FIELD/POS[" & P2 & "]")
                ' Each POS text goes through TildaParser with 0, 0 and is stored by position; the
                ' first position's value also decides the row layout below.
                PlayerStats(P2) = TildaParser(PlayerNode.InnerText.Trim, 0, 0)
            Next P2
            PlayerNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & P1 & "]/HIT")
            PlayerStats(10) = PlayerNode.GetAttribute("run").Trim
            PlayerNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & P1 & "]")
            PlayerStats(11) = PlayerNode.GetAttribute("arm").Trim
            PlayerStats(12) = PlayerNode.GetAttribute("armC").Trim
            ' The retro attribute is the key matched against each import file's cached code list.
            retroTmp = PlayerNode.GetAttribute("retro").Trim
            StatsNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & P1 & "]/STATS")

            ' A header row is repeated before every league player so each block reads on its own;
            ' the Num column only appears when p = 0.
            If p = 0 Then TempStats = TempStats & "<tr>" & Th("Num", 0, 0)
            If p <> 0 Then TempStats = TempStats & "<tr>"
            TempStats = TempStats & Th("Name", 0, 0)
            TempStats = TempStats & Th("Tm", 0, 0)
            TempStats = TempStats & Th("Gm", 0, 0)
            TempStats = TempStats & Th("P", 0, 0)
            TempStats = TempStats & Th("C", 0, 0)
            TempStats = TempStats & Th("1B", 0, 0)
            TempStats = TempStats & Th("2B", 0, 0)
            TempStats = TempStats & Th("3B", 0, 0)
            TempStats = TempStats & Th("SS", 0, 0)
            TempStats = TempStats & Th("LF", 0, 0)
            TempStats = TempStats & Th("CF", 0, 0)
            TempStats = TempStats & Th("RF", 0, 0)
            TempStats = TempStats & Th("Rn", 0, 0)
            TempStats = TempStats & Th("Ar", 0, 0)
            TempStats = TempStats & Th("CAr", 0, 0)
            TempStats = TempStats & Th("Notes", 0, 0)
            TempStats = TempStats & "</tr>" & vbNewLine

            If p = 0 Then TempStats = TempStats & "<tr>" & Td(P1.ToString, 0)
            If p <> 0 Then TempStats = TempStats & "<tr>"
            ' A first-position value above 0 selects the pitcher form of TdMin, fed IP, G and GS;
            ' otherwise the batter form gets AB and G with 0 in place of GS.
            If Val(PlayerStats(1)) > 0 Then
                TempStats = TempStats & TdMin(PlayerNode.GetAttribute("first").Trim & " " & PlayerNode.GetAttribute("last").Trim & " " & PlayerNode.GetAttribute("season").Trim, True, Val(StatsNode.GetAttribute("IP").Trim), Val(StatsNode.GetAttribute("G").Trim), Val(StatsNode.GetAttribute("GS").Trim), 0)
                TempStats = TempStats & Td(PlayerNode.GetAttribute("MLB").Trim, 0)
                TempStats = TempStats & TdK(Val(StatsNode.GetAttribute("G").Trim), 0, 0, 162, 0)
                TempStats = TempStats & Td(PlayerStats(1), 0)
                TempStats = TempStats & Td(PlayerStats(2), 0)
                TempStats = TempStats & Td(PlayerStats(3), 0)
                TempStats = TempStats & Td(PlayerStats(4), 0)
                TempStats = TempStats & Td(PlayerStats(5), 0)
                TempStats = TempStats & Td(PlayerStats(6), 0)
                TempStats = TempStats & Td(PlayerStats(7), 0)
                TempStats = TempStats & Td(PlayerStats(8), 0)
                TempStats = TempStats & Td(PlayerStats(9), 0)
                TempStats = TempStats & Td(PlayerStats(10), 0)
                TempStats = TempStats & Td(PlayerStats(11), 0)
                TempStats = TempStats & Td(PlayerStats(12), 0)
                TempStats = TempStats & Td(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & P1 & "]/NOTES").InnerText.Trim, 0)
                TempStats = TempStats & "</tr>" & vbNewLine
            Else
                TempStats = TempStats & TdMin(PlayerNode.GetAttribute("first").Trim & " " & PlayerNode.GetAttribute("last").Trim & " " & PlayerNode.GetAttribute("season").Trim, False, Val(StatsNode.GetAttribute("AB").Trim), Val(StatsNode.GetAttribute("G").Trim), 0, 0)
                TempStats = TempStats & Td(PlayerNode.GetAttribute("MLB").Trim, 0)
                TempStats = TempStats & TdK(Val(StatsNode.GetAttribute("G").Trim), 0, 0, 162, 0)
                TempStats = TempStats & Td(PlayerStats(1), 0)
                TempStats = TempStats & Td(PlayerStats(2), 0)
                TempStats = TempStats & Td(PlayerStats(3), 0)
                TempStats = TempStats & Td(PlayerStats(4), 0)
                TempStats = TempStats & Td(PlayerStats(5), 0)
                TempStats = TempStats & Td(PlayerStats(6), 0)
                TempStats = TempStats & Td(PlayerStats(7), 0)
                TempStats = TempStats & Td(PlayerStats(8), 0)
                TempStats = TempStats & Td(PlayerStats(9), 0)
                TempStats = TempStats & Td(PlayerStats(10), 0)
                TempStats = TempStats & Td(PlayerStats(11), 0)
                TempStats = TempStats & Td(PlayerStats(12), 0)
                TempStats = TempStats & Td(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & P1 & "]/NOTES").InnerText.Trim, 0)
                TempStats = TempStats & "</tr>" & vbNewLine
            End If

            ' Each listed file is loaded in turn into xmlBBImport, replacing the previous one, so
            ' the import XPath reads below always refer to file PN.
            For PN = 1 To tbList.Items.Count
                ImportFileCurrent = PN
                ImportPlayerFile = ImportFileList(ImportFileCurrent)
                Try
                    If ImportPlayerFile <> "" Then
                        xmlBBImport.Load(ImportPlayerFile)
                        xmlImportNode = xmlBBImport.SelectSingleNode("/LEAGUEDATA/PLAYERDATA")
                        ImportPlayerLast = xmlImportNode.ChildNodes.Count

                    End If
                Catch ex As Exception
                    ' A load failure returns at once, so no page is written and ImportFileCurrent
                    ' keeps the index of the failing file.
                    MsgBox("Error occurred opening import file " & ImportFileList(PN))
                    Exit Sub
                End Try
                PlayerFound = False
                ' Position P2 in ImportPlayerCodeList corresponds to PLAYER[P2] of the same file
                ' because the open handler filled it in document order; only the first match in
                ' each file is shown.
                For P2 = 1 To ImportPlayerLast
                    If ImportPlayerCodeList(ImportFileCurrent, P2) = retroTmp Then
                        If p = 0 Then TempStats = TempStats & "<tr>" & Td("", 0)
                        If p <> 0 Then TempStats = TempStats & "<tr>"
                        For P3 = 1 To 9
                            PlayerNode = xmlBBImport.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & P2 & "]/FIELD/POS[" & P3 & "]")
                            PlayerStatsImport(P3) = TildaParser(PlayerNode.InnerText.Trim, 0, 0)
                        Next P3
                        PlayerNode = xmlBBImport.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & P2 & "]/HIT")
                        PlayerStatsImport(10) = PlayerNode.GetAttribute("run").Trim
                        PlayerNode = xmlBBImport.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & P2 & "]")
                        StatsNode = xmlBBImport.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & P2 & "]/STATS")
                        PlayerStatsImport(11) = PlayerNode.GetAttribute("arm").Trim
                        PlayerStatsImport(12) = PlayerNode.GetAttribute("armC").Trim
                        playerTmp = PlayerNode.GetAttribute("retro").Trim
                        If Val(PlayerStatsImport(1)) > 0 Then
                            TempStats = TempStats & TdMin(PlayerNode.GetAttribute("first").Trim & " " & PlayerNode.GetAttribute("last").Trim & " " & PlayerNode.GetAttribute("season").Trim, True, Val(StatsNode.GetAttribute("IP").Trim), Val(StatsNode.GetAttribute("G").Trim), Val(StatsNode.GetAttribute("GS").Trim), 0) & Td(PlayerNode.GetAttribute("MLB").Trim, 0)
                            TempStats = TempStats & TdK(Val(StatsNode.GetAttribute("G").Trim), 0, 0, 162, 0)
                            TempStats = TempStats & Td(PlayerStatsImport(1), 0)
                            TempStats = TempStats & Td(PlayerStatsImport(2), 0)
                            TempStats = TempStats & Td(PlayerStatsImport(3), 0)
                            TempStats = TempStats & Td(PlayerStatsImport(4), 0)
                            TempStats = TempStats & Td(PlayerStatsImport(5), 0)
                            TempStats = TempStats & Td(PlayerStatsImport(6), 0)
                            TempStats = TempStats & Td(PlayerStatsImport(7), 0)
                            TempStats = TempStats & Td(PlayerStatsImport(8), 0)
                            TempStats = TempStats & Td(PlayerStatsImport(9), 0)
                            TempStats = TempStats & Td(PlayerStatsImport(10), 0)
                            TempStats = TempStats & Td(PlayerStatsImport(11), 0)
                            TempStats = TempStats & Td(PlayerStatsImport(12), 0)
                            ' The Notes column reads the league file's NOTES for record P1, not
                            ' the import player's.
                            TempStats = TempStats & Td(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & P1 & "]/NOTES").InnerText.Trim, 0)
                            TempStats = TempStats & "</tr>" & vbNewLine
                        Else
                            TempStats = TempStats & TdMin(PlayerNode.GetAttribute("first").Trim & " " & PlayerNode.GetAttribute("last").Trim & " " & PlayerNode.GetAttribute("season").Trim, False, Val(StatsNode.GetAttribute("AB").Trim), Val(StatsNode.GetAttribute("G").Trim), 0, 0)
                            TempStats = TempStats & Td(PlayerNode.GetAttribute("MLB").Trim, 0)
                            TempStats = TempStats & TdK(Val(StatsNode.GetAttribute("G").Trim), 0, 0, 162, 0)
                            TempStats = TempStats & Td(PlayerStatsImport(1), 0)
                            TempStats = TempStats & Td(PlayerStatsImport(2), 0)
                            TempStats = TempStats & Td(PlayerStatsImport(3), 0)
                            TempStats = TempStats & Td(PlayerStatsImport(4), 0)
                            TempStats = TempStats & Td(PlayerStatsImport(5), 0)
                            TempStats = TempStats & Td(PlayerStatsImport(6), 0)
                            TempStats = TempStats & Td(PlayerStatsImport(7), 0)
                            TempStats = TempStats & Td(PlayerStatsImport(8), 0)
                            TempStats = TempStats & Td(PlayerStatsImport(9), 0)
                            TempStats = TempStats & Td(PlayerStatsImport(10), 0)
                            TempStats = TempStats & Td(PlayerStatsImport(11), 0)
                            TempStats = TempStats & Td(PlayerStatsImport(12), 0)
                            TempStats = TempStats & Td(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & P1 & "]/NOTES").InnerText.Trim, 0)
                            TempStats = TempStats & "</tr>" & vbNewLine
                        End If
                        PlayerFound = True
                        ' Only a match in the file that was current on entry updates
                        ' ImportPlayerCurrentRecord; both branches stop searching this file.
                        If PN = FileDuplicate Then
                            ImportPlayerCurrentRecord = P2
                            Exit For
                        Else
                            Exit For
                        End If
                    End If
                Next P2
                ' A file with no player carrying this retro code gets a DNP row spanning 15
                ' columns.
                If Not PlayerFound Then
                    TempStats = TempStats & "<tr>" & Th("DNP", 15, 0) & "</tr>" & vbNewLine
                End If
            Next PN
            ' In the full listing a blank row separates one league player's block from the next.
            If p = 0 Then TempStats = TempStats & "<tr>" & Th("&nbsp;", 15, 0) & "</tr>" & vbNewLine
        Next P1
        TempStats = TempStats & "<tr><tfoot>"
        ' The footer cell spans 31 columns and stamps the current year from the clock.
        TempStats = TempStats & "<td colspan='31' class=""b"">" & "&#x24D2; " & Date.Now.Year.ToString & " lanleTra Software" & "</td>"
        TempStats = TempStats & "</tfoot></tr>"
        TempStats = TempStats & "</TABLE>" & vbNewLine
        TempStats = TagHTML1 & vbNewLine & TempStats & vbNewLine & TagHTML2 & vbNewLine
        ' Any error writing tmp.htm is swallowed and the method goes on to navigate to whatever
        ' tmp.htm then holds.
        Try
            ' The handle from FreeFile is closed first, then the file is overwritten in Output
            ' mode.
            FileClose(fileHTML)
            FileOpen(fileHTML, Application.StartupPath & "\tmp.htm", OpenMode.Output, OpenAccess.Write)
            Print(fileHTML, TempStats)
            FileClose(fileHTML)
        Catch ex As Exception
            Exit Try
        End Try
        ' Restores the import file that was current on entry and sets ImportFilePath to that
        ' file's list entry.
        ImportFileCurrent = FileDuplicate
        ImportFilePath = ImportFileList(ImportFileCurrent)
        If p <> 0 Then
            WebBrowser1.Navigate(Application.StartupPath & "\tmp.htm")
            WebBrowser1.BringToFront()
        End If
        ProgressBar1.Value = 0
        ' ShowPlayer runs on every path that reaches the end, so callers taking the import branch
        ' need not call it.
        ShowPlayer(p)
    End Sub
    ''' <summary>
    ''' Opens an import league file, stores its path in the first empty one of 30 slots in
    ''' ImportFileList, lists its season in tbList, caches every player's retro code for matching,
    ''' then compares the shown record. With all 30 slots full the file is loaded but not listed,
    ''' and ImportFileCurrent keeps its previous value.
    ''' </summary>
    Private Sub tbBtnOpenImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbBtnOpenImport.Click, OpenImportFileToolStripMenuItem.Click
        Dim FileCount As Int16
        OpenFileDialog1.InitialDirectory = Application.StartupPath
        OpenFileDialog1.Filter = "lanleTra Baseball Files|*.X4BB"
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ImportBBFile = OpenFileDialog1.FileName
            ImportPlayerCurrentRecord = 1
            ' The file is loaded before a slot is chosen, so xmlBBImport already holds it for the
            ' season and code reads that follow.
            xmlBBImport.Load(ImportBBFile)
            For FileCount = 1 To 30
                If ImportFileList(FileCount) = "" Then
                    ImportFileList(FileCount) = ImportBBFile
                    tbList.Items.Add(xmlBBImport.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim)
                    ImportFileCurrent = FileCount
                    Exit For
                End If
            Next FileCount
            ' ImportFilePath keeps the file's folder with a trailing backslash.
            If ImportBBFile <> Nothing Then ImportFilePath = IO.Path.GetDirectoryName(ImportBBFile) & "\"
            If ImportBBFile = "*.4BB" Then Exit Sub
            lblImportFileName.Text = ImportFileList(ImportFileCurrent)
            Cursor = Cursors.WaitCursor

            Dim P1 As Int16
            ProgressBar1.Maximum = ImportPlayerLast
            Dim playerDataNode As XmlNode
            playerDataNode = xmlBBImport.SelectSingleNode("/LEAGUEDATA/PLAYERDATA")
            ProgressBar1.Maximum = playerDataNode.ChildNodes.Count
            ' Codes are stored by document position under the current file index, which WebCompare
            ' relies on to map a match back to PLAYER[P2]; ImportPlayerYear is read from SEASON on
            ' the first pass, so a file with no players leaves it unchanged.
            For P1 = 1 To playerDataNode.ChildNodes.Count
                If P1 = 1 Then
                    ImportPlayerYear = xmlBBImport.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim
                End If
                ProgressBar1.Value = P1
                ImportPlayerCodeList(ImportFileCurrent, P1) = xmlBBImport.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & P1 & "]").Attributes("retro").InnerText.Trim
            Next P1
            lblImportSeason.Text = xmlBBImport.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim
            ClearWebBrowser()
            If tbList.Items.Count > 0 Then
                ' Passing PlayerCurrentRecord makes WebCompare list only the shown record and
                ' display the page.
                WebCompare(PlayerCurrentRecord)
            Else
                ShowPlayer(PlayerCurrentRecord)
            End If
            ProgressBar1.Value = 0
            Cursor = Cursors.Default
        End If
    End Sub
    ''' <summary>
    ''' Fills the nine left-hand and nine right-hand lineup-slot boxes from the player's STATSvsLHP
    ''' and STATSvsRHP text, taking fields 32 to 40 through TildaParser with 80 as its other
    ''' argument. A missing node leaves that side's boxes unchanged, and p below 1 changes nothing.
    ''' </summary>
    Public Sub ShowStatsLineupSlots(ByVal p As Int16)
        Dim PlayerNodeStats As XmlElement

        If p < 1 Then Exit Sub
        PlayerNodeStats = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/HIT/STATSvsLHP")
        If Not PlayerNodeStats Is Nothing Then
            txtLineupSlotL1.Text = TildaParser(PlayerNodeStats.InnerText.Trim, 80, 32)
            txtLineupSlotL2.Text = TildaParser(PlayerNodeStats.InnerText.Trim, 80, 33)
            txtLineupSlotL3.Text = TildaParser(PlayerNodeStats.InnerText.Trim, 80, 34)
            txtLineupSlotL4.Text = TildaParser(PlayerNodeStats.InnerText.Trim, 80, 35)
            txtLineupSlotL5.Text = TildaParser(PlayerNodeStats.InnerText.Trim, 80, 36)
            txtLineupSlotL6.Text = TildaParser(PlayerNodeStats.InnerText.Trim, 80, 37)
            txtLineupSlotL7.Text = TildaParser(PlayerNodeStats.InnerText.Trim, 80, 38)
            txtLineupSlotL8.Text = TildaParser(PlayerNodeStats.InnerText.Trim, 80, 39)
            txtLineupSlotL9.Text = TildaParser(PlayerNodeStats.InnerText.Trim, 80, 40)
        End If

        PlayerNodeStats = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/HIT/STATSvsRHP")
        If Not PlayerNodeStats Is Nothing Then
            txtLineupSlotR1.Text = TildaParser(PlayerNodeStats.InnerText.Trim, 80, 32)
            txtLineupSlotR2.Text = TildaParser(PlayerNodeStats.InnerText.Trim, 80, 33)
            txtLineupSlotR3.Text = TildaParser(PlayerNodeStats.InnerText.Trim, 80, 34)
            txtLineupSlotR4.Text = TildaParser(PlayerNodeStats.InnerText.Trim, 80, 35)
            txtLineupSlotR5.Text = TildaParser(PlayerNodeStats.InnerText.Trim, 80, 36)
            txtLineupSlotR6.Text = TildaParser(PlayerNodeStats.InnerText.Trim, 80, 37)
            txtLineupSlotR7.Text = TildaParser(PlayerNodeStats.InnerText.Trim, 80, 38)
            txtLineupSlotR8.Text = TildaParser(PlayerNodeStats.InnerText.Trim, 80, 39)
            txtLineupSlotR9.Text = TildaParser(PlayerNodeStats.InnerText.Trim, 80, 40)
        End If
    End Sub
End Class
