' Builds batting lines from counter arrays. XLSPlayerStatsConstructor2 turns row x of the
' two-dimensional array C, plus an array A that is first handed to GetStatSeasonSoFar, into a run
' of TD cells. XLSPlayerStatsConstructorGm condenses a flat counter array into a short text
' summary. Both read the same column indices, and the labels in the Gm function (DO, TR, HR, RBI,
' W, K, SB, CS, S, SF, DP, HBP) show which index groups each sum covers. Index 0 is the team
' totals row in the first function and yields an empty string in the second.
Option Strict On
Partial Module stuff

    ''' <summary>
    ''' Tm is the 1-based TEAMDATA position in xmlStats, x is both the row of C and the 1-based
    ''' PLAYER position in xmlBB, and m only decides whether the name cell is prefixed with a
    ''' non-breaking space. The return value is built by appending each cell to the function name in
    ''' a fixed column order, so any caller laying out a header must keep the same order.
    ''' </summary>
    Public Function XLSPlayerStatsConstructor2(ByVal Tm As Short, ByVal m As Short, ByVal x As Short, ByVal C(,) As Integer) As String
        'produces a HTML row of standard player stats for the batters in that roster of that game
        Dim i As Short
        Dim curPos As String = ""
        Dim TempC1 As String = ""
        Dim A() As Integer
        Dim trim As Short
        XLSPlayerStatsConstructor2 = ""
        TempC1 = ""
        trim = 0
        ' A has indices 0 to 400 and starts all zero. The average cell reads A(11) to A(65) and
        ' the same slots shifted by 100 (A(111) to A(165)), so those slots must stay inside this
        ' size.
        A = New Integer(400) {}
        'this is the first instance of such code...
        trim = CShort(Val(xmlStats.SelectSingleNode("/STATSDATA/TEAMDATA[" & CStr(Tm) & "]/TEAMNUMBER").InnerText.Trim))

        ' XPath positions are 1-based, so the first ten STARTINGLINEUPNUMBER entries of the team
        ' are checked. Only the first entry whose number equals x is used, because Exit For stops
        ' at the first match.
        For i = 1 To 10
            If x = Val(xmlStats.SelectSingleNode("/STATSDATA/TEAMDATA[" & CStr(Tm) & "]/STARTINGLINEUPNUMBER[" & CStr(i) & "]").InnerText.Trim) Then
                ' The position comes from the POS attribute of the matching entry, converted to
                ' Short and passed to PosByNum. If no entry matches, curPos stays empty and the
                ' flag columns below decide it.
                curPos = PosByNum(CShort(Val(xmlStats.SelectSingleNode("/STATSDATA/TEAMDATA[" & CStr(Tm) & "]/STARTINGLINEUPNUMBER[" & CStr(i) & "]").Attributes("POS").InnerText.Trim)))
                Exit For
            End If
        Next
        ' When x was not in the starting entries, each flag column of row x equal to exactly 1
        ' appends a label with a trailing space. For example, C(x,21)=1 and C(x,56)=1 give "PH SS
        ' ". Any other value, including 2, adds nothing.
        If curPos = "" Then

            If C(x, 20) = 1 Then
                curPos = curPos & "DH "
            End If

            If C(x, 21) = 1 Then
                curPos = curPos & "PH "
            End If

            If C(x, 22) = 1 Then
                curPos = curPos & "PR "
            End If
            If C(x, 51) = 1 Then
                curPos = curPos & "P "
            End If


            If C(x, 52) = 1 Then
                curPos = curPos & "C "
            End If


            If C(x, 53) = 1 Then
                curPos = curPos & "1B "
            End If


            If C(x, 54) = 1 Then
                curPos = curPos & "2B "
            End If


            If C(x, 55) = 1 Then
                curPos = curPos & "3B "
            End If


            If C(x, 56) = 1 Then
                curPos = curPos & "SS "
            End If


            If C(x, 57) = 1 Then
                curPos = curPos & "LF "
            End If


            If C(x, 58) = 1 Then
                curPos = curPos & "CF "
            End If


            If C(x, 59) = 1 Then
                curPos = curPos & "RF "
            End If

            '4-16-13 changed P.O.'s without a position means no position
        End If

        ' Row 0 is the totals row, so any position built above is cleared. The totals branch then
        ' shows an empty position cell.
        If x = 0 Then
            curPos = ""
        End If
        'since it was two consequitive lines before, most probably I made a change there, but forgot to change the other
        If m = 1 Then
            TempC1 = ""
        Else
            TempC1 = "&nbsp;"
        End If

        'Put the contents of the cell together
        'this calls most of the complicated functions--the actual stats
        If x = 0 Then
            ' The totals row passes True and the player row passes False. A is read only in the
            ' final average cell, after this call. Without the call every A slot is still zero and
            ' the average uses row x alone.
            GetStatSeasonSoFar(True, Tm, x, A)
            XLSPlayerStatsConstructor2 = XLSPlayerStatsConstructor2 & TdCHighlightB("Totals", "highlightgray", 2)
            XLSPlayerStatsConstructor2 = XLSPlayerStatsConstructor2 & TdCHighlightB(curPos, "highlightgray", 0)
            ' Column 40 minus columns 44, 45, 60, 36 and 65 of row x. The same difference, taken
            ' over A, A shifted by 100, and row x, forms the denominator of the last cell.
            XLSPlayerStatsConstructor2 = XLSPlayerStatsConstructor2 & TdCHighlightB(CInt(C(x, 40) - C(x, 44) - C(x, 45) - C(x, 60) - C(x, 36) - C(x, 65)).ToString, "highlightgray", 0)
            XLSPlayerStatsConstructor2 = XLSPlayerStatsConstructor2 & TdCHighlightB(CInt(C(x, 31)).ToString, "highlightgray", 0)
            ' Sums columns 11 to 19 plus the three groups shown in the next three cells (23–29,
            ' 33–39 and 47–49). This 22-column sum is the numerator pattern of the last cell.
            XLSPlayerStatsConstructor2 = XLSPlayerStatsConstructor2 & TdCHighlightB(CInt(C(x, 11) + C(x, 12) + C(x, 13) + C(x, 14) + C(x, 15) + C(x, 16) + C(x, 17) + C(x, 18) + C(x, 19) + C(x, 23) + C(x, 25) + C(x, 27) + C(x, 28) + C(x, 29) + C(x, 33) + C(x, 35) + C(x, 37) + C(x, 38) + C(x, 39) + C(x, 47) + C(x, 48) + C(x, 49)).ToString, "highlightgray", 0)
            XLSPlayerStatsConstructor2 = XLSPlayerStatsConstructor2 & TdCHighlightB(CInt(C(x, 23) + C(x, 25) + C(x, 27) + C(x, 28) + C(x, 29)).ToString, "highlightgray", 0)
            XLSPlayerStatsConstructor2 = XLSPlayerStatsConstructor2 & TdCHighlightB(CInt(C(x, 33) + C(x, 35) + C(x, 37) + C(x, 38) + C(x, 39)).ToString, "highlightgray", 0)
            XLSPlayerStatsConstructor2 = XLSPlayerStatsConstructor2 & TdCHighlightB(CInt(C(x, 47) + C(x, 48) + C(x, 49)).ToString, "highlightgray", 0)
            ' Columns 50 and 150 are shown together as one count, matching the RBI entry of the Gm
            ' function.
            XLSPlayerStatsConstructor2 = XLSPlayerStatsConstructor2 & TdCHighlightB(CInt(C(x, 50) + C(x, 150)).ToString, "highlightgray", 0)
            'expediently, walks and HBP have changed positions
            XLSPlayerStatsConstructor2 = XLSPlayerStatsConstructor2 & TdCHighlightB(CInt(C(x, 44)).ToString, "highlightgray", 0)
            XLSPlayerStatsConstructor2 = XLSPlayerStatsConstructor2 & TdCHighlightB(CInt(C(x, 30)).ToString, "highlightgray", 0)
            XLSPlayerStatsConstructor2 = XLSPlayerStatsConstructor2 & TdCHighlightB(CInt(C(x, 43)).ToString, "highlightgray", 0)
            XLSPlayerStatsConstructor2 = XLSPlayerStatsConstructor2 & TdCHighlightB(CInt(C(x, 32)).ToString, "highlightgray", 0)
            XLSPlayerStatsConstructor2 = XLSPlayerStatsConstructor2 & TdCHighlightB(CInt(C(x, 34)).ToString, "highlightgray", 0)
            XLSPlayerStatsConstructor2 = XLSPlayerStatsConstructor2 & TdCHighlightB(CInt(C(x, 36)).ToString, "highlightgray", 0)
            XLSPlayerStatsConstructor2 = XLSPlayerStatsConstructor2 & TdCHighlightB(CInt(C(x, 60)).ToString, "highlightgray", 0)
            XLSPlayerStatsConstructor2 = XLSPlayerStatsConstructor2 & TdCHighlightB(CInt(C(x, 61)).ToString, "highlightgray", 0)
            XLSPlayerStatsConstructor2 = XLSPlayerStatsConstructor2 & TdCHighlightB(CInt(C(x, 0)).ToString, "highlightgray", 0)
            XLSPlayerStatsConstructor2 = XLSPlayerStatsConstructor2 & TdCHighlightB(CInt(C(x, 1)).ToString, "highlightgray", 0)
            XLSPlayerStatsConstructor2 = XLSPlayerStatsConstructor2 & TdCHighlightB(CInt(C(x, 10)).ToString, "highlightgray", 0)
            'as is SAC
            XLSPlayerStatsConstructor2 = XLSPlayerStatsConstructor2 & TdCHighlightB(CInt(C(x, 45)).ToString, "highlightgray", 0)

            ' The numerator adds the same 22 columns from A, from row x and from A shifted by 100.
            ' The denominator adds the column-40 difference from those three sources. For example,
            ' numerators of 20, 2 and 5 give 27, and denominators of 60, 5 and 25 give 90. Then
            ' 27/90 = 0.3, and the ".000" format writes ".300" with no leading zero.
            XLSPlayerStatsConstructor2 = XLSPlayerStatsConstructor2 & "<TD>" & Format((A(11) + A(12) + A(13) + A(14) + A(15) + A(16) + A(17) + A(18) + A(19) + A(23) + A(25) + A(27) + A(28) + A(29) + A(33) + A(35) + A(37) + A(38) + A(39) + A(47) + A(48) + A(49) + C(x, 11) + C(x, 12) + C(x, 13) + C(x, 14) + C(x, 15) + C(x, 16) + C(x, 17) + C(x, 18) + C(x, 19) + C(x, 23) + C(x, 25) + C(x, 27) + C(x, 28) + C(x, 29) + C(x, 33) + C(x, 35) + C(x, 37) + C(x, 38) + C(x, 39) + C(x, 47) + C(x, 48) + C(x, 49) + A(111) + A(112) + A(113) + A(114) + A(115) + A(116) + A(117) + A(118) + A(119) + A(123) + A(125) + A(127) + A(128) + A(129) + A(133) + A(135) + A(137) + A(138) + A(139) + A(147) + A(148) + A(149)) / (A(40) - A(44) - A(45) - A(60) - A(36) - A(65) + A(140) - A(144) - A(145) - A(160) - A(136) - A(165) + C(x, 40) - C(x, 44) - C(x, 45) - C(x, 60) - C(x, 36) - C(x, 65)), ".000") & "</TD>"
        Else
            If x = 986 Then
                x = x
            End If
            ' The player branch mirrors the totals branch cell for cell. It uses Td instead of
            ' TdCHighlightB and puts a name cell first where the totals branch has the "Totals"
            ' label.
            GetStatSeasonSoFar(False, Tm, x, A)
            ' The name cell holds the trimmed last attribute, a comma and space, and then only the
            ' first character of the trimmed first attribute (Mid from position 1, length 1). It
            ' is prefixed by TempC1 and passed to TdLeft with 2 and "left".
            XLSPlayerStatsConstructor2 = XLSPlayerStatsConstructor2 & TdLeft(TempC1 & xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CStr(x) & "]").Attributes("last").InnerText.Trim & ", " & Mid(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CStr(x) & "]").Attributes("first").InnerText.Trim, 1, 1), 2, 0, "left")
            XLSPlayerStatsConstructor2 = XLSPlayerStatsConstructor2 & Td(curPos, 0)
            ' The cells from here to the end keep the same column order as the totals branch
            ' above, so both rows line up under one header.
            XLSPlayerStatsConstructor2 = XLSPlayerStatsConstructor2 & Td(CInt(C(x, 40) - C(x, 44) - C(x, 45) - C(x, 60) - C(x, 36) - C(x, 65)).ToString, 0)
            XLSPlayerStatsConstructor2 = XLSPlayerStatsConstructor2 & Td(CInt(C(x, 31)).ToString, 0)
            XLSPlayerStatsConstructor2 = XLSPlayerStatsConstructor2 & Td(CInt(C(x, 11) + C(x, 12) + C(x, 13) + C(x, 14) + C(x, 15) + C(x, 16) + C(x, 17) + C(x, 18) + C(x, 19) + C(x, 23) + C(x, 25) + C(x, 27) + C(x, 28) + C(x, 29) + C(x, 33) + C(x, 35) + C(x, 37) + C(x, 38) + C(x, 39) + C(x, 47) + C(x, 48) + C(x, 49)).ToString, 0)
            XLSPlayerStatsConstructor2 = XLSPlayerStatsConstructor2 & Td(CInt(C(x, 23) + C(x, 25) + C(x, 27) + C(x, 28) + C(x, 29)).ToString, 0)
            XLSPlayerStatsConstructor2 = XLSPlayerStatsConstructor2 & Td(CInt(C(x, 33) + C(x, 35) + C(x, 37) + C(x, 38) + C(x, 39)).ToString, 0)
            XLSPlayerStatsConstructor2 = XLSPlayerStatsConstructor2 & Td(CInt(C(x, 47) + C(x, 48) + C(x, 49)).ToString, 0)
            XLSPlayerStatsConstructor2 = XLSPlayerStatsConstructor2 & Td(CInt(C(x, 50) + C(x, 150)).ToString, 0)

            'expediently (does baseball write a book on this), walks and hbp have switched positions
            XLSPlayerStatsConstructor2 = XLSPlayerStatsConstructor2 & Td(CInt(C(x, 44)).ToString, 0)
            XLSPlayerStatsConstructor2 = XLSPlayerStatsConstructor2 & Td(CInt(C(x, 30)).ToString, 0)
            XLSPlayerStatsConstructor2 = XLSPlayerStatsConstructor2 & Td(CInt(C(x, 43)).ToString, 0)
            XLSPlayerStatsConstructor2 = XLSPlayerStatsConstructor2 & Td(CInt(C(x, 32)).ToString, 0)
            XLSPlayerStatsConstructor2 = XLSPlayerStatsConstructor2 & Td(CInt(C(x, 34)).ToString, 0)
            XLSPlayerStatsConstructor2 = XLSPlayerStatsConstructor2 & Td(CInt(C(x, 36)).ToString, 0)
            XLSPlayerStatsConstructor2 = XLSPlayerStatsConstructor2 & Td(CInt(C(x, 60)).ToString, 0)
            XLSPlayerStatsConstructor2 = XLSPlayerStatsConstructor2 & Td(CInt(C(x, 61)).ToString, 0)
            XLSPlayerStatsConstructor2 = XLSPlayerStatsConstructor2 & Td(CInt(C(x, 0)).ToString, 0)
            XLSPlayerStatsConstructor2 = XLSPlayerStatsConstructor2 & Td(CInt(C(x, 1)).ToString, 0)
            XLSPlayerStatsConstructor2 = XLSPlayerStatsConstructor2 & Td(CInt(C(x, 10)).ToString, 0)
            'as is SAC
            XLSPlayerStatsConstructor2 = XLSPlayerStatsConstructor2 & Td(CInt(C(x, 45)).ToString, 0)

            ' This uses the same formula as the totals average, with row x in place of row 0.
            XLSPlayerStatsConstructor2 = XLSPlayerStatsConstructor2 & "<TD>" & Format((A(11) + A(12) + A(13) + A(14) + A(15) + A(16) + A(17) + A(18) + A(19) + A(23) + A(25) + A(27) + A(28) + A(29) + A(33) + A(35) + A(37) + A(38) + A(39) + A(47) + A(48) + A(49) + C(x, 11) + C(x, 12) + C(x, 13) + C(x, 14) + C(x, 15) + C(x, 16) + C(x, 17) + C(x, 18) + C(x, 19) + C(x, 23) + C(x, 25) + C(x, 27) + C(x, 28) + C(x, 29) + C(x, 33) + C(x, 35) + C(x, 37) + C(x, 38) + C(x, 39) + C(x, 47) + C(x, 48) + C(x, 49) + A(111) + A(112) + A(113) + A(114) + A(115) + A(116) + A(117) + A(118) + A(119) + A(123) + A(125) + A(127) + A(128) + A(129) + A(133) + A(135) + A(137) + A(138) + A(139) + A(147) + A(148) + A(149)) / (A(40) - A(44) - A(45) - A(60) - A(36) - A(65) + A(140) - A(144) - A(145) - A(160) - A(136) - A(165) + C(x, 40) - C(x, 44) - C(x, 45) - C(x, 60) - C(x, 36) - C(x, 65)), ".000") & "</TD>"
        End If

    End Function

    ''' <summary>
    ''' Reads a flat array, so C(k) here matches C(x, k) in XLSPlayerStatsConstructor2. Callers can
    ''' pass either a ready array or individual values. x is used only to switch the whole output on
    ''' or off.
    ''' </summary>
    Public Function XLSPlayerStatsConstructorGm(ByVal x As Short, ByVal ParamArray C() As Integer) As String
        'overwrites file as 14-5-13, util office. XLSPlayerStatsConstructor2 takes a lot more work
        'produces a HTML row of standard player stats for the batters in that roster of that game
        Dim B As String = ""
        Dim i As Short
        Dim stat As String = ""
        Dim count As Integer = 0

        ' When x is 0 the If below is skipped and B stays empty, so the function returns an empty
        ' string.
        XLSPlayerStatsConstructorGm = ""
        'this is the first instance of such code...
        If x <> 0 Then

            ' The summary starts with the 22-column sum, a dash, the column-40 difference and two
            ' spaces. A sum of 2 over a difference of 4 gives "2-4  ".
            B = (C(11) + C(12) + C(13) + C(14) + C(15) + C(16) + C(17) + C(18) + C(19) + C(23) + C(25) + C(27) + C(28) + C(29) + C(33) + C(35) + C(37) + C(38) + C(39) + C(47) + C(48) + C(49)).ToString & "-"
            B = B & (C(40) - C(44) - C(45) - C(60) - C(36) - C(65)).ToString & "  "
            ' Each pass picks one stat group and its label. The Select on count then decides how
            ' it prints, so the labels always appear in this fixed order.
            For i = 1 To 12
                count = 0
                stat = ""
                Select Case i
                    Case 1
                        count = (C(23) + C(25) + C(27) + C(28) + C(29))
                        stat = "DO"
                    Case 2
                        count = (C(33) + C(35) + C(37) + C(38) + C(39))
                        stat = "TR"
                    Case 3
                        count = (C(47) + C(48) + C(49))
                        stat = "HR"
                    Case 4
                        count = (C(50) + C(150))
                        stat = "RBI"
                    Case 5
                        count = C(44)
                        stat = "W"
                    Case 6
                        count = C(43)
                        stat = "K"
                    Case 7
                        count = C(32)
                        stat = "SB"
                    Case 8
                        count = C(34)
                        stat = "CS"
                    Case 9
                        count = C(36)
                        stat = "S"
                    Case 10
                        count = C(60)
                        stat = "SF"
                    Case 11
                        count = C(61)
                        stat = "DP"
                    Case 12
                        count = C(45)
                        stat = "HBP"
                End Select
                ' A zero count is left out. A count of 1 prints the bare label, and larger counts
                ' put the number first. For example, C(47)+C(48)+C(49) = 2 appends "2HR ", and
                ' C(43) = 1 appends "K ".
                Select Case count
                    Case 0
                        'nothing
                    Case 1
                        B = B & stat & " "
                    Case Else
                        B = B & count.ToString & stat & " "
                End Select
            Next

        End If
        ' The result keeps the trailing space left by the last appended label.
        XLSPlayerStatsConstructorGm = B

    End Function
End Module
