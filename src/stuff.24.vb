' Builds HTML fragments of batting leaderboards from the two-dimensional Stats array and the STATS
' elements read through xmlBB. DisplayLdBatting2 walks two blocks of forty indices, 1 to 40 and 41
' to 80, matches each player's Stats(player, 401) against the block, and skips any block whose
' TmGames entries add up to zero. For each block it computes six values per player and ranks each
' set by sorting it together with a fresh copy of the player index array. It appends a name cell
' and a value cell for the top fifteen to fifteen shared row strings, then emits a header row
' followed by those rows. Everything is concatenated into one string that is returned to the
' caller.
Imports System.Xml

Partial Module stuff

    '=======================================================================================================================
    Function DisplayLdBatting2(pb As ToolStripProgressBar, qulif As Boolean, Stats(,) As Short, TmGames() As Short) As String


        ' PlayerIndex(yy) holds yy for yy from 1 to PlayerLast, while element 0 is never assigned
        ' and stays 0. That zero entry takes part in every sort as an index that no STATS element
        ' matches.
        Dim PlayerIndex(PlayerLast) As Short
        Dim reverse As Boolean = False

        Dim TmStart As Short
        Dim TmEnd As Short
        Dim f As Short = FreeFile()
        Dim xx As Short
        Dim yy As Short
        ' SortThis is Single so the three ratio categories keep their fractions, and the three
        ' count categories are stored in it as well.
        Dim SortThis() As Single
        Dim SortByThis() As Short

        Dim strOut As String = ""
        ' strRowTeam holds the fifteen output rows, 0 to 14. Each of the six categories appends
        ' two cells to every row, so row yy ends up with the yy-th ranked player of each category
        ' side by side.
        Dim strRowTeam(15) As String

        Dim playerElement As XmlElement
        Dim tmgms As Short



        ReDim SortThis(PlayerLast)

        ' xx = 1 covers Stats(,401) values 1 to 40 and xx = 2 covers 41 to 80; the same bounds are
        ' recomputed inline in every filter below.
        For xx = 1 To 2
            ' Clearing sets rows 0 to 14 back to Nothing, which VB string concatenation treats as
            ' empty, so the second block does not inherit the first block's cells.
            Array.Clear(strRowTeam, 0, 15)
            tmgms = 0
            ' For example, xx = 2 gives TmStart = 41 and TmEnd = 80, the slice of TmGames summed
            ' for that block.
            TmStart = CShort((xx - 1) * 40 + 1)
            TmEnd = CShort(xx * 40)
            For yy = TmStart To TmEnd
                tmgms += TmGames(yy)
            Next yy
            ' A block whose games sum to zero produces no output at all, not even a header.
            If tmgms > 0 Then
                strOut += "<thead>" & vbCrLf
                strOut += "<tr>" & vbCrLf
                ' The six header cells are emitted in the same order as the six leaderboards
                ' below, so reordering only one of them misaligns the columns.
                strOut += ThTT("Runs", "Runs", 4, 0)
                strOut += ThTT("SB", "Stolen Bases", 4, 0)
                strOut += ThTT("TB", "Total Bases", 4, 0)
                strOut += ThTT("OBP", "On Base Percentage", 4, 0)
                strOut += ThTT("SLG", "Slugging Pct", 4, 0)
                strOut += ThTT("OPS", "On Base Plus Slugging Pct", 4, 0)
                strOut += "</tr>" & vbCrLf
                strOut += "</thead>" & vbCrLf

                ' place subscripts of selected players into array for sorting later.
                Array.Clear(SortThis, 0, PlayerLast)
                For yy = 1 To PlayerLast
                    ' PlayerIndex is reset to identity here and cloned before each sort because
                    ' Array.Sort permutes its items array. Sorting PlayerIndex itself would pair
                    ' later categories' values with the wrong player indices.
                    PlayerIndex(yy) = yy
                    ' A player whose Stats(yy, 401) falls outside the current block gets 0. That
                    ' sorts the player to the bottom of the descending ranking rather than
                    ' removing them.
                    If Stats(yy, 401) >= (xx - 1) * 40 + 1 And Stats(yy, 401) <= xx * 40 Then
                        SortThis(yy) = Stats(yy, 31)
                    Else
                        SortThis(yy) = 0
                    End If
                Next yy

                ' make copy of array so multiple arrays can be sorted in slightly different ways
                SortByThis = CType(PlayerIndex.Clone(), Short())

                ' call to sorting method
                System.Array.Sort(SortThis, SortByThis)
                ' Array.Sort orders the keys ascending and moves SortByThis in step, and reversing
                ' both arrays gives a descending ranking with the largest value at position 0.
                ' Equal values may come out in any order because Array.Sort is not stable.
                System.Array.Reverse(SortThis)
                System.Array.Reverse(SortByThis)
                For yy = 0 To 14
                    ' The XPath predicate STATS[n] selects the n-th STATS element in document
                    ' order, so Stats row yy must correspond to the yy-th element. XPath positions
                    ' start at 1, so index 0 selects nothing.
                    playerElement = CType(xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & SortByThis(yy) & "]"), XmlElement)
                    If playerElement IsNot Nothing Then
                        ' The name cell shows the last name, the first initial taken with Mid, and
                        ' the team attribute; count categories print their value with CStr.
                        strRowTeam(yy) += TdLeft(playerElement.GetAttribute("last") & ", " & Mid(playerElement.GetAttribute("first"), 1, 1) & " " & playerElement.GetAttribute("team"), 3, 0, "left") & Td(CStr(SortThis(yy)), 0)
                    Else
                        ' When no element matches, the row still gets two empty cells so the later
                        ' categories' cells stay in their columns.
                        strRowTeam(yy) += Td("", 3) & Td("", 0)
                    End If
                Next yy

                ' place subscripts of selected players into array for sorting later.
                Array.Clear(SortThis, 0, PlayerLast)
                For yy = 1 To PlayerLast
                    If Stats(yy, 401) >= (xx - 1) * 40 + 1 And Stats(yy, 401) <= xx * 40 Then
                        ' The second value adds columns 32 and 26 for players inside the block.
                        SortThis(yy) = CShort(Stats(yy, 32) + Stats(yy, 26))
                    Else
                        SortThis(yy) = 0
                    End If
                Next yy

                ' make copy of array so multiple arrays can be sorted in slightly different ways
                SortByThis = CType(PlayerIndex.Clone(), Short())

                ' call to sorting method
                System.Array.Sort(SortThis, SortByThis)
                System.Array.Reverse(SortThis)
                System.Array.Reverse(SortByThis)
                For yy = 0 To 14
                    playerElement = CType(xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & SortByThis(yy) & "]"), XmlElement)
                    If playerElement IsNot Nothing Then
                        strRowTeam(yy) += TdLeft(playerElement.GetAttribute("last") & ", " & Mid(playerElement.GetAttribute("first"), 1, 1) & " " & playerElement.GetAttribute("team"), 3, 0, "left") & Td(CStr(SortThis(yy)), 0)
                    Else
                        strRowTeam(yy) += Td("", 3) & Td("", 0)
                    End If
                Next yy

                ' Clear covers indices 0 to PlayerLast - 1, and the loop below rewrites 1 to
                ' PlayerLast in both branches, so every entry that matters is set again.
                System.Array.Clear(SortThis, 0, PlayerLast)
                For yy = 1 To PlayerLast
                    If Stats(yy, 401) >= (xx - 1) * 40 + 1 And Stats(yy, 401) <= xx * 40 Then

                        ' In this weighted sum, columns 11 to 19 and 111 to 119 count once, 23,
                        ' 25, 27, 28 and 29 and their 1xx twins count twice, 37 to 39 and 137 to
                        ' 139 three times, and 47 to 49 and 147 to 149 four times. For example, 5
                        ' in column 11, 2 in column 23 and 1 in column 47 gives 5 + 4 + 4 = 13.
                        ' The same expression recurs in the last two categories.
                        SortThis(yy) = Stats(yy, 11) + Stats(yy, 12) + Stats(yy, 13) + Stats(yy, 14) + Stats(yy, 15) _
                         + Stats(yy, 16) + Stats(yy, 17) + Stats(yy, 18) + Stats(yy, 19) _
                         + Stats(yy, 23) * 2 + Stats(yy, 25) * 2 + Stats(yy, 27) * 2 + Stats(yy, 28) * 2 + Stats(yy, 29) * 2 _
                         + Stats(yy, 37) * 3 + Stats(yy, 38) * 3 + Stats(yy, 39) * 3 _
                         + Stats(yy, 47) * 4 + Stats(yy, 48) * 4 + Stats(yy, 49) * 4 _
                         + Stats(yy, 111) + Stats(yy, 112) + Stats(yy, 113) + Stats(yy, 114) + Stats(yy, 115) _
                         + Stats(yy, 116) + Stats(yy, 117) + Stats(yy, 118) + Stats(yy, 119) _
                         + Stats(yy, 123) * 2 + Stats(yy, 125) * 2 + Stats(yy, 127) * 2 + Stats(yy, 128) * 2 + Stats(yy, 129) * 2 _
                         + Stats(yy, 137) * 3 + Stats(yy, 138) * 3 + Stats(yy, 139) * 3 _
                         + Stats(yy, 147) * 4 + Stats(yy, 148) * 4 + Stats(yy, 149) * 4
                    Else
                        SortThis(yy) = 0
                    End If
                Next yy

                ' make copy of array so multiple arrays can be sorted in slightly different ways
                SortByThis = CType(PlayerIndex.Clone(), Short())

                ' call to sorting method
                System.Array.Sort(SortThis, SortByThis)
                System.Array.Reverse(SortThis)
                System.Array.Reverse(SortByThis)
                For yy = 0 To 14
                    playerElement = CType(xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & SortByThis(yy) & "]"), XmlElement)
                    If playerElement IsNot Nothing Then
                        strRowTeam(yy) += TdLeft(playerElement.GetAttribute("last") & ", " & Mid(playerElement.GetAttribute("first"), 1, 1) & " " & playerElement.GetAttribute("team"), 3, 0, "left") & Td(CStr(SortThis(yy)), 0)
                    Else
                        strRowTeam(yy) += Td("", 3) & Td("", 0)
                    End If
                Next yy

                ' obp
                System.Array.Clear(SortThis, 0, PlayerLast)
                ' Unlike the first three categories, this loop computes the numerator for every
                ' player before testing the block, and the Else branch discards it for players
                ' outside the block.
                For yy = 1 To PlayerLast

                    ' The numerator adds columns 44 and 45 and their 1xx twins to an unweighted
                    ' sum of the same columns that the weighted total uses.
                    SortThis(yy) = CShort(Stats(yy, 44) + Stats(yy, 144) + Stats(yy, 45) + Stats(yy, 145) _
                                     + Stats(yy, 11) + Stats(yy, 12) + Stats(yy, 13) + Stats(yy, 14) + Stats(yy, 15) _
                                     + Stats(yy, 16) + Stats(yy, 17) + Stats(yy, 18) + Stats(yy, 19) _
                                     + Stats(yy, 23) + Stats(yy, 25) + Stats(yy, 27) + Stats(yy, 28) + Stats(yy, 29) _
                                     + Stats(yy, 37) + Stats(yy, 38) + Stats(yy, 39) _
                                     + Stats(yy, 47) + Stats(yy, 48) + Stats(yy, 49) _
                                     + Stats(yy, 111) + Stats(yy, 112) + Stats(yy, 113) + Stats(yy, 114) + Stats(yy, 115) _
                                     + Stats(yy, 116) + Stats(yy, 117) + Stats(yy, 118) + Stats(yy, 119) _
                                     + Stats(yy, 123) + Stats(yy, 125) + Stats(yy, 127) + Stats(yy, 128) + Stats(yy, 129) _
                                     + Stats(yy, 137) + Stats(yy, 138) + Stats(yy, 139) _
                                     + Stats(yy, 147) + Stats(yy, 148) + Stats(yy, 149))

                    ' Only players inside the block with a positive sum of columns 80 and 180 keep
                    ' a value; everyone else is set to 0.
                    If Stats(yy, 80) + Stats(yy, 180) > 0 And Stats(yy, 401) >= (xx - 1) * 40 + 1 And Stats(yy, 401) <= xx * 40 Then
                        ' The / operator is floating-point division, so the fraction survives into
                        ' SortThis. The divisor is columns 40 plus 140; for example, a numerator
                        ' of 45 over 150 gives 0.3, printed as .300.
                        SortThis(yy) = SortThis(yy) / CShort(Stats(yy, 40) + Stats(yy, 140))
                        ' With qulif set, a player is zeroed when columns 80, 44, 30, 45, 36 and
                        ' 60 plus their 1xx twins add up to less than 3.1 times the TmGames entry
                        ' at Stats(yy, 401). For example, a TmGames entry of 20 gives a threshold
                        ' of 62, so a total of 61 is dropped and 62 stays.
                        If qulif And CShort(Stats(yy, 80) + Stats(yy, 180) + Stats(yy, 44) + Stats(yy, 144) + Stats(yy, 30) + Stats(yy, 130) + Stats(yy, 45) + Stats(yy, 145) + Stats(yy, 36) + Stats(yy, 136) + Stats(yy, 60) + Stats(yy, 160)) < TmGames(Stats(yy, 401)) * 3.1 Then
                            SortThis(yy) = 0
                        End If
                    Else
                        SortThis(yy) = 0
                    End If

                Next yy

                ' make copy of array so multiple arrays can be sorted in slightly different ways
                SortByThis = CType(PlayerIndex.Clone(), Short())

                ' call to sorting method
                System.Array.Sort(SortThis, SortByThis)
                System.Array.Reverse(SortThis)
                System.Array.Reverse(SortByThis)
                For yy = 0 To 14
                    playerElement = CType(xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & SortByThis(yy) & "]"), XmlElement)
                    If playerElement IsNot Nothing Then
                        ' Ratio categories print with Format ".000", so 0.3 appears as .300 with
                        ' no leading zero.
                        strRowTeam(yy) += TdLeft(playerElement.GetAttribute("last") & ", " & Mid(playerElement.GetAttribute("first"), 1, 1) & " " & playerElement.GetAttribute("team"), 3, 0, "left") & Td(Format(SortThis(yy), ".000"), 0)
                    Else
                        strRowTeam(yy) += Td("", 3) & Td("", 0)
                    End If
                Next yy

                ' sga

                System.Array.Clear(SortThis, 0, PlayerLast)
                For yy = 1 To PlayerLast

                    ' This is the same weighted sum as the third category, here divided by columns
                    ' 80 plus 180.
                    SortThis(yy) = Stats(yy, 11) + Stats(yy, 12) + Stats(yy, 13) + Stats(yy, 14) + Stats(yy, 15) _
                                     + Stats(yy, 16) + Stats(yy, 17) + Stats(yy, 18) + Stats(yy, 19) _
                                     + Stats(yy, 23) * 2 + Stats(yy, 25) * 2 + Stats(yy, 27) * 2 + Stats(yy, 28) * 2 + Stats(yy, 29) * 2 _
                                     + Stats(yy, 37) * 3 + Stats(yy, 38) * 3 + Stats(yy, 39) * 3 _
                                     + Stats(yy, 47) * 4 + Stats(yy, 48) * 4 + Stats(yy, 49) * 4 _
                                     + Stats(yy, 111) + Stats(yy, 112) + Stats(yy, 113) + Stats(yy, 114) + Stats(yy, 115) _
                                     + Stats(yy, 116) + Stats(yy, 117) + Stats(yy, 118) + Stats(yy, 119) _
                                     + Stats(yy, 123) * 2 + Stats(yy, 125) * 2 + Stats(yy, 127) * 2 + Stats(yy, 128) * 2 + Stats(yy, 129) * 2 _
                                     + Stats(yy, 137) * 3 + Stats(yy, 138) * 3 + Stats(yy, 139) * 3 _
                                     + Stats(yy, 147) * 4 + Stats(yy, 148) * 4 + Stats(yy, 149) * 4

                    If Stats(yy, 80) + Stats(yy, 180) > 0 And Stats(yy, 401) >= (xx - 1) * 40 + 1 And Stats(yy, 401) <= xx * 40 Then
                        ' The condition above guarantees that this divisor, the sum of columns 80
                        ' and 180, is positive.
                        SortThis(yy) = SortThis(yy) / CShort(Stats(yy, 80) + Stats(yy, 180))
                        ' This is the same qualification test as the previous category, applied
                        ' after the ratio has been computed.
                        If qulif And CShort(Stats(yy, 80) + Stats(yy, 180) + Stats(yy, 44) + Stats(yy, 144) + Stats(yy, 30) + Stats(yy, 130) + Stats(yy, 45) + Stats(yy, 145) + Stats(yy, 36) + Stats(yy, 136) + Stats(yy, 60) + Stats(yy, 160)) < TmGames(Stats(yy, 401)) * 3.1 Then
                            SortThis(yy) = 0
                        End If
                    Else
                        SortThis(yy) = 0
                    End If
                Next yy

                ' make copy of array so multiple arrays can be sorted in slightly different ways
                SortByThis = CType(PlayerIndex.Clone(), Short())

                ' call to sorting method
                System.Array.Sort(SortThis, SortByThis)
                System.Array.Reverse(SortThis)
                System.Array.Reverse(SortByThis)
                For yy = 0 To 14
                    playerElement = CType(xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & SortByThis(yy) & "]"), XmlElement)
                    If playerElement IsNot Nothing Then
                        ' Each cell pair is written in the fifth column position, matching the
                        ' fifth header cell.
                        strRowTeam(yy) += TdLeft(playerElement.GetAttribute("last") & ", " & Mid(playerElement.GetAttribute("first"), 1, 1) & " " & playerElement.GetAttribute("team"), 3, 0, "left") & Td(Format(SortThis(yy), ".000"), 0)
                    Else
                        strRowTeam(yy) += Td("", 3) & Td("", 0)
                    End If
                Next yy

                ' The sixth value is built only inside the block test, so players outside the
                ' block never have either ratio computed.
                System.Array.Clear(SortThis, 0, PlayerLast)

                For yy = 1 To PlayerLast

                    If Stats(yy, 80) + Stats(yy, 180) > 0 And Stats(yy, 401) >= (xx - 1) * 40 + 1 And Stats(yy, 401) <= xx * 40 Then
                        ' The first term repeats the previous unweighted numerator over columns 40
                        ' plus 140.
                        SortThis(yy) = CShort(Stats(yy, 44) + Stats(yy, 144) + Stats(yy, 45) + Stats(yy, 145) _
                                         + Stats(yy, 11) + Stats(yy, 12) + Stats(yy, 13) + Stats(yy, 14) + Stats(yy, 15) _
                                         + Stats(yy, 16) + Stats(yy, 17) + Stats(yy, 18) + Stats(yy, 19) _
                                         + Stats(yy, 23) + Stats(yy, 25) + Stats(yy, 27) + Stats(yy, 28) + Stats(yy, 29) _
                                         + Stats(yy, 37) + Stats(yy, 38) + Stats(yy, 39) _
                                         + Stats(yy, 47) + Stats(yy, 48) + Stats(yy, 49) _
                                         + Stats(yy, 111) + Stats(yy, 112) + Stats(yy, 113) + Stats(yy, 114) + Stats(yy, 115) _
                                         + Stats(yy, 116) + Stats(yy, 117) + Stats(yy, 118) + Stats(yy, 119) _
                                         + Stats(yy, 123) + Stats(yy, 125) + Stats(yy, 127) + Stats(yy, 128) + Stats(yy, 129) _
                                         + Stats(yy, 137) + Stats(yy, 138) + Stats(yy, 139) _
                                         + Stats(yy, 147) + Stats(yy, 148) + Stats(yy, 149)) / CShort(Stats(yy, 40) + Stats(yy, 140))

                        ' The second term divides the weighted sum by columns 40 and 140 less
                        ' columns 44, 45, 60 and 36 and their 1xx twins. The two ratios are added;
                        ' for example, 0.350 + 0.450 gives 0.800.
                        SortThis(yy) += (Stats(yy, 11) + Stats(yy, 12) + Stats(yy, 13) + Stats(yy, 14) + Stats(yy, 15) _
                         + Stats(yy, 16) + Stats(yy, 17) + Stats(yy, 18) + Stats(yy, 19) _
                         + Stats(yy, 23) * 2 + Stats(yy, 25) * 2 + Stats(yy, 27) * 2 + Stats(yy, 28) * 2 + Stats(yy, 29) * 2 _
                         + Stats(yy, 37) * 3 + Stats(yy, 38) * 3 + Stats(yy, 39) * 3 _
                         + Stats(yy, 47) * 4 + Stats(yy, 48) * 4 + Stats(yy, 49) * 4 _
                         + Stats(yy, 111) + Stats(yy, 112) + Stats(yy, 113) + Stats(yy, 114) + Stats(yy, 115) _
                         + Stats(yy, 116) + Stats(yy, 117) + Stats(yy, 118) + Stats(yy, 119) _
                         + Stats(yy, 123) * 2 + Stats(yy, 125) * 2 + Stats(yy, 127) * 2 + Stats(yy, 128) * 2 + Stats(yy, 129) * 2 _
                         + Stats(yy, 137) * 3 + Stats(yy, 138) * 3 + Stats(yy, 139) * 3 _
                         + Stats(yy, 147) * 4 + Stats(yy, 148) * 4 + Stats(yy, 149) * 4) / CShort(Stats(yy, 40) - Stats(yy, 44) - Stats(yy, 45) - Stats(yy, 60) - Stats(yy, 36) + Stats(yy, 140) - Stats(yy, 144) - Stats(yy, 145) - Stats(yy, 160) - Stats(yy, 136))

                        ' The qualification test runs after both terms are added, so a
                        ' non-qualifying player is zeroed regardless of either ratio.
                        If qulif And CShort(Stats(yy, 80) + Stats(yy, 180) + Stats(yy, 44) + Stats(yy, 144) + Stats(yy, 30) + Stats(yy, 130) + Stats(yy, 45) + Stats(yy, 145) + Stats(yy, 36) + Stats(yy, 136) + Stats(yy, 60) + Stats(yy, 160)) < TmGames(Stats(yy, 401)) * 3.1 Then
                            SortThis(yy) = 0
                        End If
                    Else
                        SortThis(yy) = 0
                    End If
                Next yy

                ' make copy of array so multiple arrays can be sorted in slightly different ways
                SortByThis = CType(PlayerIndex.Clone(), Short())

                ' call to sorting method
                System.Array.Sort(SortThis, SortByThis)
                System.Array.Reverse(SortThis)
                System.Array.Reverse(SortByThis)
                For yy = 0 To 14
                    playerElement = CType(xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & SortByThis(yy) & "]"), XmlElement)
                    If playerElement IsNot Nothing Then
                        strRowTeam(yy) += TdLeft(playerElement.GetAttribute("last") & ", " & Mid(playerElement.GetAttribute("first"), 1, 1) & " " & playerElement.GetAttribute("team"), 3, 0, "left") & Td(Format(SortThis(yy), ".000"), 0)
                    Else
                        strRowTeam(yy) += Td("", 3) & Td("", 0)
                    End If
                Next yy

                ' Rows are emitted only after all six categories have appended their cells, so
                ' each row carries twelve cells: a name cell and a value cell per category.
                For yy = 0 To 14
                    strOut += "<tr>" & strRowTeam(yy) & "</tr>" & vbCrLf
                Next yy
            End If

        Next xx

        ' The result holds the header and row fragments for each block that had games, and it is
        ' an empty string when neither block did.
        Return strOut


    End Function

End Module
