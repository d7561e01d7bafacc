' Imports a schedule from a comma-delimited file into the league XML document xmlBB.
' OpenCSVUniversal must run first: it takes the file from a dialog, counts the columns in the
' header line, counts the records and maps each header label to a field code through
' FindSchedNumberValue, leaving SSFile, StatsCount, Records and SchedNumber set for
' ImportSchedule. ImportSchedule then rereads the file, gives each of 365 day nodes a date, can
' clear the schedule with ClearEntireSchedule, and turns each data row into a GAME element on the
' day that matches its date before saving the document.
Imports System.IO
Imports System.Xml

Partial Public Class frmSchedule
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Picks the file and reads it once to learn its shape. Records counts every line, header
    ''' included, and becomes the progress bar maximum in ImportSchedule.
    ''' </summary>
    Private Sub OpenCSVUniversal()
        Dim StatGet() As String
        Dim StatNumber As Int16 = 0
        Dim BBFile As String
        Dim SSObject As Object
        ' Holds one record's fields by column number, 1 to StatsCount. Slot 0 is never filled.
        Dim ThisStat(200) As String
        Dim ssTextStream As Object
        Dim TempArray As String

        OpenFileDialog1.InitialDirectory = FilePath
        OpenFileDialog1.Title = "Open Comma Delimitted Text File"
        OpenFileDialog1.Filter = "Comma Delimitted Files|*.CSV"
        OpenFileDialog1.FileName = "*.CSV"
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            SSFile = OpenFileDialog1.FileName
            ' A dialog that returns the "*.CSV" placeholder or an empty name means no real file
            ' was chosen, so nothing is read.
            If SSFile = "*.CSV" Or SSFile = "" Or SSFile = Nothing Then Exit Sub

            If SSFile = "" Or SSFile = "*.CSV" Then Exit Sub
            Cursor = Cursors.WaitCursor

            SSObject = CreateObject("Scripting.FileSystemObject")
            ' Mode 1 opens the file for reading. Only the header line is read here, to count its
            ' columns.
            ssTextStream = SSObject.OpenTextFile(SSFile, 1)
            TempArray = ssTextStream.ReadLine
            ssTextStream.Close()

            ' A limit of -1 returns every comma-separated piece, so the loop below counts columns.
            ' For example, "Date,Visitor,Home" gives StatsCount 3.
            StatGet = Split(TempArray, ",", -1, CompareMethod.Text)
            For Each BBFile In StatGet
                StatNumber = CShort(StatNumber + 1)
            Next BBFile
            StatsCount = StatNumber

            ' FreeFile gives an unused file number. The same SSNum is used for FileOpen, Input and
            ' FileClose.
            SSNum = CShort(FreeFile())
            Try
                FileOpen(CInt(SSNum), SSFile, OpenMode.Input)
            Catch
                MsgBox("Could not open file.")
                Cursor = Cursors.Default
                Exit Sub
            End Try
            Records = 0
            Try
                txtFoundLabels.Text = SSFile & vbNewLine
                Do Until EOF(CInt(SSNum))
                    Application.DoEvents()
                    Records = Records + 1
                    ' Input reads one comma-delimited field per call, so each pass through this
                    ' loop takes exactly StatsCount fields as one record.
                    For StatNumber = 1 To StatsCount
                        Input(CInt(SSNum), ThisStat(StatNumber))
                        ' Only the first record, the header row, is mapped to field codes.
                        ' SchedNumber(n) then tells ImportSchedule where column n belongs.
                        If Records = 1 Then
                            SchedNumber(StatNumber) = FindSchedNumberValue(ThisStat(StatNumber))
                        End If
                    Next StatNumber
                Loop

            Catch
                ' Records holds the number of the record being read when Input failed.
                MsgBox("File is corrupt on line " & Records.ToString & ".")
            End Try
            txtFoundLabels.Text += "Total Records: " & Records.ToString & vbNewLine
            txtFoundLabels.Text += " Total Stats per Record: " & StatsCount.ToString
            FileClose(SSNum)
            Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Maps a header label to a field code. UCase makes the match case-insensitive, so "Visitor"
    ''' matches "VISITOR" and returns 4. A label that matches no case leaves retval at its default
    ''' 0.
    ''' </summary>
    Private Function FindSchedNumberValue(ByVal s As String) As Int16
        Dim retval As Int16
        Dim SchedLabel As String

        SchedLabel = UCase(s)
        Select Case SchedLabel
            Case "DATE"
                retval = 1
            Case "NUMBER OF GAME"
                retval = 2
            Case "DAY"
                retval = 3
            Case "VISITOR"
                retval = 4
            Case "VISITOR LEAGUE"
                retval = 5
            Case "VISITOR GAME NUMBER"
                retval = 6
            Case "HOME"
                retval = 7
            Case "HOME LEAGUE"
                retval = 8
            Case "HOME GAME NUMBER"
                retval = 9
            Case "TIME OF DAY"
                retval = 10
            Case "POSTPONEMENT"
                retval = 11
            Case "DATE OF MAKEUP"
                retval = 12
                'Retrosheet
            Case "RETRO DATE"
                ' Codes in the 700s are above the upper bound 200 of SchedList in ImportSchedule,
                ' so those columns are not stored there.
                retval = 700
            Case "RETRO GAME NUMBER"
                retval = 701
            Case "RETRO VIS"
                retval = 702
            Case "RETRO HOM"
                retval = 703
            Case "RETRO TEAM INITIALS"
                retval = 704
            Case "COMMON TEAM INITIALS"
                retval = 705
            Case "RETRO VIS STARTING PITCHER"
                retval = 720
            Case "RETRO VIS LINEUP 1"
                retval = 711
            Case "RETRO VIS LINEUP 2"
                retval = 712
            Case "RETRO VIS LINEUP 3"
                retval = 713
            Case "RETRO VIS LINEUP 4"
                retval = 714
            Case "RETRO VIS LINEUP 5"
                retval = 715
            Case "RETRO VIS LINEUP 6"
                retval = 716
            Case "RETRO VIS LINEUP 7"
                retval = 717
            Case "RETRO VIS LINEUP 8"
                retval = 718
            Case "RETRO VIS LINEUP 9"
                retval = 719
            Case "RETRO VIS POSITION 1"
                retval = 721
            Case "RETRO VIS POSITION 2"
                retval = 722
            Case "RETRO VIS POSITION 3"
                retval = 723
            Case "RETRO VIS POSITION 4"
                retval = 724
            Case "RETRO VIS POSITION 5"
                retval = 725
            Case "RETRO VIS POSITION 6"
                retval = 726
            Case "RETRO VIS POSITION 7"
                retval = 727
            Case "RETRO VIS POSITION 8"
                retval = 728
            Case "RETRO VIS POSITION 9"
                retval = 729
            Case "RETRO HOM STARTING PITCHER"
                retval = 740
            Case "RETRO HOM LINEUP 1"
                retval = 731
            Case "RETRO HOM LINEUP 2"
                retval = 732
            Case "RETRO HOM LINEUP 3"
                retval = 733
            Case "RETRO HOM LINEUP 4"
                retval = 734
            Case "RETRO HOM LINEUP 5"
                retval = 735
            Case "RETRO HOM LINEUP 6"
                retval = 736
            Case "RETRO HOM LINEUP 7"
                retval = 737
            Case "RETRO HOM LINEUP 8"
                retval = 738
            Case "RETRO HOM LINEUP 9"
                retval = 739
            Case "RETRO HOM POSITION 1"
                retval = 741
            Case "RETRO HOM POSITION 2"
                retval = 742
            Case "RETRO HOM POSITION 3"
                retval = 743
            Case "RETRO HOM POSITION 4"
                retval = 744
            Case "RETRO HOM POSITION 5"
                retval = 745
            Case "RETRO HOM POSITION 6"
                retval = 746
            Case "RETRO HOM POSITION 7"
                retval = 747
            Case "RETRO HOM POSITION 8"
                retval = 748
            Case "RETRO HOM POSITION 9"
                retval = 749
        End Select
        ' Any nonzero code counts as True, so only recognised labels are added to the found-labels
        ' text box.
        If retval Then
            txtFoundLabels.Text += s & vbNewLine
        End If
        Return (retval)

    End Function

    ''' <summary>
    ''' Turns each data row of SSFile into a GAME element under the TODAY node whose THISDATE
    ''' matches the row's date. It relies on SSFile, StatsCount, Records and SchedNumber as set by
    ''' OpenCSVUniversal.
    ''' </summary>
    Private Sub ImportSchedule()
        Dim SchedList(200) As String
        Dim FieldValue As String = ""
        Dim Counter, Counter2, GameNo As Int16
        Dim HolderNode, GameNode As XmlElement
        Dim strMessage As String
        Dim intResponse As DialogResult
        Dim MasterRecord As Integer
        Dim LeagueGame As String = ""
        Dim NewDate As Date
        Dim StartDate As Date
        Dim EndDate As Date
        Dim ListDate As Date
        Dim Ticket As Int16
        Dim Line As Int16
        Dim VisNo As Int16 = 0
        Dim HomNo As Int16 = 0
        Dim vLineup As String = ""
        Dim hLineup As String = ""

        GameNo = 0

        ' Both dates start at January 1 of the SEASON year. For example, SEASON "2024" gives
        ' 1/1/2024, and EndDate then becomes 1/1/2025.
        StartDate = "#1/1/" & xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim & "#"
        EndDate = "#1/1/" & xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim & "#"
        ' MasterRecord takes the first matched day below and is written to FIRSTGAME at the end.
        MasterRecord = 1
        EndDate = EndDate.AddYears(1)
        Cursor = Cursors.WaitCursor
        SSNum = CShort(FreeFile())
        Try
            FileOpen(CInt(SSNum), SSFile, OpenMode.Input)
        Catch
            MsgBox("Could not open file.")
            Cursor = Cursors.Default
            Exit Sub
        End Try
        Try
        ' The loop runs from 0 to 20, giving 21 "0~" entries. This string is the empty lineup
        ' stored on each new game.
        For Counter2 = 0 To 20
            vLineup += "0~"
        Next

        ' Every TODAY node from 1 to 365 must exist. A node that has no date gets StartDate plus
        ' (index - 1) days, and a date already set is kept.
        For Counter2 = 1 To 365
            HolderNode = xmlBB.SelectSingleNode("/LEAGUEDATA/SCHEDDATA/TODAY[" & Counter2 & "]")
            If HolderNode.GetAttribute("THISDATE") = "" Then HolderNode.SetAttribute("THISDATE", CStr(StartDate.AddDays(Counter2 - 1).ToString))
        Next
        HolderNode = xmlBB.SelectSingleNode("/LEAGUEDATA/SCHEDDATA/SEASON")
        HolderNode.InnerText = xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim
        HolderNode = xmlBB.SelectSingleNode("/LEAGUEDATA/SCHEDDATA/BEGINDATE")
        HolderNode.InnerText = StartDate.ToString
        HolderNode = xmlBB.SelectSingleNode("/LEAGUEDATA/SCHEDDATA/ENDDATE")
        HolderNode.InnerText = EndDate.ToString
        HolderNode = xmlBB.SelectSingleNode("/LEAGUEDATA/SCHEDDATA/FIRSTGAME")
        HolderNode.InnerText = "1"
        HolderNode = xmlBB.SelectSingleNode("/LEAGUEDATA/SCHEDDATA/PLAYTHROUGH")
        HolderNode.InnerText = "365"

        strMessage = "Do you want to delete all games on schedule before conducting import?"
        intResponse = MsgBox(strMessage, vbYesNo, "Clear Schedule")
        If intResponse = vbYes Then
            ClearEntireSchedule()
            SaveBBFile(xmlBB, BBFile)
        End If

        ProgressBar1.Maximum = Records
        tbTxtInfo.Text = "Importing schedule"
        Do Until EOF(CInt(SSNum))
            Application.DoEvents()
            ' Every slot is reset to "0" so that a field the file lacks reads as "0" rather than
            ' as the previous row's value.
            For Counter = 0 To 200
                SchedList(Counter) = "0"
            Next Counter
            ' Ticket counts rows for the progress bar and wraps back to 1 past Records. Ticket 1
            ' is the header row, which the check below skips.
            Ticket = CShort(Ticket + 1)
            If Ticket > Records Then Ticket = 1
            For Counter = 1 To StatsCount
                Input(CInt(SSNum), FieldValue)
                ' An unrecognised label has code 0 and lands in slot 0. Codes above 200 are
                ' dropped.
                If SchedNumber(Counter) <= UBound(SchedList) Then SchedList(SchedNumber(Counter)) = FieldValue
            Next Counter
            ProgressBar1.Value = Ticket
            If (Ticket <> 1) Then
                ' Field 1 is read as yyyymmdd and rearranged as month/day/year. For example,
                ' "20240415" becomes 04/15/2024.
                NewDate = "#" & Mid(SchedList(1), 5, 2) & "/" & Mid(SchedList(1), 7, 2) & "/" & Mid(SchedList(1), 1, 4) & "#"
                SchedCurrentRecord = 0
                ' SchedCurrentRecord stays 0 when no day carries the game date, and that row then
                ' adds no game.
                For Counter = 1 To 365
                    ' Is date in record today XML the same date as the game date?
                    ListDate = xmlBB.SelectSingleNode("/LEAGUEDATA/SCHEDDATA/TODAY[" & Counter & "]").Attributes("THISDATE").InnerText.Trim
                    If (ListDate = NewDate) Then
                        SchedCurrentRecord = Counter
                        ' MasterRecord is replaced only while it still holds its starting value 1.
                        If (MasterRecord = 1) Then
                            MasterRecord = Counter
                        End If
                        Exit For
                    End If
                Next
                GameNo = 0
                HomNo = 0
                ' The loop checks 80 team slots against both the common and the alternate
                ' initials. HomNo takes the team from field 4 and GameNo the team from field 7,
                ' and the last match wins.
                For Counter = 1 To 80
                    If (SchedList(4) = TeamInitials(Counter)) Or (SchedList(4) = RetroInitials(Counter)) Then
                        HomNo = Counter
                    End If
                    If (SchedList(7) = TeamInitials(Counter)) Or (SchedList(7) = RetroInitials(Counter)) Then
                        GameNo = Counter
                    End If
                Next
                ' The row goes into the day's first empty GAME position, up to 50. It is added
                ' only when both teams and the day were found, and otherwise the row is skipped
                ' without a message.
                For Counter = 1 To 50
                    GameNode = xmlBB.SelectSingleNode("/LEAGUEDATA/SCHEDDATA/TODAY[" & SchedCurrentRecord & "]/GAME[" & Counter & "]")
                    If (GameNode Is Nothing) And (Not (HomNo = 0)) And (Not (GameNo = 0)) And (Not (SchedCurrentRecord = 0)) Then
                        'we can add new game to schedule
                        HolderNode = xmlBB.SelectSingleNode("/LEAGUEDATA/SCHEDDATA/TODAY[" & SchedCurrentRecord & "]")
                        HolderNode.AppendChild(xmlBB.CreateElement("GAME"))
                        GameNode = xmlBB.SelectSingleNode("/LEAGUEDATA/SCHEDDATA/TODAY[" & SchedCurrentRecord & "]/GAME[" & Counter & "]")
                        ' NUM records the position the game was given within its day.
                        GameNode.SetAttribute("NUM", Counter.ToString)
                        GameNode.SetAttribute("VIS", HomNo.ToString)
                        GameNode.SetAttribute("HOM", GameNo.ToString)  ' team # of home team
                        GameNode.SetAttribute("PLAY", "1")
                        ' A field-10 value of "D" marks a day game with 1, and anything else gives
                        ' 0.
                        If UCase(SchedList(10)) = "D" Then
                            GameNode.SetAttribute("DAYNIGHT", "1")
                        Else
                            GameNode.SetAttribute("DAYNIGHT", "0")
                        End If

                        GameNode.SetAttribute("vLineup", vLineup) 'insert empty visitor lineup
                        GameNode.SetAttribute("hLineup", vLineup) 'insert empty home lineup

                        ' The code is the league initials, a dash, yyyymmdd, two digits per team
                        ' and "011". For example, initials XL, 4/15/2024, teams 3 and 12 give
                        ' "XL-202404150312011".
                        LeagueGame = LeagueInitials & "-" & NewDate.Year.ToString & Format(NewDate.Month, "00") & Format(NewDate.Day, "00") & Format(HomNo, "00") & Format(GameNo, "00") & "011"
                        For Line = 1 To 50
                            'check for duplicate game code.  If it exists, change requested day/night game to "day makeup" on a dh day
                            HolderNode = xmlBB.SelectSingleNode("/LEAGUEDATA/SCHEDDATA/TODAY[" & SchedCurrentRecord & "]/GAME[" & (Line) & "]")
                            ' The scan stops at the first empty position or at the new game's own
                            ' position, so only earlier games that day are compared.
                            If (Not ((Not (HolderNode Is Nothing)) And (Not (Counter = Line)))) Then Exit For
                            If (LeagueGame = HolderNode.InnerText.Trim) Then 'we found a duplicate
                                LeagueGame = LeagueInitials & "-" & NewDate.Year.ToString & Format(NewDate.Month, "00") & Format(NewDate.Day, "00") & Format(HomNo, "00") & Format(GameNo, "00") & "021"
                                Exit For
                            End If
                        Next Line
                        GameNode.InnerText = LeagueGame
                        Exit For
                    End If
                Next Counter
            End If
        Loop
        Finally
            ' The file is closed even when reading or the XML updates throw.
            FileClose(SSNum)
        End Try
        HolderNode = xmlBB.SelectSingleNode("/LEAGUEDATA/SCHEDDATA/FIRSTGAME")
        HolderNode.InnerText = MasterRecord.ToString
        ' The save happens after FIRSTGAME is updated, so the stored document includes the first
        ' game day.
        SaveBBFile(xmlBB, BBFile)
        ProgressBar1.Value = 0
        Cursor = Cursors.Default
        tbTxtInfo.Text = "Import complete"
    End Sub

    ''' <summary>
    ''' Each pass looks at only the day's first GAME and passes position 1 to DeleteSelectedGame.
    ''' Positions are visited up to 50 times per day, for all 365 days.
    ''' </summary>
    Private Sub ClearEntireSchedule()
        Dim Game As Int16
        Dim Day As Int16
        Dim Schedule As XmlElement

        ProgressBar1.Maximum = 365
        For Day = 1 To 365
            Application.DoEvents()
            ProgressBar1.Value = Day
            For Game = 1 To 50
                Schedule = xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & Day & "]/GAME[1]")
                If Not (Schedule Is Nothing) Then
                    DeleteSelectedGame(Day, 1)
                End If
            Next
        Next
        ' The document is saved once after all days are processed, and then the schedule display
        ' is refreshed.
        SaveBBFile(xmlBB, BBFile)
        ShowSched(SkedCurrent)
        ProgressBar1.Value = 0
        tbTxtInfo.Text = "Schedule cleared"
    End Sub
End Class
