' Builds the HTML body of a batting leaders table for two groups of teams, numbered 1–40 and
' 41–80, and returns it as one string. For each group with any team games, it writes a header row
' and then six leaderboards, for average, hits, doubles, triples, homeruns and RBI. Each
' leaderboard fills a 0-based array of player figures, sorts player numbers by that figure in
' descending order, and looks up the top 15 players in the shared xmlBB document. Their name and
' value cells are added onto the same 15 row strings, so each finished row holds one rank across
' all six boards.
Imports System.IO.Compression
Imports System.Reflection
Imports System.Security.Permissions
Imports System.Xml
Imports Microsoft.VisualBasic


Partial Module stuff


    ''' <summary>
    ''' Stats is indexed by player number and stat column, with column 401 holding the player's team
    ''' number. TmGames is indexed by team number. When qulif is set, players below the
    ''' plate-appearance threshold get an average of zero.
    ''' </summary>
    Public Function DisplayLdBatting1(pb As ToolStripProgressBar, qulif As Boolean, Stats(,) As Short, TmGames() As Short) As String
        Dim PlSort((PlayerLast)) As Short, ln As Short, i As Short, b As Boolean, p As XmlElement, dat() As String, _
        Ls As Short, PlSort1() As Short, PlSort2() As Short, html As String, fn As Int16, Avg() As Single
        b = False
        fn = CType(FreeFile(), Int16)
        html = ""
        ' dat holds one row string per rank. Only indexes 0 to 14 are used, and they are cleared
        ' again for each team group.
        ReDim dat(15)
        ReDim Avg((PlayerLast))
        ' ln = 1 covers teams 1–40 and ln = 2 covers teams 41–80. Both groups add to the same html
        ' string, each under its own header.
        For ln = 1 To 2

            Array.Clear(dat, 0, 15)
            Ls = 0
            ' Adds up the games for the group's 40 teams. The CType to Short throws
            ' OverflowException if the total is above 32767.
            For i = CType((((ln - 1) * 40) + 1), Short) To CType((40 * ln), Short)
                Ls = CType((Ls + TmGames(i)), Short)
            Next
            ' A group whose teams have no games at all adds nothing, so if both groups have none
            ' the result is "".
            If Ls > 0 Then
                Array.Clear(dat, 0, 15)
                html = html & "<thead>" & vbNewLine
                html = html & "<tr>" & vbNewLine
                html = html & ThTT("Avg", "Batting Average", 4)
                html = html & ThTT("Hits", "Hits", 4)
                html = html & ThTT("DO", "Doubles", 4)
                html = html & ThTT("TR", "Triples", 4)
                html = html & ThTT("HR", "Homeruns", 4)
                html = html & ThTT("RBI", "Runs Batted In", 4)
                html = html & "</tr>" & vbNewLine
                html = html & "</thead>" & vbNewLine
                Array.Clear(Avg, 0, PlayerLast)
                ' PlSort is set to the identity map, so that PlSort(i) = i. Index 0 stays 0 and is
                ' never filled in.
                For i = 1 To PlayerLast
                    PlSort(i) = i
                    ' Adds column n and column n+100 for each stat used, giving the numerator of
                    ' the average as a whole number.
                    Avg(i) = CType((Stats(i, 11) + Stats(i, 12) + Stats(i, 13) + Stats(i, 14) + Stats(i, 15) + Stats(i, 16) _
                    + Stats(i, 17) + Stats(i, 18) + Stats(i, 19) + Stats(i, 23) + Stats(i, 25) + Stats(i, 27) + Stats(i, 28) _
                    + Stats(i, 29) + Stats(i, 37) + Stats(i, 38) + Stats(i, 39) + Stats(i, 47) + Stats(i, 48) + Stats(i, 49) _
                    + Stats(i, 111) + Stats(i, 112) + Stats(i, 113) + Stats(i, 114) + Stats(i, 115) + Stats(i, 116) + Stats(i, 117) _
                    + Stats(i, 118) + Stats(i, 119) + Stats(i, 123) + Stats(i, 125) + Stats(i, 127) + Stats(i, 128) + Stats(i, 129) _
                    + Stats(i, 137) + Stats(i, 138) + Stats(i, 139) + Stats(i, 147) + Stats(i, 148) + Stats(i, 149)), Short)

                    ' Only players on a team in this group who have a non-zero denominator get a
                    ' real value. For example, 5 from the sum above over a denominator of 16 gives
                    ' 0.3125.
                    If CType(Stats(i, 80) + Stats(i, 180), Short) > 0 And Stats(i, 401) >= ((ln - 1) * 40) + 1 And Stats(i, 401) <= ln * 40 Then
                        Avg(i) /= CType(Stats(i, 80) + Stats(i, 180), Short)
                        ' Stats(i, 401) is already known to be in the range 1–80 here, so the
                        ' TmGames lookup stays in range. For example, a team with 20 games sets
                        ' the threshold at 62, so a player with a total of 50 has his average set
                        ' to 0.
                        If qulif And CType(Stats(i, 80) + Stats(i, 180) + Stats(i, 44) + Stats(i, 144) + Stats(i, 30) + Stats(i, 130) + Stats(i, 45) + Stats(i, 145) + Stats(i, 36) + Stats(i, 136) + Stats(i, 60) + Stats(i, 160), Short) < TmGames(Stats(i, 401)) * 3.1 Then

                            Avg(i) = 0
                        End If
                    Else
                        Avg(i) = 0
                    End If
                Next
                ' The sort is done on a clone, so PlSort stays the identity map for each later
                ' leaderboard.
                PlSort1 = CType(PlSort.Clone(), Short())
                ' Array.Sort puts the Avg keys in ascending order and moves the PlSort1 player
                ' numbers along with them. Reversing both arrays then gives descending order.
                ' Array.Sort is not stable, so players with equal values can come out in any
                ' order.
                Array.Sort(Avg, PlSort1)
                Array.Reverse(Avg)
                Array.Reverse(PlSort1)
                ' The top 15 are listed whatever their values, so when fewer than 15 players have
                ' a value above zero, entries with zero fill the remaining rows.
                For i = 0 To 14
                    ' The player number is used as the 1-based XPath position among the STATS
                    ' elements. A number of 0 matches no element, so that rank gets empty cells.
                    p = CType(xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & PlSort1(i) & "]"), XmlElement)
                    If p IsNot Nothing Then

                        ' The name cell is the last name, the first initial and the team. Format
                        ' with ".000" turns 0.3125 into ".313".
                        dat(i) = dat(i) & TdLeft(p.GetAttribute("last") & ", " & Mid(p.GetAttribute("first"), 1, 1) & " " & p.GetAttribute("team"), 3) _
                         & Td(Format(Avg(i), ".000"), 0)
                    Else
                        dat(i) = dat(i) & Td("", 3) & Td("", 0)
                    End If
                Next
                ' The hits board uses the same sum as the average's numerator, without division
                ' and without the qualification check, for players in this group only.
                Array.Clear(Avg, 0, PlayerLast)
                For i = 1 To PlayerLast
                    If Stats(i, 401) >= ((ln - 1) * 40) + 1 And Stats(i, 401) <= ln * 40 Then

                        Avg(i) = CType((Stats(i, 11) + Stats(i, 12) + Stats(i, 13) + Stats(i, 14) + Stats(i, 15) + Stats(i, 16) _
                        + Stats(i, 17) + Stats(i, 18) + Stats(i, 19) + Stats(i, 23) + Stats(i, 25) + Stats(i, 27) + Stats(i, 28) _
                        + Stats(i, 29) + Stats(i, 37) + Stats(i, 38) + Stats(i, 39) + Stats(i, 47) + Stats(i, 48) + Stats(i, 49) _
                        + Stats(i, 111) + Stats(i, 112) + Stats(i, 113) + Stats(i, 114) + Stats(i, 115) + Stats(i, 116) + Stats(i, 117) _
                        + Stats(i, 118) + Stats(i, 119) + Stats(i, 123) + Stats(i, 125) + Stats(i, 127) + Stats(i, 128) + Stats(i, 129) _
                        + Stats(i, 137) + Stats(i, 138) + Stats(i, 139) + Stats(i, 147) + Stats(i, 148) + Stats(i, 149)), Short)
                    Else
                        Avg(i) = 0
                    End If
                Next
                PlSort2 = CType(PlSort.Clone(), Short())
                Array.Sort(Avg, PlSort2)
                Array.Reverse(Avg)
                Array.Reverse(PlSort2)
                For i = 0 To 14
                    p = CType(xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & PlSort2(i) & "]"), XmlElement)
                    If p IsNot Nothing Then

                        dat(i) = dat(i) & TdLeft(p.GetAttribute("last") & ", " & Mid(p.GetAttribute("first"), 1, 1) & " " & p.GetAttribute("team"), 3) _
                         & Td(Avg(i), 0)
                    Else
                        dat(i) = dat(i) & Td("", 3) & Td("", 0)
                    End If
                Next
                Array.Clear(Avg, 0, PlayerLast)
                For i = 1 To PlayerLast
                    If Stats(i, 401) >= ((ln - 1) * 40) + 1 And Stats(i, 401) <= ln * 40 Then

                        ' Doubles add columns 23, 25, 27, 28 and 29, each with its counterpart
                        ' column 100 higher.
                        Avg(i) = CType((Stats(i, 23) + Stats(i, 25) + Stats(i, 27) + Stats(i, 28) + Stats(i, 29) _
                              + Stats(i, 123) + Stats(i, 125) + Stats(i, 127) + Stats(i, 128) + Stats(i, 129)), Short)
                    Else
                        Avg(i) = 0
                    End If
                Next
                PlSort2 = CType(PlSort.Clone(), Short())
                Array.Sort(Avg, PlSort2)
                Array.Reverse(Avg)
                Array.Reverse(PlSort2)
                For i = 0 To 14
                    p = CType(xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & PlSort2(i) & "]"), XmlElement)
                    If p IsNot Nothing Then

                        dat(i) = dat(i) & TdLeft(p.GetAttribute("last") & ", " & Mid(p.GetAttribute("first"), 1, 1) & " " & p.GetAttribute("team"), 3) _
                         & Td(Avg(i), 0)
                    Else
                        dat(i) = dat(i) & Td("", 3) & Td("", 0)
                    End If
                Next
                Array.Clear(Avg, 0, PlayerLast)
                For i = 1 To PlayerLast
                    If Stats(i, 401) >= ((ln - 1) * 40) + 1 And Stats(i, 401) <= ln * 40 Then

                        ' Triples add columns 37, 38 and 39 and their counterparts 100 higher.
                        Avg(i) = CType((Stats(i, 37) + Stats(i, 38) + Stats(i, 39) _
                              + Stats(i, 137) + Stats(i, 138) + Stats(i, 139)), Short)
                    Else
                        Avg(i) = 0
                    End If
                Next
                PlSort2 = CType(PlSort.Clone(), Short())
                Array.Sort(Avg, PlSort2)
                Array.Reverse(Avg)
                Array.Reverse(PlSort2)
                For i = 0 To 14
                    p = CType(xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & PlSort2(i) & "]"), XmlElement)
                    If p IsNot Nothing Then

                        dat(i) = dat(i) & TdLeft(p.GetAttribute("last") & ", " & Mid(p.GetAttribute("first"), 1, 1) & " " & p.GetAttribute("team"), 3) _
                         & Td(Avg(i), 0)
                    Else
                        dat(i) = dat(i) & Td("", 3) & Td("", 0)
                    End If
                Next
                Array.Clear(Avg, 0, PlayerLast)
                For i = 1 To PlayerLast
                    If Stats(i, 401) >= ((ln - 1) * 40) + 1 And Stats(i, 401) <= ln * 40 Then

                        ' Homeruns add columns 47, 48 and 49 and their counterparts 100 higher.
                        Avg(i) = CType((Stats(i, 47) + Stats(i, 48) + Stats(i, 49) _
                              + Stats(i, 147) + Stats(i, 148) + Stats(i, 149)), Short)
                    Else
                        Avg(i) = 0
                    End If
                Next
                PlSort2 = CType(PlSort.Clone(), Short())
                Array.Sort(Avg, PlSort2)
                Array.Reverse(Avg)
                Array.Reverse(PlSort2)
                For i = 0 To 14
                    p = CType(xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & PlSort2(i) & "]"), XmlElement)
                    If p IsNot Nothing Then

                        dat(i) = dat(i) & TdLeft(p.GetAttribute("last") & ", " & Mid(p.GetAttribute("first"), 1, 1) & " " & p.GetAttribute("team"), 3) _
                         & Td(Avg(i), 0)
                    Else
                        dat(i) = dat(i) & Td("", 3) & Td("", 0)
                    End If
                Next
                Array.Clear(Avg, 0, PlayerLast)
                For i = 1 To PlayerLast
                    If Stats(i, 401) >= ((ln - 1) * 40) + 1 And Stats(i, 401) <= ln * 40 Then

                        ' RBI is column 50 plus column 150.
                        Avg(i) = CType((Stats(i, 50) + Stats(i, 150)), Short)
                    Else
                        Avg(i) = 0
                    End If
                Next
                PlSort2 = CType(PlSort.Clone(), Short())
                Array.Sort(Avg, PlSort2)
                Array.Reverse(Avg)
                Array.Reverse(PlSort2)
                For i = 0 To 14
                    p = CType(xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & PlSort2(i) & "]"), XmlElement)
                    If p IsNot Nothing Then

                        ' On this last board, cells are added for a found player only when that
                        ' player's team has games. Otherwise nothing is added to that row.
                        If TmGames(Stats(PlSort2(i), 401)) > 0 Then
                            dat(i) = dat(i) & TdLeft(p.GetAttribute("last") & ", " & Mid(p.GetAttribute("first"), 1, 1) & " " & p.GetAttribute("team"), 3) _
                             & Td(Avg(i), 0)

                        End If
                    Else
                        dat(i) = dat(i) & Td("", 3) & Td("", 0)
                    End If
                Next
                ' Each row is wrapped in a single tr element. The rows follow the group's thead
                ' directly, with no tbody element between them.
                For i = 0 To 14
                    html = html & "<tr>" & dat(i) & "</tr>" & vbNewLine
                Next
            End If
        Next
        ' The returned markup has no enclosing table element.
        Return html
    End Function

End Module
