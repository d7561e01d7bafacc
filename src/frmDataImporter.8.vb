' Rebuilds a fixed set of per-player counters in the league XML document from a delimited input
' file, then saves the document. WPPB first copies each player's tilde-separated pitching, hitting
' and fielding rows and "throws"/"bats" attributes into local arrays, zeroing the columns it will
' recount. It then reads the file record by record and credits those columns to the player whose
' id matches a record slot, and finally writes every row back before calling SaveBBFile.
' FindBatterHand and FindPitcherHand resolve handedness from the arrays WPPB builds. SSFile,
' Records, StatsCount, StatsNumber, PlayerList, PlayerLast, xmlBB and BBFile must be set before
' the call.
Imports System.Xml

Partial Public Class frmDataImporter
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each PLAYER[1..PlayerLast] node must have the PITCH, HIT and FIELD children used below,
    ''' because SelectSingleNode returns Nothing for a missing path and the following InnerText
    ''' access then throws.
    ''' </summary>
    Private Sub WPPB() 'This Sub is used to pull the WP SF GDP Stats from the sheet
        Dim SSData(800) As String, i6 As Short
        Dim RefField As String = " "
        Dim Lefty(1) As Int16, AnyChar As String = ""
        Dim tNum() As Int16
        Dim pntrXMLdb As XmlElement, pntrXMLdb2 As XmlElement, RefFieldX As XmlElement, i As Short, j As Single
        Dim DupeCount As Boolean
        ReDim tNum(9)
        ' Rows run 0..PlayerLast but only rows 1..PlayerLast are loaded. The 81 and 41 columns
        ' match the 0..80 and 0..40 loops that read and write them.
        Dim BvsL(PlayerLast, 80) As Single, BvsR(PlayerLast, 80) As Single, PvsL(PlayerLast, 80) As Single, PvsR(PlayerLast, 80) As Single
        Dim Column1(PlayerLast, 40) As Single, Column2(PlayerLast, 40) As Single
        Dim ThrowingHand(PlayerLast) As String, BattingHand(PlayerLast) As String

        ' Exits when no real file was chosen, that is, when only a filter pattern or an empty name
        ' is set.
        If SSFile = "*.APC" Or SSFile = "" Or SSFile = Nothing Then Exit Sub
        If SSFile = "" Or SSFile = "*.CSV" Then Exit Sub

        SSNum = FreeFile()

        Try
            FileOpen(SSNum, SSFile, OpenMode.Input)
        Catch
            MsgBox("Could not open file.")
            Exit Sub
        End Try

        ' This Try has only a Finally. An exception still closes the file, then propagates and
        ' skips SaveBBFile, so nothing is saved.
        Try

        ProgressBar1.Maximum = Records
        ProgressBar2.Maximum = 8

        For i = 1 To PlayerLast
            pntrXMLdb = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CStr(i) & "]/PITCH/STATSvsLHB")

            pntrXMLdb2 = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CStr(i) & "]/PITCH/STATSvsRHB")

            ' j is a Single used as a column index. Each row takes 81 values, the ones TildaParser
            ' returns for positions 0 to 80.
            j = 0
            Do
                BvsL(i, j) = Val(TildaParser(pntrXMLdb.InnerText, 0, j))
                BvsR(i, j) = Val(TildaParser(pntrXMLdb2.InnerText, 0, j))
                j = j + 1
            Loop While j <= 80

            ' Zeroes exactly the columns the file loop increments, so they are rebuilt from the
            ' file instead of being added to stored totals. Re-running the import therefore does
            ' not double them.
            BvsL(i, 13) = 0 : BvsL(i, 14) = 0 : BvsL(i, 18) = 0 : BvsL(i, 80) = 0 : BvsR(i, 80) = 0 : BvsL(i, 78) = 0 : BvsL(i, 79) = 0

            pntrXMLdb = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CStr(i) & "]/HIT/STATSvsLHP")

            pntrXMLdb2 = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CStr(i) & "]/HIT/STATSvsRHP")

            j = 0
            Do
                PvsL(i, j) = Val(TildaParser(pntrXMLdb.InnerText, 0, j))
                PvsR(i, j) = Val(TildaParser(pntrXMLdb2.InnerText, 0, j))
                j = j + 1
            Loop While j <= 80

            PvsL(i, 16) = 0 : PvsL(i, 18) = 0 : PvsL(i, 19) = 0

            RefFieldX = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CStr(i) & "]/FIELD/STATS[1]")

            j = 0
            Do
                Column1(i, j) = Val(TildaParser(RefFieldX.InnerText, 0, j))
                j = j + 1
            Loop While j <= 40

            Column1(i, 8) = 0

            RefFieldX = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CStr(i) & "]/FIELD/STATS[2]")

            j = 0
            Do
                Column2(i, j) = Val(TildaParser(RefFieldX.InnerText, 0, j))
                j = j + 1
            Loop While j <= 40

            Column2(i, 8) = 0
            Column2(i, 12) = 0

            RefFieldX = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CStr(i) & "]")

            ' GetAttribute returns an empty string for a missing attribute, which FindBatterHand
            ' then treats as an unknown hand.
            ThrowingHand(i) = RefFieldX.GetAttribute("throws").Trim
            BattingHand(i) = RefFieldX.GetAttribute("bats").Trim
        Next i

        txtFoundLabels.Text &= vbNewLine & "Compiling WP-GDP-SF Data " & vbNewLine
        lblProgress.Text = "WP-GDP-SF Data..."
        ' j is reused from here on as the record counter.
        j = 0

        Do While Not EOF(SSNum)

            Application.DoEvents()

            ' Resets every slot each record so a slot the record does not fill cannot keep the
            ' previous record's value.
            For i = 0 To 200
                SSData(i) = "0"
            Next i

            SSData(145) = "" : SSData(146) = ""

            ' The counter wraps back to 1 after Records to keep the progress bar in range. A
            ' record read while the counter is 1 is skipped by the j <> 1 test below.
            j = j + 1 : If j > Records Then j = 1
            ProgressBar1.Value = j : lblCount.Text = j.ToString & "/" & Records.ToString
            For i = 1 To StatsCount
                ' Each field read is stored at slot StatsNumber(i), so the slot numbers tested
                ' below come from that mapping rather than from file column order.
                Input(SSNum, SSData(StatsNumber(i)))
            Next

            i6 = 0
            ' Pass i6 = 1 credits the player matching slot 132, and pass i6 = 2 credits the player
            ' matching slot 134.
            If j <> 1 Then
                Do
                    i6 = i6 + 1
                    For i = 1 To PlayerLast
                        DupeCount = False
                        If ((i6 = 1 And SSData(132) <> "0") Or (i6 = 1 And SSData(130) <> "0") Or (i6 = 2 And SSData(134) <> "0")) Then
                            ' Clears the working slots before each candidate is checked, including
                            ' slot 4, which then holds the hand used by the pass-2 credits.
                            SSData(4) = "0" : SSData(5) = "0" : SSData(12) = "0" : SSData(14) = "0"
                            SSData(7) = "0" : SSData(8) = "0" : SSData(9) = "0" : SSData(10) = "0" : SSData(105) = "0" : SSData(107) = "0" : SSData(108) = "0" : SSData(109) = "0" : SSData(110) = "0" : SSData(111) = "0" : SSData(112) = "0" : SSData(114) = "0"

                            If (i6 = 1 And PlayerList(i) = SSData(132)) Or (i6 = 2 And PlayerList(i) = SSData(134)) Then
                                If i6 = 1 Then SSData(4) = SSData(135) Else SSData(4) = SSData(133)
                                ' A "?" hand on pass 2 is resolved from the attribute arrays,
                                ' passing slot 132 as the first id and slot 134 as the second.
                                If SSData(4).Trim = "?" AndAlso i6 = 2 Then SSData(4) = FindBatterHand(SSData(132), SSData(134), PlayerList, ThrowingHand, BattingHand)

                                If i6 = 1 Then
                                    If SSData(139) = "T" And SSData(144) = "G" Then SSData(20) = "1"
                                Else
                                    ' On pass 2 the same T/G condition sets slot 120 instead and
                                    ' clears slot 20, so each pass feeds a different counter
                                    ' below.
                                    If SSData(139) = "T" And SSData(144) = "G" Then SSData(120) = "1" : SSData(20) = "0"
                                End If

                                'commence plotting of the game data

                                If SSData(20) <> "0" Then
                                    PvsL(i, 16) += 1
                                    ' Resetting the flag prevents a later match or pass from
                                    ' counting the same record twice.
                                    SSData(20) = "0"
                                End If

                                If SSData(120) <> "0" Then
                                    BvsL(i, 18) += 1
                                    SSData(120) = "0"
                                End If

                                'WP-GDP-SF Pitcher/Batter/Base/Outs/R
                                If (SSData(161) = "" And SSData(162) = "" And SSData(163) = "") Then
                                    'No error, so do nothing
                                ElseIf (SSData(161) <> "" And SSData(162) = "" And SSData(163) = "") Then 'Error
                                    ' In every branch below, pass 1 adds to PvsL 18 when slot 161
                                    ' is filled and to PvsL 19 when slot 163 is filled, only when
                                    ' Val(slot 160) < 2. Pass 2 adds to column 80 of BvsL or BvsR
                                    ' by hand whenever any of the three slots is filled, and adds
                                    ' to BvsL 78 or 79 under the same 160 test.
                                    If i6 = 1 And Val(SSData(160)) < 2 Then PvsL(i, 18) += 1
                                    If i6 = 2 And SSData(4) = "L" Then BvsL(i, 80) += 1
                                    If i6 = 2 And SSData(4) = "R" Then BvsR(i, 80) += 1
                                    If i6 = 2 And Val(SSData(160)) < 2 Then BvsL(i, 78) += 1
                                ElseIf (SSData(161) = "" And SSData(162) <> "" And SSData(163) = "") Then 'WP
                                    If i6 = 2 And SSData(4) = "L" Then BvsL(i, 80) += 1
                                    If i6 = 2 And SSData(4) = "R" Then BvsR(i, 80) += 1
                                ElseIf (SSData(161) = "" And SSData(162) = "" And SSData(163) <> "") Then 'GDP
                                    If i6 = 1 And Val(SSData(160)) < 2 Then PvsL(i, 19) += 1
                                    If i6 = 2 And SSData(4) = "L" Then BvsL(i, 80) += 1
                                    If i6 = 2 And SSData(4) = "R" Then BvsR(i, 80) += 1
                                    If i6 = 2 And Val(SSData(160)) < 2 Then BvsL(i, 79) += 1
                                ElseIf (SSData(161) <> "" And SSData(162) <> "" And SSData(163) = "") Then
                                    If i6 = 1 And Val(SSData(160)) < 2 Then PvsL(i, 18) += 1
                                    If i6 = 2 And SSData(4) = "L" Then BvsL(i, 80) += 1
                                    If i6 = 2 And SSData(4) = "R" Then BvsR(i, 80) += 1
                                    If i6 = 2 And Val(SSData(160)) < 2 Then BvsL(i, 78) += 1
                                ElseIf (SSData(161) <> "" And SSData(162) = "" And SSData(163) <> "") Then
                                    If i6 = 1 And Val(SSData(160)) < 2 Then PvsL(i, 18) += 1
                                    If i6 = 1 And Val(SSData(160)) < 2 Then PvsL(i, 19) += 1
                                    If i6 = 2 And SSData(4) = "L" Then BvsL(i, 80) += 1
                                    If i6 = 2 And SSData(4) = "R" Then BvsR(i, 80) += 1
                                    If i6 = 2 And Val(SSData(160)) < 2 Then BvsL(i, 78) += 1
                                    If i6 = 2 And Val(SSData(160)) < 2 Then BvsL(i, 79) += 1
                                ElseIf (SSData(161) = "" And SSData(162) <> "" And SSData(163) <> "") Then
                                    If i6 = 1 And Val(SSData(160)) < 2 Then PvsL(i, 19) += 1
                                    If i6 = 2 And SSData(4) = "L" Then BvsL(i, 80) += 1
                                    If i6 = 2 And SSData(4) = "R" Then BvsR(i, 80) += 1
                                    If i6 = 2 And Val(SSData(160)) < 2 Then BvsL(i, 79) += 1
                                ElseIf (SSData(161) <> "" And SSData(162) <> "" And SSData(163) <> "") Then
                                    ' Example: slots 161, 162 and 163 all filled, slot 160 = "1"
                                    ' and hand "R". Pass 1 adds 1 to PvsL 18 and 19. Pass 2 adds 1
                                    ' to BvsR 80 and to BvsL 78 and 79.
                                    If i6 = 1 And Val(SSData(160)) < 2 Then PvsL(i, 18) += 1
                                    If i6 = 1 And Val(SSData(160)) < 2 Then PvsL(i, 19) += 1
                                    If i6 = 2 And SSData(4) = "L" Then BvsL(i, 80) += 1
                                    If i6 = 2 And SSData(4) = "R" Then BvsR(i, 80) += 1
                                    If i6 = 2 And Val(SSData(160)) < 2 Then BvsL(i, 78) += 1
                                    If i6 = 2 And Val(SSData(160)) < 2 Then BvsL(i, 79) += 1
                                End If
                                SSData(1) = "" : SSData(2) = ""
                                ' Only the first player whose id matches is credited on each pass.
                                Exit For
                            End If
                        End If
                    Next i
                    ' Runs once per record, after the first pass.
                    If j <> 1 And i6 = 1 Then
                        tNum(1) = 0 : tNum(2) = 0
                        ' Ids are looked up only when one of these slots is not "0". Otherwise
                        ' tNum stays 0 and the credits below are skipped.
                        If SSData(161) <> "0" Or SSData(162) <> "0" Or SSData(163) <> "0" Then 'Error/WP/GDP
                            For i = 1 To PlayerLast
                                If SSData(134) = PlayerList(i) Then
                                    tNum(1) = i
                                    Exit For
                                End If
                            Next i
                            For i = 1 To PlayerLast
                                If SSData(152) = PlayerList(i) Then
                                    tNum(2) = i
                                    Exit For
                                End If
                            Next i
                        End If

                        ' Slot 148 = "T" credits fielding column 8 to both looked-up players.
                        If SSData(148) = "T" And tNum(1) <> 0 Then Column1(tNum(1), 8) += 1 : Column2(tNum(2), 8) += 1 'Sac Flys

                        If SSData(147) = "T" Then
                            If tNum(1) <> 0 Then BvsL(tNum(1), 13) += 1 'Stolen Bases
                            If tNum(2) <> 0 Then Column2(tNum(2), 12) += 1 'Caught Stealing
                        End If

                        ' A slot 131 value of "11" adds a separate count alongside the stolen-base
                        ' count.
                        If SSData(131) = "11" Then 'Steal of Home Plate
                            If tNum(1) <> 0 Then BvsL(tNum(1), 14) += 1 'Steals of Home
                        End If

                    End If
                Loop Until i6 = 2
            End If

        Loop

        ' Rows are written back as tilde-joined values, each followed by "~", including the last.
        ' Fielding rows hold 41 values and the other rows hold 81.
        For i = 1 To PlayerLast
            RefField = ""
            For j = 0 To 80
                RefField &= PvsL(i, j).ToString & "~"
            Next j
            pntrXMLdb = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CStr(i) & "]/HIT/STATSvsLHP")
            pntrXMLdb.InnerText = RefField

            RefField = ""
            For j = 0 To 80
                RefField &= PvsR(i, j).ToString & "~"
            Next j
            pntrXMLdb2 = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CStr(i) & "]/HIT/STATSvsRHP")
            pntrXMLdb2.InnerText = RefField

            RefField = ""
            For j = 0 To 80
                RefField &= BvsL(i, j).ToString & "~"
            Next j
            pntrXMLdb = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CStr(i) & "]/PITCH/STATSvsLHB")
            pntrXMLdb.InnerText = RefField

            RefField = ""
            For j = 0 To 80
                RefField &= BvsR(i, j).ToString & "~"
            Next j
            pntrXMLdb2 = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CStr(i) & "]/PITCH/STATSvsRHB")
            pntrXMLdb2.InnerText = RefField

            RefField = ""
            For j = 0 To 40 'Field Stats
                RefField &= Column1(i, j).ToString & "~"
            Next j
            RefFieldX = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CStr(i) & "]/FIELD/STATS[1]")
            RefFieldX.InnerText = RefField

            RefField = ""
            For j = 0 To 40 'Field Stats
                RefField &= Column2(i, j).ToString & "~"
            Next j
            RefFieldX = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CStr(i) & "]/FIELD/STATS[2]")
            RefFieldX.InnerText = RefField
        Next i

        Finally
            ' Always closes the file number that FreeFile reserved, even when an exception
            ' propagates.
            FileClose(SSNum)
        End Try

        ' Saving happens only after every player's rows have been written back.
        SaveBBFile(xmlBB, BBFile)

    End Sub
    ''' <summary>
    ''' Looks up the throwing hand of the player whose id matches rtroP and the batting hand of the
    ''' one matching rtroB. Both comparisons are trimmed and take the first match.
    ''' </summary>
    Private Function FindBatterHand(rtroB As String, rtroP As String, rtroList() As String, ptchr() As String, bttr() As String) As String
        Dim plyr As Int16, pHand As String = "", bHand As String = ""
        For plyr = 1 To PlayerLast
            If rtroList(plyr).Trim = rtroP.Trim Then pHand = ptchr(plyr).Trim : Exit For
        Next

        For plyr = 1 To PlayerLast
            If rtroList(plyr).Trim = rtroB.Trim Then bHand = bttr(plyr).Trim : Exit For
        Next

        ' A "B" batter takes the side opposite the pitcher. For example, a "L" thrower gives "R".
        ' If the pitcher's hand is neither "L" nor "R", "B" is returned unchanged. An unmatched
        ' batter yields "".
        Select Case bHand
            Case "B"
                If pHand = "L" Then
                    bHand = "R"
                End If
                If pHand = "R" Then
                    bHand = "L"
                End If
            Case Else : bHand = bHand
        End Select

        FindBatterHand = bHand
    End Function
    ''' <summary>
    ''' Returns the trimmed throwing hand of the first player whose id matches rtroP, or "" when no
    ''' id matches.
    ''' </summary>
    Private Function FindPitcherHand(rtroB As String, rtroP As String, rtroList() As String, ptchr() As String, bttr() As String) As String
        Dim plyr As Int16, pHand As String = "", bHand As String = ""
        For plyr = 1 To PlayerLast
            If rtroList(plyr).Trim = rtroP.Trim Then pHand = ptchr(plyr).Trim : Exit For
        Next

        FindPitcherHand = pHand
    End Function
End Class
