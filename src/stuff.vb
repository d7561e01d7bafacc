' Helpers for a baseball program whose league data lives in the XML document xmlBB and whose stats
' live in xmlStats. Fielding positions are converted between text codes ("P", "1B", "DH") and
' numbers 1 to 12, and FindPos reads a player's rating for one position from his FIELD/POS
' entries, which FindTopDefender uses to pick a player from a bench array. SortRoster reorders the
' PLAYER nodes of the team chosen by TeamCurrentRecord, and two save routines retry writing the
' documents to disk. The rest build trimmed strings, CSV fields and HTML table cells, some shaded
' by comparing stats to global minimum thresholds.
Imports System.Xml

Partial Module stuff

    ''' <summary>
    ''' Clamps x to the range min to max; the max test runs last, so if min exceeds max and x is
    ''' above max the result is max, e.g. MinMax(5, 10, 3) gives 3.
    ''' </summary>
    Function MinMax(ByVal x As Single, ByVal min As Single, ByVal max As Single) As Single
        MinMax = x
        If x < min Then MinMax = min
        If x > max Then MinMax = max
    End Function

    ''' <summary>
    ''' Scans bench slots from index 1; pos "0" means take the player with the highest rating at any
    ''' of the nine fielding positions, otherwise only at pos. Ratings must be above zero to count,
    ''' and the strict greater-than keeps the earlier player on a tie.
    ''' </summary>
    Function FindTopDefender(ByVal bnch() As Int16, ByVal pos As String) As Int16
        'returns player number or zero.
        Dim i As Int16
        Dim j As Int16
        Dim z As Int16
        Dim itest As Int16
        Dim jtest As Int16
        Dim topnum As Int16
        Dim toppos As Int16
        Dim firstp As Int16
        firstp = 0
        topnum = 0
        toppos = 0
        If pos = "0" Then
            For i = 1 To bnch.GetUpperBound(0)
                itest = bnch(i)
                If itest <> 0 Then
                    firstp = itest
                    ' j is passed as text "1" to "9", which FindPos maps to POS[1] through POS[9].
                    For j = 1 To 9
                        jtest = FindPos(itest, j.ToString())
                        If jtest > toppos Then
                            toppos = jtest
                            topnum = itest
                        End If
                    Next
                Else
                    z = z + 1
                End If
                ' z counts empty slots over the whole scan, not in a row, so the loop stops once
                ' more than 10 zeros have been seen.
                If z > 10 Then Exit For
            Next
        Else
            For i = 1 To bnch.GetUpperBound(0)
                itest = bnch(i)
                If itest <> 0 Then
                    jtest = FindPos(itest, pos)
                    If jtest > toppos Then
                        toppos = jtest
                        topnum = itest
                    End If
                Else
                    z = z + 1
                End If
                If z > 10 Then Exit For
            Next
        End If
        ' In the "0" branch firstp is overwritten by each non-empty slot, so the fallback is the
        ' last player scanned; the position branch never sets firstp, so there the result stays
        ' zero.
        If topnum = 0 Then
            topnum = firstp  'if no top defenders of that position, just take first one.
        End If
        Return topnum
    End Function

    ''' <summary>
    ''' lnup holds players in slots 1 to 10 and each slot's position number 10 places later, so lnup
    ''' needs an upper bound of at least 20. For "SS", j is 6, and if lnup(14) = 6 the result is
    ''' lnup(4). An unknown code gives j = 0, which matches any slot whose position entry is 0.
    ''' </summary>
    Private Function FindPositionNumberFromString(ByVal pos As String, ByVal lnup() As Int16) As Int16
        Dim i As Int16
        Dim j As Int16
        Select Case pos
            Case "P"
                j = 1
            Case "C"
                j = 2
            Case "1B"
                j = 3
            Case "2B"
                j = 4
            Case "3B"
                j = 5
            Case "SS"
                j = 6
            Case "LF"
                j = 7
            Case "CF"
                j = 8
            Case "RF"
                j = 9
            Case "DH"
                j = 10
            Case Else
                j = 0
        End Select
        For i = 1 To 10
            If lnup(i + 10) = j Then
                Return lnup(i)
            End If
        Next
        Return 0
    End Function

    ''' <summary>
    ''' Returns -1 for player 0 or on any exception, such as a missing node, because
    ''' SelectSingleNode returns Nothing and reading InnerText then throws. The player number is a
    ''' 1-based XPath index into PLAYERDATA. Letter and digit codes are both accepted. "DH" and "10"
    ''' give 0, and any other code falls out of the Select and returns the Int16 default, 0.
    ''' </summary>
    Public Function FindPos(ByVal p As Int16, ByVal pos As String) As Int16
        If p = 0 Then Return -1
        Try
            Select Case pos
                Case "P", "1"
                    Return Val(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/FIELD/POS[1]").InnerText.Trim, 0, 0))
                Case "C", "2"
                    Return Val(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/FIELD/POS[2]").InnerText.Trim, 0, 0))
                Case "1B", "3"
                    Return Val(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/FIELD/POS[3]").InnerText.Trim, 0, 0))
                Case "2B", "4"
                    Return Val(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/FIELD/POS[4]").InnerText.Trim, 0, 0))
                Case "3B", "5"
                    Return Val(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/FIELD/POS[5]").InnerText.Trim, 0, 0))
                Case "SS", "6"
                    Return Val(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/FIELD/POS[6]").InnerText.Trim, 0, 0))
                Case "LF", "7"
                    Return Val(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/FIELD/POS[7]").InnerText.Trim, 0, 0))
                Case "CF", "8"
                    Return Val(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/FIELD/POS[8]").InnerText.Trim, 0, 0))
                Case "RF", "9"
                    Return Val(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/FIELD/POS[9]").InnerText.Trim, 0, 0))
                Case "DH", "10"
                    Return 0
            End Select
        Catch ex As Exception
            Return -1
        End Try
    End Function


    ''' <summary>
    ''' Maps 1 to 12 back to the codes PosToNum accepts, with 11 and 12 as "PH" and "PR"; any other
    ''' number gives an empty string.
    ''' </summary>
    Function PosByNum(ByVal x As Int16) As String
        Dim ret As String = ""
        Select Case x
            Case 1
                ret = "P"
            Case 2
                ret = "C"
            Case 3
                ret = "1B"
            Case 4
                ret = "2B"
            Case 5
                ret = "3B"
            Case 6
                ret = "SS"
            Case 7
                ret = "LF"
            Case 8
                ret = "CF"
            Case 9
                ret = "RF"
            Case 10
                ret = "DH"
            Case 11
                ret = "PH"
            Case 12
                ret = "PR"
            Case Else
                ret = ""
        End Select
        Return ret
    End Function

    ''' <summary>
    ''' Digit codes are accepted only for 1 to 9, so "10", "11" and "12" give 0 here even though
    ''' FindPos accepts "10".
    ''' </summary>
    Function PosToNum(ByVal x As String) As Int16
        Dim ret As Int16 = 0
        Select Case x
            Case "P", "1"
                ret = 1
            Case "C", "2"
                ret = 2
            Case "1B", "3"
                ret = 3
            Case "2B", "4"
                ret = 4
            Case "3B", "5"
                ret = 5
            Case "SS", "6"
                ret = 6
            Case "LF", "7"
                ret = 7
            Case "CF", "8"
                ret = 8
            Case "RF", "9"
                ret = 9
            Case "DH"
                ret = 10
            Case "PH"
                ret = 11
            Case "PR"
                ret = 12
            Case Else
                ret = 0
        End Select
        Return ret
    End Function

    ''' <summary>
    ''' Expects all 100 PLAYER nodes to exist with the five attributes, or the reads throw. The
    ''' first pass records each slot's player number and attributes; the second rewrites the nodes
    ''' in number order, carrying each player's attributes with him.
    ''' </summary>
    Sub SortRoster()
        'Sort the roster as saved in the team file.
        'when adding a player, put him at the top of the roster until end of line event on roster
        'then sort him out.  if he got reactivated resort the player ratings as well.
        Dim i As Int16
        Dim j As Int16
        Dim pnum(100) As Int16
        Dim pstuff(100, 5) As String
        Dim x As XmlElement

        For j = 1 To 100
            x = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/PLAYERS/PLAYER[" & j & "]")
            pnum(j) = Val(x.InnerText.Trim)
            ' An empty slot gets the key 10000 plus its slot, so the keys stay distinct and sort
            ' after real player numbers. Its attributes are then reset to "0", with active set to
            ' "N".
            If pnum(j) = 0 Then pnum(j) = 10000 + j
            pstuff(j, 0) = pnum(j)
            pstuff(j, 1) = x.Attributes("retro").InnerText.Trim
            pstuff(j, 2) = x.Attributes("active").InnerText.Trim
            pstuff(j, 3) = x.Attributes("fatigue").InnerText.Trim
            pstuff(j, 4) = x.Attributes("lastplayed").InnerText.Trim
            pstuff(j, 5) = x.Attributes("sfatigue").InnerText.Trim
            If pnum(j) > 10000 Then
                For i = 1 To 5
                    pstuff(j, i) = "0"
                Next
                pstuff(j, 2) = "N"
            End If
        Next
        ' Index 0 is never filled and stays 0, so it sorts first and slots 1 to 100 receive the
        ' ordered keys as long as every key is positive. Example: slots holding 7, 0 and 3 give
        ' keys 7, 10002 and 3, and the nodes are written as 3, 7, then the empties.
        Array.Sort(pnum)
        For j = 1 To 100
            x = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/PLAYERS/PLAYER[" & j & "]")
            For i = 1 To 100
                ' pstuff holds strings, so the key is matched by VB's string-to-number comparison.
                ' With duplicate player numbers, both sorted positions take the attributes of the
                ' first matching row.
                If pstuff(i, 0) = pnum(j) Then
                    x.SetAttribute("retro", pstuff(i, 1))
                    x.SetAttribute("active", pstuff(i, 2))
                    x.SetAttribute("fatigue", pstuff(i, 3))
                    x.SetAttribute("lastplayed", pstuff(i, 4))
                    x.SetAttribute("sfatigue", pstuff(i, 5))
                    Exit For
                End If
            Next
            ' Empty-slot keys are turned back into 0 before being written as the node text.
            If pnum(j) > 10000 Then pnum(j) = 0
            x.InnerText = pnum(j)
        Next
        pnum = pnum
    End Sub


    ''' <summary>
    ''' An empty path skips saving. The counter rises once at the top of the loop and again on each
    ''' failure, so it tries at n = 1, 3, 5, 7, 9 and 11, six attempts with no pause between them,
    ''' before showing the message; success sets n to -1 to end the loop.
    ''' </summary>
    Sub SaveBBFile(ByVal X As XmlDocument, ByVal fil As String)
        If fil = "" Then Exit Sub
        Dim j As Int16 = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/PLAYTHROUGH").InnerText.Trim)
        Dim n As Int16 = 0
        Do
            n = n + 1
            Try
                X.Save(fil)
                n = -1
            Catch E As Exception
                n = n + 1
                If n > 10 Then
                    MsgBox("Unable to save baseball file.  Please try again.")
                    Exit Do
                End If
            End Try
        Loop Until n = -1 Or n > 10
    End Sub
    ''' <summary>
    ''' Uses the same double-increment retry as SaveBBFile on the global xmlStats and StatsFile,
    ''' giving up after the attempt at j = 101, which makes 51 attempts.
    ''' </summary>
    Sub SaveStats()
        Dim j As Int16 = 0
        Do
            j = j + 1
            Try
                xmlStats.Save(StatsFile)
                j = -1
            Catch E As Exception
                j = j + 1
                If j > 100 Then
                    MsgBox("Unable to save stats file.  Please try again.")
                    Exit Do
                End If
            End Try

        Loop Until j = -1 Or j > 100
    End Sub
    ''' <summary>
    ''' Removes trailing characters whose code is 0 or 32, not the digit '0'. For "AB " followed by
    ''' Chr(0) the result is "AB". An all-blank string shrinks to "" as i reaches 0, and any error
    ''' also returns "".
    ''' </summary>
    Function Trim2(ByVal x As String) As String
        'trims spaces and 0's from end of string
        Dim i As Int16 = Len(x)
        Trim2 = x
        If i = 0 Or x = "" Then Return ""
        Try
            Do
                If Not (Asc(Mid(x, i, 1)) = 0 Or Asc(Mid(x, i, 1)) = 32) Then Exit Do
                Trim2 = Mid(x, 1, i - 1)
                i = i - 1
            Loop Until i <= 0
            Return Trim2
        Catch e As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' s is inserted unchanged, including any quote characters, and each field carries its own
    ''' trailing comma.
    ''' </summary>
    Function CSV(ByVal s As String) As String
        Return """" & s & ""","
    End Function
    ''' <summary>
    ''' An empty string becomes &amp;nbsp; so the cell still renders; span 0 writes no colspan, and
    ''' s is not HTML-encoded.
    ''' </summary>
    Function Td(ByVal s As String, Optional ByVal span As Int16 = 0) As String
        If s = "" Then s = "&nbsp;"
        If span = 0 Then
            Return "<td>" & s & "</td>"
        Else
            Return "<td colspan='" & span.ToString() & "'>" & s & "</td>"
        End If
    End Function
    ''' <summary>
    ''' Bd selects a border CSS class, and an unrecognized value adds no class. Zero spans are
    ''' omitted, so each of the four span combinations writes only the attributes that are non-zero.
    ''' </summary>
    Function TdB(ByVal s As String, ByVal Cspan As Int16, ByVal Rspan As Int16, ByVal Bd As String) As String
        Dim bdr As String = ""
        Dim ret As String = ""
        Select Case Bd
            Case "all"
                bdr = " class='borders'"
            Case "left"
                bdr = " class='borders-left'"
            Case "bottom"
                bdr = " class='borders-bottom'"
            Case "top"
                bdr = " class='borders-top'"
            Case "right"
                bdr = " class='borders-right'"
            Case "bottomright"
                bdr = " class='borders-bottomright'"
            Case "left2"
                bdr = " class='borders-left2'"
            Case "right2"
                bdr = " class='borders-right2'"
        End Select
        If s = "" Then s = "&nbsp;"
        If Cspan = 0 And Rspan = 0 Then
            ret = "<td" & bdr & ">" & s & "</td>"
        ElseIf Cspan <> 0 And Rspan = 0 Then
            ret = "<td" & bdr & " colspan='" & Cspan.ToString() & "'>" & s & "</td>"
        ElseIf Cspan = 0 And Rspan <> 0 Then
            ret = "<td" & bdr & " rowspan='" & Rspan.ToString() & "'>" & s & "</td>"
        ElseIf Cspan <> 0 And Rspan <> 0 Then
            ret = "<td" & bdr & " colspan='" & Cspan.ToString() & "' rowspan='" & Rspan.ToString() & "'>" & s & "</td>"
        End If
        Return ret
    End Function

    ''' <summary>
    ''' Shades a cell whose stats fall below the global minimums. A batter is flagged only when stt1
    ''' and stt2 are both under the first set of limits, and a pitcher only when all three are; stt3
    ''' is ignored for batters. A flagged player who is also under every second-set limit gets tan,
    ''' otherwise wheat. For example, a batter under BatterMin but at or above BatterGmsMin stays
    ''' unshaded.
    ''' </summary>
    Function TdMin(ByVal s As String, ByVal Pit As Boolean, ByVal stt1 As Int16, ByVal stt2 As Int16, ByVal stt3 As Int16, ByVal span As Int16) As String
        Dim s2 As String = "black"
        Dim ks As String = s
        If Pit = False Then
            If stt1 < BatterMin And stt2 < BatterGmsMin Then
                If stt1 < BatterMin2 And stt2 < BatterGmsMin2 Then
                    s2 = "tan"
                Else
                    s2 = "wheat"
                End If
            Else
                s2 = "black"
            End If
        Else
            If stt1 < PitcherMin And stt2 < PitcherGmsMin And stt3 < PitcherGSMin Then
                If stt1 < PitcherMin2 And stt2 < PitcherGmsMin2 And stt3 < PitcherGSMin2 Then
                    s2 = "tan"
                Else
                    s2 = "wheat"
                End If
            Else
                s2 = "black"
            End If
        End If
        If s2 <> "black" Then
            ks = " bgcolor=""" & s2 & """><b>" & s & "</b>"
        Else
            ks = ">" & ks
        End If
        If span = 0 Then
            Return "<td" & ks & "</td>"
        Else
            Return "<td colspan='" & span.ToString() & "'" & ks & "</td>"
        End If
    End Function
    ''' <summary>
    ''' Shading is based on the gap between s1 and s2: at least alertMajor gives #FF9900, at least
    ''' alertMinor gives #FF99CC. For example, s1 = 10, s2 = 30, alertMinor = 5 and alertMajor = 15
    ''' give a gap of 20, so the cell is #FF9900.
    ''' </summary>
    Function TdK(ByVal s1 As Int16, ByVal s2 As Int16, ByVal span As Int16, ByVal alertMinor As Int16, ByVal alertMajor As Int16) As String
        Dim c As String = "black"
        Dim d As String = s1.ToString()
        Dim ds As Int16 = Math.Abs(s1 - s2)
        If ds >= alertMajor Then
            c = "#FF9900"  'orange
        ElseIf ds >= alertMinor Then
            c = "#FF99CC"
        Else
            c = "black"
        End If
        ' When alertMinor is 162 the gap is discarded and only s1 counts: 20 or below gives
        ' #FF9900, 21 to 50 gives #FF99CC.
        If alertMinor = 162 Then  'runs stats
            If s1 <= 20 Then
                c = "#FF9900"  'orange
            ElseIf s1 <= 50 Then
                c = "#FF99CC"
            Else
                c = "black"
            End If
        End If

        ' Shaded cells also get bold text; the leading ">" closes the opening tag that is built
        ' below.
        If c <> "black" Then
            d = " bgcolor=""" & c & """><b>" & s1.ToString() & "</b>"
        Else
            d = ">" & d
        End If

        If span = 0 Then
            Return "<td" & d & "</td>"
        Else
            Return "<td colspan='" & span.ToString() & "'" & d & "</td>"
        End If
    End Function
    ''' <summary>
    ''' Unlike Td, an empty header is written as is, with no &amp;nbsp; added.
    ''' </summary>
    Function Th(ByVal s As String, Optional ByVal Cspan As Int16 = 0, Optional ByVal Rspan As Int16 = 0) As String
        If Cspan = 0 And Rspan = 0 Then
            Return "<th>" & s & "</th>"
        ElseIf Cspan <> 0 And Rspan = 0 Then
            Return "<th colspan='" & Cspan.ToString() & "'>" & s & "</th>"
        ElseIf Cspan = 0 And Rspan <> 0 Then
            Return "<th rowspan='" & Rspan.ToString() & "'>" & s & "</th>"
        Else
            Return "<th colspan='" & Cspan.ToString() & "' rowspan='" & Rspan.ToString() & "'>" & s & "</th>"

        End If
    End Function
    ''' <summary>
    ''' Clss is trimmed before matching, and unknown values add no class; here the class attribute
    ''' follows the span attributes.
    ''' </summary>
    Function ThBorders(ByVal s As String, ByVal Cspan As Int16, ByVal Rspan As Int16, ByVal Clss As String) As String
        Dim cl As String = ""
        Select Case Clss.Trim
            Case "left"
                cl = " class='borders-left'"
            Case "top"
                cl = " class='borders-top'"
            Case "bottom"
                cl = " class='borders-bottom'"
            Case "right"
                cl = " class='borders-right'"
            Case "lefttopright"
                cl = " class='borders-lefttopright'"
            Case "rightbottom"
                cl = " class='borders-rightbottom'"
            Case Else
                cl = ""
        End Select

        If Cspan = 0 And Rspan = 0 Then
            Return "<th" & cl & ">" & s & "</th>"
        ElseIf Cspan <> 0 And Rspan = 0 Then
            Return "<th colspan='" & Cspan.ToString() & "'" & cl & ">" & s & "</th>"
        ElseIf Cspan = 0 And Rspan <> 0 Then
            Return "<th rowspan='" & Rspan.ToString() & "'" & cl & ">" & s & "</th>"
        Else
            Return "<th colspan='" & Cspan.ToString() & "' rowspan='" & Rspan.ToString() & "'" & cl & ">" & s & "</th>"

        End If
    End Function
    ''' <summary>
    ''' With only s given, the defaults produce a colspan of 2 and class 'left'; pass Cspan 0 to
    ''' drop the colspan, and an unknown Clss leaves the class out.
    ''' </summary>
    Function ThLeft(ByVal s As String, Optional ByVal Cspan As Int16 = 2, Optional ByVal Rspan As Int16 = 0, Optional ByVal Clss As String = "left") As String
        Dim cl As String = ""
        Select Case Clss.Trim
            Case "left"
                cl = " class='left'"
            Case "small"  'small font
                cl = " class='small'"
            Case "black"
                cl = " class='black'"
            Case "black2"
                cl = " class='black2'"
        End Select

        If Cspan = 0 And Rspan = 0 Then
            Return "<th" & cl & ">" & s & "</th>"
        ElseIf Cspan <> 0 And Rspan = 0 Then
            Return "<th" & cl & " colspan='" & Cspan.ToString() & "'>" & s & "</th>"
        ElseIf Cspan = 0 And Rspan <> 0 Then
            Return "<th" & cl & " rowspan='" & Rspan.ToString() & "'>" & s & "</th>"
        Else
            Return "<th" & cl & " colspan='" & Cspan.ToString() & "' rowspan='" & Rspan.ToString() & "'>" & s & "</th>"

        End If
    End Function

End Module
