' Builds HTML table cells for one line of a player stats table and finds a player's slot in the
' game stats XML. XLSPlayerStatsConstructorMini2 labels the player's position from the team's
' starting lineup in xmlStats and the position flags in the count matrix C. It gets season-so-far
' counts into a local array through GetStatSeasonSoFar. It then emits cells from C plus one ratio
' that combines the season and this game. For ordinary players it also appends short entries to
' the caller's txtExtra lists, so the order of calls sets the order of names in those lists.
' FindPlayer100Game maps a player number to its 1-based position in a team's PLAYERS list.
Option Strict Off
Option Explicit On
Partial Module stuff
	
	''' <summary>
	''' Returns the joined cell markup for one row. x = -1 gives a highlighted totals row, x = 0 a
	''' single blank cell, and a positive x a row for the PLAYER at that 1-based position in xmlBB.
	''' C is indexed by x and a column number. This function only appends to txtExtra(Tm, k) and
	''' never clears it, so clearing between teams is left to the caller.
	''' </summary>
	Public Function XLSPlayerStatsConstructorMini2(ByVal Tm As Short, ByVal m As Short, ByVal x As Short, ByRef txtExtra As String(,), ByVal C(,) As Integer) As String
		Dim sn As Short
        Dim playerName As String
        Dim t As String = ""
        Dim turnText As String = ""
        Dim PosSeas(), xx As Integer
		' Covers indexes 0 to 400. The reads below pair stat column n with PosSeas(n) and also
		' with PosSeas(n + 100); the highest index read is 161.
		ReDim PosSeas(400)
		playerName = ""
		' Scans lineup slots 1 to 10 by XPath position. Unless x matches earlier, all ten
		' STARTINGLINEUPNUMBER nodes must exist, because a missing node returns Nothing and
		' .InnerText then fails.
		For sn = 1 To 10
			If x = Val([Global].xmlStats.SelectSingleNode("/STATSDATA/TEAMDATA[" & Tm & "]/STARTINGLINEUPNUMBER[" & sn & "]").InnerText.Trim) Then
				' A starter's first position comes from the slot's POS attribute through PosByNum.
				' The lines below add each other flagged fielding position whose text is not
				' already present as a substring, each with a leading space, so "SS" with C(x, 54)
				' = 1 becomes "SS 2B".
				turnText = PosByNum(Val([Global].xmlStats.SelectSingleNode("/STATSDATA/TEAMDATA[" & Tm & "]/STARTINGLINEUPNUMBER[" & sn & "]").Attributes("POS").InnerText.Trim))
				If C(x, 51) = 1 And InStr(turnText, "P") < 1 Then turnText = turnText & " P"
				If C(x, 52) = 1 And InStr(turnText, "C") < 1 Then turnText = turnText & " C"
				If C(x, 53) = 1 And InStr(turnText, "1B") < 1 Then turnText = turnText & " 1B"
				If C(x, 54) = 1 And InStr(turnText, "2B") < 1 Then turnText = turnText & " 2B"
				If C(x, 55) = 1 And InStr(turnText, "3B") < 1 Then turnText = turnText & " 3B"
				If C(x, 56) = 1 And InStr(turnText, "SS") < 1 Then turnText = turnText & " SS"
				If C(x, 57) = 1 And InStr(turnText, "LF") < 1 Then turnText = turnText & " LF"
				If C(x, 58) = 1 And InStr(turnText, "CF") < 1 Then turnText = turnText & " CF"
				If C(x, 59) = 1 And InStr(turnText, "RF") < 1 Then turnText = turnText & " RF"
				' Stops at the first matching slot, so a repeated lineup number uses only the
				' earlier slot's POS.
				Exit For
			End If
		Next
		' Non-starters are labelled from flags in the order PH, PR, DH, then fielding positions,
		' each with a trailing space. A player flagged in columns 22 and 57 therefore reads "PR LF
		' ".
		If turnText = "" Then
            If C(x, 21) = 1 Then turnText = turnText & "PH "
            If C(x, 22) = 1 Then turnText = turnText & "PR "
            If C(x, 20) = 1 Then turnText = turnText & "DH "
            If C(x, 51) = 1 Then turnText = turnText & "P "
            If C(x, 52) = 1 Then turnText = turnText & "C "
            If C(x, 53) = 1 Then turnText = turnText & "1B "
            If C(x, 54) = 1 Then turnText = turnText & "2B "
            If C(x, 55) = 1 Then turnText = turnText & "3B "
            If C(x, 56) = 1 Then turnText = turnText & "SS "
            If C(x, 57) = 1 Then turnText = turnText & "LF "
            If C(x, 58) = 1 Then turnText = turnText & "CF "
            If C(x, 59) = 1 Then turnText = turnText & "RF "
        End If
        ' Totals and blank rows show no position text, even if a lineup slot or flag matched.
        If x <= 0 Then turnText = ""
        ' Only player rows use this prefix in the name cell; m = 1 leaves the name unindented.
        If m = 1 Then playerName = "" Else playerName = "&nbsp;"
		If x = -1 Then
			' Putting True in parentheses passes a copy, so GetStatSeasonSoFar cannot change it
			' even through a ByRef parameter.
			GetStatSeasonSoFar((True), Tm, x, PosSeas)
			t = t & TdCHighlightB("Totals", "whitesmoke", 2)
			t = t & TdCHighlightB(turnText, "whitesmoke")
			' This is the same count as the player row: column 40 minus columns 44, 45, 60, 36 and
			' 65.
			t = t & TdCHighlightB((C(x, 40) - C(x, 44) - C(x, 45) - C(x, 60) - C(x, 36) - C(x, 65)).ToString, "whitesmoke")
            t = t & TdCHighlightB(C(x, 31).ToString, "whitesmoke")
            t = t & TdCHighlightB((C(x, 11) + C(x, 12) + C(x, 13) + C(x, 14) + C(x, 15) + _
                  C(x, 16) + C(x, 17) + C(x, 18) + C(x, 19) + C(x, 23) + _
                  C(x, 25) + C(x, 27) + C(x, 28) + C(x, 29) + C(x, 33) + _
                  C(x, 35) + C(x, 37) + C(x, 38) + C(x, 39) + C(x, 47) + _
                  C(x, 48) + C(x, 49)).ToString, "whitesmoke")
            t = t & TdCHighlightB((C(x, 50) + C(x, 150)).ToString, "whitesmoke")
            t = t & TdCHighlightB(C(x, 44).ToString, "whitesmoke")
            t = t & TdCHighlightB(C(x, 43).ToString, "whitesmoke")
            ' Unlike the other cells this one is a bare TD without the whitesmoke highlight. The
            ' numerator sums the 22 listed columns over this game, PosSeas and its +100 block. The
            ' denominator is the column-40 difference for the same three sources, without the
            ' column-65 term. Because "/" on integers yields a Double, a zero denominator does not
            ' throw. For example, 30 + 2 over 100 + 4 gives 0.3077, which formats as ".308" with
            ' no leading zero.
            t = t & "<TD>" & Format(((PosSeas(11) + PosSeas(12) + PosSeas(13) + PosSeas(14) + PosSeas(15) + _
                  PosSeas(16) + PosSeas(17) + PosSeas(18) + PosSeas(19) + PosSeas(23) + _
                  PosSeas(25) + PosSeas(27) + PosSeas(28) + PosSeas(29) + PosSeas(33) + PosSeas(35) + PosSeas(37) + _
                  PosSeas(38) + PosSeas(39) + PosSeas(47) + PosSeas(48) + PosSeas(49) + _
                  C(x, 11) + C(x, 12) + C(x, 13) + C(x, 14) + C(x, 15) + _
                  C(x, 16) + C(x, 17) + C(x, 18) + C(x, 19) + C(x, 23) + _
                  C(x, 25) + C(x, 27) + C(x, 28) + C(x, 29) + C(x, 33) + C(x, 35) + C(x, 37) + _
                  C(x, 38) + C(x, 39) + C(x, 47) + C(x, 48) + C(x, 49) + _
                  PosSeas(111) + PosSeas(112) + PosSeas(113) + PosSeas(114) + PosSeas(115) + _
                  PosSeas(116) + PosSeas(117) + PosSeas(118) + PosSeas(119) + PosSeas(123) + _
                  PosSeas(125) + PosSeas(127) + PosSeas(128) + PosSeas(129) + PosSeas(133) + PosSeas(135) + PosSeas(137) + _
                  PosSeas(138) + PosSeas(139) + PosSeas(147) + PosSeas(148) + PosSeas(149)) / _
                  (PosSeas(40) - PosSeas(44) - PosSeas(45) - PosSeas(60) - PosSeas(36) + _
                  PosSeas(140) - PosSeas(144) - PosSeas(145) - PosSeas(160) - PosSeas(136) + _
                  C(x, 40) - C(x, 44) - C(x, 45) - C(x, 60) - C(x, 36))), ".000") & "</TD>"
            t = t & TdCHighlightB(C(x, 10).ToString, "whitesmoke")
        ElseIf x = 0 Then
			' The blank row is a single Td call carrying 11, in place of the ten cell calls made
			' by the other branches.
			t = t & Td("", 11)
		Else 
			' False selects the per-player season counts, in contrast with the totals call above.
			GetStatSeasonSoFar((False), Tm, x, PosSeas)
			' The name cell reads "Last, F", built from the PLAYER element's last attribute and
			' the first character of first, after the optional "&nbsp;" prefix.
			t = t & TdLeft(playerName & [Global].xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]").Attributes("last").InnerText.Trim & ", " & Mid([Global].xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]").Attributes("first").InnerText.Trim, 1, 1), 2)
            t = t & Td(turnText)
            ' Computed once and kept in xx, whereas the totals row computes the same value inline.
            xx = C(x, 40) - C(x, 44) - C(x, 45) - C(x, 60) - C(x, 36) - C(x, 65)
            t = t & Td(xx.ToString)
            t = t & Td(C(x, 31).ToString)
            t = t & Td((C(x, 11) + C(x, 12) + C(x, 13) + C(x, 14) + C(x, 15) + C(x, 16) + C(x, 17) + C(x, 18) + C(x, 19) + C(x, 23) + C(x, 25) + C(x, 27) + C(x, 28) + C(x, 29) + C(x, 33) + C(x, 35) + C(x, 37) + C(x, 38) + C(x, 39) + C(x, 47) + C(x, 48) + C(x, 49)).ToString)

            ' Each pair of lines below adds this player to one txtExtra(Tm, k) list when the game
            ' count for that column group is positive. A count of 1 writes "Last (T) " and a
            ' larger count writes "Last N(T) ", where T adds the season entries to the game count.
            ' For example, C(x, 23) = 2 with season entries summing to 5 writes "Last 2(7) ". A
            ' zero or negative count writes nothing, and slot 10 is never written here.
            If C(x, 23) + C(x, 25) + C(x, 27) + C(x, 28) + C(x, 29) = 1 Then txtExtra(Tm, 2) = txtExtra(Tm, 2) & xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]").Attributes("last").InnerText.Trim & " (" & (C(x, 23) + C(x, 25) + C(x, 27) + C(x, 28) + C(x, 29) + PosSeas(23) + PosSeas(25) + PosSeas(27) + PosSeas(28) + PosSeas(29) + PosSeas(123) + PosSeas(125) + PosSeas(127) + PosSeas(128) + PosSeas(129)).ToString & ") "
            If C(x, 23) + C(x, 25) + C(x, 27) + C(x, 28) + C(x, 29) > 1 Then txtExtra(Tm, 2) = txtExtra(Tm, 2) & xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]").Attributes("last").InnerText.Trim & " " & (C(x, 23) + C(x, 25) + C(x, 27) + C(x, 28) + C(x, 29)).ToString.Trim() & "(" & (C(x, 23) + C(x, 25) + C(x, 27) + C(x, 28) + C(x, 29) + PosSeas(23) + PosSeas(25) + PosSeas(27) + PosSeas(28) + PosSeas(29) + PosSeas(123) + PosSeas(125) + PosSeas(127) + PosSeas(128) + PosSeas(129)).ToString & ") "
            If C(x, 33) + C(x, 35) + C(x, 37) + C(x, 38) + C(x, 39) = 1 Then txtExtra(Tm, 3) = txtExtra(Tm, 3) & xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]").Attributes("last").InnerText.Trim & " (" & (C(x, 33) + C(x, 35) + C(x, 37) + C(x, 38) + C(x, 39) + PosSeas(33) + PosSeas(35) + PosSeas(37) + PosSeas(38) + PosSeas(39) + PosSeas(133) + PosSeas(135) + PosSeas(137) + PosSeas(138) + PosSeas(139)).ToString & ") "
            If C(x, 33) + C(x, 35) + C(x, 37) + C(x, 38) + C(x, 39) > 1 Then txtExtra(Tm, 3) = txtExtra(Tm, 3) & xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]").Attributes("last").InnerText.Trim & " " & (C(x, 33) + C(x, 35) + C(x, 37) + C(x, 38) + C(x, 39)).ToString.Trim() & "(" & (C(x, 33) + C(x, 35) + C(x, 37) + C(x, 38) + C(x, 39) + PosSeas(33) + PosSeas(35) + PosSeas(37) + PosSeas(38) + PosSeas(39) + PosSeas(133) + PosSeas(135) + PosSeas(137) + PosSeas(138) + PosSeas(139)).ToString & ") "

            ' This group covers columns 47 to 49, so its total uses entries 147 to 149 as well as
            ' 47 to 49.
            If C(x, 47) + C(x, 48) + C(x, 49) = 1 Then txtExtra(Tm, 4) = txtExtra(Tm, 4) & xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]").Attributes("last").InnerText.Trim & " (" & (C(x, 47) + C(x, 48) + C(x, 49) + PosSeas(47) + PosSeas(48) + PosSeas(49) + PosSeas(147) + PosSeas(148) + PosSeas(149)).ToString & ") "
            If C(x, 47) + C(x, 48) + C(x, 49) > 1 Then txtExtra(Tm, 4) = txtExtra(Tm, 4) & xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]").Attributes("last").InnerText.Trim & " " & (C(x, 47) + C(x, 48) + C(x, 49)).ToString.Trim() & "(" & (C(x, 47) + C(x, 48) + C(x, 49) + PosSeas(47) + PosSeas(48) + PosSeas(49) + PosSeas(147) + PosSeas(148) + PosSeas(149)).ToString & ") "

            ' For columns 32 and 34 the total adds only the PosSeas entry at the same index, with
            ' no +100 entry, unlike columns 36, 60, 45 and 61 below.
            If C(x, 32) = 1 Then txtExtra(Tm, 5) = txtExtra(Tm, 5) & xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]").Attributes("last").InnerText.Trim & " (" & (C(x, 32) + PosSeas(32)).ToString & ") "
            If C(x, 32) > 1 Then txtExtra(Tm, 5) = txtExtra(Tm, 5) & xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]").Attributes("last").InnerText.Trim & " " & C(x, 32).ToString.Trim() & "(" & (C(x, 32) + PosSeas(32)).ToString & ") "

            If C(x, 34) = 1 Then txtExtra(Tm, 6) = txtExtra(Tm, 6) & xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]").Attributes("last").InnerText.Trim & " (" & (C(x, 34) + PosSeas(34)).ToString & ") "
            If C(x, 34) > 1 Then txtExtra(Tm, 6) = txtExtra(Tm, 6) & xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]").Attributes("last").InnerText.Trim & " " & C(x, 34).ToString.Trim() & "(" & (C(x, 34) + PosSeas(34)).ToString & ") "

            If C(x, 36) = 1 Then txtExtra(Tm, 7) = txtExtra(Tm, 7) & xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]").Attributes("last").InnerText.Trim & " (" & (C(x, 36) + PosSeas(36) + PosSeas(136)).ToString & ") "
            If C(x, 36) > 1 Then txtExtra(Tm, 7) = txtExtra(Tm, 7) & xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]").Attributes("last").InnerText.Trim & " " & C(x, 36).ToString.Trim() & "(" & (C(x, 36) + PosSeas(36) + PosSeas(136)).ToString & ") "

            If C(x, 60) = 1 Then txtExtra(Tm, 8) = txtExtra(Tm, 8) & xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]").Attributes("last").InnerText.Trim & " (" & (C(x, 60) + PosSeas(60) + PosSeas(160)).ToString & ") "
            If C(x, 60) > 1 Then txtExtra(Tm, 8) = txtExtra(Tm, 8) & xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]").Attributes("last").InnerText.Trim & " " & C(x, 60).ToString.Trim() & "(" & (C(x, 60) + PosSeas(60) + PosSeas(160)).ToString & ") "

            If C(x, 45) = 1 Then txtExtra(Tm, 9) = txtExtra(Tm, 9) & xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]").Attributes("last").InnerText.Trim & " (" & (C(x, 45) + PosSeas(45) + PosSeas(145)).ToString & ") "
            If C(x, 45) > 1 Then txtExtra(Tm, 9) = txtExtra(Tm, 9) & xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]").Attributes("last").InnerText.Trim & " " & C(x, 45).ToString.Trim() & "(" & (C(x, 45) + PosSeas(45) + PosSeas(145)).ToString & ") "

            ' Column 61 goes to slot 11, skipping slot 10.
            If C(x, 61) = 1 Then txtExtra(Tm, 11) = txtExtra(Tm, 11) & xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]").Attributes("last").InnerText.Trim & " (" & (C(x, 61) + PosSeas(61) + PosSeas(161)).ToString & ") "
            If C(x, 61) > 1 Then txtExtra(Tm, 11) = txtExtra(Tm, 11) & xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]").Attributes("last").InnerText.Trim & " " & C(x, 61).ToString.Trim() & "(" & (C(x, 61) + PosSeas(61) + PosSeas(161)).ToString & ") "

            ' Column 150 of the game matrix is added to column 50 here, the only place C is read
            ' above index 65.
            t = t & Td((C(x, 50) + C(x, 150)).ToString)
            t = t & Td(C(x, 44).ToString)
            t = t & Td(C(x, 43).ToString)
            t = t & Td(Format(((PosSeas(11) + PosSeas(12) + PosSeas(13) + PosSeas(14) + PosSeas(15) + _
                  PosSeas(16) + PosSeas(17) + PosSeas(18) + PosSeas(19) + PosSeas(23) + _
                  PosSeas(25) + PosSeas(27) + PosSeas(28) + PosSeas(29) + PosSeas(33) + PosSeas(35) + PosSeas(37) + _
                  PosSeas(38) + PosSeas(39) + PosSeas(47) + PosSeas(48) + PosSeas(49) + _
                  C(x, 11) + C(x, 12) + C(x, 13) + C(x, 14) + C(x, 15) + _
                  C(x, 16) + C(x, 17) + C(x, 18) + C(x, 19) + C(x, 23) + _
                  C(x, 25) + C(x, 27) + C(x, 28) + C(x, 29) + C(x, 33) + C(x, 35) + C(x, 37) + _
                  C(x, 38) + C(x, 39) + C(x, 47) + C(x, 48) + C(x, 49) + _
                  PosSeas(111) + PosSeas(112) + PosSeas(113) + PosSeas(114) + PosSeas(115) + _
                  PosSeas(116) + PosSeas(117) + PosSeas(118) + PosSeas(119) + PosSeas(123) + _
                  PosSeas(125) + PosSeas(127) + PosSeas(128) + PosSeas(129) + PosSeas(133) + PosSeas(135) + PosSeas(137) + _
                  PosSeas(138) + PosSeas(139) + PosSeas(147) + PosSeas(148) + PosSeas(149)) / _
                  (PosSeas(40) - PosSeas(44) - PosSeas(45) - PosSeas(60) - PosSeas(36) + _
                  PosSeas(140) - PosSeas(144) - PosSeas(145) - PosSeas(160) - PosSeas(136) + _
                  C(x, 40) - C(x, 44) - C(x, 45) - C(x, 60) - C(x, 36))), ".000"))
            t = t & Td(C(x, 10).ToString)
        End If
        Return t
    End Function
    ''' <summary>
    ''' Returns the first 1-based PLAYERS position under team Tm whose text equals p numerically,
    ''' searching positions 1 to Val(Dressed). It returns 0 when nothing matches, or when Dressed is
    ''' zero or non-numeric, because Val then gives 0 and the loop never runs.
    ''' </summary>
    Public Function FindPlayer100Game(Tm As Short, p As Short) As Short
        For xx As Short = 1 To CShort(Val(Dressed))
            Dim y As Xml.XmlElement = xmlStats.SelectSingleNode("/STATSDATA/TEAMDATA[" & (Tm) & "]/PLAYERS[" & xx & "]")
            ' A position past the end of the list returns Nothing and is skipped rather than
            ' ending the search, so every position up to Dressed is tried.
            If y IsNot Nothing AndAlso p = Val(y.InnerText.Trim) Then
                Return xx
            End If
        Next
        Return 0
    End Function
End Module
