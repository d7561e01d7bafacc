' Builds a comma-separated text log of one recorded game from the xmlStats document. The log has a
' header line, then one line for each PLAYDATA record that passes a filter.
' DisplayGameLogExtendedCSV first rejects games from another league or recorded below version 1.2.
' It then copies the four tilde-separated FIELDING strings of every record into parallel arrays
' indexed by record number. A second pass walks the records in order, keeps a running score, and
' writes columns taken partly from the current record and partly from the one before it. Progress
' goes to the passed progress bar and text box, and the finished text is returned to the caller.
Partial Module stuff

    ''' <summary>
    ''' Returns an empty string, after a message box, when any of the three opening checks fails.
    ''' Otherwise it returns the header line plus one CRLF-terminated line per selected record.
    ''' GameStatsFile is only tested for existence; every value is read from xmlStats, which must
    ''' already hold the game's document. Each CSV call adds one field, so the order of CSV calls in
    ''' the row loop must match the header order exactly, or columns shift under the wrong headings.
    ''' </summary>
    Function DisplayGameLogExtendedCSV(ByVal GameStatsFile As String, ByVal pb As ToolStripProgressBar, ByVal lbl As ToolStripTextBox) As String
        Dim outlog As String = "", outPitchbyPitch As String = "", LineBuf As String = "", TempDispCol As Short
        Dim IsInProgressGame As Boolean = False
        Dim wTextString As String = ""
        Dim pitcherStats(400), batterStats(400) As Integer
        Dim TempNumStars As Short
        Dim team As String
        Dim batterTeam As Short
        ' raw1 to raw4 hold the FIELDING0 to FIELDING3 text of each record at that record's own
        ' number, so index n-1 is always the previous record. tempDefense and tempFielding receive
        ' whole-array copies of one of them. All six accept indices 0 to 1000.
        Dim tempDefense(1000), tempFielding(1000), raw1(1000), raw2(1000), raw3(1000), raw4(1000) As String
        Dim DefenseArray(2, 9, 10), FieldingArray(2, 20) As Short
        Dim ErrorDice(1), UniqueIDs(50) As Short
        Dim errors, temp, tempBuffer As Short
        Dim NumDice As Short = 0
        ' BoxScore(0) collects runs for the team whose nickname matches VISITTEAMS and BoxScore(1)
        ' for every other possession value.
        Dim NewPlay As Boolean = False, HowManyOuts As Short, BoxScore(1) As Integer
        Dim tempGameScoreString As String = ""
        HowManyOuts = 0

        ' LineBuf is still empty here, so each early return hands back an empty string.
        If Not System.IO.File.Exists(GameStatsFile) Then
            MsgBox("Open a game stat file, first.")
            Return LineBuf
        End If
        ' Val reads only the leading number of LEAGUENUMBER, so the league test is numeric and
        ' ignores trailing text.
        If LeagueCurrentRecord <> Val(xmlStats.SelectSingleNode("/STATSDATA/LEAGUENUMBER").InnerText.Trim) Then
            MsgBox("This game was not played with league " & LeagueCurrentRecord.ToString & " teams.")
            Return LineBuf
        End If

        ' The version attribute is compared as a number. For example, "1.1" and "1.10" both give
        ' 1.1 and are refused, while "1.2" or "2" pass.
        If Val(xmlStats.SelectSingleNode("/STATSDATA").Attributes("version").InnerText.Trim()) < 1.2 Then
            MsgBox("This game was not recorded using necessary data for this log display.")
            Return LineBuf
        End If

        ' Builds 71 "0" fields, each followed by "~". Slots 0 to 1000 of tempFielding get this
        ' string, so a slot that is never copied into parses as "0" for every field asked of
        ' TildaParser. Slot 0 of raw1 to raw4 stands for the record before the first and gets
        ' it too.
        For tempBuffer = 0 To 70
            tempGameScoreString = tempGameScoreString & "0" & "~"
        Next tempBuffer
        For temp = 0 To 1000
            tempFielding(temp) = tempGameScoreString
        Next temp
        raw1(0) = tempGameScoreString : raw2(0) = tempGameScoreString : raw3(0) = tempGameScoreString : raw4(0) = tempGameScoreString

        ' POSSESSION is compared with the team nicknames to decide which side is batting; the
        ' initials are used only as text in the Bat Tm and Pitch Tm columns.
        Dim VisitTeamNumber = CShort(Val(xmlStats.SelectSingleNode("/STATSDATA/VISITTEAM").InnerText.Trim()))
        Dim VisitInitials = xmlStats.SelectSingleNode("/STATSDATA/VISITINITIALS").InnerText.Trim()
        Dim VisitTeamNickname = xmlStats.SelectSingleNode("/STATSDATA/VISITTEAMS").InnerText.Trim()
        Dim HomeTeamNumber = CShort(Val(xmlStats.SelectSingleNode("/STATSDATA/HOMETEAM").InnerText.Trim()))
        Dim HomeInitials = xmlStats.SelectSingleNode("/STATSDATA/HOMEINITIALS").InnerText.Trim()
        Dim HomeTeamNickname = xmlStats.SelectSingleNode("/STATSDATA/HOMETEAMS").InnerText.Trim()
        Dim MatchupString = VisitInitials & HomeInitials

        ' The bar moves to 1 before FindScore, 2 during extraction and 6 while rows are built, and
        ' is reset to 0 at the end.
        pb.Maximum = 8
        pb.Value = 1
        lbl.Text = "Finding score..."
        FindScore(BoxScore)
        pb.Value = 2
        lbl.Text = "Extracting game data..."

        Dim NumPitches, NumRows As Short
        Dim NumPlays As Short
        Dim sChar As Short

        'get number of rows & extract rows from XML file
        'Gather facts needed for display.
        NumPitches = 0
        ' Reads records 1, 2, 3 and so on until one is missing. SelectSingleNode then returns
        ' Nothing and reading InnerText throws, which ends the loop. A record past index 1000
        ' throws on the array store and is caught the same way, so at most 1000 records are read.
        Do
            Try
                NumPitches += 1
                raw1(NumPitches) = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumPitches) & "]/FIELDING0").InnerText.Trim
                raw2(NumPitches) = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumPitches) & "]/FIELDING1").InnerText.Trim
                raw3(NumPitches) = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumPitches) & "]/FIELDING2").InnerText.Trim
                raw4(NumPitches) = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumPitches) & "]/FIELDING3").InnerText.Trim
            Catch ex As Exception
                ' The failed attempt has already incremented the counter, so stepping back leaves
                ' NumPitches equal to the last record read in full. Any partial string stored for
                ' the failed record stays in the array but lies beyond NumPlays.
                NumPitches -= 1
                Exit Do
            End Try
        Loop
        NumPlays = NumPitches
        ' Runs once for the visitors and once for the home team. It clears slots 0 to 70 of
        ' batterStats, then feeds each fielding string of that team's batting records through
        ' Extractor into the same array.
        For batterTeam = 1 To 2
            For temp = 0 To 70
                batterStats(temp) = 0
            Next temp
            If batterTeam = 1 Then
                team = VisitTeamNickname
            Else
                team = HomeTeamNickname
            End If

            For NumRows = 1 To NumPlays
                If team = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows) & "]/POSSESSION").InnerText.Trim Then
                    Extractor("T", "", sChar, 0, raw1(NumRows), batterStats)
                    Extractor("T", "", sChar, 0, raw2(NumRows), batterStats)
                    Extractor("T", "", sChar, 0, raw3(NumRows), batterStats)
                    Extractor("T", "", sChar, 0, raw4(NumRows), batterStats)

                    ' Each non-zero SCORERS slot of a record adds one to slot 31, so a record with
                    ' two scorers adds 2.
                    If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows) & "]/SCORERS0").InnerText.Trim) <> 0 Then
                        batterStats(31) += 1
                    End If
                    If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows) & "]/SCORERS1").InnerText.Trim) <> 0 Then
                        batterStats(31) += 1
                    End If
                    If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows) & "]/SCORERS2").InnerText.Trim) <> 0 Then
                        batterStats(31) += 1
                    End If
                    If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows) & "]/SCORERS3").InnerText.Trim) <> 0 Then
                        batterStats(31) += 1
                    End If
                End If
            Next NumRows
        Next batterTeam

        pb.Value = 6
        ' Whatever FindScore left here is cleared. The row loop rebuilds the score from zero so
        ' each line shows the score as of that record rather than the final score.
        BoxScore(0) = 0
        BoxScore(1) = 0
        lbl.Text = "Constructing Log..."


        ' Header fields, in the exact order the row loop writes its values. Note that two columns
        ' are both titled Count.
        LineBuf = LineBuf & CSV("Date")
        LineBuf = LineBuf & CSV("Gm ID")
        LineBuf = LineBuf & CSV("Play")
        LineBuf = LineBuf & CSV("Inn")
        LineBuf = LineBuf & CSV("Outs")
        LineBuf = LineBuf & CSV("Score")
        LineBuf = LineBuf & CSV("Count")

        LineBuf = LineBuf & CSV("Bat Tm")
        LineBuf = LineBuf & CSV("Batter")
        LineBuf = LineBuf & CSV("Bats")

        LineBuf = LineBuf & CSV("Pitch Tm")
        LineBuf = LineBuf & CSV("Pitcher")
        LineBuf = LineBuf & CSV("Thrw")

        LineBuf = LineBuf & CSV("Runner 1")
        LineBuf = LineBuf & CSV("Runner 2")
        LineBuf = LineBuf & CSV("Runner 3")

        LineBuf = LineBuf & CSV("C")
        LineBuf = LineBuf & CSV("1B")
        LineBuf = LineBuf & CSV("pos")
        LineBuf = LineBuf & CSV("2B")
        LineBuf = LineBuf & CSV("pos")
        LineBuf = LineBuf & CSV("3B")
        LineBuf = LineBuf & CSV("pos")
        LineBuf = LineBuf & CSV("SS")
        LineBuf = LineBuf & CSV("pos")
        LineBuf = LineBuf & CSV("LF")
        LineBuf = LineBuf & CSV("pos")
        LineBuf = LineBuf & CSV("CF")
        LineBuf = LineBuf & CSV("pos")
        LineBuf = LineBuf & CSV("RF")
        LineBuf = LineBuf & CSV("pos")
        LineBuf = LineBuf & CSV("RN")

        LineBuf = LineBuf & CSV("Result")
        LineBuf = LineBuf & CSV("Out")
        LineBuf = LineBuf & CSV("E")

        LineBuf = LineBuf & CSV("Score 1")
        LineBuf = LineBuf & CSV("Score 2")
        LineBuf = LineBuf & CSV("Score 3")
        LineBuf = LineBuf & CSV("Score 4")

        LineBuf = LineBuf & CSV("Matchup")
        LineBuf = LineBuf & CSV("Winner")
        LineBuf = LineBuf & CSV("OPoints")
        LineBuf = LineBuf & CSV("DPoints")

        LineBuf = LineBuf & CSV("Count")
        LineBuf = LineBuf & CSV("Count B")
        LineBuf = LineBuf & CSV("OPitch")
        LineBuf = LineBuf & CSV("DPitch")
        LineBuf = LineBuf & CSV("Pitch B")

        LineBuf = LineBuf & CSV("d10")
        LineBuf = LineBuf & CSV("d20")
        LineBuf = LineBuf & CSV("d6")
        LineBuf = LineBuf & CSV("d10z")
        LineBuf = LineBuf & CSV("d20z")
        LineBuf = LineBuf & CSV("d6z")
        LineBuf = LineBuf & CSV("Sent Runners")

        'FIELDING
        ' (1)batter (2)pitcher (3)od (4)dd
        ' VISIT defense --
        ' 5 c 6 1b 7 2b 8 3b 9 ss 10 lf 11 cf 12 rf
        ' HOME defense --
        '13 c 14 1b 15 2b 16 3b 17 ss 18 lf 19 cf 20 rf

        LineBuf = LineBuf + vbCrLf
        ' NumPlays of zero writes only the header line.
        For NumRows = 1 To NumPlays
            IsInProgressGame = False

            HowManyOuts = CShort(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows) & "]/OUTS").InnerText.Trim))
            ' The FIELDING string checked is the one whose number equals OUTS, for example
            ' FIELDING2 when OUTS is 2. The record is written when any of fields 32, 34, 40, 41,
            ' 42 or 46 is non-zero. An OUTS value outside 0 to 3 matches no case, so that record
            ' is never written.
            Select Case HowManyOuts
                Case 0
                    If Val(TildaParser(raw1(NumRows), 70, 32)) <> 0 Then IsInProgressGame = True
                    If Val(TildaParser(raw1(NumRows), 70, 34)) <> 0 Then IsInProgressGame = True
                    If Val(TildaParser(raw1(NumRows), 70, 40)) <> 0 Then IsInProgressGame = True
                    If Val(TildaParser(raw1(NumRows), 70, 41)) <> 0 Then IsInProgressGame = True
                    If Val(TildaParser(raw1(NumRows), 70, 42)) <> 0 Then IsInProgressGame = True
                    If Val(TildaParser(raw1(NumRows), 70, 46)) <> 0 Then IsInProgressGame = True
                Case 1
                    If Val(TildaParser(raw2(NumRows), 70, 32)) <> 0 Then IsInProgressGame = True
                    If Val(TildaParser(raw2(NumRows), 70, 34)) <> 0 Then IsInProgressGame = True
                    If Val(TildaParser(raw2(NumRows), 70, 40)) <> 0 Then IsInProgressGame = True
                    If Val(TildaParser(raw2(NumRows), 70, 41)) <> 0 Then IsInProgressGame = True
                    If Val(TildaParser(raw2(NumRows), 70, 42)) <> 0 Then IsInProgressGame = True
                    If Val(TildaParser(raw2(NumRows), 70, 46)) <> 0 Then IsInProgressGame = True
                Case 2
                    If Val(TildaParser(raw3(NumRows), 70, 32)) <> 0 Then IsInProgressGame = True
                    If Val(TildaParser(raw3(NumRows), 70, 34)) <> 0 Then IsInProgressGame = True
                    If Val(TildaParser(raw3(NumRows), 70, 40)) <> 0 Then IsInProgressGame = True
                    If Val(TildaParser(raw3(NumRows), 70, 41)) <> 0 Then IsInProgressGame = True
                    If Val(TildaParser(raw3(NumRows), 70, 42)) <> 0 Then IsInProgressGame = True
                    If Val(TildaParser(raw3(NumRows), 70, 46)) <> 0 Then IsInProgressGame = True
                Case 3
                    If Val(TildaParser(raw4(NumRows), 70, 32)) <> 0 Then IsInProgressGame = True
                    If Val(TildaParser(raw4(NumRows), 70, 34)) <> 0 Then IsInProgressGame = True
                    If Val(TildaParser(raw4(NumRows), 70, 40)) <> 0 Then IsInProgressGame = True
                    If Val(TildaParser(raw4(NumRows), 70, 41)) <> 0 Then IsInProgressGame = True
                    If Val(TildaParser(raw4(NumRows), 70, 42)) <> 0 Then IsInProgressGame = True
                    If Val(TildaParser(raw4(NumRows), 70, 46)) <> 0 Then IsInProgressGame = True
            End Select
            ' The running score is updated for every record, written or not, so skipped records
            ' still count toward later score columns. It is updated before the line is written, so
            ' runs on this record already appear in its own Score column. For example, with the
            ' visitors at 2 and SCORERS0 and SCORERS1 set on a visitor record, the line shows 4.
            If xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows) & "]/POSSESSION").InnerText.Trim = VisitTeamNickname Then
                If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows) & "]/SCORERS3").InnerText.Trim) <> 0 Then
                    BoxScore(0) += 1
                End If
                If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows) & "]/SCORERS2").InnerText.Trim) <> 0 Then
                    BoxScore(0) += 1
                End If
                If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows) & "]/SCORERS1").InnerText.Trim) <> 0 Then
                    BoxScore(0) += 1
                End If
                If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows) & "]/SCORERS0").InnerText.Trim) <> 0 Then
                    BoxScore(0) += 1
                End If
            Else
                If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows) & "]/SCORERS3").InnerText.Trim) <> 0 Then
                    BoxScore(1) += 1
                End If
                If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows) & "]/SCORERS2").InnerText.Trim) <> 0 Then
                    BoxScore(1) += 1
                End If
                If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows) & "]/SCORERS1").InnerText.Trim) <> 0 Then
                    BoxScore(1) += 1
                End If
                If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows) & "]/SCORERS0").InnerText.Trim) <> 0 Then
                    BoxScore(1) += 1
                End If
            End If


            If IsInProgressGame Then
                ' Counts only written lines, so the first part of the Play column numbers the
                ' output rows, not the records.
                TempNumStars += 1
                ' tempDefense gets the fielding array matching the outs, and tempFielding gets the
                ' one for one out fewer. With 0 outs tempFielding is not refreshed, so it keeps
                ' the all-zero fill or an earlier row's copy. Only indices 0 to 999 are copied.
                Select Case HowManyOuts
                    Case 0
                        Array.Copy(raw1, tempDefense, 1000)
                    Case 1
                        Array.Copy(raw2, tempDefense, 1000)
                        Array.Copy(raw1, tempFielding, 1000)
                    Case 2
                        Array.Copy(raw3, tempDefense, 1000)
                        Array.Copy(raw2, tempFielding, 1000)
                    Case 3
                        Array.Copy(raw4, tempDefense, 1000)
                        Array.Copy(raw3, tempFielding, 1000)
                End Select

                LineBuf = LineBuf & CSV(xmlStats.SelectSingleNode("/STATSDATA/GAMEDATE").InnerText.Trim) 'date
                LineBuf = LineBuf & CSV(xmlStats.SelectSingleNode("/STATSDATA/NETFILEID").InnerText.Trim) 'file id
                ' Written as the output row number followed by the record's num attribute in
                ' brackets. For example, the third written row taken from a record whose num is 17
                ' gives "3(17)".
                LineBuf = LineBuf & CSV(TempNumStars.ToString & "(" & xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows) & "]").Attributes("num").InnerText.Trim & ")")

                LineBuf = LineBuf & CSV(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows) & "]/INNING").InnerText.Trim) 'inning
                LineBuf = LineBuf & CSV(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows) & "]/OUTS").InnerText.Trim) 'outs
                ' The leading apostrophe makes a spreadsheet keep "2-1" as text instead of turning
                ' it into a date.
                LineBuf = LineBuf & CSV("'" & BoxScore(0).ToString & "-" & BoxScore(1).ToString)

                ' This Count is the count before the play, taken from the previous record's balls
                ' and strikes (0-0 on the first record). The second Count column later in the row
                ' uses the current record.
                LineBuf = LineBuf & CSV("'" & If(NumRows = 1, "0-0", xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows - 1) & "]/BALLS").InnerText.Trim & "-" & xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows - 1) & "]/STRIKES").InnerText.Trim))

                ' The batting side is whichever team's nickname equals POSSESSION; the pitching
                ' side written below is always the other team.
                If xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows) & "]/POSSESSION").InnerText.Trim = VisitTeamNickname Then ' bat tm
                    LineBuf = LineBuf & CSV(VisitInitials)
                Else
                    LineBuf = LineBuf & CSV(HomeInitials)
                End If

                ' BATTER, PITCHER, the runner, defense and scorer fields hold numbers that
                ' ExtractLastName turns into names. Val makes an empty field 0 before CShort.
                LineBuf = LineBuf & CSV(ExtractLastName(CShort(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows) & "]/BATTER").InnerText.Trim)))) 'batter
                LineBuf = LineBuf & CSV(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows) & "]/BATS").InnerText.Trim)
                If xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows) & "]/POSSESSION").InnerText.Trim = VisitTeamNickname Then ' pitch tm
                    LineBuf = LineBuf & CSV(HomeInitials)
                Else
                    LineBuf = LineBuf & CSV(VisitInitials)
                End If

                LineBuf = LineBuf & CSV(ExtractLastName(CShort(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows) & "]/PITCHER").InnerText.Trim)))) 'pitcher
                LineBuf = LineBuf & CSV(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows) & "]/THROWS").InnerText.Trim)
                ' Runners on base come from the previous record's BEGINRUNNERS, so they show who
                ' was on base before this play. The first record has none before it.
                LineBuf = LineBuf & CSV(If(NumRows = 1, "", ExtractLastName(CShort(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows - 1) & "]/BEGINRUNNERS1").InnerText.Trim))))) 'runner 1
                LineBuf = LineBuf & CSV(If(NumRows = 1, "", ExtractLastName(CShort(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows - 1) & "]/BEGINRUNNERS2").InnerText.Trim))))) 'runner 2
                LineBuf = LineBuf & CSV(If(NumRows = 1, "", ExtractLastName(CShort(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows - 1) & "]/BEGINRUNNERS3").InnerText.Trim))))) 'runner 3
                ' DEFENSE2 to DEFENSE9 map to C, 1B, 2B, 3B, SS, LF, CF and RF. Every position but
                ' the catcher is followed by its positioning attribute, matching the header's pos
                ' columns.
                LineBuf = LineBuf & CSV(ExtractLastName(CShort(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows) & "]/DEFENSE2").InnerText.Trim)))) 'C
                LineBuf = LineBuf & CSV(ExtractLastName(CShort(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows) & "]/DEFENSE3").InnerText.Trim)))) '1B
                LineBuf = LineBuf & CSV(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows) & "]/DEFENSE3").Attributes("positioning").InnerText.Trim)
                LineBuf = LineBuf & CSV(ExtractLastName(CShort(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows) & "]/DEFENSE4").InnerText.Trim)))) '2B
                LineBuf = LineBuf & CSV(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows) & "]/DEFENSE4").Attributes("positioning").InnerText.Trim)
                LineBuf = LineBuf & CSV(ExtractLastName(CShort(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows) & "]/DEFENSE5").InnerText.Trim)))) '3B
                LineBuf = LineBuf & CSV(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows) & "]/DEFENSE5").Attributes("positioning").InnerText.Trim)
                LineBuf = LineBuf & CSV(ExtractLastName(CShort(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows) & "]/DEFENSE6").InnerText.Trim)))) 'SS
                LineBuf = LineBuf & CSV(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows) & "]/DEFENSE6").Attributes("positioning").InnerText.Trim)
                LineBuf = LineBuf & CSV(ExtractLastName(CShort(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows) & "]/DEFENSE7").InnerText.Trim)))) 'LF
                LineBuf = LineBuf & CSV(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows) & "]/DEFENSE7").Attributes("positioning").InnerText.Trim)
                LineBuf = LineBuf & CSV(ExtractLastName(CShort(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows) & "]/DEFENSE8").InnerText.Trim)))) 'CF
                LineBuf = LineBuf & CSV(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows) & "]/DEFENSE8").Attributes("positioning").InnerText.Trim)
                LineBuf = LineBuf & CSV(ExtractLastName(CShort(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows) & "]/DEFENSE9").InnerText.Trim)))) 'RF
                LineBuf = LineBuf & CSV(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows) & "]/DEFENSE9").Attributes("positioning").InnerText.Trim)

                ' The raw result number is written as-is. The Result column that follows decodes
                ' it.
                LineBuf = LineBuf & CSV(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows) & "]/RESULTNUMBER").InnerText.Trim) 'result number

                ' Val turns the result text into a number, so the integer Case lists compare
                ' numerically. Any number not listed writes a single space, so the column still
                ' exists.
                Select Case Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows) & "]/RESULTNUMBER").InnerText.Trim)
                    ' Single-digit results take the fielder from the previous record. The first of
                    ' fields 11 to 19 of that record's string that is not "0" picks PosByNum(1) to
                    ' PosByNum(9). For the first record, slot 0 is the all-zero string, so a space
                    ' is written.
                    Case 2, 3, 4, 5, 6, 7, 8, 9 'singles
                        If TildaParser(tempDefense(NumRows - 1), 70, 11) <> "0" Then
                            LineBuf = LineBuf & CSV("SI-" & PosByNum(1))
                        ElseIf TildaParser(tempDefense(NumRows - 1), 70, 12) <> "0" Then
                            LineBuf = LineBuf & CSV("SI-" & PosByNum(2))
                        ElseIf TildaParser(tempDefense(NumRows - 1), 70, 13) <> "0" Then
                            LineBuf = LineBuf & CSV("SI-" & PosByNum(3))
                        ElseIf TildaParser(tempDefense(NumRows - 1), 70, 14) <> "0" Then
                            LineBuf = LineBuf & CSV("SI-" & PosByNum(4))
                        ElseIf TildaParser(tempDefense(NumRows - 1), 70, 15) <> "0" Then
                            LineBuf = LineBuf & CSV("SI-" & PosByNum(5))
                        ElseIf TildaParser(tempDefense(NumRows - 1), 70, 16) <> "0" Then
                            LineBuf = LineBuf & CSV("SI-" & PosByNum(6))
                        ElseIf TildaParser(tempDefense(NumRows - 1), 70, 17) <> "0" Then
                            LineBuf = LineBuf & CSV("SI-" & PosByNum(7))
                        ElseIf TildaParser(tempDefense(NumRows - 1), 70, 18) <> "0" Then
                            LineBuf = LineBuf & CSV("SI-" & PosByNum(8))
                        ElseIf TildaParser(tempDefense(NumRows - 1), 70, 19) <> "0" Then
                            LineBuf = LineBuf & CSV("SI-" & PosByNum(9))
                        Else
                            LineBuf = LineBuf & CSV(" ")
                        End If
                    Case 11, 12, 13, 14, 15, 16, 17, 18, 19
                        ' Mid from position 2 drops the first digit of the two-digit result. For
                        ' example, "14" leaves "4", giving "SI-" followed by PosByNum(4); results
                        ' 23 to 29, 33 to 39 and 47 to 49 are handled the same way below.
                        LineBuf = LineBuf & CSV("SI-" & PosByNum(CShort(Val(Mid((xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows) & "]/RESULTNUMBER").InnerText.Trim), 2)))))
                    Case 23, 25, 27, 28, 29
                        LineBuf = LineBuf & CSV("DO-" & PosByNum(CShort(Val(Mid((xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows) & "]/RESULTNUMBER").InnerText.Trim), 2)))))
                    Case 24 'pick off
                        ' Uses the string for one fewer out from the previous record; with 0 outs
                        ' this is whatever tempFielding last held.
                        If TildaParser(tempFielding(NumRows - 1), 70, 43) <> "0" Then
                            LineBuf = LineBuf & CSV("SO-PK")
                        Else
                            LineBuf = LineBuf & CSV("PK")
                        End If
                    Case 33, 35, 37, 38, 39 'throw
                        LineBuf = LineBuf & CSV("TR-" & PosByNum(CShort(Val(Mid((xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows) & "]/RESULTNUMBER").InnerText.Trim), 2)))))
                    Case 41 'wild pitch=WP
                        LineBuf = LineBuf & CSV("WP")
                    Case 42 'passed ball=PB
                        LineBuf = LineBuf & CSV("PB")
                    Case 43 'strikeout SO
                        LineBuf = LineBuf & CSV("SO")
                    Case 44 'base on balls=BB
                        LineBuf = LineBuf & CSV("BB")
                    Case 45 'hit by pitch=HBP
                        LineBuf = LineBuf & CSV("HBP")
                    Case 47, 48, 49 'home run
                        LineBuf = LineBuf & CSV("HR-" & PosByNum(CShort(Val(Mid((xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows) & "]/RESULTNUMBER").InnerText.Trim), 2)))))
                    Case Else
                        LineBuf = LineBuf & CSV(" ")
                End Select

                ' Out column. It scans the previous record's four fielding strings in order, and
                ' each one whose field 0 is not "0" adds a group. The group is its non-zero fields
                ' 1 to 9, each followed by "-", then field 0. For example, fields 1 = "6", 2 = "4"
                ' and 0 = "3" give "6-4-3", and a second group of 1 = "4", 0 = "3" makes
                ' "6-4-3,4-3".
                wTextString = ""
                If TildaParser(raw1(NumRows - 1), 70, 0) <> "0" Then
                    For temp = 1 To 9
                        If TildaParser(raw1(NumRows - 1), 70, temp) <> "0" Then
                            wTextString &= "" & TildaParser(raw1(NumRows - 1), 70, temp) & "-"
                        End If
                    Next temp
                    wTextString &= TildaParser(raw1(NumRows - 1), 70, 0)
                End If
                If TildaParser(raw2(NumRows - 1), 70, 0) <> "0" Then
                    ' A comma is added only when an earlier string already produced a group, so
                    ' the text never starts with a comma.
                    If wTextString <> "" Then wTextString &= ","
                    For temp = 1 To 9
                        If TildaParser(raw2(NumRows - 1), 70, temp) <> "0" Then
                            wTextString &= "" & TildaParser(raw2(NumRows - 1), 70, temp) & "-"
                        End If
                    Next temp
                    wTextString &= TildaParser(raw2(NumRows - 1), 70, 0)
                End If
                If TildaParser(raw3(NumRows - 1), 70, 0) <> "0" Then
                    If wTextString <> "" Then wTextString &= ","
                    For temp = 1 To 9
                        If TildaParser(raw3(NumRows - 1), 70, temp) <> "0" Then
                            wTextString &= "" & TildaParser(raw3(NumRows - 1), 70, temp) & "-"
                        End If
                    Next temp
                    wTextString &= TildaParser(raw3(NumRows - 1), 70, 0)
                End If
                If TildaParser(raw4(NumRows - 1), 70, 0) <> "0" Then
                    If wTextString <> "" Then wTextString &= ","
                    For temp = 1 To 9
                        If TildaParser(raw4(NumRows - 1), 70, temp) <> "0" Then
                            wTextString &= "" & TildaParser(raw4(NumRows - 1), 70, temp) & "-"
                        End If
                    Next temp
                    wTextString &= TildaParser(raw4(NumRows - 1), 70, 0)
                End If
                ' An empty result still writes a space so the column is not skipped; a non-empty
                ' one gets the apostrophe so it stays text.
                If wTextString = "" Then
                    LineBuf = LineBuf & CSV(" ")
                Else
                    LineBuf = LineBuf & CSV("'" & wTextString)
                End If

                wTextString = ""
                ' E column. Only the first of the four previous-record strings with a non-zero
                ' field 10 is reported, as "e-" plus that value; later strings are not examined.
                If TildaParser(raw1(NumRows - 1), 70, 10) <> "0" Then
                    wTextString &= "e-" & TildaParser(raw1(NumRows - 1), 70, 10)
                ElseIf TildaParser(raw2(NumRows - 1), 70, 10) <> "0" Then
                    wTextString &= "e-" & TildaParser(raw2(NumRows - 1), 70, 10)
                ElseIf TildaParser(raw3(NumRows - 1), 70, 10) <> "0" Then
                    wTextString &= "e-" & TildaParser(raw3(NumRows - 1), 70, 10)
                ElseIf TildaParser(raw4(NumRows - 1), 70, 10) <> "0" Then
                    wTextString &= "e-" & TildaParser(raw4(NumRows - 1), 70, 10)
                End If
                If wTextString = "" Then
                    LineBuf = LineBuf & CSV(" ")
                Else
                    LineBuf = LineBuf & CSV("'" & wTextString)
                End If

                ' The Score 1 to Score 4 columns hold the previous record's SCORERS3, SCORERS2,
                ' SCORERS1 and SCORERS0, in that order. AndAlso skips the lookup on the first
                ' record, where there is no record before it, and a space is written instead.
                If NumRows > 1 AndAlso Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows - 1) & "]/SCORERS3").InnerText.Trim) <> 0 Then
                    LineBuf = LineBuf & CSV(ExtractLastName(CShort(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows - 1) & "]/SCORERS3").InnerText.Trim)))) 'score 3
                Else
                    LineBuf = LineBuf & CSV(" ") 'score 3
                End If
                If NumRows > 1 AndAlso Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows - 1) & "]/SCORERS2").InnerText.Trim) <> 0 Then
                    LineBuf = LineBuf & CSV(ExtractLastName(CShort(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows - 1) & "]/SCORERS2").InnerText.Trim)))) 'score 2
                Else
                    LineBuf = LineBuf & CSV(" ") 'score 2
                End If
                If NumRows > 1 AndAlso Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows - 1) & "]/SCORERS1").InnerText.Trim) <> 0 Then
                    LineBuf = LineBuf & CSV(ExtractLastName(CShort(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows - 1) & "]/SCORERS1").InnerText.Trim)))) 'score 1
                Else
                    LineBuf = LineBuf & CSV(" ") 'score 1
                End If
                If NumRows > 1 AndAlso Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows - 1) & "]/SCORERS0").InnerText.Trim) <> 0 Then
                    LineBuf = LineBuf & CSV(ExtractLastName(CShort(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows - 1) & "]/SCORERS0").InnerText.Trim)))) 'score 0
                Else
                    LineBuf = LineBuf & CSV(" ") 'score 0
                End If

                ' The four matchup fields all come from attributes and text of the current
                ' record's MATCHUPWINNER node.
                LineBuf = LineBuf & CSV(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows) & "]/MATCHUPWINNER").Attributes("matchup").InnerText.Trim)
                LineBuf = LineBuf & CSV(ExtractLastName(CShort(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows) & "]/MATCHUPWINNER").InnerText.Trim))))
                LineBuf = LineBuf & CSV(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows) & "]/MATCHUPWINNER").Attributes("OPoints").InnerText.Trim)
                LineBuf = LineBuf & CSV(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows) & "]/MATCHUPWINNER").Attributes("DPoints").InnerText.Trim)


                ' This Count column uses the current record's balls and strikes, unlike the
                ' earlier one taken from the previous record.
                LineBuf = LineBuf & CSV("'" & xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows) & "]/BALLS").InnerText.Trim & "-" & xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows) & "]/STRIKES").InnerText.Trim)
                ' Count B is balls minus strikes as a number. For example, 3 balls and 1 strike
                ' give "2", and 0 balls and 2 strikes give "-2".
                LineBuf = LineBuf & CSV(CStr(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows) & "]/BALLS").InnerText.Trim) - Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows) & "]/STRIKES").InnerText.Trim).ToString))
                LineBuf = LineBuf & CSV(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows) & "]/PITCHES").Attributes("OPitch").InnerText.Trim)
                LineBuf = LineBuf & CSV(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows) & "]/PITCHES").Attributes("DPitch").InnerText.Trim)
                ' The two pitch attributes are compared as trimmed text, so equal strings write
                ' "2" and any difference writes "-2".
                If xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows) & "]/PITCHES").Attributes("OPitch").InnerText.Trim = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows) & "]/PITCHES").Attributes("DPitch").InnerText.Trim Then
                    LineBuf = LineBuf & CSV("2")
                Else
                    LineBuf = LineBuf & CSV("-2")
                End If
                ' The two d10 values are joined as text, not added. For example, "4" and "7" give
                ' "47"; the d10z column below works the same way.
                LineBuf = LineBuf & CSV(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows) & "]/DICE").Attributes("d10a").InnerText.Trim + (xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows) & "]/DICE").Attributes("d10b").InnerText.Trim))
                LineBuf = LineBuf & CSV(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows) & "]/DICE").Attributes("d20").InnerText.Trim)
                ' The two d6 values are added as numbers. For example, 3 and 5 give "8"; the d6z
                ' column below works the same way.
                LineBuf = LineBuf & CSV((Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows) & "]/DICE").Attributes("d6a").InnerText.Trim) + Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows) & "]/DICE").Attributes("d6b").InnerText.Trim)).ToString)
                LineBuf = LineBuf & CSV(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows) & "]/DICE").Attributes("d10aZ").InnerText.Trim + (xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows) & "]/DICE").Attributes("d10bZ").InnerText.Trim))
                LineBuf = LineBuf & CSV(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows) & "]/DICE").Attributes("d20Z").InnerText.Trim)
                LineBuf = LineBuf & CSV((Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows) & "]/DICE").Attributes("d6aZ").InnerText.Trim) + Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows) & "]/DICE").Attributes("d6bZ").InnerText.Trim)).ToString)


                'Sent Runners column copy from defense array.
                outPitchbyPitch = ""
                ' Sent Runners column. It scans all four fielding strings of the current record,
                ' reusing tempDefense, whose earlier copy is no longer needed. A non-zero field 32
                ' appends an SB entry. Failing that, a non-zero field 34 assigns a CS entry.
                ' Failing both, a non-empty sendRunnerSafeOut attribute assigns an RN entry.
                ' Because CS and RN assign while SB appends, a later string that yields CS or RN
                ' replaces what earlier strings built.
                For TempDispCol = 0 To 3
                    Select Case TempDispCol
                        Case 0
                            Array.Copy(raw1, tempDefense, 1000)
                        Case 1
                            Array.Copy(raw2, tempDefense, 1000)
                        Case 2
                            Array.Copy(raw3, tempDefense, 1000)
                        Case 3
                            Array.Copy(raw4, tempDefense, 1000)
                    End Select
                    ' errors holds a player number here, not an error count; zero means the field
                    ' is empty.
                    errors = CShort(Val(TildaParser(tempDefense(NumRows), 70, 32)))

                    Select Case errors
                        Case 0
                            errors = CShort(Val(TildaParser(tempDefense(NumRows), 70, 34)))
                            Select Case errors
                                Case 0 'no stolen base or caught stealing
                                    ' Attributes returns Nothing for an absent attribute, so
                                    ' records without sendRunnerSafeOut add nothing.
                                    If xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows) & "]/MATCHUPWINNER").Attributes("sendRunnerSafeOut") Is Nothing Then
                                    Else
                                        If xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows) & "]/MATCHUPWINNER").Attributes("sendRunnerSafeOut").InnerText.Trim <> "" Then
                                            ' The runner's number is read from the previous
                                            ' record's sendRunner attribute, while the safe or out
                                            ' text and the matchup come from the current record.
                                            ' The RN text depends only on XML, so reaching this
                                            ' branch again produces the same value.
                                            errors = CShort(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows - 1) & "]/MATCHUPWINNER").Attributes("sendRunner").InnerText.Trim))
                                            outPitchbyPitch = "RN-" & ExtractLastName(errors) & "-" & xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows) & "]/MATCHUPWINNER").Attributes("sendRunnerSafeOut").InnerText.Trim
                                            outPitchbyPitch &= " vs " & xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & CStr(NumRows) & "]/MATCHUPWINNER").Attributes("matchup").InnerText.Trim
                                        Else
                                            outPitchbyPitch &= ""
                                        End If
                                    End If
                                Case Else ' caught stealing
                                    outPitchbyPitch = "CS-" & ExtractLastName(errors)
                            End Select
                        Case Else 'stealing
                            outPitchbyPitch &= "SB-" & ExtractLastName(errors)
                            ' After an SB entry, a non-zero field 26 adds " - " and a second name
                            ' to it.
                            errors = CShort(Val(TildaParser(tempDefense(NumRows), 70, 26)))
                            Select Case errors
                                Case 0
                                    outPitchbyPitch &= ""
                                Case Else
                                    outPitchbyPitch &= " - " & ExtractLastName(errors)
                            End Select
                    End Select
                Next TempDispCol

                ' Each line ends with CRLF, the same line break used after the header.
                LineBuf = LineBuf & CSV(outPitchbyPitch)

                LineBuf = LineBuf + vbCrLf
            End If
        Next NumRows
        ' The bar and label are cleared before returning so no stale status is left on screen.
        pb.Value = 0
        lbl.Text = ""

        Return LineBuf


    End Function

End Module
