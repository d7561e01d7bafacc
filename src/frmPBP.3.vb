' Edits an XML store of play-by-play description templates and their keywords, held in xmlPBP and
' saved to pbp.xml in the application folder. Records are addressed by the 1-based index
' PBPCurrent, which runs up to PBPLast, and handlers that move it call SavePBP before the move and
' ShowPBP after it. The handlers filter-search, text-search, sort through XSLT sheets, clone and
' find-and-replace records. Preview fills a template's xxx tokens with fixed sample values, then
' resolves the rest by a frequency-weighted random choice among each keyword's SYNONYM children.
' Status text goes to tbLblInfo, and enabling tmrFade clears it after 50 ticks.
Option Strict Off
Imports System.Xml
Imports System.Xml.XPath

Partial Public Class frmPBP
    Inherits System.Windows.Forms.Form

    Private Sub btnPBPLook_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPBPLook.Click
        '----This routine locates the next matching entry
        Dim ctr As Short = PBPCurrent
        ' ctr2 counts how often the scan has run past PBPLast. The first time, the scan restarts
        ' at record 1; the second time, the search gives up. With PBPCurrent 5 and PBPLast 10,
        ' records 6 to 10 are checked, then 1 to 10.
        Dim ctr2 As Short = 0
        txtPBPSearch.Clear()
        Try
            Do
                ctr += 1
                If ctr > PBPLast Then
                    ctr2 += 1
                    If ctr2 > 1 Then
                        tbLblInfo.Text = "No matches found"
                        tmrFade.Enabled = True
                        ' After giving up, the loop exits with PBPCurrent unchanged, so ShowPBP
                        ' below redisplays the same record.
                        Exit Do
                    End If
                    ' Setting ctr to 0 makes the next pass's increment land on record 1.
                    ctr = 0
                Else
                    ' A filter that is blank or "none" acts as a wildcard. VB's Or evaluates every
                    ' operand, so the XPath lookup runs even when the filter is a wildcard. A
                    ' missing record or attribute throws, and the Catch reports no match.
                    If xmlPBP.SelectSingleNode("/PBP/DESCRIPTIONS/DESCRIPTION[" & ctr & "]").Attributes("rn").InnerText.Trim = cboLookPBPRN.Text.Trim Or cboLookPBPRN.Text.Trim = "none" Or cboLookPBPRN.Text.Trim = "" Then
                        If xmlPBP.SelectSingleNode("/PBP/DESCRIPTIONS/DESCRIPTION[" & ctr & "]").Attributes("typ").InnerText.Trim = cboLookPBPTyp.Text.Trim Or cboLookPBPTyp.Text.Trim = "none" Or cboLookPBPTyp.Text.Trim = "" Then
                            ' The situation filter uses "Any" as its wildcard, and unlike the
                            ' other two filters the combo text is not trimmed before comparing.
                            If cboLookPBPSit.Text = xmlPBP.SelectSingleNode("/PBP/DESCRIPTIONS/DESCRIPTION[" & ctr & "]").Attributes("sit").InnerText.Trim Or cboLookPBPSit.Text = "Any" Or cboLookPBPSit.Text = "" Then
                                PBPCurrent = ctr
                                Exit Do
                            End If
                        End If
                    End If
                End If
            Loop
        Catch ex As Exception
            tbLblInfo.Text = "No matches found"
            tmrFade.Enabled = True
            ' On an exception the handler leaves before ShowPBP, so the display is not refreshed.
            Exit Sub
        End Try
        ShowPBP()
    End Sub
    Private Sub cmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch.Click
        '----This function finds the next keyword that contains searchstring in the text
        Dim i, MaxSearch As Integer
        Dim text As String
        Dim found As Boolean
        Dim nod As XmlElement
        ' This starting value is replaced by the For loop below, so the keyword search begins at
        ' the first KEYWORD and stops at the first one that matches.
        i = PBPCurrent
        found = False
        ToolStripProgressBar1.Maximum = PBPLast
        Cursor = Cursors.WaitCursor
        ' ChildNodes counts every child node under KEYWORDS, so a KEYWORD[i] lookup can return
        ' Nothing; such gaps are skipped rather than ending the loop.
        MaxSearch = xmlPBP.SelectSingleNode("/PBP/KEYWORDS").ChildNodes.Count
        ProgressBar1.Maximum = MaxSearch
        For i = 1 To MaxSearch
            Application.DoEvents()
            ProgressBar1.Value = i
            nod = xmlPBP.SelectSingleNode("/PBP/KEYWORDS/KEYWORD[" & i & "]")
            If nod Is Nothing Then
            Else
                text = UCase(nod.InnerText)
                ' Uppercasing both sides makes the match case-insensitive. An empty txtSearch
                ' matches the first keyword, because InStr returns 1 for a zero-length search
                ' string.
                If InStr(text, UCase(txtSearch.Text)) > 0 Then
                    KeyCurrent = i
                    found = True
                    Exit For
                End If
            End If
        Next
        If found = False Then
            tbLblInfo.Text = "text not found"
        End If
        ' The fade timer starts even after a successful search, so any message left in tbLblInfo
        ' still clears.
        tmrFade.Enabled = True
        ProgressBar1.Value = 0
        Cursor = Cursors.Default
        ' ShowKEY runs whether or not a match was found; when nothing matched, KeyCurrent keeps
        ' its previous value.
        ShowKEY()
    End Sub
    Private Sub HScrollBar2_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HScrollBar2.Scroll
        ' The displayed record is saved before PBPCurrent moves, so edits are written to the
        ' record they belong to.
        SavePBP()
        PBPCurrent = HScrollBar2.Value
        ' The scroll value is clamped so it cannot address a record past the last one.
        If PBPCurrent > PBPLast Then
            PBPCurrent = PBPLast
        End If
        ShowPBP()
    End Sub
    Private Sub btnPBPSort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPBPSort.Click
        '-----This routine reorders the sequential fields in an XML sheet
        '-----Sort this XML sheet
        Dim xslt As New Xml.Xsl.XslCompiledTransform
        Dim Sort As String
        Sort = cboSort.Text.Trim
        ' "RN" and "Sit" pick their own stylesheets, and any other text in cboSort falls back to
        ' the typ sheet.
        If Sort = "RN" Then
            xslt.Load(Application.StartupPath & "\sortsheetPBPrn.xsl")
        ElseIf Sort = "Sit" Then
            xslt.Load(Application.StartupPath & "\sortsheetPBPsit.xsl")
        Else
            xslt.Load(Application.StartupPath & "\sortsheetPBPtyp.xsl")
        End If
        ' The transform reads pbp.xml from disk, not the in-memory document, so the sorted output
        ' contains only what has already been saved.
        xslt.Transform(Application.StartupPath & "\pbp.xml", _
        Application.StartupPath & "\pbp2.xml")
        Try
            ' The original file is deleted before the sorted copy is renamed into its place. The
            ' reload then makes xmlPBP follow the new order.
            Kill(Application.StartupPath & "\pbp.xml")
            Rename(Application.StartupPath & "\pbp2.xml", Application.StartupPath & "\pbp.xml")
            xmlPBP.Load(Application.StartupPath & "\pbp.xml")
        Catch ex As Exception
            MsgBox("Error loading pbp.xml file")
            Exit Sub
        End Try
        ' Record numbers change after sorting, so the view returns to the first record.
        PBPCurrent = 1
        ShowPBP()
        ShowKEY()
        tbLblInfo.Text = "Sort Finished"
        tmrFade.Enabled = True
    End Sub
    Private Sub tmrFade_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrFade.Tick
        ctrFade += 1
        ' The message clears on the 50th tick after the timer starts, and the counter and timer
        ' reset for the next message.
        If ctrFade >= 50 Then
            tbLblInfo.Clear()
            ctrFade = 0
            tmrFade.Enabled = False
        End If
    End Sub
    Private Sub btnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreview.Click
        '----This function displays the description record appended to info from other fields on screen
        Try
            ' The in-memory edits (such as replacements) are written first, so reloading from
            ' disk keeps them.
            xmlPBP.Save(Application.StartupPath & "\pbp.xml")
            ' The reload makes the preview read the same document that is now on disk.
            xmlPBP.Load(Application.StartupPath & "\pbp.xml")
        Catch ex As Exception
            MsgBox("Error loading pbp.xml file")
            Exit Sub
        End Try
        rtfPBP.Clear()
        ' SelectedText is the highlighted text in each combo's edit box, not the selected item.
        ' Val turns the result-number text into a number, which reaches the String parameter by
        ' implicit conversion. The template itself comes from the record at PBPCurrent.
        rtfPBP.Text = PBPGenerator("original string", cboPBPPlayType.SelectedText.Trim, Val(cboPBPResultNumber.SelectedText.Trim))
    End Sub
    Function PBPGenerator(ByVal PBPorig As String, ByVal typ As String, ByVal rn As String) As String
        Dim i As Integer
        Dim defensiveTeam, offensiveTeam, inningname As String
        Dim matchupV, matchupH As String
        Dim Outs, newOuts As String
        Dim dif As Boolean
        Dim PBPtempstring As String
        ' The template is the trimmed inner text of the current DESCRIPTION record.
        Dim PBPtemp As String = xmlPBP.SelectSingleNode("/PBP/DESCRIPTIONS/DESCRIPTION[" + PBPCurrent.ToString + "]").InnerText.Trim
        defensiveTeam = ""
        '----No team sequence for GCs
        offensiveTeam = ""
        '----Offteam gets set based on topbottom field
        matchupV = ""
        matchupH = ""
        inningname = "1st"
        dif = Nothing
        '----This is always false.  Don't need a back button in gcs since no chance of an error.
        '----Required field to be set.
        '----Needed to satisfy calls to subroutines.
        '----This value gets overwritten by actual values.

        Outs = "1"
        newOuts = "2"
        '-----PBP type is ALL
        defensiveTeam = "VISITING TEAM NAME"
        offensiveTeam = "HOME TEAM NAME"
        ' Order matters here: this token becomes xxxSS so that the shortstop replacement further
        ' down fills it in. Because Replace matches any occurrence of a token as a substring, a
        ' token that is a prefix of a longer one must be replaced after it.
        PBPtemp = Replace(PBPtemp, "xxxcutoffby2BSS", "xxxSS")
        PBPtemp = Replace(PBPtemp, "xxxBallStrike", "strike")
        PBPtemp = Replace(PBPtemp, "xxxBallCount", "ball 2")
        PBPtemp = Replace(PBPtemp, "xxxStrikeCount", "strike 2")
        PBPtemp = Replace(PBPtemp, "xxxdefenderIF", "JOE INFIELDER")
        PBPtemp = Replace(PBPtemp, "xxxdefenderOF", "JOE OUTFIELDER")
        PBPtemp = Replace(PBPtemp, "xxxThrower", "JOE OUTFIELDER")
        PBPtemp = Replace(PBPtemp, "xxxOffTeam", defensiveTeam)
        PBPtemp = Replace(PBPtemp, "xxxDefTeam", offensiveTeam)
        PBPtemp = Replace(PBPtemp, "xxxMatchupV", matchupV)
        PBPtemp = Replace(PBPtemp, "xxxMatchupH", matchupH)
        PBPtemp = Replace(PBPtemp, "xxxHitter", "HITTER")
        PBPtemp = Replace(PBPtemp, "xxxCount", "1-1 count")
        PBPtemp = Replace(PBPtemp, "xxxOuts", Outs & " out")
        PBPtemp = Replace(PBPtemp, "xxxNewOuts", newOuts & " out")
        PBPtemp = Replace(PBPtemp, "xxxInning", inningname)
        PBPtemp = Replace(PBPtemp, "xxxVisitorScore", "VISITOR SCORE")
        PBPtemp = Replace(PBPtemp, "xxxHomeScore", "HOME SCORE")
        PBPtemp = Replace(PBPtemp, "xxxNewVisitorScore", "NEW VISITOR SCORE")
        PBPtemp = Replace(PBPtemp, "xxxNewHomeScore", "NEW HOME SCORE")
        PBPtemp = Replace(PBPtemp, "xxxVisitorTeam", "VISITING TEAM NAME")
        PBPtemp = Replace(PBPtemp, "xxxHomeTeam", "HOME TEAM NAME")
        ' These two tokens are rewritten to lowercase xxx keywords rather than final words, so the
        ' synonym loop below resolves them.
        PBPtemp = Replace(PBPtemp, "xxxPulledLeft", "xxxsliced")
        PBPtemp = Replace(PBPtemp, "xxxPulledRight", "xxxpulled")
        PBPtemp = Replace(PBPtemp, "xxxRunner1", "RUNNER 1")
        PBPtemp = Replace(PBPtemp, "xxxRunner2", "RUNNER 2")
        PBPtemp = Replace(PBPtemp, "xxxRunner3", "RUNNER 3")
        PBPtemp = Replace(PBPtemp, "xxxtopbottom", "top")
        PBPtemp = Replace(PBPtemp, "xxxPitcher", "JOE PITCHER")
        PBPtemp = Replace(PBPtemp, "xxxCa", "JOE CATCHER")
        PBPtemp = Replace(PBPtemp, "xxx1B", "JOE FIRST-BASEMAN")
        PBPtemp = Replace(PBPtemp, "xxx2B", "JOE SECOND-BASEMAN")
        PBPtemp = Replace(PBPtemp, "xxx3B", "JOE THIRD-BASEMAN")
        PBPtemp = Replace(PBPtemp, "xxxSS", "JOE SHORTSTOP")
        PBPtemp = Replace(PBPtemp, "xxxLF", "JOE LEFT-FIELDER")
        PBPtemp = Replace(PBPtemp, "xxxCF", "JOE CENTER-FIELDER")
        PBPtemp = Replace(PBPtemp, "xxxRF", "JOE RIGHT-FIELDER")
        ' Only the placeholder is swapped for a fixed pitch name; any other xxx tokens still left
        ' pass to the synonym step.
        If InStr(PBPtemp, "xxxpitch") > 0 Then
            PBPtemp = Replace(PBPtemp, "xxxpitch", "FASTBALL")
        End If
        PBPtemp = Replace(PBPtemp, "xxxFindStatsGame", "HITTER GAME STATS")
        PBPtemp = Replace(PBPtemp, "xxxFindStatsSeason", "HITTER SEASON STATS")
        PBPtemp = Replace(PBPtemp, "xxxStadiumLights", "lights")
        '---First, make sure round 1 numbers and adverbs in sentence have synonym
        PBPtempstring = PBPtemp
        i = 0
        ' Each pass lets PBPSynonymFinder replace one keyword in place through its ByRef argument.
        ' A token with no KEYWORD entry is never removed, so after 21 passes the text is returned
        ' with a note asking for correction instead of a finished description.
        Do While InStr(PBPtemp, "xxx") > 0
            i += 1
            PBPSynonymFinder(PBPtemp)
            If i > 20 Then
                Return "Synonym not found.  Please correct:" & Chr(13) & Chr(10) & PBPtemp
            End If
        Loop
        ' A successful result ends with a carriage return and line feed.
        Return (PBPtemp & Chr(13) & Chr(10))
    End Function
    Private Function PBPSynonymFinder(ByRef pbp As String)
        Dim FirstAddress, addressctr, i, SynonymAddress As Integer
        Dim SelectedAddress As Integer
        Dim synonymword, keyword As String
        ' Row 0 holds each synonym's 1-based position and row 1 its frq weight. Column 0 of row 1
        ' accumulates the total weight, and columns 1 to 100 hold the synonyms.
        Dim array1(1, 100) As Integer
        addressctr = 0
        synonymword = ""
        Dim nod As System.Xml.XmlElement
        Dim accum As Integer = 0
        Dim ctr As Integer = 0
        keyword = ""
        Dim nodkey As System.Xml.XmlElement
        Try
            Do
                ctr += 1
                ' InStr's position serves as a Boolean, so any nonzero value counts as found.
                ' Keywords are tried in document order, and the first one whose word appears
                ' anywhere in the text is chosen, whatever its place in the sentence.
                If InStr(pbp, xmlPBP.SelectSingleNode("/PBP/KEYWORDS/KEYWORD[" & ctr & "]").Attributes("word").InnerText.Trim) Then
                    '----Found one in our list
                    FirstAddress = ctr
                    nodkey = xmlPBP.SelectSingleNode("/PBP/KEYWORDS/KEYWORD[" & ctr & "]")
                    keyword = nodkey.Attributes("word").InnerText.Trim
                    '----ctr corresponds to the correct index for keywords in the XML file
                    For Each nod In nodkey
                        '----Pass 1 - Find the total value of all the possible synonyms for current keyword
                        addressctr += 1
                        array1(0, addressctr) = addressctr
                        ' Val gives 0 for a missing or non-numeric frq, so such a synonym takes
                        ' part in the total but can never be drawn.
                        array1(1, addressctr) = Val(xmlPBP.SelectSingleNode("/PBP/KEYWORDS/KEYWORD[" & ctr & "]/SYNONYM[" & addressctr & "]").Attributes("frq").InnerText.Trim)
                        array1(1, 0) += array1(1, addressctr)
                    Next
                End If
            Loop Until FirstAddress > 0
        Catch ex As Exception
            ' The loop ends through this Catch once ctr runs past the last KEYWORD and the lookup
            ' returns Nothing. In that case addressctr stays 0.
            ctr -= 1
        End Try
        ' Rnd gives a value in [0,1), so this draws a whole number from 1 to the total weight. For
        ' example, weights 3, 1 and 6 total 10, and a draw of 0.35 gives Int(4.5) = 4.
        SynonymAddress = Int(Rnd(1) * array1(1, 0) + 1)
        '----Pass 2 - Find the actual synonym specified
        For i = 1 To addressctr
            accum += array1(1, i)
            If SynonymAddress <= accum Then
                SelectedAddress = array1(0, i)
                Exit For
            End If
        Next
        ' No keyword from the list occurs in the text, so it is returned unchanged.
        If addressctr = 0 Then
            Return pbp
        End If
        synonymword = xmlPBP.SelectSingleNode("/PBP/KEYWORDS/KEYWORD[" & FirstAddress & "]/SYNONYM[" & SelectedAddress & "]").InnerText.Trim
        ' Replace swaps every occurrence of the keyword for the same chosen synonym in a single
        ' pass.
        pbp = Replace(pbp, keyword, synonymword)
        Return pbp
    End Function
    Private Sub tbBtnClone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbBtnClone.Click
        Dim ctr, ctr2 As Short
        Dim currentNod, firstParentNod, lastNod As XmlElement
        ctr = PBPCurrent
        currentNod = xmlPBP.SelectSingleNode("/PBP/DESCRIPTIONS/DESCRIPTION[" & ctr & "]")
        firstParentNod = xmlPBP.SelectSingleNode("/PBP/DESCRIPTIONS")
        ' The clone is a new DESCRIPTION element that copies the current record's twenty
        ' attributes and its text, and it is appended after the last record.
        lastNod = xmlPBP.CreateElement("DESCRIPTION")
        ' Attributes returns Nothing for a missing name, so the source record must carry all 20
        ' attributes or the clone fails here.
        lastNod.SetAttribute("typ", currentNod.Attributes("typ").InnerText.Trim)
        lastNod.SetAttribute("sit", currentNod.Attributes("sit").InnerText.Trim)
        lastNod.SetAttribute("frq", currentNod.Attributes("frq").InnerText.Trim)
        lastNod.SetAttribute("lane", currentNod.Attributes("lane").InnerText.Trim)
        lastNod.SetAttribute("depth", currentNod.Attributes("depth").InnerText.Trim)
        lastNod.SetAttribute("outs", currentNod.Attributes("outs").InnerText.Trim)
        lastNod.SetAttribute("rn", currentNod.Attributes("rn").InnerText.Trim)
        lastNod.SetAttribute("dif", currentNod.Attributes("dif").InnerText.Trim)
        lastNod.SetAttribute("inf", currentNod.Attributes("inf").InnerText.Trim)
        lastNod.SetAttribute("con", currentNod.Attributes("con").InnerText.Trim)
        lastNod.SetAttribute("def", currentNod.Attributes("def").InnerText.Trim)
        lastNod.SetAttribute("thr", currentNod.Attributes("thr").InnerText.Trim)
        lastNod.SetAttribute("win", currentNod.Attributes("win").InnerText.Trim)
        lastNod.SetAttribute("spc", currentNod.Attributes("spc").InnerText.Trim)
        lastNod.SetAttribute("run3", currentNod.Attributes("run3").InnerText.Trim)
        lastNod.SetAttribute("run2", currentNod.Attributes("run2").InnerText.Trim)
        lastNod.SetAttribute("run1", currentNod.Attributes("run1").InnerText.Trim)
        lastNod.SetAttribute("out1", currentNod.Attributes("out1").InnerText.Trim)
        lastNod.SetAttribute("out2", currentNod.Attributes("out2").InnerText.Trim)
        lastNod.SetAttribute("out3", currentNod.Attributes("out3").InnerText.Trim)
        lastNod.InnerText = currentNod.InnerText.Trim()
        firstParentNod.AppendChild(lastNod)
        ctr2 = 0
        ' Saving is tried up to 25 times. ctr2 becomes -1 on success and otherwise counts the
        ' failures.
        Do
            Try
                xmlPBP.Save(Application.StartupPath & "\pbp.xml")
                ctr2 = -1
            Catch ex As Exception
                ctr2 = ctr2 + 1
            End Try
        Loop Until ctr2 = -1 Or ctr2 = 25
        ' The clone exists in memory even if every save failed, so the record count and scroll
        ' range grow anyway, and the clone becomes the current record.
        PBPLast = PBPLast + 1
        PBPCurrent = PBPLast
        HScrollBar2.Maximum = PBPLast
        ShowPBP()
        ' The preview box is cleared so it does not show text generated from the source record.
        rtfPBP.Clear()
        If ctr2 = 25 Then
            tbLblInfo.Text = "Error saving pbp.xml file"
        Else
            tbLblInfo.Text = "Cloned Successfully"
        End If
    End Sub
    Private Sub btnPBPReplace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPBPReplace.Click
        '----This routine finds the next record that contains the search string
        Dim ctr1 As Integer = PBPCurrent
        Dim nod As XmlElement
        Dim text As String = ""
        ToolStripProgressBar1.Maximum = PBPLast
        Cursor = Cursors.WaitCursor
        Try
            Do
                Application.DoEvents()
                ctr1 += 1
                ToolStripProgressBar1.Value = ctr1
                If ctr1 > PBPLast Then
                    ' The index is held at PBPLast so the lookup below cannot address a record
                    ' past the end.
                    ctr1 = PBPLast
                End If
                nod = xmlPBP.SelectSingleNode("/PBP/DESCRIPTIONS/DESCRIPTION[" & ctr1 & "]")
                text = nod.InnerText
                If InStr(text, txtPBPSearch.Text) > 0 Then
                    ' Every occurrence of the search text in this record is replaced. The change
                    ' stays in memory until something saves the document, as Preview does.
                    text = Replace(text, txtPBPSearch.Text, txtPBPReplace.Text)
                    PBPCurrent = ctr1
                    nod.InnerText = text
                    tbLblInfo.Text = "Replacement made in record " & ctr1.ToString
                    Exit Do
                ElseIf ctr1 >= PBPLast Then
                    tbLblInfo.Text = "text not found"
                    Exit Do
                End If
            Loop
        Catch ex As Exception
            tbLblInfo.Text = "text not found"
        End Try
        ShowPBP()
        tmrFade.Enabled = True
        ToolStripProgressBar1.Value = 0
        Cursor = Cursors.Default
    End Sub
    Private Sub QuickScrollToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuickScrollToolStripMenuItem.Click
        Dim nod As XmlElement
        ' Each record is saved, made current and shown in turn; DoEvents lets the form repaint
        ' between steps, and the view ends on the last record.
        For i As Int16 = 1 To PBPLast
            Application.DoEvents()
            SavePBP()
            PBPCurrent = i
            nod = xmlPBP.SelectSingleNode("/PBP/DESCRIPTIONS/DESCRIPTION[" & i & "]")
            ShowPBP()
        Next
    End Sub
    Private Sub cboKeywordBasic_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboKeywordBasic.SelectedIndexChanged
        ' insertPos falls back to the end of the text when LostFocus has not recorded a caret
        ' position.
        If insertPos = 0 Then
            insertPos = txtPBPDescription.TextLength
        End If
        ' The chosen keyword goes through the clipboard, which replaces whatever the user had
        ' copied, and Paste inserts it at the text box's current selection.
        Clipboard.SetText(sender.text)
        txtPBPDescription.Paste()
        '----Pasted text should go at the end of the comment
        txtPBPDescription.SelectionStart = txtPBPDescription.TextLength
        insertPos = 0
    End Sub
    Private Sub txtPBPDescription_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPBPDescription.LostFocus
        insertPos = sender.SelectionStart
    End Sub
    Private Sub PopulateCboKeywordSynonym()
        Dim i As Integer = 0
        cboKeywordSynonym.Items.Clear()
        Dim text As String = ""

        Dim kwordnod As XmlElement
        Dim basicnode As XmlNode
        basicnode = xmlPBP.SelectSingleNode("/PBP/KEYWORDS")
        ProgressBar1.Maximum = basicnode.ChildNodes.Count
        ' Combo entries follow KEYWORD document order, and the fill stops at the first index with
        ' no KEYWORD. GetAttribute returns an empty string when word is absent.
        For i = 1 To basicnode.ChildNodes.Count
            Application.DoEvents()
            ProgressBar1.Value = i
            kwordnod = xmlPBP.SelectSingleNode("/PBP/KEYWORDS/KEYWORD[" & i & "]")
            If kwordnod Is Nothing Then
                Exit For
            Else
                text = kwordnod.GetAttribute("word")
                cboKeywordSynonym.Items.Add(text)
            End If
        Next
        cboKeywordSynonym.Update()
        ProgressBar1.Value = 0
    End Sub
    Private Sub cboKeywordSynonym_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboKeywordSynonym.SelectedIndexChanged
        If insertPos = 0 Then
            insertPos = txtPBPDescription.TextLength
        End If
        Clipboard.SetText(sender.text)
        txtPBPDescription.Paste()
        '----Pasted text should go at the end of the comment
        txtPBPDescription.SelectionStart = txtPBPDescription.TextLength
        insertPos = 0
    End Sub
    Private Sub tbBtnUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbBtnUndo.Click
        If txtPBPDescription.CanUndo = True Then
            txtPBPDescription.Undo()
            ' Clearing the undo buffer right after undoing allows just one step back; the next
            ' click does nothing until the text is edited again.
            txtPBPDescription.ClearUndo()
        End If
    End Sub
    Private Sub txtSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearch.Click
        txtSearch.Clear()
    End Sub
    Private Sub txtPBPSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPBPSearch.Click
        txtPBPSearch.Clear()
    End Sub
    ''' <summary>
    ''' Ten buttons share this handler, and each button's caption is appended to the out chain for
    ''' the out chosen by the radio buttons, with out1 as the default. The existing chain is read
    ''' from the record's attribute, not from the label.
    ''' </summary>
    Private Sub btnPONA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPONA.Click, btnPO9.Click, btnPO8.Click, btnPO7.Click, btnPO6.Click, btnPO5.Click, btnPO4.Click, btnPO3.Click, btnPO2.Click, btnPO1.Click
        Dim currentNode As XmlElement
        Dim text As String = ""
        currentNode = xmlPBP.SelectSingleNode("/PBP/DESCRIPTIONS/DESCRIPTION[" & PBPCurrent & "]")
        If rdoOut3.Checked = True Then
            text = currentNode.GetAttribute("out3").Trim
        ElseIf rdoOut2.Checked = True Then
            text = currentNode.GetAttribute("out2").Trim
        Else
            rdoOut1.Checked = True
            text = currentNode.GetAttribute("out1").Trim
        End If
        ' An empty or "NA" chain starts fresh and marks the entry as a putout. Otherwise the
        ' caption is appended and marked as an assist; for example, "6~" followed by button 3
        ' becomes "6~3~".
        If text = "NA" Or text = "" Then
            If rdoPutout.Checked = False Then
                rdoPutout.Checked = True
            End If
            text = sender.text.trim & "~"
        Else
            If rdoAssist.Checked = False Then
                rdoAssist.Checked = True
            End If
            text = text & sender.text.trim & "~"
        End If
        If rdoOut3.Checked = True Then
            lblOutString3.Text = text
        ElseIf rdoOut2.Checked = True Then
            lblOutString2.Text = text
        Else
            lblOutString1.Text = text
        End If
        ' SavePBP runs after the label holds the new chain.
        SavePBP()
    End Sub
    Private Sub btnDeletePO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeletePO.Click
        If rdoOut3.Checked = True Then
            ' "NA" is the value btnPONA treats as an empty chain, so the next button press starts
            ' a new one.
            lblOutString3.Text = "NA"
        ElseIf rdoOut2.Checked = True Then
            lblOutString2.Text = "NA"
        Else
            lblOutString1.Text = "NA"
        End If
        SavePBP()

    End Sub
    Private Sub HelpToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripButton.Click

    End Sub
End Class
