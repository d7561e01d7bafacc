''' <summary>
''' Builds one player's ratings card as an HTML page and shows it inside this form. On load the form
''' takes its size from Form1, then ShowPlayer reads the PLAYER element picked by the shared
''' PlayerCurrentRecord from the shared xmlBB document. If FindPos reports "P", it builds a pitching
''' layout with headings such as IP and ERA; otherwise it builds a layout with position columns.
''' Either way it appends the strings returned by calls such as ThBorders, TdB and TildaParser,
''' copies the page into TextBox1, writes it to tmpp.htm in the startup folder and loads it into
''' WebBrowser1. This class never assigns PlayerCurrentRecord or xmlBB, so both must be ready before
''' the form loads.
''' </summary>
Public Class frmDisplayPlayer

    ''' <summary>
    ''' Only closes the form. The tmpp.htm file that ShowPlayer wrote stays in the startup folder
    ''' and is overwritten the next time a player is shown.
    ''' </summary>
    Private Sub tbBtnExit_Click(sender As Object, e As EventArgs) Handles tbBtnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Sizes and fills the form from Form1's current size. The page is built first and the window
    ''' is placed afterwards, so the placement still happens when ShowPlayer returns early because
    ''' no record is selected.
    ''' </summary>
    Private Sub frmDisplayPlayer_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Form1's width and height become the reference size that ShowPlayer scales by 0.8. An
        ' empty string is passed as the third argument.
        ShowPlayer(Form1.Width, Form1.Height, "")
        ' Left and Top are offsets derived from Form1's size, not from its position. A 1000 x 700
        ' Form1 puts this window 100 pixels from the left and 70 from the top of the screen,
        ' whatever Form1's own location is.
        Me.Left = Form1.Width * 0.1
        Me.Top = Form1.Height * 0.1
    End Sub

    ''' <summary>
    ''' Builds the whole page in three strings: wd for the opening markup, text for the table body
    ''' and s for the closing markup. It then joins them and hands the result to the browser through
    ''' a file. Every cell value comes from an XPath query rooted at
    ''' /LEAGUEDATA/PLAYERDATA/PLAYER[n], with n taken from PlayerCurrentRecord. Cells read through
    ''' InnerText need their element to exist, or the call fails. Cells read through GetAttribute
    ''' get an empty string when the attribute is missing.
    ''' </summary>
    Private Sub ShowPlayer(ByVal x As Integer, ByVal y As Integer, ByVal col As String)

        ' Holds the table markup in order of output, from the record heading down to the closing
        ' TABLE tag. Both layouts append to it in the same way.
        Dim text As String = ""
        Dim s As String
        Dim wd As String
        ' Used twice in the position-column logic. First it counts how many of positions 2 to 9
        ' FindPos reports for this player; then it is turned into the shortfall from four that
        ' later rows reuse for padding.
        Dim ie As Short
        ' File number from FreeFile, reserved here and used only by the FileOpen, Print and
        ' FileClose calls at the end.
        Dim fn As Short
        ' Position number walked from 2 to 9 by every position loop in the non-pitching layout.
        ' Each loop resets it to 2 before starting.
        Dim z As Short
        ' Row index passed as the third argument to TildaParser. It is 0 for the bold first data
        ' row and 2 to 12 for the numbered rows, always equal to the row's visible label.
        Dim rowname As Short
        Dim posc As Short
        ' Scratch string for cells built from several attributes: the team cell, the season cell
        ' and the pitch-count and endurance cells. It must be emptied before each cell that
        ' appends to it.
        Dim stuff As String

        Dim xnodePI, xnodePD, xnodePD1, xnodeCB, xnodeCC, xnodeCC1, xnodeHT, xnodeCD As Xml.XmlElement

        ' Must start at 0 because the first position loop only adds to it.
        ie = 0
        ' FreeFile only reserves a number; no file is opened until the end of the method, so the
        ' early exit below leaves nothing open.
        fn = FreeFile()
        stuff = ""
        rowname = 0

        ' XPath positions start at 1, so record 0 would match no PLAYER element and every lookup
        ' below would fail. Leaving here skips the resizing, the file write and the navigation, so
        ' the browser keeps whatever it showed before.
        If PlayerCurrentRecord = 0 Then Exit Sub

        'form size
        Me.Width = x * 0.8
        ' Both dimensions are 80% of the values passed in. From Load these are Form1's, so a 1000
        ' x 700 main form gives an 800 x 560 window. The Double product is rounded when stored in
        ' the Integer property: 1001 * 0.8 = 800.8 becomes 801.
        Me.Height = y * 0.8

        'pointers
        xnodeCB = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]")
        ' Each pointer is its own XPath lookup under the same PLAYER[n] element. xnodeCB is the
        ' PLAYER element itself and supplies name, team, season and several ratings. STATS feeds
        ' the season stat rows of both layouts. COUNT feeds the count column of the pitching
        ' layout only.
        xnodeCC = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/STATS")
        xnodeCC1 = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/COUNT")

        ' The variable names do not follow the element names. xnodePI points at COUNTB, which
        ' feeds the count column of the non-pitching layout and the cpit value in the pitching Hit
        ' heading. xnodePD is MATCH, xnodePD1 is PITCH and xnodeHT is HIT. These are read with
        ' GetAttribute, so an element that is missing but needed by the chosen layout makes that
        ' call fail.
        xnodePI = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/COUNTB")
        xnodePD = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/MATCH")
        xnodePD1 = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/PITCH")
        xnodeHT = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT")

        ' Opening markup. The stylesheet href has no folder, so the browser resolves it against
        ' the page's own location. Because the page is written to the startup folder,
        ' BBStyleSheet.CSS has to sit there for its styles to load.
        wd = "<HTML>" & vbCrLf & "<TITLE>Player Display</TITLE>" _
                 & vbCrLf & "<HEAD><link rel=""stylesheet"" title=""RENMEFEN BB StyleSheet"" type=""text/css"" href=""BBStyleSheet.CSS"">" & vbCrLf _
                 & "</HEAD>" & vbCrLf & "<BODY>"
        ' Closing markup, joined after the table body when the page is assembled near the end.
        s = "</BODY>" & vbCrLf & "</HTML>" & vbCrLf


        ' Puts the record number at the top of the page, e.g. "7" for the seventh PLAYER element.
        text = text & "<H4 ALIGN=""right"">" & PlayerCurrentRecord.ToString & "<H4>" & vbCrLf
        ' The single table for the whole card. It is opened here and closed once, after the
        ' footer, for both layouts.
        text = text & "<TABLE width='95%'>" & vbCrLf

        ' A positive result from FindPos for "P" selects the pitching layout; zero or any other
        ' result selects the layout with position columns. Both branches then fall through to the
        ' same footer and file output.
        If FindPos(PlayerCurrentRecord, "P") > 0 Then

            text = text + "<tr>"
            ' Joins the trimmed first and last attributes with one space. They are read through
            ' the Attributes collection, which returns Nothing for a missing name, so both
            ' attributes must exist on the PLAYER element or this line fails.
            text = text & ThLeft(xnodeCB.Attributes("first").InnerText.Trim & " " & xnodeCB.Attributes("last").InnerText.Trim, 5, 0, "black2")

            ' Heading labels match, in order, the value cells of the next row: bats, throws, hold,
            ' pitch counts, endurance, closer, run and inj, plus a trailing empty pair. The value
            ' row has one extra call, the season cell, after the team cell. Where the name heading
            ' passes 5, the team cell passes 4.
            text = text & Th("Bts", 0, 0)
            text = text & Th("Thr", 0, 0)
            text = text & Th("Hld", 0, 0)
            text = text & Th("Pitch", 2, 0)
            text = text & Th("Endur", 2, 0)
            text = text & Th("Cls", 0, 0)
            text = text & Th("Run", 0, 0)
            text = text & Th("Inj", 0, 0)
            text = text & Th("", 0, 0)

            text = text & "</tr>" & vbCrLf


            text = text + "<tr>"


            ' Team cell: MLB as stored, then MLB2 and MLB3 trimmed and added with no separator.
            ' MLB3 is looked at only when MLB2 is non-blank. For example, "A", " B " and "C" give
            ' "ABC"; "A", "" and "C" give just "A".
            stuff = xnodeCB.GetAttribute("MLB")
            If xnodeCB.GetAttribute("MLB2").Trim <> "" Then
                stuff = stuff & xnodeCB.GetAttribute("MLB2").Trim
                If xnodeCB.GetAttribute("MLB3").Trim <> "" Then
                    stuff = stuff & xnodeCB.GetAttribute("MLB3").Trim
                End If
            End If
            text = text & TdLeft(stuff, 4, 0, "left")
            ' The player's own season attribute wins. When it is blank, the league-wide
            ' /LEAGUEDATA/SEASON text is used, so that node must exist for any player without a
            ' season attribute.
            stuff = xnodeCB.GetAttribute("season").Trim
            If stuff = "" Then stuff = xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim
            text = text & Td(stuff, 0)

            ' Needed by the pitch-count cell below. Its Else branch appends to stuff, so without
            ' this reset the season text would appear in front of the relief count.
            stuff = ""
            ' Bats and throws are shown exactly as stored on the PLAYER element, untrimmed.
            text = text & Td(xnodeCB.GetAttribute("bats"), 0)

            text = text & Td(xnodeCB.GetAttribute("throws"), 0)

            ' Hold comes from the PITCH child, not from the PLAYER element like the cells before
            ' it.
            text = text & Td(xnodePD1.GetAttribute("hold"), 0)

            ' Val returns 0 for blank or non-numeric text, so only a positive start count is shown
            ' in front. Example: start "95" and relief "30" give "95(30)"; start "95" and relief
            ' "0" or blank give "95".
            If Val(xnodePD1.GetAttribute("pitchCountStart")) > 0 Then
                stuff = xnodePD1.GetAttribute("pitchCountStart")
                If Val(xnodePD1.GetAttribute("pitchCountRelief")) > 0 Then
                    stuff = stuff & "(" & xnodePD1.GetAttribute("pitchCountRelief") & ")"
                    text = text & Td(stuff, 2)
                Else
                    text = text & Td(stuff, 2)
                End If
            Else
                ' When the start count is not positive, the cell shows only the relief value in
                ' parentheses. For example, start "0" and relief "30" give "(30)".
                stuff = stuff & "(" & xnodePD1.GetAttribute("pitchCountRelief") & ")"
                text = text & Td(stuff, 2)
            End If

            ' Cleared again for the same reason as before the pitch-count cell. The endurance Else
            ' branch appends to stuff, which still holds the pitch-count text at this point.
            stuff = ""
            ' Same rule as the pitch count, using enduranceStart and enduranceRelief. Start "6"
            ' and relief "2" give "6(2)", start "6" alone gives "6", and a non-positive start with
            ' relief "2" gives "(2)".
            If Val(xnodePD1.GetAttribute("enduranceStart")) > 0 Then
                stuff = xnodePD1.GetAttribute("enduranceStart")
                If Val(xnodePD1.GetAttribute("enduranceRelief")) > 0 Then
                    stuff = stuff & "(" & xnodePD1.GetAttribute("enduranceRelief") & ")"
                    text = text & Td(stuff, 2)
                Else
                    text = text & Td(stuff, 2)
                End If
            Else
                stuff = stuff & "(" & xnodePD1.GetAttribute("enduranceRelief") & ")"
                text = text & Td(stuff, 2)
            End If

            ' Closer comes from PITCH, run from HIT and inj from the PLAYER element. The sources
            ' differ even though the cells sit side by side.
            text = text & Td(xnodePD1.GetAttribute("closer"), 0)
            text = text & Td(xnodeHT.GetAttribute("run"), 0)
            text = text & Td(xnodeCB.GetAttribute("inj"), 0)
            ' Empty cell matching the empty heading at the end of the heading row, so both rows
            ' have the same number of calls.
            text = text & Td("", 0)

            text = text & "</tr>" & vbCrLf
            text = text + "<tr>"
            ' Section headings for the grid below: Count, Match, a blank column, vsLHB, vsRHB,
            ' Hit, a blank heading and Def. The sub-label row that follows lines up under them
            ' group by group.
            text = text & ThBorders("Count", 2, 0, "lefttopright")
            text = text & ThBorders("Match", 3, 0, "lefttopright")
            text = text & Th(" ", 0, 0)
            text = text & ThBorders("vsLHB", 2, 0, "lefttopright")
            text = text & ThBorders("vsRHB", 2, 0, "lefttopright")
            ' The Hit heading carries two values: LPull from HIT and cpit from COUNTB. With LPull
            ' "L" and cpit "5", it reads "Hit(L) (5)".
            text = text & ThBorders("Hit(" & xnodeHT.GetAttribute("LPull") & ") (" & xnodePI.GetAttribute("cpit") & ")", 4, 0, "lefttopright")
            text = text & ThBorders(" ", 2, 0, "lefttopright")

            text = text + ThBorders("Def", 0, 0, "lefttopright")
            text = text + "</tr>"

            text = text + "<tr>"
            ' First of the twelve count labels, 0-0 through 3-2. This heading row carries 0-0, the
            ' bold row 0-1, and numbered rows 2 to 11 carry 0-2 through 3-2, so row 12 has no
            ' count left.
            text = text & Th("0-0", 0, 0)
            ' Each count value comes from the COUNT attribute named "c" plus the label, so the 0-0
            ' row reads c0-0 and the 3-2 row reads c3-2.
            text = text & TdB(xnodeCC1.GetAttribute("c0-0"), 0, 0, "right2")
            text = text & Th(" ", 0, 0)

            ' L and R label the two value columns of the Match group. Each later row fills them
            ' from a MATCH attribute pair.
            text = text & Th("L", 0, 0)
            text = text & ThBorders("R", 0, 0, "right")

            text = text & Th(" ", 0, 0)
            ' Sub-labels in the order the value rows use them: Fst and Brk under vsLHB and again
            ' under vsRHB, then P, IF, OF and Pw under Hit, Bn and HR under the blank heading, and
            ' P under Def.
            text = text & ThBorders("Fst", 0, 0, "left")
            text = text & ThBorders("Brk", 0, 0, "right")

            text = text & Th("Fst", 0, 0)
            text = text & ThBorders("Brk", 0, 0, "right")
            text = text & Th("P", 0, 0)
            text = text & Th("IF", 0, 0)
            text = text & Th("OF", 0, 0)
            text = text & ThBorders("Pw", 0, 0, "right")
            text = text & Th("Bn", 0, 0)
            text = text & ThBorders("HR", 0, 0, "right")
            text = text & ThBorders("P", 0, 0, "right")

            text = text + "</tr>"

            text = text + "<tr>"
            text = text & Th("0-1", 0, 0)
            text = text & TdB(xnodeCC1.GetAttribute("c0-1"), 0, 0, "right2")
            ' Match rows pair a label with two MATCH attributes named "L" and "R" plus that label:
            ' Pw reads LPw and RPw, P reads LP and RP, and so on down to Prk.
            text = text & Th("Pw", 0, 0)
            text = text & TdB(xnodePD.GetAttribute("LPw"), 0, 0, "all")
            text = text & TdB(xnodePD.GetAttribute("RPw"), 0, 0, "right2")

            text = text & Th(" ", 0, 0)
            ' Bold first data row. Row index 0 is passed straight to TildaParser, and each source
            ' is the trimmed inner text of a PITCH or HIT child. The eleven sources here are the
            ' same ones every numbered row below uses, in the same order.
            text = text + TdB("<b>" & TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/PITCH/vsLHBFast").InnerText.Trim & "</b>", 12, 0), 0, 0, "left")
            text = text + TdB("<b>" & TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/PITCH/vsLHBBrk").InnerText.Trim & "</b>", 12, 0), 0, 0, "right")
            text = text + Td("<b>" & TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/PITCH/vsRHBFast").InnerText.Trim & "</b>", 12, 0), 0)
            text = text + TdB("<b>" & TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/PITCH/vsRHBBrk").InnerText.Trim & "</b>", 12, 0), 0, 0, "right")
            text = text + Td("<b>" & TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLHP").InnerText.Trim & "</b>", 12, 0), 0)
            text = text + Td("<b>" & TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLIF").InnerText.Trim & "</b>", 12, 0), 0)
            text = text + Td("<b>" & TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLOF").InnerText.Trim & "</b>", 12, 0), 0)
            text = text + TdB("<b>" & TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLPwr").InnerText.Trim & "</b>", 12, 0), 0, 0, "right")
            text = text + Td("<b>" & TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/Bunt").InnerText.Trim & "</b>", 12, 0), 0)
            text = text + TdB("<b>" & TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/HnR").InnerText.Trim & "</b>", 12, 0), 0, 0, "right")

            ' The pitching layout shows only the first POS element under FIELD. The other layout
            ' instead walks positions 2 to 9.
            text = text & TdB("<b>" & TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/FIELD/POS[" & 1 & "]").InnerText.Trim & "</b>", 12, 0), 0, 0, "right")

            text = text + "</tr>"

            ' Pattern repeated by rows 3 to 11: count label and COUNT value, Match label with its
            ' L/R pair, the row label, then the same eleven sources as the bold row, read again
            ' with that row's index.
            text = text + "<tr>"
            text = text & Th("0-2", 0, 0)
            text = text & TdB(xnodeCC1.GetAttribute("c0-2"), 0, 0, "right2")
            text = text & Th("P", 0, 0)
            text = text & TdB(xnodePD.GetAttribute("LP"), 0, 0, "all")
            text = text & TdB(xnodePD.GetAttribute("RP"), 0, 0, "right2")
            text = text & Th(" 2", 0, 0)
            ' The row index must equal the label just written, " 2" here. If a copied row keeps
            ' the previous index, that row repeats the previous row's values under the new label.
            rowname = 2
            ' Each cell reruns its XPath from the document root, so all twelve rows read the same
            ' text nodes and differ only in the row index given to TildaParser. The border strings
            ' (left2, right2, all) follow the column groups of the sub-label row.
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/PITCH/vsLHBFast").InnerText.Trim, 12, rowname), 0, 0, "left2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/PITCH/vsLHBBrk").InnerText.Trim, 12, rowname), 0, 0, "right2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/PITCH/vsRHBFast").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/PITCH/vsRHBBrk").InnerText.Trim, 12, rowname), 0, 0, "right2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLHP").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLIF").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLOF").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLPwr").InnerText.Trim, 12, rowname), 0, 0, "right2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/Bunt").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/HnR").InnerText.Trim, 12, rowname), 0, 0, "right2")

            ' Same first POS element as in the bold row, read with this row's index.
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/FIELD/POS[" & 1 & "]").InnerText.Trim, 12, rowname), 0, 0, "right2")

            text = text + "</tr>"


            text = text + "<tr>"
            text = text & Th("1-0", 0, 0)
            text = text & TdB(xnodeCC1.GetAttribute("c1-0"), 0, 0, "right2")
            ' C row: count 1-0 and the MATCH pair LC and RC.
            text = text & Th("C", 0, 0)
            text = text & TdB(xnodePD.GetAttribute("LC"), 0, 0, "all")
            text = text & TdB(xnodePD.GetAttribute("RC"), 0, 0, "right2")
            text = text & Th(" 3", 0, 0)
            rowname = 3
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/PITCH/vsLHBFast").InnerText.Trim, 12, rowname), 0, 0, "left2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/PITCH/vsLHBBrk").InnerText.Trim, 12, rowname), 0, 0, "right2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/PITCH/vsRHBFast").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/PITCH/vsRHBBrk").InnerText.Trim, 12, rowname), 0, 0, "right2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLHP").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLIF").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLOF").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLPwr").InnerText.Trim, 12, rowname), 0, 0, "right2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/Bunt").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/HnR").InnerText.Trim, 12, rowname), 0, 0, "right2")

            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/FIELD/POS[" & 1 & "]").InnerText.Trim, 12, rowname), 0, 0, "right2")

            text = text + "</tr>"


            text = text + "<tr>"
            text = text & Th("1-1", 0, 0)
            text = text & TdB(xnodeCC1.GetAttribute("c1-1"), 0, 0, "right2")
            ' 1B row: count 1-1 and the pair L1B and R1B, built by putting L and R in front of the
            ' row's Match label.
            text = text & Th("1B", 0, 0)
            text = text & TdB(xnodePD.GetAttribute("L1B"), 0, 0, "all")
            text = text & TdB(xnodePD.GetAttribute("R1B"), 0, 0, "right2")
            text = text & Th(" 4", 0, 0)
            rowname = 4
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/PITCH/vsLHBFast").InnerText.Trim, 12, rowname), 0, 0, "left2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/PITCH/vsLHBBrk").InnerText.Trim, 12, rowname), 0, 0, "right2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/PITCH/vsRHBFast").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/PITCH/vsRHBBrk").InnerText.Trim, 12, rowname), 0, 0, "right2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLHP").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLIF").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLOF").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLPwr").InnerText.Trim, 12, rowname), 0, 0, "right2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/Bunt").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/HnR").InnerText.Trim, 12, rowname), 0, 0, "right2")

            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/FIELD/POS[" & 1 & "]").InnerText.Trim, 12, rowname), 0, 0, "right2")

            text = text + "</tr>"


            text = text + "<tr>"
            text = text & Th("1-2", 0, 0)
            text = text & TdB(xnodeCC1.GetAttribute("c1-2"), 0, 0, "right2")
            ' 2B row: count 1-2 and the pair L2B and R2B.
            text = text & Th("2B", 0, 0)
            text = text & TdB(xnodePD.GetAttribute("L2B"), 0, 0, "all")
            text = text & TdB(xnodePD.GetAttribute("R2B"), 0, 0, "right2")
            text = text & Th(" 5", 0, 0)
            rowname = 5
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/PITCH/vsLHBFast").InnerText.Trim, 12, rowname), 0, 0, "left2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/PITCH/vsLHBBrk").InnerText.Trim, 12, rowname), 0, 0, "right2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/PITCH/vsRHBFast").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/PITCH/vsRHBBrk").InnerText.Trim, 12, rowname), 0, 0, "right2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLHP").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLIF").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLOF").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLPwr").InnerText.Trim, 12, rowname), 0, 0, "right2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/Bunt").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/HnR").InnerText.Trim, 12, rowname), 0, 0, "right2")

            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/FIELD/POS[" & 1 & "]").InnerText.Trim, 12, rowname), 0, 0, "right2")

            text = text + "</tr>"

            text = text + "<tr>"
            text = text & Th("2-0", 0, 0)
            text = text & TdB(xnodeCC1.GetAttribute("c2-0"), 0, 0, "right2")
            ' 3B row: count 2-0 and the pair L3B and R3B.
            text = text & Th("3B", 0, 0)
            text = text & TdB(xnodePD.GetAttribute("L3B"), 0, 0, "all")
            text = text & TdB(xnodePD.GetAttribute("R3B"), 0, 0, "right2")
            text = text & Th(" 6", 0, 0)
            rowname = 6
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/PITCH/vsLHBFast").InnerText.Trim, 12, rowname), 0, 0, "left2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/PITCH/vsLHBBrk").InnerText.Trim, 12, rowname), 0, 0, "right2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/PITCH/vsRHBFast").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/PITCH/vsRHBBrk").InnerText.Trim, 12, rowname), 0, 0, "right2")

            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLHP").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLIF").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLOF").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLPwr").InnerText.Trim, 12, rowname), 0, 0, "right2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/Bunt").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/HnR").InnerText.Trim, 12, rowname), 0, 0, "right2")

            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/FIELD/POS[" & 1 & "]").InnerText.Trim, 12, rowname), 0, 0, "right2")

            text = text + "</tr>"

            text = text + "<tr>"
            text = text & Th("2-1", 0, 0)
            text = text & TdB(xnodeCC1.GetAttribute("c2-1"), 0, 0, "right2")
            ' SS row: count 2-1 and the pair LSS and RSS.
            text = text & Th("SS", 0, 0)
            text = text & TdB(xnodePD.GetAttribute("LSS"), 0, 0, "all")
            text = text & TdB(xnodePD.GetAttribute("RSS"), 0, 0, "right2")
            text = text & Th(" 7", 0, 0)
            rowname = 7
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/PITCH/vsLHBFast").InnerText.Trim, 12, rowname), 0, 0, "left2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/PITCH/vsLHBBrk").InnerText.Trim, 12, rowname), 0, 0, "right2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/PITCH/vsRHBFast").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/PITCH/vsRHBBrk").InnerText.Trim, 12, rowname), 0, 0, "right2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLHP").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLIF").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLOF").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLPwr").InnerText.Trim, 12, rowname), 0, 0, "right2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/Bunt").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/HnR").InnerText.Trim, 12, rowname), 0, 0, "right2")

            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/FIELD/POS[" & 1 & "]").InnerText.Trim, 12, rowname), 0, 0, "right2")

            text = text + "</tr>"

            text = text + "<tr>"
            text = text & Th("2-2", 0, 0)
            text = text & TdB(xnodeCC1.GetAttribute("c2-2"), 0, 0, "right2")
            ' LF row: count 2-2 and the pair LLF and RLF.
            text = text & Th("LF", 0, 0)
            text = text & TdB(xnodePD.GetAttribute("LLF"), 0, 0, "all")
            text = text & TdB(xnodePD.GetAttribute("RLF"), 0, 0, "right2")
            text = text & Th(" 8", 0, 0)
            rowname = 8
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/PITCH/vsLHBFast").InnerText.Trim, 12, rowname), 0, 0, "left2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/PITCH/vsLHBBrk").InnerText.Trim, 12, rowname), 0, 0, "right2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/PITCH/vsRHBFast").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/PITCH/vsRHBBrk").InnerText.Trim, 12, rowname), 0, 0, "right2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLHP").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLIF").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLOF").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLPwr").InnerText.Trim, 12, rowname), 0, 0, "right2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/Bunt").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/HnR").InnerText.Trim, 12, rowname), 0, 0, "right2")

            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/FIELD/POS[" & 1 & "]").InnerText.Trim, 12, rowname), 0, 0, "right2")

            text = text + "</tr>"

            text = text + "<tr>"
            text = text & Th("3-0", 0, 0)
            text = text & TdB(xnodeCC1.GetAttribute("c3-0"), 0, 0, "right2")
            ' CF row: count 3-0 and the pair LCF and RCF.
            text = text & Th("CF", 0, 0)
            text = text & TdB(xnodePD.GetAttribute("LCF"), 0, 0, "all")
            text = text & TdB(xnodePD.GetAttribute("RCF"), 0, 0, "right2")
            text = text & Th(" 9", 0, 0)
            rowname = 9
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/PITCH/vsLHBFast").InnerText.Trim, 12, rowname), 0, 0, "left2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/PITCH/vsLHBBrk").InnerText.Trim, 12, rowname), 0, 0, "right2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/PITCH/vsRHBFast").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/PITCH/vsRHBBrk").InnerText.Trim, 12, rowname), 0, 0, "right2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLHP").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLIF").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLOF").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLPwr").InnerText.Trim, 12, rowname), 0, 0, "right2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/Bunt").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/HnR").InnerText.Trim, 12, rowname), 0, 0, "right2")

            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/FIELD/POS[" & 1 & "]").InnerText.Trim, 12, rowname), 0, 0, "right2")

            text = text + "</tr>"

            text = text + "<tr>"
            text = text & Th("3-1", 0, 0)
            text = text & TdB(xnodeCC1.GetAttribute("c3-1"), 0, 0, "right2")
            text = text & Th("RF", 0, 0)
            text = text & TdB(xnodePD.GetAttribute("LRF"), 0, 0, "all")
            text = text & TdB(xnodePD.GetAttribute("RRF"), 0, 0, "right2")
            ' From 10 on the row labels have two digits and no leading space, while " 2" to " 9"
            ' are padded with one. The row index still matches the number.
            text = text & Th("10", 0, 0)
            rowname = 10
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/PITCH/vsLHBFast").InnerText.Trim, 12, rowname), 0, 0, "left2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/PITCH/vsLHBBrk").InnerText.Trim, 12, rowname), 0, 0, "right2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/PITCH/vsRHBFast").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/PITCH/vsRHBBrk").InnerText.Trim, 12, rowname), 0, 0, "right2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLHP").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLIF").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLOF").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLPwr").InnerText.Trim, 12, rowname), 0, 0, "right2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/Bunt").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/HnR").InnerText.Trim, 12, rowname), 0, 0, "right2")

            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/FIELD/POS[" & 1 & "]").InnerText.Trim, 12, rowname), 0, 0, "right2")

            text = text + "</tr>"


            text = text + "<tr>"
            text = text & Th("3-2", 0, 0)
            text = text & TdB(xnodeCC1.GetAttribute("c3-2"), 0, 0, "right2")
            ' vsP row holds the last count, 3-2, and the pair LvsP and RvsP.
            text = text & Th("vsP", 0, 0)
            text = text & TdB(xnodePD.GetAttribute("LvsP"), 0, 0, "all")
            text = text & TdB(xnodePD.GetAttribute("RvsP"), 0, 0, "right2")
            text = text & Th("11", 0, 0)
            rowname = 11
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/PITCH/vsLHBFast").InnerText.Trim, 12, rowname), 0, 0, "left2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/PITCH/vsLHBBrk").InnerText.Trim, 12, rowname), 0, 0, "right2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/PITCH/vsRHBFast").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/PITCH/vsRHBBrk").InnerText.Trim, 12, rowname), 0, 0, "right2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLHP").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLIF").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLOF").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLPwr").InnerText.Trim, 12, rowname), 0, 0, "right2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/Bunt").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/HnR").InnerText.Trim, 12, rowname), 0, 0, "right2")

            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/FIELD/POS[" & 1 & "]").InnerText.Trim, 12, rowname), 0, 0, "right2")

            text = text + "</tr>"

            text = text + "<tr>"
            ' Row 12 has no count left, so the Count column shows a Bat heading and the fixed text
            ' "99" instead of a count label and COUNT value. The Match pair is LPrk and RPrk.
            text = text + ThBorders("Bat", 0, 0, "bottom")
            text = text & TdB("99", 0, 0, "bottomright")
            text = text & Th("Prk", 0, 0)
            text = text & TdB(xnodePD.GetAttribute("LPrk"), 0, 0, "all")
            text = text & TdB(xnodePD.GetAttribute("RPrk"), 0, 0, "right2")
            text = text & Th("12", 0, 0)
            rowname = 12
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/PITCH/vsLHBFast").InnerText.Trim, 12, rowname), 0, 0, "left2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/PITCH/vsLHBBrk").InnerText.Trim, 12, rowname), 0, 0, "right2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/PITCH/vsRHBFast").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/PITCH/vsRHBBrk").InnerText.Trim, 12, rowname), 0, 0, "right2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLHP").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLIF").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLOF").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLPwr").InnerText.Trim, 12, rowname), 0, 0, "right2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/Bunt").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/HnR").InnerText.Trim, 12, rowname), 0, 0, "right2")

            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/FIELD/POS[" & 1 & "]").InnerText.Trim, 12, rowname), 0, 0, "right2")

            text = text + "</tr>"

            ' Season stat headings for the pitching layout. Each label is paired in order with one
            ' STATS value in the next row.
            text = text + "<tr>"
            text = text & Th("IP", 2, 0)
            text = text & Th("G/GS", 2, 0)
            text = text & Th("W", 2, 0)
            text = text & Th("L", 2, 0)
            text = text & Th("Sv", 2, 0)
            text = text & Th("ERA", 2, 0)
            text = text & Th("Hits", 2, 0)
            text = text & Th("BB/K", 2, 0)
            text = text & Th("HR", 2, 0)
            text = text + "</tr>"

            text = text + "<tr>"
            ' Values come from STATS attributes as stored, except ERA, which is reformatted below.
            text = text & Td(xnodeCC.GetAttribute("IP"), 2)
            ' Games and games started joined with a slash after trimming, e.g. G "30" and GS "28"
            ' give "30/28". Missing attributes give just "/".
            text = text & Td(xnodeCC.GetAttribute("G").Trim & "/" & xnodeCC.GetAttribute("GS").Trim, 2)
            text = text & Td(xnodeCC.GetAttribute("W"), 2)
            text = text & Td(xnodeCC.GetAttribute("L"), 2)
            text = text & Td(xnodeCC.GetAttribute("SV"), 2)
            ' Val then Format fixes ERA to two decimals: "3.456" becomes "3.46" and "4" becomes
            ' "4.00". Blank or non-numeric text becomes 0 and shows as "0.00".
            text = text & Td(Format(Val(xnodeCC.GetAttribute("ERA")), "0.00"), 2)
            text = text & Td(xnodeCC.GetAttribute("HA"), 2)
            ' Walks and strikeouts allowed share one cell, e.g. "40/150", without trimming.
            text = text & Td(xnodeCC.GetAttribute("BBA") & "/" & xnodeCC.GetAttribute("SOA"), 2)
            text = text & Td(xnodeCC.GetAttribute("HRA"), 2)
            text = text + "</tr>"
        Else

            ' Layout for players for whom FindPos does not report "P". It adds clutch, arm, jump
            ' and steal ratings, splits hitting by vsLHP and vsRHP, and has one column per
            ' position 2 to 9 that FindPos reports.
            text = text + "<tr>"
            text = text & ThLeft(xnodeCB.Attributes("first").InnerText.Trim & " " & xnodeCB.Attributes("last").InnerText.Trim, 5, 0, "black2")

            text = text & Th("Bts", 0, 0)
            text = text & Th("Thr", 0, 0)
            text = text & Th("CH", 0, 0)
            text = text & Th("Arm", 0, 0)
            ' The C heading appears only when FindPos reports "C"; otherwise a blank heading keeps
            ' the same number of heading calls. The value row makes the same test so the armC cell
            ' lines up.
            If FindPos(PlayerCurrentRecord, "C") > 0 Then
                text = text & Th("C", 0, 0)
            Else
                text = text & Th(" ", 0, 0)
            End If
            text = text & Th("Run", 0, 0)
            text = text & Th("Jmp", 0, 0)
            text = text & Th("Stl", 0, 0)

            text = text & Th("Inj", 0, 0)
            text = text & Th("", 0, 0)

            text = text & "</tr>" & vbCrLf

            text = text + "<tr>"

            ' Same team rule as in the pitching layout: MLB, then trimmed MLB2, then trimmed MLB3
            ' only when MLB2 is non-blank.
            stuff = xnodeCB.GetAttribute("MLB")
            If xnodeCB.GetAttribute("MLB2").Trim <> "" Then
                stuff = stuff & xnodeCB.GetAttribute("MLB2").Trim
                If xnodeCB.GetAttribute("MLB3").Trim <> "" Then
                    stuff = stuff & xnodeCB.GetAttribute("MLB3").Trim
                End If
            End If
            text = text & TdLeft(stuff, 4, 0, "left")

            ' Falls back to the league season when the player's own season attribute is blank,
            ' exactly as the pitching layout does.
            stuff = xnodeCB.GetAttribute("season").Trim
            If stuff = "" Then stuff = xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim

            text = text & Td(stuff, 0)

            text = text & Td(xnodeCB.GetAttribute("bats"), 0)

            text = text & Td(xnodeCB.GetAttribute("throws"), 0)

            ' The CH heading is filled from the clutch attribute of the HIT element.
            text = text & Td(xnodeHT.GetAttribute("clutch"), 0)

            text = text & Td(xnodeCB.GetAttribute("arm"), 0)

            ' Shows armC from the PLAYER element only for players reported as "C"; others get an
            ' empty cell under the blank heading.
            If FindPos(PlayerCurrentRecord, "C") > 0 Then
                text = text & Td(xnodeCB.GetAttribute("armC"), 0)
            Else
                text = text & Td("", 0)
            End If

            ' Run, jump and steal all come from HIT, matching the Run, Jmp and Stl headings.
            text = text & Td(xnodeHT.GetAttribute("run"), 0)
            text = text & Td(xnodeHT.GetAttribute("jump"), 0)
            text = text & Td(xnodeHT.GetAttribute("steal"), 0)
            text = text & Td(xnodeCB.GetAttribute("inj"), 0)
            text = text & Td("", 0)

            text = text & "</tr>" & vbCrLf
            text = text + "<tr>"
            ' Section headings: Count, a blank column, vsLHP, vsRHP, a blank heading over Bn and
            ' HR, and Def over the position columns.
            text = text & ThBorders("Count", 2, 0, "lefttopright")
            text = text & Th(" ", 0, 0)
            ' Each side heading shows that side's pull value from HIT, e.g. LPull "L" gives "vsLHP
            ' (L)" and RPull "R" gives "vsRHP (R)".
            text = text & ThBorders("vsLHP (" & xnodeHT.GetAttribute("LPull") & ")", 4, 0, "lefttopright")
            text = text & ThBorders("vsRHP (" & xnodeHT.GetAttribute("RPull") & ")", 4, 0, "lefttopright")
            text = text & ThBorders(" ", 2, 0, "lefttopright")


            ' When FindPos reports position 2, the Def heading adds the callGame attribute of
            ' FIELD/POS[2]; callGame "A" gives "Def call A". POS[2] is positional, meaning the
            ' second POS child. Here and in the loops using POS[z], the data must list POS
            ' elements in position order for each lookup to match the number FindPos was asked
            ' about.
            If (FindPos(PlayerCurrentRecord, 2)) > 0 Then
                xnodeCD = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/FIELD/POS[" & "2" & "]")
                text = text + ThBorders("Def call " & xnodeCD.GetAttribute("callGame").Trim, 4, 0, "lefttopright")
            Else
                text = text + ThBorders("Def", 4, 0, "lefttopright")
            End If

            text = text + "</tr>"

            text = text + "<tr>"
            ' The count column of this layout reads COUNTB through xnodePI, with the same "c" plus
            ' label naming: c0-0 here, c3-2 on row 11.
            text = text & Th("0-0", 0, 0)
            text = text & TdB(xnodePI.GetAttribute("c0-0"), 0, 0, "right")

            text = text & Th(" ", 0, 0)
            ' Sub-labels P, IF, OF and Pw appear twice, under vsLHP and under vsRHP. Bn and HR sit
            ' under the blank heading, and the position labels under Def follow.
            text = text & ThBorders("P", 0, 0, "left")
            text = text & Th("IF", 0, 0)
            text = text & Th("OF", 0, 0)
            text = text & ThBorders("Pw", 0, 0, "right")

            text = text & ThBorders("P", 0, 0, "left")
            text = text & Th("IF", 0, 0)
            text = text & Th("OF", 0, 0)
            text = text & ThBorders("Pw", 0, 0, "right")

            text = text & ThBorders("Bn", 0, 0, "left")
            text = text & ThBorders("HR", 0, 0, "right")

            ' One heading per position from 2 to 9 that FindPos reports, labelled by PosByNum.
            ' Positions are tested in numeric order, so the columns always run from the lowest
            ' reported number up.
            z = 2
            Do While z <= 9
                If FindPos(PlayerCurrentRecord, z.ToString) > 0 Then
                    ie = ie + 1
                    ' Only the fourth reported position gets the ThBorders call with "right"; the
                    ' fifth and later ones get the same plain call as the first three.
                    If ie = 4 Then
                        text = text & ThBorders(PosByNum(z), 0, 0, "right")
                    Else
                        text = text & Th(PosByNum(z), 0, 0)
                    End If
                End If
                z += 1
            Loop

            ' Converts the count into the shortfall from four. Two reported positions leave 2,
            ' four leave 0, and five or more go negative and are clamped to 0. A positive
            ' shortfall is passed as the second argument of one ThBorders call.
            ie = 4 - ie
            If ie < 1 Then ie = 0
            If ie > 0 Then
                text = text + ThBorders(" ", ie, 0, "right")
            End If

            text = text & "</tr>"


            ' Bold first data row; it carries count 0-1 and starts with a left-bordered label.
            text = text & "<tr>"
            text = text & ThBorders("0-1", 0, 0, "left")
            text = text & TdB(xnodePI.GetAttribute("c0-1"), 0, 0, "right")
            text = text & Th(" ", 0, 0)

            ' Row index 0 marks the bold row, as in the pitching layout.
            rowname = 0
            text = text + TdB("<b>" & TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLHP").InnerText.Trim & "</b>", 12, rowname), 0, 0, "left")
            text = text + Td("<b>" & TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLIF").InnerText.Trim & "</b>", 12, rowname), 0)
            text = text + Td("<b>" & TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLOF").InnerText.Trim & "</b>", 12, rowname), 0)
            text = text + TdB("<b>" & TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLPwr").InnerText.Trim & "</b>", 12, rowname), 0, 0, "right")
            ' The right-hand group reads the vsRHP, vsRIF, vsROF and vsRPwr children of HIT. The
            ' pitching layout has no such group.
            text = text + TdB("<b>" & TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsRHP").InnerText.Trim & "</b>", 12, rowname), 0, 0, "left")
            text = text + Td("<b>" & TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsRIF").InnerText.Trim & "</b>", 12, rowname), 0)
            text = text + Td("<b>" & TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsROF").InnerText.Trim & "</b>", 12, rowname), 0)
            text = text + TdB("<b>" & TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsRPwr").InnerText.Trim & "</b>", 12, rowname), 0, 0, "right")
            text = text + TdB("<b>" & TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/Bunt").InnerText.Trim & "</b>", 12, rowname), 0, 0, "left")
            text = text + TdB("<b>" & TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/HnR").InnerText.Trim & "</b>", 12, rowname), 0, 0, "right")


            ' ie must be reset because the header loop left it at the count and the padding step
            ' changed it to the shortfall. This loop recounts the same positions with the same
            ' FindPos calls, so it reaches the same number.
            ie = 0
            z = 2
            Do While z <= 9
                If FindPos(PlayerCurrentRecord, z.ToString) > 0 Then
                    ie = ie + 1
                    If ie = 4 Then
                        ' Position values for the bold row come from PLAYER attributes named "pos"
                        ' plus the number, e.g. pos5 for z = 5. The numbered rows instead read
                        ' FIELD/POS[z].
                        text = text & TdB("<b>" & xnodeCB.GetAttribute("pos" & z) & "</b>", 0, 0, "right")
                    Else
                        text = text & Td("<b>" & xnodeCB.GetAttribute("pos" & z) & "</b>", 0)
                    End If
                End If
                z += 1
            Loop

            ' After this step ie is not changed again. Rows 2 to 12 reuse the shortfall computed
            ' here for their padding call, so each row gets as many padding calls as the headings
            ' did.
            ie = 4 - ie
            If ie < 1 Then ie = 0
            If ie > 0 Then
                text = text + ThBorders(" ", ie, 0, "right")
            End If

            text = text & "</tr>"


            ' Pattern repeated by rows 3 to 11: COUNTB count label and value, the row label, ten
            ' HIT sources read with the row index, one cell per reported position, then padding if
            ' fewer than four positions were reported.
            text = text + "<tr>"
            text = text & Th("0-2", 0, 0)
            text = text & TdB(xnodePI.GetAttribute("c0-2"), 0, 0, "right")
            text = text & Th(" 2", 0, 0)
            ' As in the pitching layout, the row index must match the " 2" label written just
            ' before.
            rowname = 2
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLHP").InnerText.Trim, 12, rowname), 0, 0, "left2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLIF").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLOF").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLPwr").InnerText.Trim, 12, rowname), 0, 0, "right2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsRHP").InnerText.Trim, 12, rowname), 0, 0, "left2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsRIF").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsROF").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsRPwr").InnerText.Trim, 12, rowname), 0, 0, "right2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/Bunt").InnerText.Trim, 12, rowname), 0, 0, "left2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/HnR").InnerText.Trim, 12, rowname), 0, 0, "right2")

            ' One cell per reported position, read from the z-th POS element with this row's
            ' index. A player reported at positions 3 and 7 gets two cells, from POS[3] and
            ' POS[7].
            z = 2
            Do While z <= 9
                If FindPos(PlayerCurrentRecord, z.ToString) > 0 Then
                    text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/FIELD/POS[" & z & "]").InnerText.Trim, 12, rowname), 0, 0, "all")
                End If
                z += 1
            Loop

            ' Uses the shortfall left in ie by the bold row. Reusing it keeps the padding on every
            ' numbered row equal to the padding under the headings.
            If ie > 0 Then
                text = text + ThBorders(" ", ie, 0, "right")
            End If
            text = text + "</tr>"


            text = text + "<tr>"
            ' Row 3 carries count 1-0, read as c1-0 from COUNTB.
            text = text & Th("1-0", 0, 0)
            text = text & TdB(xnodePI.GetAttribute("c1-0"), 0, 0, "right")
            text = text & Th(" 3", 0, 0)
            rowname = 3
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLHP").InnerText.Trim, 12, rowname), 0, 0, "left2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLIF").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLOF").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLPwr").InnerText.Trim, 12, rowname), 0, 0, "right2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsRHP").InnerText.Trim, 12, rowname), 0, 0, "left2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsRIF").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsROF").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsRPwr").InnerText.Trim, 12, rowname), 0, 0, "right2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/Bunt").InnerText.Trim, 12, rowname), 0, 0, "left2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/HnR").InnerText.Trim, 12, rowname), 0, 0, "right2")

            z = 2
            Do While z <= 9
                If FindPos(PlayerCurrentRecord, z.ToString) > 0 Then
                    text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/FIELD/POS[" & z & "]").InnerText.Trim, 12, rowname), 0, 0, "all")
                End If
                z += 1
            Loop
            If ie > 0 Then
                text = text + ThBorders(" ", ie, 0, "right")
            End If
            text = text + "</tr>"

            text = text + "<tr>"
            ' Row 4 carries count 1-1.
            text = text & Th("1-1", 0, 0)
            text = text & TdB(xnodePI.GetAttribute("c1-1"), 0, 0, "right")
            text = text & Th(" 4", 0, 0)
            rowname = 4
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLHP").InnerText.Trim, 12, rowname), 0, 0, "left2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLIF").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLOF").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLPwr").InnerText.Trim, 12, rowname), 0, 0, "right2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsRHP").InnerText.Trim, 12, rowname), 0, 0, "left2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsRIF").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsROF").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsRPwr").InnerText.Trim, 12, rowname), 0, 0, "right2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/Bunt").InnerText.Trim, 12, rowname), 0, 0, "left2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/HnR").InnerText.Trim, 12, rowname), 0, 0, "right2")

            z = 2
            Do While z <= 9
                If FindPos(PlayerCurrentRecord, z.ToString) > 0 Then
                    text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/FIELD/POS[" & z & "]").InnerText.Trim, 12, rowname), 0, 0, "all")
                End If
                z += 1
            Loop
            If ie > 0 Then
                text = text + ThBorders(" ", ie, 0, "right")
            End If
            text = text + "</tr>"

            text = text + "<tr>"
            ' Row 5 carries count 1-2.
            text = text & Th("1-2", 0, 0)
            text = text & TdB(xnodePI.GetAttribute("c1-2"), 0, 0, "right")
            text = text & Th(" 5", 0, 0)
            rowname = 5
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLHP").InnerText.Trim, 12, rowname), 0, 0, "left2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLIF").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLOF").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLPwr").InnerText.Trim, 12, rowname), 0, 0, "right2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsRHP").InnerText.Trim, 12, rowname), 0, 0, "left2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsRIF").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsROF").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsRPwr").InnerText.Trim, 12, rowname), 0, 0, "right2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/Bunt").InnerText.Trim, 12, rowname), 0, 0, "left2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/HnR").InnerText.Trim, 12, rowname), 0, 0, "right2")

            z = 2
            Do While z <= 9
                If FindPos(PlayerCurrentRecord, z.ToString) > 0 Then
                    text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/FIELD/POS[" & z & "]").InnerText.Trim, 12, rowname), 0, 0, "all")
                End If
                z += 1
            Loop
            If ie > 0 Then
                text = text + ThBorders(" ", ie, 0, "right")
            End If

            text = text + "</tr>"

            text = text + "<tr>"
            ' Row 6 carries count 2-0.
            text = text & Th("2-0", 0, 0)
            text = text & TdB(xnodePI.GetAttribute("c2-0"), 0, 0, "right")
            text = text & Th(" 6", 0, 0)
            rowname = 6
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLHP").InnerText.Trim, 12, rowname), 0, 0, "left2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLIF").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLOF").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLPwr").InnerText.Trim, 12, rowname), 0, 0, "right2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsRHP").InnerText.Trim, 12, rowname), 0, 0, "left2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsRIF").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsROF").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsRPwr").InnerText.Trim, 12, rowname), 0, 0, "right2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/Bunt").InnerText.Trim, 12, rowname), 0, 0, "left2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/HnR").InnerText.Trim, 12, rowname), 0, 0, "right2")

            z = 2
            Do While z <= 9
                If FindPos(PlayerCurrentRecord, z.ToString) > 0 Then
                    text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/FIELD/POS[" & z & "]").InnerText.Trim, 12, rowname), 0, 0, "all")
                End If
                z += 1
            Loop
            If ie > 0 Then
                text = text + ThBorders(" ", ie, 0, "right")
            End If

            text = text + "</tr>"

            text = text + "<tr>"
            ' Row 7 carries count 2-1.
            text = text & Th("2-1", 0, 0)
            text = text & TdB(xnodePI.GetAttribute("c2-1"), 0, 0, "right")
            text = text & Th(" 7", 0, 0)
            rowname = 7
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLHP").InnerText.Trim, 12, rowname), 0, 0, "left2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLIF").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLOF").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLPwr").InnerText.Trim, 12, rowname), 0, 0, "right2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsRHP").InnerText.Trim, 12, rowname), 0, 0, "left2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsRIF").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsROF").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsRPwr").InnerText.Trim, 12, rowname), 0, 0, "right2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/Bunt").InnerText.Trim, 12, rowname), 0, 0, "left2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/HnR").InnerText.Trim, 12, rowname), 0, 0, "right2")

            z = 2
            Do While z <= 9
                If FindPos(PlayerCurrentRecord, z.ToString) > 0 Then
                    text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/FIELD/POS[" & z & "]").InnerText.Trim, 12, rowname), 0, 0, "all")
                End If
                z += 1
            Loop
            If ie > 0 Then
                text = text + ThBorders(" ", ie, 0, "right")
            End If

            text = text + "</tr>"

            text = text + "<tr>"
            ' Row 8 carries count 2-2.
            text = text & Th("2-2", 0, 0)
            text = text & TdB(xnodePI.GetAttribute("c2-2"), 0, 0, "right")
            text = text & Th(" 8", 0, 0)
            rowname = 8
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLHP").InnerText.Trim, 12, rowname), 0, 0, "left2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLIF").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLOF").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLPwr").InnerText.Trim, 12, rowname), 0, 0, "right2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsRHP").InnerText.Trim, 12, rowname), 0, 0, "left2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsRIF").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsROF").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsRPwr").InnerText.Trim, 12, rowname), 0, 0, "right2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/Bunt").InnerText.Trim, 12, rowname), 0, 0, "left2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/HnR").InnerText.Trim, 12, rowname), 0, 0, "right2")

            z = 2
            Do While z <= 9
                If FindPos(PlayerCurrentRecord, z.ToString) > 0 Then
                    text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/FIELD/POS[" & z & "]").InnerText.Trim, 12, rowname), 0, 0, "all")
                End If
                z += 1
            Loop
            If ie > 0 Then
                text = text + ThBorders(" ", ie, 0, "right")
            End If

            text = text + "</tr>"

            text = text + "<tr>"
            ' Row 9 carries count 3-0.
            text = text & Th("3-0", 0, 0)
            text = text & TdB(xnodePI.GetAttribute("c3-0"), 0, 0, "right")
            text = text & Th(" 9", 0, 0)
            rowname = 9
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLHP").InnerText.Trim, 12, rowname), 0, 0, "left2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLIF").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLOF").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLPwr").InnerText.Trim, 12, rowname), 0, 0, "right2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsRHP").InnerText.Trim, 12, rowname), 0, 0, "left2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsRIF").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsROF").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsRPwr").InnerText.Trim, 12, rowname), 0, 0, "right2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/Bunt").InnerText.Trim, 12, rowname), 0, 0, "left2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/HnR").InnerText.Trim, 12, rowname), 0, 0, "right2")

            z = 2
            Do While z <= 9
                If FindPos(PlayerCurrentRecord, z.ToString) > 0 Then
                    text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/FIELD/POS[" & z & "]").InnerText.Trim, 12, rowname), 0, 0, "all")
                End If
                z += 1
            Loop
            If ie > 0 Then
                text = text + ThBorders(" ", ie, 0, "right")
            End If

            text = text + "</tr>"

            text = text + "<tr>"
            ' Row 10 carries count 3-1; from here the labels are two digits with no leading space.
            text = text & Th("3-1", 0, 0)
            text = text & TdB(xnodePI.GetAttribute("c3-1"), 0, 0, "right")
            text = text & Th("10", 0, 0)
            rowname = 10
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLHP").InnerText.Trim, 12, rowname), 0, 0, "left2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLIF").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLOF").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLPwr").InnerText.Trim, 12, rowname), 0, 0, "right2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsRHP").InnerText.Trim, 12, rowname), 0, 0, "left2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsRIF").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsROF").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsRPwr").InnerText.Trim, 12, rowname), 0, 0, "right2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/Bunt").InnerText.Trim, 12, rowname), 0, 0, "left2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/HnR").InnerText.Trim, 12, rowname), 0, 0, "right2")

            z = 2
            Do While z <= 9
                If FindPos(PlayerCurrentRecord, z.ToString) > 0 Then
                    text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/FIELD/POS[" & z & "]").InnerText.Trim, 12, rowname), 0, 0, "all")
                End If
                z += 1
            Loop
            If ie > 0 Then
                text = text + ThBorders(" ", ie, 0, "right")
            End If
            text = text + "</tr>"

            text = text + "<tr>"
            ' Row 11 carries the last count, 3-2, read as c3-2.
            text = text & Th("3-2", 0, 0)
            text = text & TdB(xnodePI.GetAttribute("c3-2"), 0, 0, "right")
            text = text & Th("11", 0, 0)
            rowname = 11
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLHP").InnerText.Trim, 12, rowname), 0, 0, "left2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLIF").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLOF").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLPwr").InnerText.Trim, 12, rowname), 0, 0, "right2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsRHP").InnerText.Trim, 12, rowname), 0, 0, "left2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsRIF").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsROF").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsRPwr").InnerText.Trim, 12, rowname), 0, 0, "right2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/Bunt").InnerText.Trim, 12, rowname), 0, 0, "left2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/HnR").InnerText.Trim, 12, rowname), 0, 0, "right2")

            z = 2
            Do While z <= 9
                If FindPos(PlayerCurrentRecord, z.ToString) > 0 Then
                    text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/FIELD/POS[" & z & "]").InnerText.Trim, 12, rowname), 0, 0, "all")
                End If
                z += 1
            Loop
            If ie > 0 Then
                text = text + ThBorders(" ", ie, 0, "right")
            End If

            text = text + "</tr>"

            text = text + "<tr>"
            ' Row 12 has no count left. One ThBorders call with 2 and "rightbottom" takes the
            ' place of the count label and value that the other rows have.
            text = text + ThBorders(" ", 2, 0, "rightbottom")
            text = text & Th("12", 0, 0)
            rowname = 12
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLHP").InnerText.Trim, 12, rowname), 0, 0, "left2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLIF").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLOF").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsLPwr").InnerText.Trim, 12, rowname), 0, 0, "right2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsRHP").InnerText.Trim, 12, rowname), 0, 0, "left2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsRIF").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsROF").InnerText.Trim, 12, rowname), 0, 0, "all")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/vsRPwr").InnerText.Trim, 12, rowname), 0, 0, "right2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/Bunt").InnerText.Trim, 12, rowname), 0, 0, "left2")
            text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/HnR").InnerText.Trim, 12, rowname), 0, 0, "right2")

            z = 2
            Do While z <= 9
                If FindPos(PlayerCurrentRecord, z.ToString) > 0 Then
                    text = text + TdB(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/FIELD/POS[" & z & "]").InnerText.Trim, 12, rowname), 0, 0, "all")
                End If
                z += 1
            Loop
            If ie > 0 Then
                ' Only the last row passes "rightbottom" for its padding; every earlier row passes
                ' "right".
                text = text + ThBorders(" ", ie, 0, "rightbottom")
            End If

            text = text + "</tr>"

            text = text + "<tr>"
            ' Batting stat headings. The leading blank heading passes 3, matching the empty value
            ' cell that starts the next row.
            text = text + Th("&nbsp;", 3, 0)
            text = text + Th("Avg", 1, 0)
            text = text + Th("AB", 1, 0)
            text = text + Th("DO", 1, 0)
            text = text + Th("TR", 1, 0)
            text = text + Th("HR", 1, 0)
            text = text + Th("RBI", 1, 0)
            text = text + Th("SB", 1, 0)
            text = text + Th("CS", 1, 0)
            text = text + Th("BB", 1, 0)
            text = text + Th("SO", 1, 0)
            text = text + Th("OBP", 1, 0)
            text = text + Th("SLG", 1, 0)
            text = text + Th("OPS", 1, 0)
            text = text + "</tr>"

            text = text + "<tr>"
            text = text + Td("", 3)
            ' All batting values, including AVG, OBP, SLG and OPS, are shown exactly as stored in
            ' STATS, with no number formatting. Only the pitching ERA is reformatted.
            text = text + Td(xnodeCC.GetAttribute("AVG"), 1)
            text = text + Td(xnodeCC.GetAttribute("AB"), 1)
            text = text + Td(xnodeCC.GetAttribute("DO"), 1)
            text = text + Td(xnodeCC.GetAttribute("TR"), 1)
            text = text + Td(xnodeCC.GetAttribute("HR"), 1)
            text = text + Td(xnodeCC.GetAttribute("RBI"), 1)
            text = text + Td(xnodeCC.GetAttribute("SB"), 1)
            text = text + Td(xnodeCC.GetAttribute("CS"), 1)
            text = text + Td(xnodeCC.GetAttribute("BB"), 1)
            text = text + Td(xnodeCC.GetAttribute("SO"), 1)
            text = text + Td(xnodeCC.GetAttribute("OBP"), 1)
            text = text + Td(xnodeCC.GetAttribute("SLG"), 1)
            text = text + Td(xnodeCC.GetAttribute("OPS"), 1)
            text = text + "</tr>"

        End If

        text = text & "</tr>" & vbCrLf

        posc = 1
        Do While posc <= 9
            If FindPos(PlayerCurrentRecord, posc.ToString) > 0 Then
            End If
            posc += 1
        Loop


        ' Footer row shared by both layouts. It is built after either branch finishes.
        text = text + "<tr><tfoot>"


        text = text & "<td colspan='10'> </td>"
        text = text + "<td colspan='8'>" & "&copy; " & xmlBB.SelectSingleNode("/LEAGUEDATA/COPYRIGHT").InnerText.Trim & " zalbeVan" & "</td>"
        text = text & "</tfoot></tr>"

        ' Closes the one table opened after the record heading.
        text = text & "</TABLE>" & vbCrLf


        ' Assembles the full page: opening markup, body and closing markup, each followed by a
        ' line break. TextBox1 then holds the exact text written to the file below.
        TextBox1.Text = wd & vbCrLf & text & vbCrLf & s & vbCrLf

        ' OpenMode.Output creates tmpp.htm or truncates it. Every player shown replaces the
        ' previous page, since the name and folder never change.
        FileOpen(fn, Application.StartupPath + "\tmpp.htm", OpenMode.Output, OpenAccess.Write)
        ' Writes the assembled markup as it stands in TextBox1. The browser reads the file, not
        ' the textbox.
        Print(fn, TextBox1.Text)
        ' Closing first flushes and releases the file, so the browser reads the complete page.
        FileClose(fn)

        ' Loads the local file by path. Relative links in the page, such as the stylesheet,
        ' resolve against the startup folder.
        WebBrowser1.Navigate(Application.StartupPath + "\tmpp.htm")
        ' Moves WebBrowser1 to the top of the z-order, so it is drawn above sibling controls such
        ' as TextBox1 where they share space.
        WebBrowser1.BringToFront()

    End Sub

End Class
