' Builds an HTML page of one team's pitching staff from the shared league XML document xmlBB, and
' supplies small lookup, color, sorting and file helpers used elsewhere. WebRotation first
' collects the team's active pitchers into a list of up to 20 player numbers. It then writes three
' tables: rotation slots 1-10, relief slots 11-20, and the collected pitchers that appear in
' neither. Each row finds the player's roster position with FindPlayer100 and turns the stored
' rotation text into a player number with FindPlayerRetro. The CSV loader fills shared module
' state (SSFile, SSNum, StatsCount, SSRecords, SchedNumber) for later use.
Imports System.Xml
Imports System.Windows.Forms

Partial Module stuff

    ''' <summary>
    ''' Tm is the 1-based TEAMDATA position used directly in every XPath below; the result is a
    ''' complete HTML document as one string.
    ''' </summary>
    Public Function WebRotation(Tm As Short) As String
        Dim msg As String = ""
        Dim p, c As Short
        Dim a As Short = 0
        Dim xmlNode, node As XmlElement
        Dim pitchnum As Short
        Dim playerName As String = ""
        ' lst(n) holds the ExtractRetro code of player n, so a code stored in ROTATION can be
        ' mapped back to a player number; slot 0 is never searched by FindPlayerRetro.
        Dim lst(PlayerLast) As String
        For c = 1 To PlayerLast
            lst(c) = ExtractRetro(c)
        Next
        lst(0) = "0"
        ' startpitchers is used from index 1 to 20 and a is its fill count; pitchers shown in the
        ' first two tables are later zeroed out here, so whatever stays nonzero becomes the
        ' "others" table.
        Dim startpitchers(20) As Short
        ' Walks the first 100 roster slots of the team and keeps players whose number is nonzero,
        ' whose active attribute is "Y", and for whom FindPos with "1" is positive.
        For p = 1 To 100
            xmlNode = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/PLAYERS/PLAYER[" & p & "]")
            ' The PLAYER element's text is the league-wide player number; text that Val cannot
            ' read gives 0 and is skipped by the next test.
            pitchnum = Val(xmlNode.InnerText.Trim)
            If pitchnum <> 0 And xmlNode.GetAttribute("active").Trim = "Y" Then
                If FindPos(pitchnum, "1") > 0 Then
                    a += 1
                    startpitchers(a) = pitchnum
                End If
            End If
            ' Stops at 20 pitchers so writes to startpitchers never go past index 20.
            If a >= 20 Then
                Exit For
            End If
        Next


        msg = "<HTML>" & vbNewLine &
                 "<TITLE>" & xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/TEAMNAME").InnerText.Trim & " Rotation</TITLE>" & vbNewLine &
                 "<HEAD>" &
                 "<link rel=""stylesheet"" title=""RENMEFEN BB StyleSheet"" type=""text/css"" href=""BBStyleSheetStats.CSS"">" & vbNewLine &
                 "</HEAD>" & vbNewLine &
                 "<BODY>"
        msg = msg & "<H4 ALIGN=""right"">" & xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/TEAMNAME").InnerText.Trim & " Rotation<H4>" & vbNewLine
        msg &= "<TABLE width='95%'>" & vbNewLine
        msg &= " <tr>" & vbNewLine
        msg &= Th("#", 0, 0)
        msg &= ThTTSmall("Starting Rotation", "Starting Rotation", 2, 0)
        msg &= ThTTSmall("Fatigue", "A reading other than 0 indicates that this pitcher is not fully rested, and will accrue season fatigue if he is used today.", 1, 0)
        msg &= ThTTSmall("Season Fatigue", "Pitchers accrue fatigue as the season wears on if they pitch with ""Fatigue"" too often.", 1, 0)
        msg &= ThTTSmall("*Last Pitched", "Denotes the day this pitcher pitched. Current day shown at bottom of table.", 1, 0)
        msg &= ThTTSmall("IP", "Innings Pitched so far this season", 1, 0)
        msg &= ThTTSmall("Active", "Indicates whether this pitcher is active (""Y""), inactive (""N""), or injured.", 1, 0)
        ' Rotation slots 1-10; a is reset because it is reused below as a loop index, a roster
        ' position and a fatigue value in turn.
        For p = 1 To 10
            a = 0
            Dim t = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/ROTATION/PITCHER[" & p & "]").InnerText.Trim
            ' Returns 0 when the slot's text matches no player code, in which case no row is
            ' written for this slot.
            pitchnum = FindPlayerRetro(t, lst)
            If pitchnum <> 0 Then
                ' Zeroes every matching entry, not just the first, so a pitcher listed here never
                ' shows again in the "others" table.
                For a = 1 To 20
                    If startpitchers(a) = pitchnum Then
                        startpitchers(a) = 0
                    End If
                Next a

                msg &= "<tr>"
                msg = msg & Th(p.ToString, 0, 0)
                msg = msg & TdTT(ExtractThrowing(pitchnum) & "- " & ExtractFirstName(pitchnum) & " " & ExtractLastName(pitchnum), ExtractStats(pitchnum), 2, 0)
                ' Roster position of this player within team Tm; 0 means he is not in the first
                ' 100 roster slots, and only the blank cells are written.
                a = FindPlayer100(Tm, pitchnum)
                If a <> 0 Then
                    node = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/PLAYERS/PLAYER[" & a & "]")
                    ' a now holds the fatigue value for the current schedule day
                    ' SchedCurrentRecord.
                    a = UpdateFatigue(Tm, pitchnum, SchedCurrentRecord, "pitches")
                    Select Case a
                        Case 0
                            msg &= TdCHighlightB(a, "green", 0)
                        ' Any nonzero fatigue up to 40% of the player's pitchCountStart is yellow,
                        ' anything above is red; for example pitchCountStart 90 gives a threshold
                        ' of 36, so fatigue 30 is yellow and 37 is red.
                        Case Is <= CShort(Val(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & pitchnum & "]/PITCH").Attributes("pitchCountStart").InnerText.Trim) * 0.4)
                            msg &= TdCHighlightB(a, "yellow", 0)
                        Case Else
                            msg &= TdCHighlightB(a, "red", 0)
                    End Select
                    msg &= Td(node.GetAttribute("sfatigue").Trim, 0)
                    msg &= Td(node.GetAttribute("lastplayed").Trim, 0)
                    ' The value parsed by TildaParser from the player's STATS text is split by 3
                    ' into a whole part and a remainder; for example 20 shows as "6.2" and 21 as
                    ' "7.0".
                    msg &= Td(Val(CLng(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & pitchnum & "]").InnerText.Trim, 400, 70)) \ 3).ToString & "." & (Val(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & pitchnum & "]").InnerText.Trim, 400, 70)).ToString Mod 3).ToString, 0)
                    ' playerName actually holds the player's status1 attribute: "N" shows the
                    ' roster active flag, "A" shows "---", and any other status is shown
                    ' highlighted in red.
                    playerName = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & pitchnum & "]").Attributes("status1").InnerText.Trim
                    If playerName = "N" Then
                        msg &= Td(node.GetAttribute("active").Trim, 0)
                    ElseIf playerName = "A" Then
                        msg &= Td("---", 0)
                    Else
                        msg &= TdCHighlightB(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & pitchnum & "]").Attributes("status1").InnerText.Trim, "red", 0)
                    End If
                Else
                    msg &= Td("", 0)
                    msg &= Td("", 0)
                    msg &= Td("", 0)
                    msg &= Td("", 0)

                End If
                msg &= "</tr>" & vbNewLine
            End If
        Next

        msg &= "</TABLE>" & vbNewLine
        'Now the relievers

        msg &= "<TABLE width='95%'>" & vbNewLine

        msg &= " <tr>" & vbNewLine
        msg &= ThTTSmall("Relief Role", "Relief Role", 0, 0)
        msg &= ThTTSmall("Reliever", "Relief Pitcher", 2, 0)
        msg &= ThTTSmall("Fatigue", "A reading other than 0 indicates that this pitcher is not fully rested, and will accrue season fatigue if he is used today.", 1, 0)
        msg &= ThTTSmall("Season Fatigue", "Pitchers accrue fatigue as the season wears on if they pitch with ""Fatigue"" too often.", 1, 0)
        msg &= ThTTSmall("*Last Pitched", "Denotes the day this pitcher pitched. Current day shown at bottom of table.", 1, 0)
        msg &= ThTTSmall("IP", "Innings Pitched so far this season", 1, 0)
        msg &= ThTTSmall("Active", "Indicates whether this pitcher is active (""Y""), inactive (""N""), or injured.", 1, 0)


        ' Relief slots 11-20 of the same ROTATION list; rows are written only for slots whose text
        ' matches a player.
        For p = 11 To 20
            Dim t = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/ROTATION/PITCHER[" & p & "]").InnerText.Trim
            pitchnum = FindPlayerRetro(t, lst)
            If pitchnum <> 0 Then

                For a = 1 To 20
                    If startpitchers(a) = pitchnum Then
                        startpitchers(a) = 0
                    End If
                Next a
                msg &= "<tr>"
                ' Slots 11-17 get a fixed role label, while slots 18-20 get a blank header cell.
                Select Case p
                    Case 11
                        msg &= Th("Cls", 0, 0)
                    Case 12
                        msg &= Th("SetL", 0, 0)
                    Case 13
                        msg &= Th("SetR", 0, 0)
                    Case 14
                        msg &= Th("MidL", 0, 0)
                    Case 15
                        msg &= Th("MidR", 0, 0)
                    Case 16
                        msg &= Th("Lng1", 0, 0)
                    Case 17
                        msg &= Th("Lng2", 0, 0)
                    Case Else
                        msg &= Th("&nbsp;", 0, 0)
                End Select
                msg = msg & TdTT(ExtractThrowing(pitchnum) & "- " & ExtractFirstName(pitchnum) & " " & ExtractLastName(pitchnum), ExtractStats(pitchnum), 2, 0)
                a = FindPlayer100(Tm, pitchnum)
                If a <> 0 Then
                    node = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/PLAYERS/PLAYER[" & a & "]")
                    a = UpdateFatigue(Tm, pitchnum, SchedCurrentRecord, "pitches")
                    Select Case a
                        Case 0
                            msg &= TdCHighlightB(a, "green", 0)
                        ' Relievers are measured against 40% of pitchCountRelief instead of
                        ' pitchCountStart.
                        Case Is <= CShort(Val(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & pitchnum & "]/PITCH").Attributes("pitchCountRelief").InnerText.Trim) * 0.4)
                            msg &= TdCHighlightB(a, "yellow", 0)
                        Case Else
                            msg &= TdCHighlightB(a, "red", 0)
                    End Select
                    msg &= Td(node.GetAttribute("sfatigue").Trim, 0)
                    msg &= Td(node.GetAttribute("lastplayed").Trim, 0)
                    msg &= Td(Val(CLng(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & pitchnum & "]").InnerText.Trim, 400, 70)) \ 3).ToString & "." & (Val(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & pitchnum & "]").InnerText.Trim, 400, 70)).ToString Mod 3).ToString, 0)
                    playerName = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & pitchnum & "]").Attributes("status1").InnerText.Trim
                    If playerName = "N" Then
                        msg &= Td(node.GetAttribute("active").Trim, 0)
                    ElseIf playerName = "A" Then
                        msg &= Td("---", 0)
                    Else
                        msg &= TdCHighlightB(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & pitchnum & "]").Attributes("status1").InnerText.Trim, "red", 0)
                    End If
                Else
                    msg &= Td("", 0)
                    msg &= Td("", 0)
                    msg &= Td("", 0)
                    msg &= Td("", 0)

                End If
                msg &= "</tr>" & vbNewLine
            End If
        Next

        msg &= "</TABLE>" & vbNewLine
        'Now others

        msg &= "<TABLE width='95%'>" & vbNewLine
        msg &= " <tr>" & vbNewLine
        msg &= ThTTSmall(" ", "Other pitchers on this team", 0, 0)
        msg &= ThTTSmall("Other Pitchers", "Other pitchers on this team", 2, 0)
        msg &= ThTTSmall("Fatigue", "A reading other than 0 indicates that this pitcher is not fully rested, and will accrue season fatigue if he is used today.", 1, 0)
        msg &= ThTTSmall("Season Fatigue", "Pitchers accrue fatigue as the season wears on if they pitch with ""Fatigue"" too often.", 1, 0)
        msg &= ThTTSmall("*Last Pitched", "Denotes the day this pitcher pitched. Current day shown at bottom of table.", 1, 0)
        msg &= ThTTSmall("IP", "Innings Pitched so far this season", 1, 0)
        msg &= ThTTSmall("Active", "Indicates whether this pitcher is active (""Y""), inactive (""N""), or injured.", 1, 0)


        ' Lists the active pitchers collected at the start that were not zeroed by either table,
        ' in roster order.
        For p = 1 To 20
            pitchnum = startpitchers(p)
            If pitchnum <> 0 Then
                msg &= "<tr>"
                msg &= Th("&nbsp;", 0, 0)
                msg = msg & TdTT(ExtractThrowing(pitchnum) & "- " & ExtractFirstName(pitchnum) & " " & ExtractLastName(pitchnum), ExtractStats(pitchnum), 2, 0)
                a = FindPlayer100(Tm, pitchnum)
                If a <> 0 Then
                    node = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/PLAYERS/PLAYER[" & a & "]")
                    a = UpdateFatigue(Tm, pitchnum, SchedCurrentRecord, "pitches")
                    Select Case a
                        Case 0
                            msg &= TdCHighlightB(a, "green", 0)
                        ' Pitchers in this table are also judged against their relief pitch count.
                        Case Is <= CShort(Val(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & pitchnum & "]/PITCH").Attributes("pitchCountRelief").InnerText.Trim) * 0.4)
                            msg &= TdCHighlightB(a, "yellow", 0)
                        Case Else
                            msg &= TdCHighlightB(a, "red", 0)
                    End Select
                    msg &= Td(node.GetAttribute("sfatigue").Trim, 0)
                    msg &= Td(node.GetAttribute("lastplayed").Trim, 0)
                    msg &= Td(Val(CLng(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & pitchnum & "]").InnerText.Trim, 400, 70)) \ 3).ToString & "." & (Val(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & pitchnum & "]").InnerText.Trim, 400, 70)).ToString Mod 3).ToString, 0)
                    playerName = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & pitchnum & "]").Attributes("status1").InnerText.Trim
                    If playerName = "N" Then
                        msg &= Td(node.GetAttribute("active").Trim, 0)
                    ElseIf playerName = "A" Then
                        msg &= Td("---", 0)
                    Else
                        msg &= TdCHighlightB(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & pitchnum & "]").Attributes("status1").InnerText.Trim, "red", 0)
                    End If
                Else
                    msg &= Td("", 0)
                    msg &= Td("", 0)
                    msg &= Td("", 0)
                    msg &= Td("", 0)
                End If
                msg &= "</tr>" & vbNewLine
            End If
        Next

        ' Footer row giving the current schedule day that the "*Last Pitched" column is compared
        ' with.
        msg &= "<tr>" & Td("*This is day " & SchedCurrentRecord.ToString, 8) & "</tr>" & vbNewLine

        msg &= "</TABLE>" & vbNewLine

        msg &= "</BODY>" & vbNewLine &
               "</HTML>" & vbNewLine
        Return msg
    End Function

    ''' <summary>
    ''' Maps 1-14 to the letters "A" to "N"; every other value, including 0, negatives and 15 and
    ''' up, gives "O".
    ''' </summary>
    Public Function GetLaneFromNumber(x As Short) As String
        Select Case x
            Case 1
                Return "A"
            Case 2
                Return "B"
            Case 3
                Return "C"
            Case 4
                Return "D"
            Case 5
                Return "E"
            Case 6
                Return "F"
            Case 7
                Return "G"
            Case 8
                Return "H"
            Case 9
                Return "I"
            Case 10
                Return "J"
            Case 11
                Return "K"
            Case 12
                Return "L"
            Case 13
                Return "M"
            Case 14
                Return "N"
            Case Else
                Return "O"
        End Select
    End Function

    ''' <summary>
    ''' inColor is read as a Win32 color integer; each channel is raised by 255 times inAmount and
    ''' capped at 255, so R=100 with inAmount 0.2 becomes 151, and the result is fully opaque.
    ''' </summary>
    Public Function ColorLighten(inColor As Integer, inAmount As Double) As Color
        Dim c As Color = ColorTranslator.FromWin32(inColor)
        Dim changedcolor As Color = System.Drawing.Color.FromArgb(Math.Min(255.0, CDbl(c.R) + 255.0 * inAmount), Math.Min(255.0, CDbl(c.G) + 255.0 * inAmount), Math.Min(255.0, CDbl(c.B) + 255.0 * inAmount))
        Return changedcolor
    End Function
    ''' <summary>
    ''' Returns the 1-based roster position of player number p within team Tm, or 0 when either
    ''' argument is 0 or p is not in the first 100 roster slots.
    ''' </summary>
    Public Function FindPlayer100(Tm As Short, p As Short) As Short
        If Tm = 0 Or p = 0 Then
            Return 0
        End If
        Dim a As Short
        For a = 1 To 100
            If p = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/PLAYERS/PLAYER[" & a & "]").InnerText.Trim) Then
                Return a
            End If
        Next
        Return 0
    End Function

    ''' <summary>
    ''' Linear search of lst from 1 to PlayerLast for an exact match of t; returns the first
    ''' matching player number, or 0 when none matches because pitchnum starts at 0.
    ''' </summary>
    Public Function FindPlayerRetro(t As String, lst() As String) As Short
        Dim a, pitchnum As Short
        For a = 1 To PlayerLast
            If t = lst(a) Then
                pitchnum = a
                Exit For
            End If
        Next
        Return pitchnum
    End Function
    ''' <summary>
    ''' Sorts ItemToSort and moves IndividualsInList in step with it, so each individual keeps its
    ''' value; only indices 1 to UBound(IndividualsInList) are touched, index 0 is ignored, and
    ''' ItemToSort must be at least that long.
    ''' </summary>
    Public Sub Sorter2(ItemToSort() As Single, IndividualsInList() As Short, Largest As Boolean)
        'ItemToSort array: array with the values to sort
        'IndividualsInList array: array that will follow what is happening to the sorted array.
        'Largest as boolean: if true then sort will be largest to lowest; if false then lowest to largest: easy shell sort

        Dim Start As Short = 1
        Dim Index As Short = UBound(IndividualsInList)
        Dim counters As Short
        Dim Inc As Short = 0
        ' Gaps halve each pass; with 10 items the passes use gaps 5, 2 and 1, and the final gap-1
        ' pass is a plain insertion sort that leaves the list fully ordered.
        Inc = Index \ 2
        Do While Inc >= 1
            ' Yields to the message loop once per gap pass so the window stays responsive during
            ' large sorts.
            Application.DoEvents()
            For Go As Short = Inc + 1 To Index
                Dim tempItem As Single = ItemToSort(Go)
                Dim tempIndividual As Short = IndividualsInList(Go)
                ' Shifts earlier items in the same gap chain up by Inc until one is found that
                ' should stay before the held item; with ties the loop stops, so equal values keep
                ' their order within the chain.
                For counters = (Go - Inc) To 1 Step -Inc
                    If Largest = True Then
                        If tempItem <= ItemToSort(counters) Then Exit For
                    Else
                        If tempItem >= ItemToSort(counters) Then Exit For
                    End If
                    ItemToSort(counters + Inc) = ItemToSort(counters)
                    IndividualsInList(counters + Inc) = IndividualsInList(counters)
                Next counters

                ' After an early exit, counters is the slot that stays, so the held item goes just
                ' after it; if the loop runs out, counters has dropped below 1 and counters + Inc
                ' is the first slot of the chain.
                ItemToSort(counters + Inc) = tempItem
                IndividualsInList(counters + Inc) = tempIndividual
            Next Go
            Inc = Inc \ 2
        Loop
    End Sub
    ''' <summary>
    ''' Appends a new empty child named elementName to each of the first 80 TEAMDATA nodes and then
    ''' saves the whole document; calling it twice with the same name gives each team two such
    ''' children.
    ''' </summary>
    Public Sub AddTeamDataElement(ByVal elementName As String)
        For a As Short = 1 To 80
            Dim adn As XmlElement = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & a & "]")
            Dim anElement As XmlElement = xmlBB.CreateElement(elementName)
            anElement.InnerText = ""
            adn.AppendChild(anElement)
        Next
        SaveBBFile(xmlBB, BBFile)
    End Sub
    ''' <summary>
    ''' Loads the chosen CSV file in two passes: the first line sets StatsCount, then the whole file
    ''' is read as records of StatsCount fields, and only the first record's fields are converted
    ''' into SchedNumber.
    ''' </summary>
    Public Sub OpenCSVUniversal(OFD As OpenFileDialog, tbTxt As ToolStripTextBox)
        'open a csv Universal and put it into the Universal Stats Section
        Dim SSLine As String
        Dim SSFields() As String
        Dim SSField As String
        Dim stCount As Short = 0
        Dim fso As Object
        Dim fsoFile As Object
        Dim SSRaw(200) As String
        Dim a As Short
        OFD.InitialDirectory = FilePath
        OFD.Title = "Open Comma Delimitted Text File"
        OFD.Filter = "Comma Delimitted Files|*.CSV"
        OFD.FileName = "*.CSV"
        If OFD.ShowDialog() = Windows.Forms.DialogResult.OK Then
            SSFile = OFD.FileName
            If SSFile = "*.CSV" Or (SSFile = "") Or (SSFile Is Nothing) Then
                'user didn't give a filename to open
                Exit Sub
            End If
            If SSFile = "" Or SSFile = "*.CSV" Then
                Exit Sub
            End If
            ' Opens the file through the late-bound FileSystemObject in read mode just to fetch
            ' its first line.
            fso = CreateObject("Scripting.FileSystemObject")
            fsoFile = fso.OpenTextFile(SSFile, 1) 'open for input
            SSLine = fsoFile.ReadLine
            fsoFile.Close()
            ' The field count is the number of comma-separated pieces of the first line; for
            ' example "a,b,c" gives StatsCount 3.
            SSFields = Split(SSLine, ",", -1, CompareMethod.Text)
            For Each SSField In SSFields
                stCount += 1
            Next
            StatsCount = stCount
            ' SSNum is shared module state, so the handle stays reachable by other routines until
            ' FileClose below.
            SSNum = FreeFile()
            Try
                FileOpen(SSNum, SSFile, OpenMode.Input)
            Catch
                MsgBox("Could not open file.")
                Exit Sub
            End Try
            SSRecords = 0
            Try
                tbTxt.Text = SSFile & vbNewLine
                ' Each outer pass reads exactly StatsCount fields as one record; the file's line
                ' breaks are not used to split records.
                While EOF(SSNum) = False
                    Application.DoEvents()
                    SSRecords += 1
                    For a = 1 To StatsCount
                        Input(SSNum, SSRaw(a))
                        If (SSRecords = 1) Then
                            ' Only the first record's fields are passed to FindSchedNumberValue,
                            ' so SchedNumber(a) is filled from that record alone.
                            SchedNumber(a) = FindSchedNumberValue(SSRaw(a), tbTxt)
                        End If
                    Next
                End While
            Catch
                ' SSRecords already counts the record in progress, so the message names the record
                ' that failed.
                MsgBox("File is corrupt on line " & SSRecords.ToString & ".")
            End Try
            ' Runs whether or not reading failed, so the totals reflect the records read before
            ' any error, and the file is still closed.
            tbTxt.Text += "Total Records: " & SSRecords.ToString & vbNewLine
            tbTxt.Text += " Total Stats per Record: " & StatsCount.ToString
            FileClose(SSNum)

        End If

    End Sub

    ''' <summary>
    ''' Checks teams 1-80 against both their TeamInitials and their RetroInitials and returns the
    ''' first team matching either, or 0 when none does.
    ''' </summary>
    Public Function FindTeam(t As String) As Short
        Dim a As Short

        For a = 1 To 80
            If t = TeamInitials(a) Or t = RetroInitials(a) Then
                Return a
            End If
        Next
        Return 0
    End Function

End Module
