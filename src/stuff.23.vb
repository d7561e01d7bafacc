' Builds HTML standings pages from the league XML in xmlBB, resets every scheduled game to be
' played, writes a day's checked games back to the schedule, and resizes label fonts to fit their
' text. HTMLStandingsShort reads team records through GetStat and fills the games-behind columns
' with GetGamesBehind. ResetSchedule and SaveSchedPlayMarks both write the PLAY attribute of GAME
' elements. The four label routines each pick a font size by measuring text with GDI+ in a
' different way.
Imports System.Xml
Partial Module stuff
    ''' <summary>
    ''' A dv of 10 renders divisions 1 to 8 with full team names, and any other dv renders only
    ''' division dv with team initials. WildCard1 and WildCard2 are the number of wild-card places
    ''' in the first and second group of 40 teams. Each team's record comes from GetStat, where
    ''' element 81 is shown as wins, 82 as losses, and 81/71 as the percentage.
    ''' </summary>
    Public Function HTMLStandingsShort(ByVal dv As Short, ByVal WildCard1 As Short, ByVal WildCard2 As Short) As String
        Dim AnyWins As Boolean
        Dim hlarr() As Short
        Dim strStreakWL As String
        Dim tStatArray(400), tOppArray(400) As Integer

        Dim divwin(8, 10) As Single
        Dim Ending, lt As String
        Dim divtesort(10) As Single
        Dim divteamshort(10) As Short

        Dim wildwinsort(40) As Short
        Dim wildteams(1, 40) As Short
        Dim wildwin(1, 40) As Single
        Dim wildwinshort(40) As Single
        Dim wild1team(,), wild2team(,) As Object

        Dim hlstr As String
        Dim strStreakWLType As String
        Dim tBestTeamInDiv(2) As Short
        Dim gl As Short
        Dim tca As Short
        Dim tTeamStr As String

        ' Rows 1 to WildCard hold the wins and losses of the top wild-card teams; row 0 is unused.
        ReDim wild1team(WildCard1, 2), wild2team(WildCard2, 2)

        Dim Header, Body As String
        Body = ""
        tTeamStr = ""
        ReDim hlarr(2)
        hlstr = ""
        lt = ""
        strStreakWL = ""

        Header = "<HTML>" & vbCr & vbLf & "<TITLE>" & xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE").Attributes("name").InnerText.Trim & " Standings " & xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim & "</TITLE>" & vbCr & vbLf & "<HEAD><link rel=" & Chr(34) & "stylesheet" & Chr(34) & " title=" & Chr(34) & "RENMEFEN HK StyleSheet" & Chr(34) & " type=" & Chr(34) & "text/css" & Chr(34) & " href=" & Chr(34) & "BBStyleSheetStats.CSS" & Chr(34) & ">" & vbCr & vbLf & "</HEAD>" & vbCr & vbLf & "<BODY>"
        Ending = "</BODY>" & vbCr & vbLf & "</HTML>" & vbCr & vbLf
        If dv = 10 Then
            Body &= "<h4>" & xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE").Attributes("name").InnerText.Trim & " Standings " & xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim & "</h4>" & vbCr & vbLf
        End If
        Body &= "<TABLE width='99%'>" & vbCr & vbLf
        ' tcm and tcc bound the zero-based division loop, so dv 3 gives the single pass ti = 2.
        Dim tcm, tcc As Short
        If dv = 10 Then
            tcm = 0
            tcc = 7
        Else
            tcm = dv - 1
            tcc = dv - 1
        End If
        Dim ti, tj As Short
        ' Pass ti 0 covers teams 1 to 40 and pass 1 covers teams 41 to 80, so team number = ti*40
        ' + tj (pass 1, tj 5 gives team 45).
        For ti = 0 To 1
            If ti = 0 And WildCard1 > 0 Or ti = 1 And WildCard2 > 0 Then
                For tj = 1 To 40
                    tca = ti * 40 + tj
                    If dv = 10 Then
                        tTeamStr = Trim2(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & tca & "]/TEAMNAME").InnerText.Trim)
                    Else
                        tTeamStr = Trim2(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & tca & "]/TEAMINITIALS").InnerText.Trim)
                    End If
                    ' A blank name marks an unused team slot, which keeps a zero percentage.
                    If tTeamStr <> "" Then
                        GetStat(True, tca, tStatArray, tOppArray, "")
                        wildteams(ti, tj) = tca
                        wildwinsort(tj) = tca
                        If tStatArray(71) > 0 Then
                            wildwin(ti, tj) = tStatArray(81) / tStatArray(71)
                        Else
                            wildwin(ti, tj) = 0
                        End If
                    End If
                Next
                For tj = 1 To 40
                    wildwinshort(tj) = wildwin(ti, tj)
                Next
                ' The wild-card reference is read from slots 1 to WildCard after Sorter2 reorders
                ' the team numbers together with their percentages.
                Sorter2(wildwinshort, wildwinsort, True)
                If ti = 0 Then
                    For tj = 1 To WildCard1
                        GetStat(True, wildwinsort(tj), tStatArray, tOppArray, "")
                        wild1team(tj, 1) = tStatArray(81)
                        wild1team(tj, 2) = tStatArray(82)
                    Next
                ElseIf ti = 1 Then
                    For tj = 1 To WildCard2
                        GetStat(True, wildwinsort(tj), tStatArray, tOppArray, "")
                        wild2team(tj, 1) = tStatArray(81)
                        wild2team(tj, 2) = tStatArray(82)
                    Next
                End If
            End If
        Next

        ' Divisions 0 to 3 hold teams 1 to 40 and use WildCard1, while divisions 4 to 7 hold teams
        ' 41 to 80 and use WildCard2. This matches the two wild-card passes above.
        For ti = tcm To tcc
            AnyWins = False
            'SKIP THIS DIVISION IF NOT USED
            If Trim2(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/DIVISIONS/DIVISION[" & ti + 1 & "]").InnerText.Trim) <> "" Then
                Body &= "<tr>" & ThLeft(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/DIVISIONS/DIVISION[" & ti + 1 & "]").InnerText.Trim, 8, 0, "left") & "</tr>" & vbCr & vbLf
                AnyWins = True
            End If
            'SKIP THIS DIVISION IF NOT USED
            If AnyWins = True Then
                Body &= "<tr>"
                Body &= ThTT("Team", "Team", 2, 0)
                Body &= ThTT("W", "Wins", 0, 0)
                Body &= ThTT("L", "Losses", 0, 0)
                Body &= ThTT("Pct", "Win Percentage", 0, 0)
                Body &= ThTT("GB", "Games Behind", 0, 0)
                ' The WCGB header appears only when that half of the league has wild-card places,
                ' so it matches the extra cell added in the data rows below.
                If ti <= 3 And WildCard1 > 0 Then
                    Body &= ThTT("WCGB", "Wild Card Games Behind", 0, 0)
                End If
                If ti > 3 And WildCard2 > 0 Then
                    Body &= ThTT("WCGB", "Wild Card Games Behind", 0, 0)
                End If
                Body &= ThTT("L10", "Record over Last 10 Games", 0, 0) & ThTT("Strk", "Streak", 0, 0)
                Body &= "</tr>" & vbCr & vbLf

                For tj = 1 To 10
                    ' Each division owns ten consecutive team numbers, so division ti 5 with tj 3
                    ' is team 53.
                    tca = (ti * 10) + tj
                    If dv = 10 Then
                        tTeamStr = Trim2(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & tca & "]/TEAMNAME").InnerText.Trim)
                    Else
                        tTeamStr = Trim2(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & tca & "]/TEAMINITIALS").InnerText.Trim)
                    End If
                    If tTeamStr <> "" Then
                        GetStat(True, tca, tStatArray, tOppArray, "")
                        divteamshort(tj) = tca
                        If tStatArray(71) > 0 Then
                            divwin(ti, tj) = tStatArray(81) / tStatArray(71)
                        Else
                            divwin(ti, tj) = 0
                        End If
                    End If
                Next
                For tj = 1 To 10
                    divtesort(tj) = divwin(ti, tj)
                Next
                ' After sorting, slot 1 holds the division leader, and every games-behind value is
                ' measured against it.
                Sorter2(divtesort, divteamshort, True)
                For tj = 1 To 10
                    lt = ""
                    hlstr = ""
                    ' Clears all three counters: index 0 for unreadable fields, 1 for wins and 2
                    ' for losses.
                    Array.Clear(hlarr, 0, 3)
                    If divteamshort(tj) <> 0 Then
                        GetStat(True, divteamshort(tj), tStatArray, tOppArray, "")
                        ' The leader's record is captured on the first row, before any other
                        ' team's row uses it.
                        If tj = 1 Then
                            tBestTeamInDiv(1) = tStatArray(81)
                            tBestTeamInDiv(2) = tStatArray(82)
                        End If
                        If dv = 10 Then
                            tTeamStr = Trim2(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & divteamshort(tj) & "]/TEAMNAME").InnerText.Trim)
                        Else
                            tTeamStr = Trim2(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & divteamshort(tj) & "]/TEAMINITIALS").InnerText.Trim)
                        End If
                        ' The streak attribute is read as fields. Field 0 is the type (1 gives W,
                        ' 2 gives L, anything else gives "---"), field 10 is the streak length,
                        ' and fields 0 to 9 are counted as the last ten results.
                        strStreakWL = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/TEAMDATA/TEAM[" & divteamshort(tj) & "]").Attributes("streak").InnerText.Trim
                        strStreakWLType = TildaParser(strStreakWL, 10, 0)
                        If strStreakWLType = "1" Then
                            lt = "W" & TildaParser(strStreakWL, 10, 10)
                        ElseIf strStreakWLType = "2" Then
                            lt = "L" & TildaParser(strStreakWL, 10, 10)
                        Else
                            lt = "---"
                        End If
                        For gl = 0 To 9
                            ' Val turns each field into 0, 1 or 2, which tallies results into
                            ' hlarr. Fields 1,1,2,1,1,1,2,1,1,1 give "8-2".
                            hlarr(Val(TildaParser(strStreakWL, 10, gl))) += 1
                        Next
                        hlstr = hlarr(1).ToString & "-" & hlarr(2).ToString

                        If tStatArray(71) > 0 Then
                            If ti <= 3 And WildCard1 > 0 Then
                                ' The wild-card column measures against the team in the last
                                ' wild-card slot, so that team shows "---" and the teams above it
                                ' show "---" too.
                                Body &= "<tr>" & Td(tTeamStr, 2) & Td(tStatArray(81).ToString, 0) & Td(tStatArray(82).ToString, 0) & Td(Format(tStatArray(81) / tStatArray(71), ".000"), 0) & Td(GetGamesBehind(tStatArray(81), tStatArray(82), tBestTeamInDiv(1), tBestTeamInDiv(2)), 0) & Td(GetGamesBehind(tStatArray(81), tStatArray(82), wild1team(WildCard1, 1), wild1team(WildCard1, 2)), 0) & Td(hlstr, 0) & Td(lt, 0) & "</tr>" & vbCr & vbLf
                            ElseIf ti > 3 And WildCard2 > 0 Then
                                Body &= "<tr>" & Td(tTeamStr, 2) & Td(tStatArray(81).ToString, 0) & Td(tStatArray(82).ToString, 0) & Td(Format(tStatArray(81) / tStatArray(71), ".000"), 0) & Td(GetGamesBehind(tStatArray(81), tStatArray(82), tBestTeamInDiv(1), tBestTeamInDiv(2)), 0) & Td(GetGamesBehind(tStatArray(81), tStatArray(82), wild2team(WildCard2, 1), wild2team(WildCard2, 2)), 0) & Td(hlstr, 0) & Td(lt, 0) & "</tr>" & vbCr & vbLf
                            Else
                                Body &= "<tr>" & Td(tTeamStr, 2) & Td(tStatArray(81).ToString, 0) & Td(tStatArray(82).ToString, 0) & Td(Format(tStatArray(81) / tStatArray(71), ".000"), 0) & Td(GetGamesBehind(tStatArray(81), tStatArray(82), tBestTeamInDiv(1), tBestTeamInDiv(2)), 0) & Td(hlstr, 0) & Td(lt, 0) & "</tr>" & vbCr & vbLf
                            End If
                        Else
                            If ti <= 3 And WildCard1 > 0 Then
                                Body &= "<tr>" & Td(tTeamStr, 2) & Td(tStatArray(81).ToString, 0) & Td(tStatArray(82).ToString, 0) & Td("---", 0) & Td(GetGamesBehind(tStatArray(81), tStatArray(82), tBestTeamInDiv(1), tBestTeamInDiv(2)), 0) & Td(GetGamesBehind(tStatArray(81), tStatArray(82), wild1team(WildCard1, 1), wild1team(WildCard1, 2)), 0) & Td(hlstr, 0) & Td(lt, 0) & "</tr>" & vbCr & vbLf
                            ElseIf ti > 3 And WildCard2 > 0 Then
                                Body &= "<tr>" & Td(tTeamStr, 2) & Td(tStatArray(81).ToString, 0) & Td(tStatArray(82).ToString, 0) & Td("---", 0) & Td(GetGamesBehind(tStatArray(81), tStatArray(82), tBestTeamInDiv(1), tBestTeamInDiv(2)), 0) & Td(GetGamesBehind(tStatArray(81), tStatArray(82), wild2team(WildCard2, 1), wild2team(WildCard2, 2)), 0) & Td(hlstr, 0) & Td(lt, 0) & "</tr>" & vbCr & vbLf
                            Else
                                Body &= "<tr>" & Td(tTeamStr, 2) & Td(tStatArray(81).ToString, 0) & Td(tStatArray(82).ToString, 0) & Td("---", 0) & Td(GetGamesBehind(tStatArray(81), tStatArray(82), tBestTeamInDiv(1), tBestTeamInDiv(2)), 0) & Td(hlstr, 0) & Td(lt, 0) & "</tr>" & vbCr & vbLf
                            End If
                        End If
                    End If
                Next
                ' Both arrays are zeroed before the next division, so empty slots there stay 0 and
                ' are skipped by the check on divteamshort.
                For tj = 1 To 10
                    divtesort(tj) = 0
                    divteamshort(tj) = 0
                Next
            End If
        Next


        Body &= "<tr><tfoot>"
        Body &= "<td colspan=""8"" class=""b"">" & "&#x24D2; " & Date.Now.Year.ToString & " zalbeVan" & "</td>"


        Body &= "</tfoot></tr>"
        Body &= "</TABLE>" & vbCr & vbLf
        ' In single-division mode, an unused division produces a page with only the header and
        ' closing tags. In full mode AnyWins only reflects division 8, so the body is always kept.
        If Not (dv = 10) Then
            If AnyWins = False Then
                Body = ""
            End If
        End If
        Return Header & Body & Ending
    End Function
    ''' <summary>
    ''' Returns "---" for a leader or for a team ahead of the reference, and otherwise returns a
    ''' whole number or a number followed by the HTML half entity.
    ''' </summary>
    Public Function GetGamesBehind(ByVal Wins As Short, ByVal Losses As Short, ByVal LeaderWins As Short, ByVal LeaderLosses As Short) As String
        Dim gb As Single
        Dim strGamesBehind As String
        strGamesBehind = ""
        ' Games behind is half the win gap plus half the loss gap. For example, a leader at 50-30
        ' and a team at 45-34 gives 2.5 + 2 = 4.5, shown as "4&frac12;".
        gb = ((LeaderWins - Wins) * 0.5) + ((Losses - LeaderLosses) * 0.5)
        ' Teams level with or ahead of the reference team are shown as "---".
        If gb <= 0 Then
            strGamesBehind = "---"
        ElseIf Int(gb) < gb Then
            ' A gap of exactly one half shows only the entity: a leader at 50-30 and a team at
            ' 50-31 give 0.5, shown as "&frac12;".
            If Int(gb) = 0 Then
                strGamesBehind = ""
            Else
                strGamesBehind = Int(gb).ToString
            End If
            strGamesBehind &= "&frac12;"
        Else
            strGamesBehind = gb.ToString
        End If

        Return strGamesBehind
    End Function
    ''' <summary>
    ''' Unless autoReset is set, the user must confirm first. Both schedule sections, SCHEDDATA and
    ''' SCHEDDATAB, are walked over 365 days, and each GAME found is marked PLAY="1".
    ''' </summary>
    Public Sub ResetSchedule(ByVal autoReset As Boolean, ByVal pb As ToolStripProgressBar, ByVal SaveHere As Boolean)
        Dim d, gm As Short

        Dim tGame As XmlElement
        Dim tNodeList As XmlNode
        Dim IsREG As Integer

        If Not (autoReset) Then
            IsREG = MsgBox("Do you want to set all games on the schedule to " & ChrW(34) & "play?" & ChrW(34), MsgBoxStyle.YesNo, "Reset Schedule")
            If IsREG = vbNo Then
                Exit Sub
            End If
        End If

        pb.Maximum = 365
        For d = 1 To 365
            ' DoEvents lets the progress bar repaint during the long loop.
            Application.DoEvents()
            pb.Value = d
            tNodeList = xmlBB.SelectSingleNode("/LEAGUEDATA/SCHEDDATA/TODAY[" & d & "]")
            ' ChildNodes.Count counts every child node, so GAME[gm] may not exist for some gm, and
            ' the Nothing check skips those.
            For gm = 1 To tNodeList.ChildNodes.Count
                tGame = CType(xmlBB.SelectSingleNode("/LEAGUEDATA/SCHEDDATA/TODAY[" & d & "]/GAME[" & gm & "]"), XmlElement)
                If Not (tGame Is Nothing) Then
                    tGame.SetAttribute("PLAY", "1")
                End If
            Next
        Next

        ' The same progress bar is restarted for the second schedule section.
        pb.Maximum = 365
        For d = 1 To 365
            Application.DoEvents()
            pb.Value = d
            tNodeList = xmlBB.SelectSingleNode("/LEAGUEDATA/SCHEDDATAB/TODAY[" & d & "]")
            For gm = 1 To tNodeList.ChildNodes.Count
                tGame = CType(xmlBB.SelectSingleNode("/LEAGUEDATA/SCHEDDATAB/TODAY[" & d & "]/GAME[" & gm & "]"), XmlElement)
                If Not (tGame Is Nothing) Then
                    tGame.SetAttribute("PLAY", "1")
                End If
            Next
        Next
        ' The file is written only when SaveHere is set; otherwise the changes stay in memory in
        ' xmlBB.
        If SaveHere = True Then
            SaveBBFile(xmlBB, BBFile)
        End If
        ' Resets the bar so it appears idle once both passes are done.
        pb.Value = 0
    End Sub
    ''' <summary>
    ''' Tries whole point sizes from 10 upward and keeps the largest size whose text, wrapped to the
    ''' label width, still fits the height. If even size 10 is too tall, the result is 9. If every
    ''' size fits, the result is 100.
    ''' </summary>
    Public Sub ChangeFontSizeToFitLabel(ByVal lbl As Windows.Forms.Label)
        'http://www.codeproject.com/KB/cpp/QuickFontSize.aspx

        Const MIN_FONT_SIZE As Integer = 10
        Const MAX_FONT_SIZE As Integer = 100

        ' Save the text.
        Dim txt As String = lbl.Text

        ' Empty text leaves the font unchanged.
        If txt.Length > 0 Then
            Dim best_size As Integer = MAX_FONT_SIZE

            ' See how much room the control has, allowing a bit
            ' for a margin.
            Dim wid As Integer = lbl.DisplayRectangle.Width - 3
            Dim hgt As Integer = lbl.DisplayRectangle.Height - 3

            ' Make a Graphics object to measure the text.
            Using gr As Graphics = lbl.CreateGraphics()
                For font_size As Integer = MIN_FONT_SIZE To MAX_FONT_SIZE
                    ' Try this font.
                    Using test_font As New Font(lbl.Font.FontFamily, font_size)
                        ' Measure the text.
                        Dim text_size As SizeF = gr.MeasureString(lbl.Text, test_font, wid)
                        ' The first size that overflows ends the search, and the size before it is
                        ' used.
                        If text_size.Height > hgt Then
                            best_size = font_size - 1
                            Exit For
                        End If
                    End Using
                Next font_size
            End Using

            ' Use this font.
            lbl.Font = New Font(lbl.Font.FontFamily, best_size)
        End If

        ' Restore the text.
        lbl.Text = txt
    End Sub
    ''' <summary>
    ''' Measures the text on one unwrapped line at the current font. It then scales the point size
    ''' by the smaller of the label-to-text width and height ratios, times 0.9. A 200x40 label with
    ''' text measuring 100x20 at 12pt gives 12 * 2 * 0.9 = 21.6pt.
    ''' </summary>
    Public Sub ChangeFontSizeToFitLabel2(ByVal lbl As Windows.Forms.Label)

        'http://msdn.microsoft.com/en-us/library/ms229616(v=VS.80).aspx

        Dim controlText As String = lbl.Text
        If lbl.Text.Length = 0 Then Exit Sub
        ' Get the width and height of the text 
        Dim g As Graphics = lbl.CreateGraphics()
        Dim textSize As SizeF = g.MeasureString(controlText, lbl.Font)
        g.Dispose()
        ' Compare the sizes of the text with the size of the control. 
        Dim vertRatio As Single = lbl.Width / textSize.Width
        Dim horzRatio As Single = lbl.Height / textSize.Height
        Dim ratio As Single

        ' Determine the smaller ratio. 
        If (vertRatio > horzRatio) Then
            ratio = horzRatio
        Else
            ratio = vertRatio
        End If
        'Size the text to the control 
        Dim oldFont As Font = lbl.Font
        lbl.Font = New Font(oldFont.Name, oldFont.SizeInPoints * ratio * 0.9)
        ' Set the text of the control 
        lbl.Text = controlText
    End Sub
    ''' <summary>
    ''' Starts at 10pt and shrinks by 1% per step until the wrapped text is no taller than 90% of
    ''' the client height, for example 10, 9.9, 9.801. The font never grows above 10pt.
    ''' </summary>
    Public Sub ChangeFontSizeToFitLabel3(ByVal lbl As Windows.Forms.Label)
        'http://vb.net-informations.com/communications/vb-label-font-resizing.htm
        Dim aLabelText As String = lbl.Text
        Dim lblGraphics As Graphics = lbl.CreateGraphics()
        Dim FontSizeTolerance As Single = 10.0
        Dim FontToUse As Font

        Dim StandardLabelSize As SizeF = New SizeF(lbl.ClientSize.Width, lbl.ClientSize.Height)
        Dim StringSize As SizeF
        ' LineLimit and FitBlackBox affect how MeasureString reports the wrapped height.
        Dim labelStringFormat As StringFormat = New StringFormat(StringFormatFlags.FitBlackBox Or StringFormatFlags.LineLimit)
        labelStringFormat.Trimming = StringTrimming.EllipsisCharacter
        labelStringFormat.Alignment = StringAlignment.Near
        labelStringFormat.LineAlignment = StringAlignment.Near
        While (True)
            FontToUse = New Font(lbl.Font.FontFamily, FontSizeTolerance)
            StringSize = lblGraphics.MeasureString(aLabelText, FontToUse, lbl.Width, labelStringFormat)
            If (StringSize.Height > StandardLabelSize.Height * 0.9) Then
                FontSizeTolerance = 0.99F * FontSizeTolerance
            Else
                Exit While
            End If
        End While
        lbl.Font = FontToUse
        lbl.Text = aLabelText

    End Sub
    ''' <summary>
    ''' Scales the current size only by how the wrapped text height compares with the label height,
    ''' times 0.9. A 60-pixel label with text 30 pixels tall at 12pt gives 21.6pt. The width is not
    ''' checked again after scaling.
    ''' </summary>
    Public Sub ChangeFontSizeToFitLabel4(ByVal lbl As Windows.Forms.Label)
        'http://www.codeproject.com/Articles/31415/Compute-Best-Fontsize
        ' Empty text leaves the font unchanged.
        If lbl.Text.Length = 0 Then Exit Sub
        Dim g As Graphics = lbl.CreateGraphics()
        Dim stringSize As SizeF
        Dim labelStringFormat As StringFormat = StringFormat.GenericTypographic
        stringSize = g.MeasureString(lbl.Text, lbl.Font, lbl.Width, labelStringFormat)
        g.Dispose()
        Dim vertRatio As Single = lbl.Height / stringSize.Height
        Dim oldFont As Font = lbl.Font
        lbl.Font = New Font(oldFont.Name, oldFont.SizeInPoints * vertRatio * 0.9)
    End Sub
    ''' <summary>
    ''' Writes a schedule list's ticks, in order, to PLAY (1 or 0) of the day's GAME entries whose VIS
    ''' and HOM are both non-zero, the games ShowSched lists.
    ''' </summary>
    Public Sub SaveSchedPlayMarks(ByVal list As ListView, ByVal day As Short)
        ' j counts only the games the list shows, so the list items must be in the same order as
        ' those qualifying GAME elements in the XML.
        Dim j As Short = 0
        ' SchedString selects which schedule section is written.
        For Each sNode As XmlElement In xmlBB.SelectNodes("/LEAGUEDATA/" & SchedString & "/TODAY[" & day & "]/GAME")
            ' Writing stops when the list has fewer items than there are qualifying games, and the
            ' remaining games keep their PLAY value.
            If j >= list.Items.Count Then Exit For
            ' Val of a missing VIS or HOM attribute is 0, so such games are skipped and do not use
            ' up a list item.
            If Val(sNode.GetAttribute("VIS")) <> 0 And Val(sNode.GetAttribute("HOM")) <> 0 Then
                sNode.SetAttribute("PLAY", If(list.Items(j).Checked, "1", "0"))
                j += 1
            End If
        Next
    End Sub
End Module
