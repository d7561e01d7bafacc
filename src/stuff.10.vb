' Builds the table cells for one row of a compact per-team batting table from the counter array C,
' reading lineup positions from xmlStats and player names from xmlBB. A player's position comes
' from the starting lineup when they appear in it, and otherwise from per-position flags in C. The
' value of x picks the row type. At -1 the row is a team totals row, which also fills S through
' GetStatSeasonSoFar to compute an average. At 0 it is a single empty cell. Any other value gives
' a player row, which also appends name-and-count notes for the team into txtExtra.
Partial Module stuff

    'mini stats
    Function XLSPlayerStatsConstructorMini(ByVal Tm As Int16, ByVal m As Int16, ByVal x As Int16, ByRef txtExtra(,) As String, ParamArray C() As Integer) As String
        Dim ii As Int16
        Dim pp As String = ""
        Dim Pos As String = ""
        Dim S(400) As Integer
        ' Scans the 10 starting lineup slots (XPath positions are 1-based) for player number x,
        ' and converts that slot's POS attribute through PosByNum.
        For ii = 1 To 10
            If x = Val((xmlStats.SelectSingleNode("/STATSDATA/TEAMDATA[" & Tm & "]/STARTINGLINEUPNUMBER[" & ii & "]").InnerText.Trim)) Then
                Pos = PosByNum(CShort(Val(xmlStats.SelectSingleNode("/STATSDATA/TEAMDATA[" & Tm & "]/STARTINGLINEUPNUMBER[" & ii & "]").Attributes.ItemOf("POS").InnerText.Trim)))
                Exit For
            End If
        Next
        ' Used only when x was not in the starting lineup. Each set flag appends its code plus a
        ' space, so C(20) = 1 and C(52) = 1 give "DH C ".
        If Pos = "" Then
            If C(20) = 1 Then Pos &= "DH "
            If C(21) = 1 Then Pos &= "PH "
            If C(22) = 1 Then Pos &= "PR "
            If C(51) = 1 Then Pos &= "P "
            If C(52) = 1 Then Pos &= "C "
            If C(53) = 1 Then Pos &= "1B "
            If C(54) = 1 Then Pos &= "2B "
            If C(55) = 1 Then Pos &= "3B "
            If C(56) = 1 Then Pos &= "SS "
            If C(57) = 1 Then Pos &= "LF "
            If C(58) = 1 Then Pos &= "CF "
            If C(59) = 1 Then Pos &= "RF "
        End If

        ' Totals and empty rows show no position, even if the lookup above produced one.
        If x <= 0 Then Pos = ""

        ' Every row except m = 1 gets a non-breaking space in front of the player name.
        Dim rk As String = If((m = 1), "", "&nbsp;")
        If x = -1 Then 'totals row
            ' S is filled here before the average below reads it.
            GetStatSeasonSoFar(True, Tm, x, S)
            pp &= TdCHighlightB("Totals", "highlightgray", 2)
            pp &= TdCHighlightB(Pos, "highlightgray", 0)
            ' The first count column is C(40) minus five other counters. The same expression is
            ' used for player rows, so totals and players line up.
            pp &= TdCHighlightB(CStr(C(40) - C(44) - C(45) - C(60) - C(36) - C(65)), "highlightgray", 0)
            pp &= TdCHighlightB(CStr(C(31)), "highlightgray", 0) '1st B-teams
            'not including pinch hitters, but do include DH, PR
            pp &= TdCHighlightB(CStr(C(11) + C(12) + C(13) + C(14) + C(15) + C(16) + C(17) + C(18) + C(19) + C(23) + C(25) + C(27) + C(28) + C(29) + C(33) + C(35) + C(37) + C(38) + C(39) + C(47) + C(48) + C(49)), "highlightgray", 0) '2nd  H
            pp &= TdCHighlightB(CStr(C(50) + C(150)), "highlightgray", 0)
            pp &= TdCHighlightB(CStr(C(44)), "highlightgray", 0)
            pp &= TdCHighlightB(CStr(C(43)), "highlightgray", 0)
            ' The hit sum from C, S and the S(1xx) entries is divided by the matching count sum,
            ' then shown with three decimals. For example, 30 over 100 gives 0.3, which Format
            ' prints as ".300".
            pp &= TdCHighlightB(Format((S(11) + S(12) + S(13) + S(14) + S(15) + S(16) + S(17) + S(18) + S(19) + S(23) + S(25) + S(27) + S(28) + S(29) + S(33) + S(35) + S(37) + S(38) + S(39) + S(47) + S(48) + S(49) + C(11) + C(12) + C(13) + C(14) + C(15) + C(16) + C(17) + C(18) + C(19) + C(23) + C(25) + C(27) + C(28) + C(29) + C(33) + C(35) + C(37) + C(38) + C(39) + C(47) + C(48) + C(49) + S(111) + S(112) + S(113) + S(114) + S(115) + S(116) + S(117) + S(118) + S(119) + S(123) + S(125) + S(127) + S(128) + S(129) + S(133) + S(135) + S(137) + S(138) + S(139) + S(147) + S(148) + S(149)) / (S(40) - S(44) - S(45) - S(60) - S(36) + C(40) - C(44) - C(45) - C(60) - C(36) + S(140) - S(144) - S(145) - S(160) - S(136)), ".000"), "highlightgray", 0)
            pp &= TdCHighlightB(CStr(C(10)), "highlightgray", 0)
        ElseIf x = 0 Then 'main stat row
            ' A row for x = 0 is a single Td call, with none of the stat columns.
            pp &= Td("", 10)
        Else  'all others
            ' Shows the name as the last name, a comma, and the first letter of the first name,
            ' e.g. "Last, F".
            pp &= TdLeft(rk & xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]").Attributes.ItemOf("last").InnerText.Trim & ", " & Mid(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]").Attributes.ItemOf("first").InnerText.Trim, 1, 1), 2, 0, "left")
            pp &= Td(Pos, 0)
            pp &= Td(CStr(C(40) - C(44) - C(45) - C(60) - C(36) - C(65)), 0)
            pp &= Td(CStr(C(31)), 0) '1st B-teams
            'not including pinch hitters, but do include DH, PR
            pp &= Td(CStr(C(11) + C(12) + C(13) + C(14) + C(15) + C(16) + C(17) + C(18) + C(19) + C(23) + C(25) + C(27) + C(28) + C(29) + C(33) + C(35) + C(37) + C(38) + C(39) + C(47) + C(48) + C(49)), 0) '2nd  H
            ' Each txtExtra(Tm, k) column gathers notes for one group of counters, for use outside
            ' this function. Because the array is ByRef, the caller sees these appends. A count of
            ' exactly 1 appends "Last (n) ". A larger count appends "Last k(n) ", where k is this
            ' row's count and n adds in the S entries.
            If C(23) + C(25) + C(27) + C(28) + C(29) = 1 Then
                txtExtra(Tm, 2) = txtExtra(Tm, 2) & xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]").Attributes.ItemOf("last").InnerText.Trim & " (" & C(23) + C(25) + C(27) + C(28) + C(29) + S(23) + S(25) + S(27) + S(28) + S(29) & ") "
            End If
            If C(23) + C(25) + C(27) + C(28) + C(29) > 1 Then
                txtExtra(Tm, 2) = txtExtra(Tm, 2) & xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]").Attributes.ItemOf("last").InnerText.Trim & " " & CStr(C(23) + C(25) + C(27) + C(28) + C(29)).Trim & "(" & C(23) + C(25) + C(27) + C(28) + C(29) + S(23) + S(25) + S(27) + S(28) + S(29) + S(123) + S(125) + S(127) + S(128) + S(129) & ") "
            End If
            ' This block does the same for counters C(33) to C(39), writing to column 3.
            If C(33) + C(35) + C(37) + C(38) + C(39) = 1 Then
                txtExtra(Tm, 3) = txtExtra(Tm, 3) & xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]").Attributes.ItemOf("last").InnerText.Trim & " (" & C(33) + C(35) + C(37) + C(38) + C(39) + S(33) + S(35) + S(37) + S(38) + S(39) & ") "
            End If
            If C(33) + C(35) + C(37) + C(38) + C(39) > 1 Then
                txtExtra(Tm, 3) = txtExtra(Tm, 3) & xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]").Attributes.ItemOf("last").InnerText.Trim & " " & CStr(C(33) + C(35) + C(37) + C(38) + C(39)).Trim & "(" & C(33) + C(35) + C(37) + C(38) + C(39) + S(33) + S(35) + S(37) + S(38) + S(39) + S(133) + S(135) + S(137) + S(138) + S(139) & ") "
            End If
            ' This block does the same for C(47) to C(49), writing to column 4. Unlike the blocks
            ' above, its single-count branch also includes the S(147) to S(149) entries.
            If C(47) + C(48) + C(49) = 1 Then
                txtExtra(Tm, 4) = txtExtra(Tm, 4) & xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]").Attributes.ItemOf("last").InnerText.Trim & " (" & C(47) + C(48) + C(49) + S(47) + S(48) + S(49) + S(147) + S(148) + S(149) & ") "
            End If
            If C(47) + C(48) + C(49) > 1 Then
                txtExtra(Tm, 4) = txtExtra(Tm, 4) & xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]").Attributes.ItemOf("last").InnerText.Trim & " " & CStr(C(47) + C(48) + C(49)).Trim & "(" & C(47) + C(48) + C(49) + S(47) + S(48) + S(49) + S(147) + S(148) + S(149) & ") "
            End If
            ' The remaining blocks each track one counter: C(32) goes to column 5, C(34) to column
            ' 6, C(36) to column 7, and C(60) to column 8.
            If C(32) = 1 Then
                txtExtra(Tm, 5) = txtExtra(Tm, 5) & xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]").Attributes.ItemOf("last").InnerText.Trim & " (" & C(32) + S(32) & ") "
            End If
            If C(32) > 1 Then
                txtExtra(Tm, 5) = txtExtra(Tm, 5) & xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]").Attributes.ItemOf("last").InnerText.Trim & " " & CStr(C(32)).Trim & "(" & C(32) + S(32) & ") "
            End If
            If C(34) = 1 Then
                txtExtra(Tm, 6) = txtExtra(Tm, 6) & xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]").Attributes.ItemOf("last").InnerText.Trim & " (" & C(34) + S(34) & ") "
            End If
            If C(34) > 1 Then
                txtExtra(Tm, 6) = txtExtra(Tm, 6) & xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]").Attributes.ItemOf("last").InnerText.Trim & " " & CStr(C(34)).Trim & "(" & C(34) + S(34) & ") "
            End If
            If C(36) = 1 Then
                txtExtra(Tm, 7) = txtExtra(Tm, 7) & xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]").Attributes.ItemOf("last").InnerText.Trim & " (" & C(36) + S(36) & ") "
            End If
            If C(36) > 1 Then
                txtExtra(Tm, 7) = txtExtra(Tm, 7) & xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]").Attributes.ItemOf("last").InnerText.Trim & " " & CStr(C(36)).Trim & "(" & C(36) + S(36) & ") "
            End If
            If C(60) = 1 Then
                txtExtra(Tm, 8) = txtExtra(Tm, 8) & xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]").Attributes.ItemOf("last").InnerText.Trim & " (" & C(60) + S(60) & ") "
            End If
            If C(60) > 1 Then
                txtExtra(Tm, 8) = txtExtra(Tm, 8) & xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]").Attributes.ItemOf("last").InnerText.Trim & " " & CStr(C(60)).Trim & "(" & C(60) + S(60) & ") "
            End If
            '          RBI
            pp &= Td(CStr(C(50) + C(150)), 0)
            ' These last columns keep the same order as the totals row: C(44), C(43), then C(10).
            pp &= Td(CStr(C(44)), 0)
            pp &= Td(CStr(C(43)), 0)
            pp &= Td(CStr(C(10)), 0)
        End If

        ' Returns the cells appended by whichever branch ran.
        Return pp

    End Function

End Module
