' Builds HTML header and row markup for league leaders from a per-player stats matrix, plus a
' random integer helper and a routine that queues play-by-play pieces. The two leader builders
' each run once for team indices 1–40 and once for 41–80, skipping a group whose summed TmGames is
' zero. For each category they fill a Single key array indexed by player number, sort a cloned
' player-number array alongside it with Array.Sort, and fetch names from the matching STATS
' element of xmlBB. Stats column 401 holds each player's team index, which places the player in a
' group and selects the TmGames entry used for qualification. Cells are gathered per output row in
' string arrays and emitted only after every category has run.
Partial Module stuff
    ''' <summary>
    ''' Returns the top 15 per team group in six pitching categories. ERA and WHIP rank ascending
    ''' with 9999 as the unranked key. Wins, losses, saves and strikeouts rank descending with 0 as
    ''' the unranked key. With qulif True, a pitcher whose innings (column 70 over 3) fall below his
    ''' team's TmGames count drops out of ERA and WHIP only.
    ''' </summary>
    Function DisplayLdPitching1(ByVal pb As System.Windows.Forms.ToolStripProgressBar, ByVal qulif As Boolean, ByVal Stats(,) As Short, ByVal TmGames() As Short) As String

        ' Holds playerorder(p) = p and is cloned before every sort, so the identity order survives
        ' for the next category; entry 0 stays 0.
        Dim playerorder() As Short = New Short([Global].PlayerLast) {}

        Dim i, j, k As Short 'loop counters

        Dim wildcard As Boolean
        wildcard = False

        Dim player As Short 'player loop

        Dim hFile As Short
        hFile = FileSystem.FreeFile

        Dim PlaysA As String = ""
        ' PitchL(r) gathers every category's cells for output row r; each category adds a label
        ' and value pair, so column position follows the order in which the categories run.
        Dim PitchL(15) As String

        Dim sort() As Single

        Dim i3 As Short 'sort divider

        Dim PitNode As System.Xml.XmlElement

        ' Sized PlayerLast + 1 so player numbers index directly; no player loop ever writes index
        ' 0.
        ReDim sort([Global].PlayerLast)
        ' i3 = 1 covers team indices 1 to 40 and i3 = 2 covers 41 to 80; both groups append to the
        ' same string, each with its own header.
        For i3 = 1 To 2
            Array.Clear(PitchL, 0, 15)
            Dim maxgm As Short = 0
            ' A group total of 0 means no team in it has played, and its whole table is skipped.
            For i = (i3 - 1) * 40 + 1 To i3 * 40
                maxgm += TmGames(i)
            Next i
            If maxgm > 0 Then

                Array.Clear(PitchL, 0, 15)

                ' The header order fixes the column order that the six category passes below must
                ' follow.
                PlaysA += "<thead>" & vbNewLine
                PlaysA += "<tr>" & vbNewLine
                PlaysA += ThTT("ERA", "Earned Run Average", 4, 0)
                PlaysA += ThTT("W", "Wins", 4, 0)
                PlaysA += ThTT("L", "Losses", 4, 0)
                PlaysA += ThTT("Sv", "Saves", 4, 0)
                PlaysA += ThTT("SO", "Strikeouts", 4, 0)
                PlaysA += ThTT("WHIP", "Walks and Hits Per Inning Pitched", 4, 0)
                PlaysA += "</tr>" & vbNewLine
                PlaysA += "</thead>" & vbNewLine

                'pitching era
                'sort in order 
                Array.Clear(sort, 0, [Global].PlayerLast)
                ' The Array.Clear above zeroes indices 0 through PlayerLast - 1 and this loop
                ' rewrites 1 through PlayerLast, so index 0 holds 0 in every pass.
                For player = 1 To [Global].PlayerLast
                    playerorder(player) = player
                    ' Only players whose team index lies in the current group and whose column 70
                    ' is nonzero get a real ERA key; a zero column 70 would otherwise divide by
                    ' zero.
                    If Stats(player, 70) > 0 And (Stats(player, 401) >= (i3 - 1) * 40 + 1 And Stats(player, 401) <= i3 * 40) Then
                        ' Column 63 per innings, times 9, with innings taken as column 70 over 3:
                        ' values 10 and 90 give 30 innings and 10 / 30 * 9 = 3.00.
                        sort(player) = Stats(player, 63) / (Stats(player, 70) / 3) * 9
                        ' Example: 150 / 3 = 50 innings against 60 team games sets the key to
                        ' 9999.
                        If qulif And Stats(player, 70) / 3 < TmGames(Stats(player, 401)) Then sort(player) = 9999
                    Else
                        sort(player) = 9999
                    End If

                Next player

                Dim tempplayerorder() As Short = playerorder.Clone
                ' Array.Sort orders sort ascending and moves tempplayerorder's entries in step, so
                ' position n in both arrays refers to the same player afterwards.
                Array.Sort(sort, tempplayerorder)

                'sort done

                For i = 1 To 15 'place in order
                    ' XPath positions start at 1, so STATS[n] is player n's element, and a lookup
                    ' for 0 matches nothing.
                    PitNode = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & tempplayerorder(i) & "]")
                    ' Reading starts at position 1 because index 0's key of 0 sorts at or ahead of
                    ' every real ERA; positions 1 to 15 fill rows 0 to 14, and a 9999 key gives a
                    ' blank pair.
                    If PitNode IsNot Nothing And sort(i) <> 9999 Then
                        If TmGames(Stats(tempplayerorder(i), 401)) > 0 Then
                            ' Label is last name, comma, first character of the first-name
                            ' attribute, then team; ERA is shown with two decimals.
                            PitchL(i - 1) += TdLeft(PitNode.GetAttribute("last") & ", " & Mid(PitNode.GetAttribute("first"), 1, 1) & " " & PitNode.GetAttribute("team"), 3, 0, "left") &
                                            Td(Format(sort(i), "0.00"), 0)
                        End If
                    Else
                        ' Assigns rather than appends, which also resets the row, since ERA is the
                        ' first column.
                        PitchL(i - 1) = Td("", 3) & Td("", 0)
                    End If
                Next i

                'wins
                'sort in order 
                Array.Clear(sort, 0, [Global].PlayerLast)
                For player = 1 To [Global].PlayerLast
                    ' No column 70 or qualification test here: anyone in the group is a candidate,
                    ' keyed by column 81.
                    If (Stats(player, 401) >= (i3 - 1) * 40 + 1 And Stats(player, 401) <= i3 * 40) Then
                        sort(player) = Stats(player, 81)
                    Else
                        sort(player) = 0
                    End If
                Next player

                Dim tempplayerorder2() As Short = playerorder.Clone
                ' Sort followed by Reverse on both arrays gives descending order with the pairing
                ' kept; index 0's zero now sits among the zeros at the back, so positions 0 to 14
                ' are read directly.
                Array.Sort(sort, tempplayerorder2)
                Array.Reverse(sort)
                Array.Reverse(tempplayerorder2)
                'sort done


                For i = 0 To 14 'place in order
                    PitNode = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & tempplayerorder2(i) & "]")
                    ' A key of 0 (outside the group, or a zero count) leaves a blank pair in this
                    ' column.
                    If PitNode IsNot Nothing And sort(i) <> 0 Then
                        ' The raw count goes to Td with no number format.
                        If TmGames(Stats(tempplayerorder2(i), 401)) > 0 Then PitchL(i) += TdLeft(PitNode.GetAttribute("last") & ", " & Mid(PitNode.GetAttribute("first"), 1, 1) & " " & PitNode.GetAttribute("team"), 3, 0, "left") &
                                            Td(sort(i), 0)
                    Else
                        PitchL(i) += Td("", 3) & Td("", 0)
                    End If
                Next i

                'loses
                'sort in order 
                Array.Clear(sort, 0, [Global].PlayerLast)
                For player = 1 To [Global].PlayerLast
                    If (Stats(player, 401) >= (i3 - 1) * 40 + 1 And Stats(player, 401) <= i3 * 40) Then
                        ' Column 82 feeds the L column.
                        sort(player) = Stats(player, 82)
                    Else
                        sort(player) = 0
                    End If
                Next player

                Dim tempplayerorder3() As Short = playerorder.Clone
                ' Same descending sort as the wins pass.
                Array.Sort(sort, tempplayerorder3)
                Array.Reverse(sort)
                Array.Reverse(tempplayerorder3)

                'sort done

                For i = 0 To 14 'place in order
                    PitNode = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & tempplayerorder3(i) & "]")
                    If PitNode IsNot Nothing And sort(i) <> 0 Then
                        If TmGames(Stats(tempplayerorder3(i), 401)) > 0 Then PitchL(i) += TdLeft(PitNode.GetAttribute("last") & ", " & Mid(PitNode.GetAttribute("first"), 1, 1) & " " & PitNode.GetAttribute("team"), 3, 0, "left") &
                                            Td(sort(i), 0)
                    Else
                        PitchL(i) += Td("", 3) & Td("", 0)
                    End If
                Next i


                'saves
                'sort in order 
                Array.Clear(sort, 0, [Global].PlayerLast)
                For player = 1 To [Global].PlayerLast
                    If (Stats(player, 401) >= (i3 - 1) * 40 + 1 And Stats(player, 401) <= i3 * 40) Then
                        ' Column 83 feeds the Sv column.
                        sort(player) = Stats(player, 83)
                    Else
                        sort(player) = 0
                    End If
                Next player

                Dim tempplayerorder4() As Short = playerorder.Clone
                ' Same descending sort as the wins pass.
                Array.Sort(sort, tempplayerorder4)
                Array.Reverse(sort)
                Array.Reverse(tempplayerorder4)

                'sort done

                For i = 0 To 14 'place in order
                    PitNode = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & tempplayerorder4(i) & "]")
                    If PitNode IsNot Nothing And sort(i) <> 0 Then
                        If TmGames(Stats(tempplayerorder4(i), 401)) > 0 Then PitchL(i) += TdLeft(PitNode.GetAttribute("last") & ", " & Mid(PitNode.GetAttribute("first"), 1, 1) & " " & PitNode.GetAttribute("team"), 3, 0, "left") &
                                            Td(sort(i), 0)
                    Else
                        PitchL(i) += Td("", 3) & Td("", 0)
                    End If
                Next i

                'strike outs
                'sort in order 
                Array.Clear(sort, 0, [Global].PlayerLast)
                For player = 1 To [Global].PlayerLast
                    If (Stats(player, 401) >= (i3 - 1) * 40 + 1 And Stats(player, 401) <= i3 * 40) Then
                        ' The strikeout key adds two columns, 243 and 343.
                        sort(player) = Stats(player, 243) + Stats(player, 343)
                    Else
                        sort(player) = 0
                    End If
                Next player

                Dim tempplayerorder5() As Short = playerorder.Clone
                ' Same descending sort as the wins pass.
                Array.Sort(sort, tempplayerorder5)
                Array.Reverse(sort)
                Array.Reverse(tempplayerorder5)

                'sort done

                For i = 0 To 14 'place in order
                    PitNode = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & tempplayerorder5(i) & "]")
                    If PitNode IsNot Nothing And sort(i) <> 0 Then
                        If TmGames(Stats(tempplayerorder5(i), 401)) > 0 Then PitchL(i) += TdLeft(PitNode.GetAttribute("last") & ", " & Mid(PitNode.GetAttribute("first"), 1, 1) & " " & PitNode.GetAttribute("team"), 3, 0, "left") &
                                             Td(sort(i), 0)
                    Else
                        PitchL(i) += Td("", 3) & Td("", 0)
                    End If
                Next i


                'whip
                'sort in order 
                Array.Clear(sort, 0, [Global].PlayerLast)
                For player = 1 To [Global].PlayerLast
                    If Stats(player, 70) > 0 And (Stats(player, 401) >= (i3 - 1) * 40 + 1 And Stats(player, 401) <= i3 * 40) Then
                        ' The WHIP numerator sums the listed 2xx and 3xx columns; columns 244 and
                        ' 344 are added on the next line.
                        sort(player) = Stats(player, 211) + Stats(player, 212) + Stats(player, 213) + Stats(player, 214) + Stats(player, 215) + Stats(player, 216) + Stats(player, 217) + Stats(player, 218) + Stats(player, 219) + Stats(player, 223) + Stats(player, 225) + Stats(player, 227) + Stats(player, 228) + Stats(player, 229) + Stats(player, 233) + Stats(player, 235) + Stats(player, 237) + Stats(player, 238) + Stats(player, 239) + Stats(player, 247) + Stats(player, 248) + Stats(player, 249) + Stats(player, 311) + Stats(player, 312) + Stats(player, 313) + Stats(player, 314) + Stats(player, 315) + Stats(player, 316) + Stats(player, 317) + Stats(player, 318) + Stats(player, 319) + Stats(player, 323) + Stats(player, 325) + Stats(player, 327) + Stats(player, 328) + Stats(player, 329) + Stats(player, 333) + Stats(player, 335) + Stats(player, 337) + Stats(player, 338) + Stats(player, 339) + Stats(player, 347) + Stats(player, 348) + Stats(player, 349)
                        sort(player) += Stats(player, 244) + Stats(player, 344)
                        ' Divides by innings: a numerator of 60 over 150 / 3 = 50 innings gives
                        ' 1.20.
                        sort(player) = sort(player) / (Stats(player, 70) / 3)
                        ' The same innings qualification as ERA.
                        If qulif And Stats(player, 70) / 3 < TmGames(Stats(player, 401)) Then sort(player) = 9999
                    Else
                        sort(player) = 9999
                    End If
                Next player

                Dim tempplayerorder6() As Short = playerorder.Clone
                ' Ascending with no Reverse, so a lower WHIP ranks higher and 9999 keys fall to
                ' the back.
                Array.Sort(sort, tempplayerorder6)

                'sort done

                For i = 1 To 15 'place in order
                    PitNode = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & tempplayerorder6(i) & "]")
                    ' Same shift as ERA: sorted positions 1 to 15 go to rows 0 to 14.
                    If PitNode IsNot Nothing And sort(i) <> 9999 Then
                        If TmGames(Stats(tempplayerorder6(i), 401)) > 0 Then
                            PitchL(i - 1) += TdLeft(PitNode.GetAttribute("last") & ", " & Mid(PitNode.GetAttribute("first"), 1, 1) & " " & PitNode.GetAttribute("team"), 3, 0, "left") &
                                            Td(Format(sort(i), "0.00"), 0)
                        End If
                    Else
                        PitchL(i - 1) += Td("", 3) & Td("", 0)
                    End If
                Next i

                ' Row k is written only when the WHIP-sorted key at position k is not 9999; the
                ' other five columns have no say in which rows appear.
                For k = 0 To 14

                    If sort(k) <> 9999 Then
                        PlaysA += "<tr>" & PitchL(k) & "</tr>" & vbNewLine
                    End If

                Next k

            End If

        Next i3
        ' Both groups' headers and rows joined, or an empty string when neither group has games.
        Return PlaysA
    End Function

    ''' <summary>
    ''' Builds fielding leaders per team group in two tables. The first holds fielding percentage
    ''' for P, C, 1B, 2B, 3B and SS (j = 1 to 6). The second holds LF, CF and RF percentage (j = 7
    ''' to 9) and LF, CF and RF assists (j = 10 to 12). Percentages use -1 as the unranked key and
    ''' assists use 0.
    ''' </summary>
    Function DisplayLdFielding1(ByVal pb As System.Windows.Forms.ToolStripProgressBar, ByVal qulif As Boolean, ByVal Stats(,) As Short, ByVal TmGames() As Short) As String

        Dim playerorder() As Short = New Short([Global].PlayerLast) {}

        Dim i, j, k, p, q As Short 'loop counters

        Dim wildcard As Boolean
        wildcard = False

        Dim player As Short 'player loop

        Dim hFile As Short
        hFile = FileSystem.FreeFile

        Dim FldA As String = ""
        ' FldL(j, i) holds category j at rank i. Rows 1 to 12 and ranks 0 to 14 are used, and each
        ' of those cells is assigned outright on every pass, so nothing from the first group
        ' carries into the second.
        Dim FldL(12, 15) As String

        Dim sort() As Single

        Dim i3 As Short 'sort divider

        Dim PitNode As System.Xml.XmlElement

        ReDim sort([Global].PlayerLast)
        For i3 = 1 To 2
            Array.Clear(FldL, 0, 15)
            Dim maxgm As Short = 0
            For i = (i3 - 1) * 40 + 1 To i3 * 40
                maxgm += TmGames(i)
            Next i
            If maxgm > 0 Then

                'fielding per order
                'pitcher
                'catcher
                '1b
                '2b
                '3b
                'ss

                FldA += "<thead>" & vbNewLine
                FldA += "<tr>" & vbNewLine
                FldA += ThTT("P", "Fielding Pct", 4, 0)
                FldA += ThTT("C", "Fielding Pct", 4, 0)
                FldA += ThTT("1B", "Fielding Pct", 4, 0)
                FldA += ThTT("2B", "Fielding Pct", 4, 0)
                FldA += ThTT("3B", "Fielding Pct", 4, 0)
                FldA += ThTT("SS", "Fielding Pct", 4, 0)
                FldA += "</tr>" & vbNewLine
                FldA += "</thead>" & vbNewLine

                ' j selects the position; columns 100 + j, 200 + j and 300 + j feed its
                ' percentage.
                For j = 1 To 6
                    Array.Clear(sort, 0, [Global].PlayerLast)
                    For player = 1 To [Global].PlayerLast
                        playerorder(player) = player
                        ' A player outside the group, or with all three position columns at zero,
                        ' gets -1.
                        If (Stats(player, 100 + j) + Stats(player, 200 + j) + Stats(player, 300 + j)) > 0 And (Stats(player, 401) >= (i3 - 1) * 40 + 1 And Stats(player, 401) <= i3 * 40) Then
                            ' The first two columns over the sum of all three: 50, 20 and 5 give
                            ' 70 / 75 = 0.933.
                            sort(player) = (Stats(player, 100 + j) + Stats(player, 200 + j)) / (Stats(player, 100 + j) + Stats(player, 200 + j) + Stats(player, 300 + j))
                            ' With qulif True, pitchers need innings (column 70 over 3) of at
                            ' least the team's games, catchers need column 52 of at least half,
                            ' and others need column 50 + j of at least two thirds; 60 team games
                            ' means 30 for a catcher and 40 for an infielder.
                            Select Case j
                                Case 1
                                    If qulif And Stats(player, 70) / 3 < TmGames(Stats(player, 401)) Then sort(player) = -1
                                Case 2
                                    If qulif And Stats(player, 52) < (TmGames(Stats(player, 401)) * 1 / 2) Then sort(player) = -1
                                Case Else
                                    If qulif And Stats(player, 50 + j) < (TmGames(Stats(player, 401)) * 2 / 3) Then sort(player) = -1
                            End Select
                        Else
                            sort(player) = -1
                        End If
                    Next player

                    Dim tempplayerorder() As Short = playerorder.Clone
                    Array.Sort(sort, tempplayerorder)
                    ' Descending order drops -1 keys to the back. Index 0's key of 0 ranks above
                    ' them, but STATS[0] finds nothing, so it shows as a blank pair.
                    Array.Reverse(sort)
                    Array.Reverse(tempplayerorder)

                    'sort done

                    For i = 0 To 14 'place in order
                        PitNode = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & tempplayerorder(i) & "]")
                        If PitNode IsNot Nothing Then
                            ' A name is shown only when the team has games, the player has chances
                            ' at this position and the key is not -1.
                            If TmGames(Stats(tempplayerorder(i), 401)) > 0 And Stats(tempplayerorder(i), 100 + j) + Stats(tempplayerorder(i), 200 + j) + Stats(tempplayerorder(i), 300 + j) > 0 And sort(i) >= 0 Then
                                FldL(j, i) = TdLeft(PitNode.GetAttribute("last") & ", " & Mid(PitNode.GetAttribute("first"), 1, 1) & " " & PitNode.GetAttribute("team"), 3, 0, "left") &
                                              Td(Format(sort(i), "0.000"), 0)
                            Else
                                FldL(j, i) = Td("", 3) & Td("", 0)
                            End If
                        Else
                            FldL(j, i) = Td("", 3) & Td("", 0)
                        End If
                    Next i
                Next j

                ' Row i interleaves rank i from each of the six positions in header order.
                For i = 0 To 14 'place in order
                    FldA += "<tr>" & vbNewLine
                    For j = 1 To 6
                        If FldL(j, i) <> "" Then FldA += FldL(j, i) & vbNewLine
                    Next j
                    FldA += "</tr>" & vbNewLine
                Next i
                Array.Clear(FldL, 0, 15)

                'outfield fielding pct and assists

                FldA += "<thead>" & vbNewLine
                FldA += "<tr>" & vbNewLine
                FldA += ThTT("LF", "Fielding Pct", 4, 0)
                FldA += ThTT("CF", "Fielding Pct", 4, 0)
                FldA += ThTT("RF", "Fielding Pct", 4, 0)
                FldA += ThTT("LF Assists", "OF Assists", 4, 0)
                FldA += ThTT("CF Assists", "OF Assists", 4, 0)
                FldA += ThTT("RF Assists", "OF Assists", 4, 0)
                FldA += "</tr>" & vbNewLine
                FldA += "</thead>" & vbNewLine

                ' The outfield percentage uses the same ratio, and the same two-thirds test on
                ' column 50 + j for all three positions.
                For j = 7 To 9
                    Array.Clear(sort, 0, [Global].PlayerLast)
                    For player = 1 To [Global].PlayerLast
                        playerorder(player) = player

                        'fielding percentage
                        If (Stats(player, 100 + j) + Stats(player, 200 + j) + Stats(player, 300 + j)) > 0 And (Stats(player, 401) >= (i3 - 1) * 40 + 1 And Stats(player, 401) <= i3 * 40) Then
                            sort(player) = (Stats(player, 100 + j) + Stats(player, 200 + j)) / (Stats(player, 100 + j) + Stats(player, 200 + j) + Stats(player, 300 + j))

                            ' Example: 60 team games require 40 in column 50 + j.
                            If qulif And Stats(player, 50 + j) < (TmGames(Stats(player, 401)) * 2 / 3) Then sort(player) = -1
                        Else
                            sort(player) = -1
                        End If

                    Next player


                    Dim tempplayerorder() As Short = playerorder.Clone
                    Array.Sort(sort, tempplayerorder)
                    Array.Reverse(sort)
                    Array.Reverse(tempplayerorder)

                    'sort done

                    For i = 0 To 14 'place in order
                        PitNode = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & tempplayerorder(i) & "]")
                        If PitNode IsNot Nothing Then
                            If TmGames(Stats(tempplayerorder(i), 401)) > 0 And Stats(tempplayerorder(i), 100 + j) + Stats(tempplayerorder(i), 200 + j) + Stats(tempplayerorder(i), 300 + j) > 0 And sort(i) >= 0 Then
                                FldL(j, i) = TdLeft(PitNode.GetAttribute("last") & ", " & Mid(PitNode.GetAttribute("first"), 1, 1) & " " & PitNode.GetAttribute("team"), 3, 0, "left") &
                                              Td(Format(sort(i), "0.000"), 0)
                            Else
                                FldL(j, i) = Td("", 3) & Td("", 0)
                            End If
                        Else
                            FldL(j, i) = Td("", 3) & Td("", 0)
                        End If
                    Next i
                Next j


                'assists
                For j = 10 To 12
                    Array.Clear(sort, 0, [Global].PlayerLast)
                    For player = 1 To [Global].PlayerLast
                        playerorder(player) = player
                        ' Assists for j = 10 to 12 read column 200 + j - 3, that is 207 to 209,
                        ' the middle term of the LF, CF and RF percentages.
                        If (Stats(player, 200 + j - 3) > 0) And (Stats(player, 401) >= (i3 - 1) * 40 + 1 And Stats(player, 401) <= i3 * 40) Then
                            sort(player) = (Stats(player, 200 + j - 3))
                        Else
                            sort(player) = 0
                        End If

                    Next player
                    Dim tempplayerorder() As Short = playerorder.Clone
                    ' Same descending sort as the percentage passes, with 0 as the floor key
                    ' instead of -1.
                    Array.Sort(sort, tempplayerorder)
                    Array.Reverse(sort)
                    Array.Reverse(tempplayerorder)

                    'sort done

                    For i = 0 To 14 'place in order
                        PitNode = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & tempplayerorder(i) & "]")
                        If PitNode IsNot Nothing Then
                            ' Requires a positive count, so players tied at zero show as blank.
                            If TmGames(Stats(tempplayerorder(i), 401)) > 0 And Stats(tempplayerorder(i), 200 + j - 3) > 0 And sort(i) > 0 Then
                                FldL(j, i) = TdLeft(PitNode.GetAttribute("last") & ", " & Mid(PitNode.GetAttribute("first"), 1, 1) & " " & PitNode.GetAttribute("team"), 3, 0, "left") &
                                          Td(sort(i), 0)
                            Else
                                FldL(j, i) = Td("", 3) & Td("", 0)
                            End If
                        Else
                            FldL(j, i) = Td("", 3) & Td("", 0)
                        End If
                    Next i
                Next j

                ' Rows of the second table take categories 7 to 12 in header order; here every
                ' cell is appended without the empty-string test used in the first table.
                For i = 0 To 14 'place in order
                    FldA += "<tr>" & vbNewLine
                    For j = 7 To 12
                        FldA += FldL(j, i) & vbNewLine
                    Next j
                    FldA += "</tr>" & vbNewLine
                Next i

            End If

        Next i3

        ' Both groups' fielding markup, or an empty string when neither group has games.
        Return FldA

    End Function

    ''' <summary>
    ''' Returns a uniform integer from inMin to inMax inclusive, swapping bounds given in reverse:
    ''' (5, 1) becomes Next(1, 6).
    ''' </summary>
    Public Function GenRandomInt(ByVal inMin As Integer, ByVal inMax As Integer) As Integer
        ' Static keeps one Random across all calls, so successive calls draw from a single
        ' sequence instead of each building a new generator.
        Static rand As New Random
        Dim i As Integer
        If inMin > inMax Then
            i = inMin
            inMin = inMax
            inMax = i
        End If
        ' Next excludes its upper bound, hence inMax + 1, which is possible only while inMax is
        ' below Int32.MaxValue.
        If inMax < Int32.MaxValue Then Return rand.Next(inMin, inMax + 1)
        ' With inMax at Int32.MaxValue, drawing from one lower and adding 1 back keeps the result
        ' within inMin to inMax without overflow.
        If inMin > Int32.MinValue Then Return rand.Next(inMin - 1, inMax) + 1
        ' Reached only for the full Int32 range; four random bytes can form any Int32 value.
        Dim bytes(3) As Byte
        rand.NextBytes(bytes)
        Return BitConverter.ToInt32(bytes, 0)
    End Function

    ''' <summary>
    ''' Asks PBPSplitter for pieces 1 to 20 of the play-by-play text and enqueues each trimmed piece
    ''' onto the caller's queue.
    ''' </summary>
    Sub PBPHasher(ByVal PlayByPlay As String, ByVal PBP As Queue)
        Dim i As Short = 0
        Dim tar As String = ""

        Dim started As Boolean = False

        For i = 1 To 20
            tar = PBPSplitter(PlayByPlay, i, started).Trim
            ' The loop ends early only when started is True and the trimmed piece equals FINISHED;
            ' that piece is not enqueued.
            If started And tar = "FINISHED" Then Exit For
            ' The Queue object is shared with the caller, so these Enqueue calls are what the
            ' caller sees; the assignments to the parameters below do not reach the caller.
            PBP.Enqueue(tar)
        Next i

        PlayByPlay = PlayByPlay
        PBP = PBP

    End Sub

End Module
