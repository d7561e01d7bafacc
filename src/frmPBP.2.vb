Partial Public Class frmPBP
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The loaded pbp.xml; every change is made on this in-memory copy and only reaches disk when
    ''' one of the save loops calls xmlPBP.Save.
    ''' </summary>
    Dim xmlPBP As New Xml.XmlDocument

    ''' <summary>
    ''' KeyCurrent is a one-based XPath position (KEYWORD[n]), not a stored id, so deleting a
    ''' keyword shifts every later keyword down by one.
    ''' </summary>
    Dim KeyCurrent As Integer 'the pointer for the current key record by number
    ''' <summary>
    ''' KeyLast is 0 when the file holds no KEYWORD elements.
    ''' </summary>
    Dim KeyLast As Integer 'the last key record number on file

    ''' <summary>
    ''' PBPCurrent is a one-based position in DESCRIPTIONS; it is not saved in the record, so it
    ''' changes meaning when a description is removed.
    ''' </summary>
    Dim PBPCurrent As Integer 'the pointer for the current PBP record
    Dim PBPLast As Integer 'the last key record number on file

    ''' <summary>
    ''' Fills the keyword box and synonym list from KEYWORD[KeyCurrent]; list row n-1 always stands
    ''' for SYNONYM[n], which the edit and remove handlers rely on.
    ''' </summary>
    Sub ShowKEY()
        'display the contents of a key record
        Dim xmlSynonym As Xml.XmlElement
        Dim xmlKey As Xml.XmlNode
        Dim SYNS As String = "", i As Integer = 0

        lblRecord.Text = KeyCurrent.ToString
        ' KeyCurrent must lie between the scroll bar's Minimum and Maximum, or setting Value
        ' throws.
        HScrollBar1.Value = KeyCurrent
        lstSynonyms.Items.Clear()

        txtKeyword.Text = xmlPBP.SelectSingleNode("/PBP/KEYWORDS/KEYWORD[" & KeyCurrent & "]").Attributes("word").InnerText

        'now loop through all the synonyms for this same keyword
        xmlKey = xmlPBP.SelectSingleNode("/PBP/KEYWORDS/KEYWORD[" & KeyCurrent & "]")

        'initialize progress bar to the correct number of synonyms
        ProgressBar1.Maximum = xmlKey.ChildNodes.Count

        ' ChildNodes counts every child node, not only SYNONYM elements, so the count can be
        ' larger than the number of synonyms; the Exit For below stops at the first missing
        ' position.
        For i = 1 To xmlKey.ChildNodes.Count
            ' Lets the progress bar repaint while a long synonym list is built.
            Application.DoEvents()
            ProgressBar1.Value = i
            xmlSynonym = xmlPBP.SelectSingleNode("/PBP/KEYWORDS/KEYWORD[" & KeyCurrent & "]/SYNONYM[" & i & "]")
            If xmlSynonym Is Nothing Then Exit For
            SYNS = xmlSynonym.InnerText
            SYNS = SYNS & " "
            ' Each row reads as "text (frq)", for example "grounder (3)"; a SYNONYM without frq
            ' throws here.
            SYNS = SYNS & "(" & xmlSynonym.Attributes("frq").InnerText.Trim & ")"
            lstSynonyms.Items.Add(SYNS)
        Next i
        ProgressBar1.Value = 0 'reset progress bar
    End Sub
    ''' <summary>
    ''' With addKey True, appends a new SYNONYM from the edit boxes; with False, it only saves and
    ''' redisplays.
    ''' </summary>
    Sub SaveKEY(ByVal addKey As Boolean)
        Dim i As Integer
        Dim xmlSynonym As Xml.XmlElement
        Dim xmlKey As Xml.XmlElement
        Dim SaveCount As Short
        'save the keyword in the key pbp file
        'first, get the "count" of existing synonyms and then add 1 for the new key
        i = lstSynonyms.Items.Count + 1
        xmlKey = xmlPBP.SelectSingleNode("/PBP/KEYWORDS/KEYWORD[" & KeyCurrent & "]")

        If addKey Then
            xmlSynonym = xmlPBP.CreateElement("SYNONYM")
            xmlSynonym.InnerText = txtAddSynonym.Text
            xmlSynonym.SetAttribute("frq", numFrq.Value.ToString)
            xmlKey.AppendChild(xmlSynonym)
        End If
        'now save the key file to disk
        Do
            Try
                xmlPBP.Save(Application.StartupPath & "\pbp.xml")
                SaveCount = -1
            Catch ex As Exception
                SaveCount = SaveCount + 1
                If SaveCount = 25 Then MsgBox("Error saving pbp.xml file " & vbCrLf & ex.Message)
            End Try
        Loop Until SaveCount = -1 Or SaveCount = 25
        'redisplay the updated KEY record
        ShowKEY()
        PopulateCboKeywordSynonym()
    End Sub
    ''' <summary>
    ''' Removes the synonym selected in the list; list row n-1 maps to SYNONYM[n].
    ''' </summary>
    Sub RemoveKEY()
        Dim xmlSynonym As Xml.XmlElement
        Dim SaveCount As Short
        Dim i As Integer
        'delete the selected Keyword record (one of the synonyms)

        'get the number of the selected synonym (one-based)
        i = lstSynonyms.SelectedIndex + 1

        'remove the node selected by index
        xmlSynonym = xmlPBP.SelectSingleNode("/PBP/KEYWORDS/KEYWORD[" & KeyCurrent & "]/SYNONYM[" & i & "]")

        ' With nothing selected, SelectedIndex is -1, so the path asks for SYNONYM[0], which
        ' matches nothing; the file is still saved unchanged.
        If xmlSynonym IsNot Nothing Then xmlSynonym.ParentNode.RemoveChild(xmlSynonym)
        'now save the key file to disk
        Do
            Try
                xmlPBP.Save(Application.StartupPath & "\pbp.xml")
                SaveCount = -1
            Catch ex As Exception
                SaveCount = SaveCount + 1
                If SaveCount = 25 Then MsgBox("Error saving pbp.xml file " & vbCrLf & ex.Message)
            End Try
        Loop Until SaveCount = -1 Or SaveCount = 25
        'redisplay the updated KEY record
        ShowKEY()
        PopulateCboKeywordSynonym()
    End Sub
    ''' <summary>
    ''' Loads DESCRIPTION[PBPCurrent] into the controls. A missing attribute reads as "", so every
    ''' field is refreshed from this record.
    ''' </summary>
    Sub ShowPBP()
        'display the contents of a PBP record
        Dim xmlPBPdesc As Xml.XmlElement

        xmlPBPdesc = xmlPBP.SelectSingleNode("/PBP/DESCRIPTIONS/DESCRIPTION[" & PBPCurrent & "]")
        ' Maximum is set before Value so PBPCurrent stays in range after a description is added.
        HScrollBar2.Maximum = PBPLast
        lblPBPCurrent.Text = PBPCurrent.ToString
        PBPCurrent = PBPCurrent
        HScrollBar2.Value = PBPCurrent
        rtfPBP.Clear()

        'clear all radio buttons
        rdoSit000.Checked = False
        rdoSit100.Checked = False
        rdoSit010.Checked = False
        rdoSit001.Checked = False
        rdoSit110.Checked = False
        rdoSit101.Checked = False
        rdoSit011.Checked = False
        rdoSit111.Checked = False
        rdoSitAny.Checked = False

        'hide the difficulty box
        tblDifficulty.Visible = False
        numDifficulty.Minimum = 0
        numDifficulty.Maximum = 20

        Try
            ' GetAttribute returns "" for a missing attribute, so every field below is refreshed.
            txtPBPDescription.Text = xmlPBPdesc.InnerText.Trim
            cboPBPPlayType.Text = xmlPBPdesc.GetAttribute("typ").Trim
            ' Val turns non-numeric text into 0; the value is held within the box's
            ' Minimum/Maximum.
            numPBPFrq.Value = Math.Min(numPBPFrq.Maximum, Math.Max(numPBPFrq.Minimum, CDec(Val(xmlPBPdesc.GetAttribute("frq")))))
            numDifficulty.Value = Math.Min(numDifficulty.Maximum, Math.Max(numDifficulty.Minimum, CDec(Val(xmlPBPdesc.GetAttribute("dif")))))
            cboPBPLane.Text = xmlPBPdesc.GetAttribute("lane").Trim
            cboPBPDepth.Text = xmlPBPdesc.GetAttribute("depth").Trim
            cboPBPResultNumber.Text = xmlPBPdesc.GetAttribute("rn").Trim
            cboPBPOuts.Text = xmlPBPdesc.GetAttribute("outs").Trim

            cboInfield.Text = xmlPBPdesc.GetAttribute("inf").Trim
            cboContactPlay.Text = xmlPBPdesc.GetAttribute("con").Trim
            cboDefender.Text = xmlPBPdesc.GetAttribute("def").Trim
            cboThrower.Text = xmlPBPdesc.GetAttribute("thr").Trim
            cboWinner.Text = xmlPBPdesc.GetAttribute("win").Trim
            cboSpecial.Text = xmlPBPdesc.GetAttribute("spc").Trim

            cboRunner3.Text = xmlPBPdesc.GetAttribute("run3").Trim
            cboRunner2.Text = xmlPBPdesc.GetAttribute("run2").Trim
            cboRunner1.Text = xmlPBPdesc.GetAttribute("run1").Trim

            ' A missing out1/out2/out3 is set to "NA" in memory; it reaches pbp.xml on the next
            ' save of xmlPBP.
            If xmlPBPdesc.HasAttribute("out1") Then
                lblOutString1.Text = xmlPBPdesc.GetAttribute("out1").Trim
            Else
                xmlPBPdesc.SetAttribute("out1", "NA")
                lblOutString1.Text = "NA"
                SaveBBFile(xmlBB, BBFile)
            End If
            If xmlPBPdesc.HasAttribute("out2") Then
                lblOutString2.Text = xmlPBPdesc.GetAttribute("out2").Trim
            Else
                xmlPBPdesc.SetAttribute("out2", "NA")
                lblOutString2.Text = "NA"
                SaveBBFile(xmlBB, BBFile)
            End If
            If xmlPBPdesc.HasAttribute("out3") Then
                lblOutString3.Text = xmlPBPdesc.GetAttribute("out3").Trim
            Else
                xmlPBPdesc.SetAttribute("out3", "NA")
                lblOutString3.Text = "NA"
                SaveBBFile(xmlBB, BBFile)
            End If

            ' sit is a three-character code. "Any" and any other value select rdoSitAny.
            Select Case xmlPBPdesc.GetAttribute("sit")
                Case "000"
                    rdoSit000.Checked = True
                Case "100"
                    rdoSit100.Checked = True
                Case "010"
                    rdoSit010.Checked = True
                Case "001"
                    rdoSit001.Checked = True
                Case "110"
                    rdoSit110.Checked = True
                Case "101"
                    rdoSit101.Checked = True
                Case "011"
                    rdoSit011.Checked = True
                Case "111"
                    rdoSit111.Checked = True
                Case Else
                    rdoSitAny.Checked = True
            End Select

            rdoOut1.Checked = False
            rdoOut2.Checked = False
            rdoOut3.Checked = False
            rdoPutout.Checked = False
            rdoAssist.Checked = False

        Catch ex As Exception
            'problems loading old (v4.xx) PBP.xml files
        End Try
    End Sub
    ''' <summary>
    ''' Copies every control back into DESCRIPTION[PBPCurrent] and writes pbp.xml. The Prev, First
    ''' and Last buttons call this before moving, so edits are kept on navigation.
    ''' </summary>
    Sub SavePBP()
        Dim SaveCount As Short = 0
        ' "xxx" marks that no situation button was checked.
        Dim txt As String, sit As String = "xxx"
        Dim xmlPBPdesc As Xml.XmlElement

        txt = txtPBPDescription.Text.Trim

        'find the PBP description record to update
        xmlPBPdesc = xmlPBP.SelectSingleNode("/PBP/DESCRIPTIONS/DESCRIPTION[" & PBPCurrent & "]")

        'extract the base-runner situation
        If rdoSit000.Checked = True Then sit = "000"
        If rdoSit100.Checked = True Then sit = "100"
        If rdoSit010.Checked = True Then sit = "010"
        If rdoSit001.Checked = True Then sit = "001"
        If rdoSit110.Checked = True Then sit = "110"
        If rdoSit101.Checked = True Then sit = "101"
        If rdoSit011.Checked = True Then sit = "011"
        If rdoSit111.Checked = True Then sit = "111"
        If rdoSitAny.Checked = True Then sit = "Any"

        ' The message does not stop the save, so the record is written with sit="xxx"; ShowPBP
        ' then shows it as Any.
        If sit = "xxx" Then
            MsgBox("Please set the base-runner situation and press Update again.")
        End If

        'place all the values into the current XML record
        xmlPBPdesc.InnerText = txtPBPDescription.Text.Trim
        xmlPBPdesc.SetAttribute("typ", cboPBPPlayType.Text.Trim)
        xmlPBPdesc.SetAttribute("lane", cboPBPLane.Text.Trim)
        xmlPBPdesc.SetAttribute("depth", cboPBPDepth.Text.Trim)
        xmlPBPdesc.SetAttribute("rn", cboPBPResultNumber.Text.Trim)
        ' dif comes from numDifficulty, which ShowPBP loads from the record.
        xmlPBPdesc.SetAttribute("dif", numDifficulty.Value.ToString)
        xmlPBPdesc.SetAttribute("sit", sit.Trim)
        xmlPBPdesc.SetAttribute("frq", numPBPFrq.Value.ToString)
        xmlPBPdesc.SetAttribute("outs", cboPBPOuts.Text.Trim)
        xmlPBPdesc.SetAttribute("inf", cboInfield.Text.Trim)
        xmlPBPdesc.SetAttribute("con", cboContactPlay.Text.Trim)

        xmlPBPdesc.SetAttribute("def", cboDefender.Text.Trim)
        xmlPBPdesc.SetAttribute("thr", cboThrower.Text.Trim)
        xmlPBPdesc.SetAttribute("win", cboWinner.Text.Trim)
        xmlPBPdesc.SetAttribute("spc", cboSpecial.Text.Trim)

        xmlPBPdesc.SetAttribute("run3", cboRunner3.Text.Trim)
        xmlPBPdesc.SetAttribute("run2", cboRunner2.Text.Trim)
        xmlPBPdesc.SetAttribute("run1", cboRunner1.Text.Trim)

        xmlPBPdesc.SetAttribute("out1", lblOutString1.Text.Trim)
        xmlPBPdesc.SetAttribute("out2", lblOutString2.Text.Trim)
        xmlPBPdesc.SetAttribute("out3", lblOutString3.Text.Trim)

        'now save the PBP.xml file to disk
        Do
            Try
                xmlPBP.Save(Application.StartupPath & "\pbp.xml")
                SaveCount = -1
            Catch ex As Exception
                SaveCount = SaveCount + 1
                If SaveCount = 25 Then MsgBox("Error saving pbp.xml file " & vbCrLf & ex.Message)
            End Try
        Loop Until SaveCount = -1 Or SaveCount = 25

    End Sub

    ''' <summary>
    ''' Loads pbp.xml and counts records by probing positions 1, 2, 3... until one is missing.
    ''' </summary>
    Private Sub frmPBP_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim Count As Short = 0, temp As String = ""

        KeyCurrent = 1
        PBPCurrent = 1

        'load the PBP file on first access
        Try
            xmlPBP.Load(Application.StartupPath & "\pbp.xml")
        Catch ex As Exception
            MsgBox("Error loading pbp.xml file " & vbCrLf & ex.Message)
            Exit Sub
        End Try

        'Count the number of KEYWORDS in file
        Count = 0
        'loop through all keywords on file until we get past the end
        Try
            Do
                Count = Count + 1
                ' When KEYWORD[Count] does not exist, SelectSingleNode returns Nothing and
                ' .Attributes throws; the Catch then steps back to the last position that existed.
                ' For example, 12 keywords give a throw at 13 and KeyLast = 12.
                temp = xmlPBP.SelectSingleNode("/PBP/KEYWORDS/KEYWORD[" & Count & "]").Attributes("word").InnerText
            Loop
        Catch ex As Exception
            ' This also runs if a KEYWORD has no word attribute, so counting stops before that
            ' keyword.
            Count = Count - 1
        End Try
        KeyLast = Count
        HScrollBar1.Maximum = KeyLast

        'Count the number of Descriptions in file
        Count = 0
        'loop through all descriptions on file until we get past the end
        Try
            Do
                Count = Count + 1
                ' A missing DESCRIPTION makes .InnerText throw, ending the count the same way as
                ' for keywords.
                temp = xmlPBP.SelectSingleNode("/PBP/DESCRIPTIONS/DESCRIPTION[" & Count & "]").InnerText
            Loop
        Catch ex As Exception
            Count = Count - 1
        End Try
        PBPLast = Count
        HScrollBar2.Maximum = PBPLast

        ShowKEY()
        ShowPBP()
        PopulateCboKeywordSynonym()

    End Sub
    ''' <summary>
    ''' Deletes DESCRIPTION[PBPCurrent] in memory only; pbp.xml is written on the next SavePBP, for
    ''' example Update or Prev, First or Last.
    ''' </summary>
    Private Sub btnPBPDelete_Click(sender As Object, e As EventArgs) Handles btnPBPDelete.Click
        Dim xmlDescriptionsParent As Xml.XmlElement
        Dim xmlDescription As Xml.XmlElement
        Dim msg As String, style As MsgBoxStyle, title As String, result As DialogResult
        'delete the pbp record
        'ask my permission
        msg = "Are you sure you want to delete this PBP record?"
        style = MsgBoxStyle.OkCancel Or MsgBoxStyle.DefaultButton1
        title = "Delete Record"
        result = MsgBox(msg, style, title)
        Select Case result
            Case DialogResult.Cancel
                'Cancel the database change
                Exit Sub
            Case DialogResult.OK
                'user said Delete
        End Select

        'abort if record is the last one
        If PBPCurrent = 1 And PBPLast = 1 Then
            MsgBox("At least one PBP Description must remain in the file.")
            Exit Sub
        End If

        'find the PBP description record to delete
        xmlDescriptionsParent = xmlPBP.SelectSingleNode("/PBP/DESCRIPTIONS")
        xmlDescription = xmlPBP.SelectSingleNode("/PBP/DESCRIPTIONS/DESCRIPTION[" & PBPCurrent & "]")

        'remove the unneeded record
        xmlDescriptionsParent.RemoveChild(xmlDescription)

        PBPLast = PBPLast - 1
        If PBPLast < 1 Then PBPLast = 1
        ' Stepping back one shows the record before the removed one; deleting record 1 stays on
        ' the new record 1.
        PBPCurrent = PBPCurrent - 1
        If PBPCurrent < 1 Then PBPCurrent = 1
        ShowPBP()
    End Sub
    ''' <summary>
    ''' Adds an empty DESCRIPTION at the end and moves to it.
    ''' </summary>
    Private Sub btnPBPNew_Click(sender As Object, e As EventArgs) Handles tbBtnNew.Click
        Dim SaveCount As Short
        Dim xmlDescriptionsParent As Xml.XmlElement
        Dim xmlDescription As Xml.XmlElement

        'create a new pbp description record
        xmlDescriptionsParent = xmlPBP.SelectSingleNode("/PBP/DESCRIPTIONS")
        xmlDescription = xmlPBP.CreateElement("DESCRIPTION")
        ' typ, frq, lane, depth, rn and outs get starting values here; def,
        ' thr, win and spc read as "" when absent, and out1-out3 are filled with "NA" on first
        ' display.
        xmlDescription.SetAttribute("typ", "none")
        xmlDescription.SetAttribute("sit", "Any")
        xmlDescription.SetAttribute("frq", "1")
        xmlDescription.SetAttribute("lane", "Lane")
        xmlDescription.SetAttribute("depth", "Depth")
        xmlDescription.SetAttribute("outs", "Any")
        xmlDescription.SetAttribute("rn", "none")
        xmlDescription.SetAttribute("dif", "1")
        xmlDescription.SetAttribute("inf", "Any")
        xmlDescription.SetAttribute("run3", "NA")
        xmlDescription.SetAttribute("run2", "NA")
        xmlDescription.SetAttribute("run1", "NA")
        xmlDescription.SetAttribute("con", "NA")
        xmlDescription.InnerText = ""
        xmlDescriptionsParent.AppendChild(xmlDescription)

        'now save the PBP.xml file to disk
        Do
            Try
                xmlPBP.Save(Application.StartupPath & "\pbp.xml")
                SaveCount = -1
            Catch ex As Exception
                SaveCount = SaveCount + 1
                If SaveCount = 25 Then MsgBox("Error saving pbp.xml file " & vbCrLf & ex.Message)
            End Try
        Loop Until SaveCount = -1 Or SaveCount = 25

        'now re-display the updated record
        PBPLast = PBPLast + 1
        PBPCurrent = PBPLast
        HScrollBar2.Maximum = PBPLast
        ShowPBP()
        rtfPBP.Clear()
    End Sub
    Private Sub btnPBPUpdate_Click(sender As Object, e As EventArgs) Handles btnPBPUpdate.Click
        SavePBP()
        ShowPBP()
        tbLblInfo.Text = "Saved"
        tmrFade.Enabled = True
    End Sub
    Private Sub btnUpdateSynonym_Click(sender As Object, e As EventArgs) Handles btnUpdateSynonym.Click
        Dim xmlSynonym As Xml.XmlElement
        Dim SaveCount As Short
        ' SelectedIndex is -1 when no row is selected.
        If lstSynonyms.SelectedIndex + 1 < 1 Then Exit Sub

        xmlSynonym = xmlPBP.SelectSingleNode("/PBP/KEYWORDS/KEYWORD[" & KeyCurrent & "]/SYNONYM[" & lstSynonyms.SelectedIndex + 1 & "]")

        ' Overwrites SYNONYM[SelectedIndex + 1] with the edit boxes; the list row and XML position
        ' must still match, so ShowKEY is called after every change.
        xmlSynonym.InnerText = txtAddSynonym.Text
        xmlSynonym.SetAttribute("frq", numFrq.Value.ToString)
        'now save the key file to disk
        Do
            Try
                xmlPBP.Save(Application.StartupPath & "\pbp.xml")
                SaveCount = -1
            Catch ex As Exception
                SaveCount = SaveCount + 1
                If SaveCount = 25 Then MsgBox("Error saving pbp.xml file " & vbCrLf & ex.Message)
            End Try
        Loop Until SaveCount = -1 Or SaveCount = 25
        'redisplay the updated KEY record
        ShowKEY()
        tbLblInfo.Text = "Saved"
        tmrFade.Enabled = True
    End Sub
    Private Sub btnAddSynonym_Click(sender As Object, e As EventArgs) Handles btnAddSynonym.Click
        SaveKEY(True)
        'reset synonym add/edit box to 0
        txtAddSynonym.Clear()
        numFrq.Value = 1
    End Sub
    Private Sub btnAddKeyword_Click(sender As Object, e As EventArgs) Handles btnAddKeyword.Click
        Dim xmlKeyword As Xml.XmlElement
        Dim SaveCount As Short

        ' Renames the keyword at KeyCurrent; it does not create a new KEYWORD (btnNew does).
        xmlKeyword = xmlPBP.SelectSingleNode("/PBP/KEYWORDS/KEYWORD[" & KeyCurrent & "]")

        xmlKeyword.SetAttribute("word", txtKeyword.Text.Trim)
        'now save the key file to disk
        Do
            Try
                xmlPBP.Save(Application.StartupPath & "\pbp.xml")
                SaveCount = -1
            Catch ex As Exception
                SaveCount = SaveCount + 1
                If SaveCount = 25 Then MsgBox("Error saving pbp.xml file " & vbCrLf & ex.Message)
            End Try
        Loop Until SaveCount = -1 Or SaveCount = 25
        'redisplay the updated KEY record
        ShowKEY()
        tbLblInfo.Text = "Keyword Saved"
        tmrFade.Enabled = True
    End Sub
    ''' <summary>
    ''' Appends a KEYWORD with an empty word and no synonyms, then jumps to it so the word can be
    ''' typed and saved with btnAddKeyword.
    ''' </summary>
    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click
        Dim xmlKeywordParent As Xml.XmlElement
        Dim xmlKeyword As Xml.XmlElement
        Dim SaveCount As Short

        xmlKeywordParent = xmlPBP.SelectSingleNode("/PBP/KEYWORDS")

        xmlKeyword = xmlPBP.CreateElement("KEYWORD")
        xmlKeyword.SetAttribute("word", "")
        xmlKeyword.InnerText = ""
        xmlKeywordParent.AppendChild(xmlKeyword)

        'now save the PBP.xml file to disk
        Do
            Try
                xmlPBP.Save(Application.StartupPath & "\pbp.xml")
                SaveCount = -1
            Catch ex As Exception
                SaveCount = SaveCount + 1
                If SaveCount = 25 Then MsgBox("Error saving pbp.xml file " & vbCrLf & ex.Message)
            End Try
        Loop Until SaveCount = -1 Or SaveCount = 25

        'now re-display the updated record
        KeyLast = KeyLast + 1
        KeyCurrent = KeyLast
        HScrollBar1.Maximum = KeyLast
        ShowKEY()
        tbLblInfo.Text = "Keyword Slot Added"
        tmrFade.Enabled = True
        txtKeyword.Clear()
        txtKeyword.Focus()
    End Sub
    Private Sub HScrollBar1_Scroll(sender As Object, e As ScrollEventArgs) Handles HScrollBar1.Scroll
        KeyCurrent = HScrollBar1.Value
        ShowKEY()
    End Sub
    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click
        KeyCurrent = KeyCurrent + 1
        If KeyCurrent > KeyLast Then KeyCurrent = KeyLast
        ShowKEY()
    End Sub
    Private Sub btnFileEnd_Click(sender As Object, e As EventArgs) Handles btnFileEnd.Click
        KeyCurrent = KeyLast
        ShowKEY()
    End Sub
    Private Sub btnPrev_Click(sender As Object, e As EventArgs) Handles btnPrev.Click
        KeyCurrent = KeyCurrent - 1
        If KeyCurrent < 1 Then KeyCurrent = 1
        ShowKEY()
    End Sub
    Private Sub btnFileBegin_Click(sender As Object, e As EventArgs) Handles btnFileBegin.Click
        KeyCurrent = 1
        ShowKEY()
    End Sub
    Private Sub lstSynonyms_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstSynonyms.SelectedIndexChanged
        'select the synonym in question for editing
        If lstSynonyms.SelectedIndex + 1 < 1 Then Exit Sub

        txtAddSynonym.Text = xmlPBP.SelectSingleNode("/PBP/KEYWORDS/KEYWORD[" & KeyCurrent & "]/SYNONYM[" & lstSynonyms.SelectedIndex + 1 & "]").InnerText.Trim
        ' The frq text is converted to a Decimal; non-numeric text or a number outside numFrq's
        ' range throws.
        numFrq.Value = (xmlPBP.SelectSingleNode("/PBP/KEYWORDS/KEYWORD[" & KeyCurrent & "]/SYNONYM[" & lstSynonyms.SelectedIndex + 1 & "]").Attributes("frq").InnerText.Trim)
    End Sub
    Private Sub cboPBPPlayType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboPBPPlayType.SelectedIndexChanged
        'reset the difficulty box to the 0 to 20 range whenever the play type changes
        numDifficulty.Minimum = 0
        numDifficulty.Maximum = 20
    End Sub
    Private Sub btnPBPPrev_Click(sender As Object, e As EventArgs) Handles btnPBPPrev.Click
        'change the PBPCurrent pointer for the PBP file to point at the previous PBP record.
        SavePBP()
        PBPCurrent = PBPCurrent - 1
        If PBPCurrent < 1 Then PBPCurrent = 1 'trap "start of file"
        ShowPBP()
    End Sub
    Private Sub btnPBPLast_Click(sender As Object, e As EventArgs) Handles btnPBPLast.Click
        'change the PBPCurrent pointer for the PBP file to point at the last PBP record.
        SavePBP()
        PBPCurrent = PBPLast
        ShowPBP()
    End Sub
    Private Sub btnPBPFirst_Click(sender As Object, e As EventArgs) Handles btnPBPFirst.Click
        'change the PBPCurrent pointer for the PBP file to point at the first PBP record.
        SavePBP()
        PBPCurrent = 1
        ShowPBP()
    End Sub
    Private Sub btnRemoveSynonym_Click(sender As Object, e As EventArgs) Handles btnRemoveSynonym.Click
        RemoveKEY()
        'reset synonym add/edit box to 0
        txtAddSynonym.Clear()
        numFrq.Value = 1
    End Sub

    ''' <summary>
    ''' The selection is copied before it is cleared, so the text is on the clipboard before it
    ''' leaves the box.
    ''' </summary>
    Private Sub CutToolStripButton_Click(sender As Object, e As EventArgs) Handles CutToolStripButton.Click
        'this sub will cut the selected text from the PBP description to the clipboard
        Clipboard.Clear()
        If txtPBPDescription.SelectedText <> "" Then Clipboard.SetText(txtPBPDescription.SelectedText)
        txtPBPDescription.SelectedText = ""
    End Sub

    Private Sub CopyToolStripButton_Click(sender As Object, e As EventArgs) Handles CopyToolStripButton.Click
        'this sub will copy the selected text from the PBP description to the clipboard
        Clipboard.Clear()
        If txtPBPDescription.SelectedText <> "" Then Clipboard.SetText(txtPBPDescription.SelectedText)
    End Sub

    Private Sub PasteToolStripButton_Click(sender As Object, e As EventArgs) Handles PasteToolStripButton.Click
        'this sub will paste from the clipboard to the cursor in the txtPBPDescription
        txtPBPDescription.SelectedText = Clipboard.GetText
    End Sub

    ''' <summary>
    ''' Removing a KEYWORD shifts the later keywords down one position, so KeyCurrent and KeyLast
    ''' are lowered to match.
    ''' </summary>
    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        Dim SaveCount As Short
        Dim xmlKeyword As Xml.XmlElement
        Dim ans As Short

        ans = MsgBox("Are you sure you want to delete this keyword?", MsgBoxStyle.OkCancel)

        ' MsgBox returns vbCancel when the user chooses Cancel.
        If ans = vbCancel Then Exit Sub

        xmlKeyword = xmlPBP.SelectSingleNode("/PBP/KEYWORDS/KEYWORD[" & KeyCurrent & "]")
        If xmlKeyword IsNot Nothing Then
            'remove the node selected by index
            xmlKeyword.ParentNode.RemoveChild(xmlKeyword)
            'now save the key file to disk
            Do
                Try
                    xmlPBP.Save(Application.StartupPath & "\pbp.xml")
                    SaveCount = -1
                Catch ex As Exception
                    SaveCount = SaveCount + 1
                    If SaveCount = 25 Then MsgBox("Error saving pbp.xml file " & vbCrLf & ex.Message)
                End Try
            Loop Until SaveCount = -1 Or SaveCount = 25
            'redisplay the updated KEY record
            KeyCurrent = KeyCurrent - 1
            If KeyCurrent < 1 Then KeyCurrent = 1
            KeyLast = KeyLast - 1
            If KeyLast < 1 Then KeyLast = 1
            ShowKEY()
        End If
    End Sub
    ''' <summary>
    ''' Searches forward from the record after the current one to the end, without wrapping; only
    ''' from the last record does it start again at 1.
    ''' </summary>
    Private Sub btnPBPSearch_Click(sender As Object, e As EventArgs) Handles btnPBPSearch.Click
        'This sub will begin with the current record and look for a match to find the next
        'PBP record containing the text in the lookup field.
        Dim xmlPBPdesc As Xml.XmlElement
        Dim i As Integer = PBPCurrent + 1
        Dim found As Boolean = False
        Dim xmlDescriptionsParent As Xml.XmlNode


        'loop from the (current + 1) to the end of the file,
        'or from the start of the file when the current record is the last one
        If PBPCurrent >= PBPLast Then i = 1

        'fix the progress bar before entering the search
        ProgressBar2.Maximum = PBPLast
        Cursor = Cursors.WaitCursor
        'loop through the file by number of <DESCRIPTION>

        xmlDescriptionsParent = xmlPBP.SelectSingleNode("/PBP/DESCRIPTIONS")

        'set maximum value of progress bar to the correct value
        ProgressBar2.Maximum = xmlDescriptionsParent.ChildNodes.Count

        ' Reusing i as the loop variable keeps the start position chosen above.
        For i = i To xmlDescriptionsParent.ChildNodes.Count
            Application.DoEvents()
            ProgressBar2.Value = i
            xmlPBPdesc = xmlPBP.SelectSingleNode("/PBP/DESCRIPTIONS/DESCRIPTION[" & i & "]")

            ' The match is case-insensitive. An empty search box matches every record, because
            ' InStr returns 1 for an empty search string, so it moves to the next record.
            If xmlPBPdesc IsNot Nothing AndAlso InStr(UCase(xmlPBPdesc.InnerText), UCase(txtPBPSearch.Text)) > 0 Then
                PBPCurrent = i
                found = True
                Exit For
            End If
        Next i
        ' With no match PBPCurrent is unchanged, and ShowPBP redisplays the same record.
        If Not found Then tbLblInfo.Text = "text not found"
        ShowPBP()
        tmrFade.Enabled = True
        'reset the progress bar to be blank
        ProgressBar2.Value = 0
        Cursor = Cursors.Default
    End Sub

End Class 'end of class PBP
