Partial Module stuff


    ''' <summary>
    ''' Adds each tilde-ended field of CC into C. The loop ends only at the 71st tilde, so CC needs
    ''' at least 71; fields after that are ignored. With fewer, Mid reads past the end, never finds
    ''' a tilde, and b grows until Short overflows. Increments reach the caller only when C is
    ''' passed as an array, not as separate values.
    ''' </summary>
    Sub Extractor(ByVal odp As String, ByVal thr As String, ByVal p As Short, ByVal s As Short, ByVal CC As String, ParamArray C() As Integer)
        'Tildas appear in the String
        'Increment a=a+1 by one (1)
        'ODP = O or P
        'THR = L or R

        'Spit into an Array
        Dim x, b, cPos As Short
        ' Starts at -1 so the first tilde gives field index 0.
        Dim y As Short = -1
        Dim t As Short

        ' Offset t is 0 for L/O, 100 for R/O, 200 for L/P and 300 for R/P, so C must reach index
        ' 370. Any other thr or odp leaves t at 0.
        If thr = "L" Then
            If odp = "O" Then t = 0
            If odp = "P" Then t = 200
        ElseIf thr = "R" Then
            If odp = "O" Then t = 100
            If odp = "P" Then t = 300
        Else
            t = 0
        End If

        cPos = 0
        Do
            b += 1
            ' The field is the text between the previous tilde and this one. For "12~3~" the first
            ' tilde is at b=3, giving "12"; then c=3 and the next field is "3". Val of an empty
            ' field is 0.
            If Mid(CC, cPos + b, 1) = "~" Then
                y += 1
                Select Case odp
                    Case "T"
                        ' Errors count once per record with a nonzero value, not by their amount.
                        If y = 10 Then 'For E
                            If Val(Mid(CC, cPos + 1, b - 1)) <> 0 Then C(y + t) += 1
                        Else

                            C(y + t) += Val(Mid(CC, cPos + 1, b - 1)) 'Stat Total
                        End If
                    Case "O" 'For Other
                        If y > 10 And y <> 32 And y <> 34 And y <> 26 And y <> 41 And y <> 42 And y <> 46 Then 'Keep for OPp.
                            C(y + t) += Val(Mid(CC, cPos + 1, b - 1)) 'For Team, PB, Coach
                        End If
                    Case "S" 'For SAC & SF
                        ' These fields hold player numbers, so they count only when they equal p.
                        If y = 32 And p = Val(Mid(CC, cPos + 1, b - 1)) Then 'SAC
                            C(y) += 1
                        End If
                        ' SF shares slot 32 with SAC.
                        If y = 26 And p = Val(Mid(CC, cPos + 1, b - 1)) Then 'SF
                            C(32) += 1
                        End If
                        If y = 34 And p = Val(Mid(CC, cPos + 1, b - 1)) Then 'Long Hit
                            C(y) += 1
                        End If
                        If y = 24 And p = Val(Mid(CC, cPos + 1, b - 1)) Then 'Hit by Pitch
                            C(24) += 1
                        End If
                    Case "D" 'For H & HR & 2B & 3B & PA
                        If y <= 10 Then '1st Part
                            ' PA for s rises whenever field 0 is nonzero, even when it is not s.
                            If y = 0 And Val(Mid(CC, cPos + 1, b - 1)) <> 0 Then C(90 + s) += 1 'For PA
                            If s = Val(Mid(CC, cPos + 1, b - 1)) Then 'Sort the H or 2B or 3B or PA or SO
                                C(y) += 1
                                ' C(1) gains one for each nonzero slot from C(2) to C(9),
                                ' including the slot just raised. With C(2)=1 and C(4)=3, C(1)
                                ' rises by 2.
                                If y > 1 Then '2B - HR
                                    For x = 1 To 9
                                        If x <> 1 And C(x) <> 0 Then 'If H & 2B then Cancel C1 Count.
                                            C(1) += 1
                                        End If
                                    Next
                                End If
                                If y = 0 Then C(100 + s) += 1 'For AB If Out
                                If y >= 1 And y <= 9 Then C(200 + s) += 1 'Offense for TH and RH so AB-H, AB-2B, AB-3B, or H
                                If y = 10 Then C(300 + s) += 1
                            End If
                        Else
                            ' Counts only when s is 2 and the field is 1.
                            If y = 24 And (s = 1 Or s = 2) Then '2B-3B-HR-AB0
                                If Val(Mid(CC, cPos + 1, b - 1)) = 1 And s = 2 Then
                                    C(y) += 1
                                End If
                            End If
                            'PO Totals
                            'SACHKERROR
                            If y = 42 And (s = 1 Or s = 2) Then
                                If Val(Mid(CC, cPos + 1, b - 1)) = 1 And s = 2 Then
                                    C(y) += 1
                                End If
                            End If
                        End If
                    ' Field 0 and fields 24, 26, 32 and 34 count once when nonzero; SF goes into t
                    ' + 32. All other fields are summed.
                    Case "P" 'Pitching
                        If y = 0 Then
                            If Val(Mid(CC, cPos + 1, b - 1)) <> 0 Then C(t + y) += 1 'If y = 0 Then IP Outs are coming in.
                        ElseIf y = 32 And Val(Mid(CC, cPos + 1, b - 1)) <> 0 Then
                            C(t + y) += 1
                        ElseIf y = 26 And Val(Mid(CC, cPos + 1, b - 1)) <> 0 Then
                            C(t + 32) += 1
                        ElseIf y = 34 And Val(Mid(CC, cPos + 1, b - 1)) <> 0 Then
                            C(t + y) += 1
                        ElseIf y = 24 And Val(Mid(CC, cPos + 1, b - 1)) <> 0 Then
                            C(t + y) += 1
                        Else
                            C(t + y) += Val(Mid(CC, cPos + 1, b - 1))
                        End If


                End Select
                ' c moves to the tilde just read, and b restarts the next field.
                cPos = cPos + b
                b = 0
            End If
        Loop Until y = 70
    End Sub
    ''' <summary>
    ''' Same walk as Extractor, but into the per-player row C(p, ...), whose second index must reach
    ''' 370. C is an array, so updates reach the caller despite ByVal.
    ''' </summary>
    Sub Extractor2(ByVal odp As String, ByVal thr As String, ByVal p As Short, ByVal s As Short, ByVal CC As String, ByVal C(,) As Integer) 'aces
        'Tildas appear in the String
        'Increment a=a+1 by one (1)
        'ODP = O or P
        'THR = L or R

        'Spit into an Array
        Dim x, b, cPos As Short
        Dim y As Short = -1
        Dim t As Short

        If thr = "L" Then
            If odp = "O" Then t = 0
            If odp = "P" Then t = 200
        ElseIf thr = "R" Then
            If odp = "O" Then t = 100
            If odp = "P" Then t = 300
        Else
            t = 0
        End If

        cPos = 0
        Do
            b += 1
            If Mid(CC, cPos + b, 1) = "~" Then
                y += 1
                Select Case odp
                    Case "T"
                        If y = 10 Then 'For E
                            If Val(Mid(CC, cPos + 1, b - 1)) <> 0 Then C(p, y + t) += 1
                        Else

                            C(p, y + t) += Val(Mid(CC, cPos + 1, b - 1)) 'Stat Total
                        End If
                    Case "O" 'For Other
                        ' Unlike Extractor, 31 is also excluded here.
                        If y > 10 And y <> 31 And y <> 32 And y <> 34 And y <> 26 And y <> 41 And y <> 42 And y <> 46 Then 'Keep for OPp.
                            C(p, y + t) += Val(Mid(CC, cPos + 1, b - 1)) 'For Team, PB, Coach
                        End If
                    Case "S" 'For SAC & SF
                        ' Each S field names a player, so the row is switched to that number. The
                        ' reassignment does not reach the caller because p is ByVal.
                        p = Val(Mid(CC, cPos + 1, b - 1))
                        If y = 32 Then 'SAC
                            C(p, y) += 1
                        End If
                        If y = 26 Then 'SF
                            C(p, 32) += 1
                        End If
                        If y = 34 Then 'Long Hit
                            C(p, y) += 1
                        End If
                    Case "D" 'For H & HR & 2B & 3B & PA
                        If y <= 10 Then '1st Part
                            If y = 0 And Val(Mid(CC, cPos + 1, b - 1)) <> 0 Then C(p, 90 + s) += 1 'For PA
                            If s = Val(Mid(CC, cPos + 1, b - 1)) Then 'Sort the H or 2B or 3B or PA or SO
                                C(p, y) += 1
                                If y > 1 Then '2B - HR
                                    For x = 1 To 9
                                        If x <> 1 And C(p, x) <> 0 Then 'If H & 2B then Cancel C1 Count.
                                            C(p, 1) += 1
                                        End If
                                    Next
                                End If
                                If y = 0 Then C(p, 100 + s) += 1 'For AB If Out
                                ' When field 0 equals s and both are zero, C(p, 90 + s) is raised
                                ' here, since the nonzero check above does not raise it.
                                If y = 0 And s = 0 Then C(p, 90 + s) += 1 'For AB If Out
                                If y >= 1 And y <= 9 Then C(p, 200 + s) += 1 'Offense for TH and RH so AB-H, AB-2B, AB-3B, or H
                                If y = 10 Then
                                    C(p, 300 + s) += 1
                                End If
                            End If
                        Else
                            'PO Totals
                            'SACHKERROR
                            If y = 42 And (s = 1 Or s = 2) Then
                                If Val(Mid(CC, cPos + 1, b - 1)) = 1 And s = 2 Then
                                    C(p, y) += 1
                                End If
                            End If
                        End If
                    Case "P" 'Pitching
                        ' Only field 0 counts once; every other pitching field is summed.
                        If y = 0 Then
                            If Val(Mid(CC, cPos + 1, b - 1)) <> 0 Then C(p, t + y) += 1 'If y = 0 Then IP Outs are coming in.
                        Else
                            C(p, t + y) += Val(Mid(CC, cPos + 1, b - 1))
                        End If


                End Select
                cPos = cPos + b
                b = 0
            End If
        Loop Until y = 70
    End Sub




    ''' <summary>
    ''' Counts occurrences of ch. "1~2~3" gives 5 - 3 = 2.
    ''' </summary>
    Function TildaCount(ByVal s As String, Optional ByVal ch As Char = "~") As Short
        ' Add charcount (boat) to total of characters minus total without ch
        TildaCount = Len(s) - Len(Replace(s, ch, ""))
    End Function


    Function TildaParser(ByVal CC As String, ByVal cMax As Short, Optional ByVal exTract As Short = 0) As String 'You need max too.
        Dim stringSplit As String() = {"~"}
        Dim MyArray() As String
        ' None keeps empty entries, so "1~~3" has "" as field 1 and indexes line up with tilde
        ' positions.
        MyArray = CC.Split(stringSplit, StringSplitOptions.None)
        'send back that element of the array
        Try
            ' exTract is 0-based. An out-of-range or negative index returns "0". Only this lookup
            ' is inside the Try.
            TildaParser = MyArray(exTract)
        Catch ex As Exception
            TildaParser = "0"
        End Try
        Return TildaParser
    End Function

    ''' <summary>
    ''' Builds the cells for one box-score row. x = 0 makes the team totals row; m = 1 drops the
    ''' name indent. Tm and x are used as 1-based XPath positions.
    ''' </summary>
    Function XLSPlayerStatsConstructor(ByVal Tm As Short, ByVal m As Short, ByVal x As Short, ByVal ParamArray C() As Integer) As String
        'Create a String with the Player
        Dim z As Short
        Dim y As String
        Dim w As String = ""
        Dim ps As String
        ps = ""
        Dim EE(400) As Integer
        Dim p As Short = 0
        ' Only lineup entries 1 to 10 are checked. A starter takes the position from the POS
        ' attribute. If a node is missing, SelectSingleNode returns Nothing and .InnerText throws.
        For z = 1 To 10
            If x = Val(xmlStats.SelectSingleNode("/STATSDATA/TEAMDATA[" & Tm & "]/STARTINGLINEUPNUMBER[" & z & "]").InnerText.Trim) Then
                ps = PosByNum(Val(xmlStats.SelectSingleNode("/STATSDATA/TEAMDATA[" & Tm & "]/STARTINGLINEUPNUMBER[" & z & "]").Attributes("POS").InnerText.Trim))
                Exit For
            End If
        Next
        ' For a non-starter, each flag equal to exactly 1 adds its code plus a space, so PH and LF
        ' give "PH LF ".
        If ps = "" Then 'IF NOT
            If C(20) = 1 Then ps = ps & "DH "      'either way DH
            If C(21) = 1 Then ps = ps & "PH "      'One time PH or PR playing position based by the DMPos.
            If C(22) = 1 Then ps = ps & "PR "
            If C(51) = 1 Then ps = ps & "P "
            If C(52) = 1 Then ps = ps & "C "
            If C(53) = 1 Then ps = ps & "1B "
            If C(54) = 1 Then ps = ps & "2B "
            If C(55) = 1 Then ps = ps & "3B "
            If C(56) = 1 Then ps = ps & "SS "
            If C(57) = 1 Then ps = ps & "LF "
            If C(58) = 1 Then ps = ps & "CF "
            If C(59) = 1 Then ps = ps & "RF "
        End If
        'WHAT IF TEAM TOTALS
        If x = 0 Then ps = ""
        If m = 1 Then w = "" Else w = "&nbsp;"
        If x = 0 Then 'Team Totals
            GetStatSeasonSoFar(True, Tm, 0, EE)

            y = y & TdCHighlightB("Totals", "highlightgray", 2)
            y = y & TdCHighlightB(ps, "highlightgray", 0)
            ' AB column: C(40) minus slots 44, 45, 60, 36 and 65.
            y = y & TdCHighlightB((C(40) - C(44) - C(45) - C(60) - C(36) - C(65)).ToString, "highlightgray", 0)
            y = y & TdCHighlightB(C(31).ToString, "highlightgray", 0)
            y = y & TdCHighlightB((C(11) + C(12) + C(13) + C(14) + C(15) + C(16) + C(17) + C(18) + C(19) + C(23) + C(25) + C(27) + C(28) + C(29) + C(33) + C(35) + C(37) + C(38) + C(39) + C(47) + C(48) + C(49)).ToString, "highlightgray", 0)
            y = y & TdCHighlightB((C(23) + C(25) + C(27) + C(28) + C(29)).ToString, "highlightgray", 0)
            y = y & TdCHighlightB((C(33) + C(35) + C(37) + C(38) + C(39)).ToString, "highlightgray", 0)
            y = y & TdCHighlightB((C(47) + C(48) + C(49)).ToString, "highlightgray", 0)
            y = y & TdCHighlightB((C(50) + C(150)).ToString, "highlightgray", 0)
            y = y & TdCHighlightB(C(44).ToString, "highlightgray", 0)
            y = y & TdCHighlightB(C(30).ToString, "highlightgray", 0)
            y = y & TdCHighlightB(C(43).ToString, "highlightgray", 0)
            y = y & TdCHighlightB(C(32).ToString, "highlightgray", 0)
            y = y & TdCHighlightB(C(34).ToString, "highlightgray", 0)
            y = y & TdCHighlightB(C(36).ToString, "highlightgray", 0)
            y = y & TdCHighlightB(C(60).ToString, "highlightgray", 0) 'GIDP
            y = y & TdCHighlightB(C(61).ToString, "highlightgray", 0)
            y = y & TdCHighlightB(C(0).ToString, "highlightgray", 0)
            y = y & TdCHighlightB(C(1).ToString, "highlightgray", 0)
            y = y & TdCHighlightB(C(10).ToString, "highlightgray", 0)
            y = y & TdCHighlightB(C(45).ToString, "highlightgray", 0)
            'Add the Mathematics with the EE() Array In terms of A.V(Real)=R.V(Real)

            y = y & TdCHighlightB(Format(((EE(11) + EE(12) + EE(13) + EE(14) + EE(15) + EE(16) + EE(17) + EE(18) + EE(19) + EE(23) + EE(25) + EE(27) + EE(28) + EE(29) + EE(33) + EE(35) + EE(37) + EE(38) + EE(39) + EE(47) + EE(48) + EE(49) + C(11) + C(12) + C(13) + C(14) + C(15) + C(16) + C(17) + C(18) + C(19) + C(23) + C(25) + C(27) + C(28) + C(29) + C(33) + C(35) + C(37) + C(38) + C(39) + C(47) + C(48) + C(49) + EE(111) + EE(112) + EE(113) + EE(114) + EE(115) + EE(116) + EE(117) + EE(118) + EE(119) + EE(123) + EE(125) + EE(127) + EE(128) + EE(129) + EE(133) + EE(135) + EE(137) + EE(138) + EE(139) + EE(147) + EE(148) + EE(149)) / (EE(40) - EE(44) - EE(45) - EE(60) - EE(36) + C(40) - C(44) - C(45) - C(60) - C(36) + EE(140) - EE(144) - EE(145) - EE(160) - EE(136))), ".000"), "highlightgray", 0)
        Else

            ' Shows "Last, F" using only the first initial, prefixed by w.
            y = y & TdLeft(w & xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]").Attributes("last").InnerText.Trim + ", " + Mid(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]").Attributes("first").InnerText.Trim, 1, 1), 2, 0, "left")
            y = y & Td(ps, 0)
            y = y & Td((C(40) - C(44) - C(45) - C(60) - C(36) - C(65)).ToString, 0)
            y = y & Td(C(31).ToString, 0)
            y = y & Td((C(11) + C(12) + C(13) + C(14) + C(15) + C(16) + C(17) + C(18) + C(19) + C(23) + C(25) + C(27) + C(28) + C(29) + C(33) + C(35) + C(37) + C(38) + C(39) + C(47) + C(48) + C(49)).ToString, 0)
            y = y & Td((C(23) + C(25) + C(27) + C(28) + C(29)).ToString, 0)
            y = y & Td((C(33) + C(35) + C(37) + C(38) + C(39)).ToString, 0)
            y = y & Td((C(47) + C(48) + C(49)).ToString, 0)
            y = y & Td((C(50) + C(150)).ToString, 0)
            y = y & Td(C(44).ToString, 0)
            y = y & Td(C(30).ToString, 0)
            y = y & Td(C(43).ToString, 0)
            y = y & Td(C(32).ToString, 0)
            y = y & Td(C(34).ToString, 0)
            y = y & Td(C(36).ToString, 0)
            y = y & Td(C(60).ToString, 0)
            y = y & Td(C(61).ToString, 0)
            y = y & Td(C(0).ToString, 0)
            y = y & Td(C(1).ToString, 0)
            y = y & Td(C(10).ToString, 0)
            y = y & Td(C(45).ToString, 0)
        End If
        'THIS IS THE CONSTRUCTOR
        Return y
    End Function


End Module
