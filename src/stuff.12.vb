' Builds pitcher lines for a game box score from per-game counters passed as a ParamArray C, which
' is indexed by fixed positions. The full and mini builders emit HTML table cells. The Gm builder
' emits a space-separated text line. Before formatting, the full and mini builders call
' GetStatSeasonSoFar to fill a 401-slot array T with season-so-far values, and they add these to
' the game counters for running figures. The mini builder also appends per-team note text into the
' caller's txtExtra array. Option Strict Off lets Integer counters and the Short x pass into
' string-taking helpers and concatenations without explicit conversion.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Partial Module stuff
    ''' <summary>
    ''' Returns the cells for one pitcher row, or a highlighted totals row when x is 0. Wn, Ls and
    ''' Sv are compared with x to decide which decision tag the name gets.
    ''' </summary>
    Public Function XLSPitcherStatsConstructor(ByVal tm As Short, ByVal x As Short, ByRef Wn As Integer, ByRef Ls As Integer, ByRef Sv As Integer, ByVal ParamArray C() As Integer) As String

        XLSPitcherStatsConstructor = ""
        Dim T() As Integer
        Dim Tbb As String = ""
        Dim Ts As String = ""

        ' T must exist with at least 401 slots before GetStatSeasonSoFar fills it, because indices
        ' up to 83 are read below.
        ReDim T(400)

        If x = 0 Then

            ' With True and player 0, T holds the season values for team tm, so the totals ERA
            ' covers the team rather than one pitcher.
            GetStatSeasonSoFar(True, tm, 0, T)
            Tbb = Tbb & TdCHighlightB("Totals", "highlightgray", 2)
            ' C(70) is split into whole and partial thirds, so 17 becomes "5.2" and 18 becomes
            ' "6.0".
            Tbb = Tbb & TdCHighlightB((C(70) \ 3).ToString & "." & (C(70) Mod 3).ToString, "highlightgray")
            Tbb = Tbb & TdCHighlightB(C(69), "highlightgray")
            Tbb = Tbb & TdCHighlightB(C(40), "highlightgray")
            Tbb = Tbb & TdCHighlightB(C(44), "highlightgray")
            Tbb = Tbb & TdCHighlightB(C(30), "highlightgray") '3b
            Tbb = Tbb & TdCHighlightB(C(43), "highlightgray")
            Tbb = Tbb & TdCHighlightB(C(62), "highlightgray")
            Tbb = Tbb & TdCHighlightB(C(63), "highlightgray")

            ' Adds 22 counters into one cell, and the next cell repeats only the last three of
            ' them (47–49). A change to either index list should be made in all three builders,
            ' which use the same sum.
            Tbb = Tbb & TdCHighlightB((C(11) + C(12) + C(13) + C(14) + C(15) + C(16) + C(17) + C(18) + C(19) + C(23) + C(25) + C(27) + C(28) + C(29) + C(33) + C(35) + C(37) + C(38) + C(39) + C(47) + C(48) + C(49)), "highlightgray")
            Tbb = Tbb & TdCHighlightB((C(47) + C(48) + C(49)), "highlightgray")
            Tbb = Tbb & TdCHighlightB(C(0), "highlightgray")
            Tbb = Tbb & TdCHighlightB(C(1), "highlightgray")
            Tbb = Tbb & TdCHighlightB(C(10), "highlightgray")
            Tbb = Tbb & TdCHighlightB(C(45), "highlightgray")
            Tbb = Tbb & TdCHighlightB(C(41), "highlightgray")

            ' Season plus game values are combined before dividing. For example, T(63)=10,
            ' C(63)=2, T(70)=60 and C(70)=12 give 12 / (72/3) * 9 = 4.50.
            Tbb = Tbb & TdCHighlightB(Format(((T(63) + C(63)) / ((T(70) + C(70)) / 3)) * 9, "0.00"), "highlightgray")

        Else
            ' For a single pitcher, T is filled with that player's season figures so the record
            ' and ERA reflect season plus this game.
            GetStatSeasonSoFar(False, tm, x, T)
            ' Select Case takes the first matching case, so if Wn, Ls and Sv ever held the same
            ' index, only the W tag would appear.
            Select Case x
                Case CShort(Wn)
                    ' One is added to the season wins from T(81), so the tag shows the record
                    ' including this game. For example, T(81)=3 and T(82)=2 give "(W,4-2)".
                    Ts = (T(81) + 1).ToString & "-" & (T(82)).ToString
                    ' The XPath position x picks the player node. The name is shown as "Last, F"
                    ' using only the first character of the first name, and the 2 matches the
                    ' spanning value passed with "Totals".
                    Tbb = Tbb & TdLeft((xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]").Attributes("last").InnerText.Trim & ", " & Mid(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]").Attributes("first").InnerText.Trim, 1, 1) & " (W," & Ts & ")"), 2)

                Case CShort(Ls)
                    ' Here the increment goes on the losses from T(82) instead, so 3 and 2 give
                    ' "(L,3-3)".
                    Ts = (T(81)).ToString & "-" & (T(82) + 1).ToString
                    Tbb = Tbb & TdLeft((xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]").Attributes("last").InnerText.Trim & ", " & Mid(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]").Attributes("first").InnerText.Trim, 1, 1) & " (L," & Ts & ")"), 2)

                Case CShort(Sv)
                    ' Only the save count from T(83) is shown, raised by one for this game.
                    Ts = (T(83) + 1).ToString
                    Tbb = Tbb & TdLeft((xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]").Attributes("last").InnerText.Trim & ", " & Mid(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]").Attributes("first").InnerText.Trim, 1, 1) & " (S," & Ts & ")"), 2)

                Case Else
                    Tbb = Tbb & TdLeft((xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]").Attributes("last").InnerText.Trim & ", " & Mid(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]").Attributes("first").InnerText.Trim, 1, 1)), 2)
            End Select


            ' The stat cells follow the same order as the totals row, so the two branches stay
            ' column-aligned.
            Tbb = Tbb & Td((C(70) \ 3).ToString & "." & (C(70) Mod 3).ToString)
            Tbb = Tbb & Td(C(69))
            Tbb = Tbb & Td(C(40))
            Tbb = Tbb & Td(C(44))
            Tbb = Tbb & Td(C(30)) '3b
            Tbb = Tbb & Td(C(43))
            Tbb = Tbb & Td(C(62))
            Tbb = Tbb & Td(C(63))

            Tbb = Tbb & Td((C(11) + C(12) + C(13) + C(14) + C(15) + C(16) + C(17) + C(18) + C(19) + C(23) + C(25) + C(27) + C(28) + C(29) + C(33) + C(35) + C(37) + C(38) + C(39) + C(47) + C(48) + C(49)))
            Tbb = Tbb & Td((C(47) + C(48) + C(49)))
            Tbb = Tbb & Td(C(0))
            Tbb = Tbb & Td(C(1))
            Tbb = Tbb & Td(C(10))
            Tbb = Tbb & Td(C(45))
            Tbb = Tbb & Td(C(41))

            ' This cell is written directly as a TD element instead of going through Td, unlike
            ' the other cells in this row.
            Tbb = Tbb & "<TD>" & Format(((T(63) + C(63)) / ((T(70) + C(70)) / 3)) * 9, "0.00") & "</TD>"

        End If

        ' The result is a fragment of TD cells with no enclosing row tag, so the caller supplies
        ' the row markup.
        XLSPitcherStatsConstructor = Tbb


    End Function

    ''' <summary>
    ''' Compact variant of the row builder. Here x of -1 means totals, x of 0 means an empty filler
    ''' row, and any other value means a pitcher. txtExtra is an array, so the text appended to
    ''' txtExtra(tm, k) is seen by the caller even though it is passed ByVal.
    ''' </summary>
    Public Function XLSPitcherStatsConstructorMini(ByVal tm As Short, ByVal x As Short, ByRef Wn As Integer, ByRef Ls As Integer, ByRef Sv As Integer, ByVal txtExtra(,) As String, ByVal ParamArray C() As Integer) As String

        XLSPitcherStatsConstructorMini = ""
        Dim T() As Integer
        Dim Tbb As String = ""
        Dim Ts As String = ""

        ReDim T(400)

        ' The totals row uses the same nine stat columns, in the same order, as the pitcher branch
        ' below.
        If x = -1 Then
            GetStatSeasonSoFar(True, tm, 0, T)
            Tbb = Tbb & TdCHighlightB("Totals", "highlightgray", 2)
            Tbb = Tbb & TdCHighlightB((C(70) \ 3).ToString & "." & (C(70) Mod 3).ToString, "highlightgray")
            Tbb = Tbb & TdCHighlightB((C(11) + C(12) + C(13) + C(14) + C(15) + C(16) + C(17) + C(18) + C(19) + C(23) + C(25) + C(27) + C(28) + C(29) + C(33) + C(35) + C(37) + C(38) + C(39) + C(47) + C(48) + C(49)), "highlightgray")
            Tbb = Tbb & TdCHighlightB(C(62), "highlightgray")
            Tbb = Tbb & TdCHighlightB(C(63), "highlightgray")
            Tbb = Tbb & TdCHighlightB(C(44), "highlightgray")
            Tbb = Tbb & TdCHighlightB(C(43), "highlightgray")
            Tbb = Tbb & TdCHighlightB((C(47) + C(48) + C(49)), "highlightgray")
            Tbb = Tbb & TdCHighlightB(Format(((T(63) + C(63)) / ((T(70) + C(70)) / 3)) * 9, "0.00"), "highlightgray")
            Tbb = Tbb & TdCHighlightB(C(10), "highlightgray")
        Else
            If x = 0 Then
                ' One empty cell is given the value 11, matching the width of a pitcher row: 2 for
                ' the name plus 9 stat cells.
                Tbb = Tbb & Td("", 11)
            Else
                ' T is loaded only for a real pitcher. The filler row skips the lookup and leaves
                ' txtExtra untouched.
                GetStatSeasonSoFar(False, tm, x, T)
                Select Case x

                    Case CShort(Wn)
                        Ts = (T(81) + 1).ToString & "-" & (T(82)).ToString
                        Tbb = Tbb & TdLeft((xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]").Attributes("last").InnerText.Trim & ", " & Mid(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]").Attributes("first").InnerText.Trim, 1, 1) & " (W," & Ts & ")"), 2)
                    Case CShort(Ls)
                        Ts = (T(81)).ToString & "-" & (T(82) + 1).ToString
                        Tbb = Tbb & TdLeft((xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]").Attributes("last").InnerText.Trim & ", " & Mid(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]").Attributes("first").InnerText.Trim, 1, 1) & " (L," & Ts & ")"), 2)
                    Case CShort(Sv)
                        Ts = (T(83) + 1).ToString
                        Tbb = Tbb & TdLeft((xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]").Attributes("last").InnerText.Trim & ", " & Mid(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]").Attributes("first").InnerText.Trim, 1, 1) & " (S," & Ts & ")"), 2)

                    Case Else
                        Tbb = Tbb & TdLeft((xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]").Attributes("last").InnerText.Trim & ", " & Mid(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]").Attributes("first").InnerText.Trim, 1, 1)), 2)
                End Select

                Tbb = Tbb & Td((C(70) \ 3).ToString & "." & (C(70) Mod 3).ToString)
                Tbb = Tbb & Td((C(11) + C(12) + C(13) + C(14) + C(15) + C(16) + C(17) + C(18) + C(19) + C(23) + C(25) + C(27) + C(28) + C(29) + C(33) + C(35) + C(37) + C(38) + C(39) + C(47) + C(48) + C(49)))
                Tbb = Tbb & Td(C(62))
                Tbb = Tbb & Td(C(63))
                Tbb = Tbb & Td(C(44))
                Tbb = Tbb & Td(C(43))

                Tbb = Tbb & Td((C(47) + C(48) + C(49)))
                ' The ERA in this variant also merges season and game values, so it changes as the
                ' season progresses.
                Tbb = Tbb & "<TD>" & Format(((T(63) + C(63)) / ((T(70) + C(70)) / 3)) * 9, "0.00") & "</TD>"

                Tbb = Tbb & Td(C(10))

                ' Each counter listed below adds to its own txtExtra column for the team. A count
                ' of 1 writes "Name (season total)", using ExtractLastName. The season total
                ' includes this game, for example C(41)=1 and T(41)=4 give "(5)".
                If C(41) = 1 Then
                    txtExtra(tm, 2) = txtExtra(tm, 2) & ExtractLastName(x) & " (" & (C(41) + T(41)).ToString & ") "
                End If

                ' A count above 1 also prints the game count before the season total and reads the
                ' last name from the XML. For example, C(41)=2 and T(41)=5 give "Last 2(7) ".
                ' Every entry ends with a space so that successive pitchers stay separated.
                If C(41) > 1 Then
                    txtExtra(tm, 2) = txtExtra(tm, 2) & xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]").Attributes("last").InnerText.Trim & " " & C(41).ToString.Trim & "(" & (C(41) + T(41)).ToString & ") "
                End If

                If C(46) = 1 Then
                    txtExtra(tm, 3) = txtExtra(tm, 3) & ExtractLastName(x) & " (" & (C(46) + T(46)).ToString & ") "
                End If

                If C(46) > 1 Then
                    txtExtra(tm, 3) = txtExtra(tm, 3) & xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]").Attributes("last").InnerText.Trim & " " & C(46).ToString.Trim & "(" & (C(46) + T(46)).ToString & ") "
                End If


                If C(45) = 1 Then
                    txtExtra(tm, 4) = txtExtra(tm, 4) & ExtractLastName(x) & " (" & (C(45) + T(45)).ToString & ") "
                End If

                If C(45) > 1 Then
                    txtExtra(tm, 4) = txtExtra(tm, 4) & xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]").Attributes("last").InnerText.Trim & " " & C(45).ToString.Trim & "(" & (C(45) + T(45)).ToString & ") "
                End If

                If C(32) = 1 Then
                    txtExtra(tm, 5) = txtExtra(tm, 5) & ExtractLastName(x) & " (" & (C(32) + T(32)).ToString & ") "
                End If

                If C(32) > 1 Then
                    txtExtra(tm, 5) = txtExtra(tm, 5) & xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]").Attributes("last").InnerText.Trim & " " & C(32).ToString.Trim & "(" & (C(32) + T(32)).ToString & ") "
                End If

                If C(34) = 1 Then
                    txtExtra(tm, 6) = txtExtra(tm, 6) & ExtractLastName(x) & " (" & (C(34) + T(34)).ToString & ") "
                End If

                If C(34) > 1 Then
                    txtExtra(tm, 6) = txtExtra(tm, 6) & xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]").Attributes("last").InnerText.Trim & " " & C(34).ToString.Trim & "(" & (C(34) + T(34)).ToString & ") "
                End If

                If C(24) = 1 Then
                    txtExtra(tm, 7) = txtExtra(tm, 7) & ExtractLastName(x) & " (" & (C(24) + T(24)).ToString & ") "
                End If

                If C(24) > 1 Then
                    txtExtra(tm, 7) = txtExtra(tm, 7) & xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]").Attributes("last").InnerText.Trim & " " & C(24).ToString.Trim & "(" & (C(24) + T(24)).ToString & ") "
                End If

                If C(61) = 1 Then
                    txtExtra(tm, 10) = txtExtra(tm, 10) & ExtractLastName(x) & " (" & (C(61) + T(61)).ToString & ") "
                End If

                If C(61) > 1 Then
                    txtExtra(tm, 10) = txtExtra(tm, 10) & xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]").Attributes("last").InnerText.Trim & " " & C(61).ToString.Trim & "(" & (C(61) + T(61)).ToString & ") "
                End If

                ' These pair entries show only the game values C(66) and C(67), with no season
                ' total, and are written only when the first value is positive.
                If C(66) > 0 Then
                    txtExtra(tm, 8) = txtExtra(tm, 8) & ExtractLastName(x) & " (" & C(66).ToString & "-" & C(67).ToString & ") "
                End If

                ' The order is C(69) then C(68), and the entry is written only when C(69) is
                ' positive.
                If C(69) > 0 Then
                    txtExtra(tm, 11) = txtExtra(tm, 11) & ExtractLastName(x) & " (" & C(69).ToString & "-" & C(68).ToString & ") "
                End If


            End If
        End If

        ' Only the cell fragment is returned. Note text reaches the caller solely through
        ' txtExtra.
        XLSPitcherStatsConstructorMini = Tbb


    End Function

    ''' <summary>
    ''' Produces a one-line plain-text summary for a pitcher without calling GetStatSeasonSoFar, so
    ''' every value is from this game alone.
    ''' </summary>
    Public Function XLSPitcherStatsConstructorGm(ByVal x As Short, ByVal ParamArray C() As Integer) As String

        XLSPitcherStatsConstructorGm = ""
        Dim Tbb As String = ""

        ' A single space is returned for x of 0, so the caller still receives a non-empty
        ' placeholder.
        If x = 0 Then

            Tbb = " "

        Else

            ' Uses the same thirds split as the table builders, so 17 becomes "5.2".
            Tbb = (C(70) \ 3).ToString & "." & (C(70) Mod 3).ToString

            Tbb = Tbb & " " & C(62).ToString
            ' This is the same 22-counter sum used by the table builders, kept in the same
            ' position after C(62) as in the mini row.
            Tbb = Tbb & " " & (C(11) + C(12) + C(13) + C(14) + C(15) + C(16) + C(17) + C(18) + C(19) + C(23) + C(25) + C(27) + C(28) + C(29) + C(33) + C(35) + C(37) + C(38) + C(39) + C(47) + C(48) + C(49))

            Tbb = Tbb & " " & C(44).ToString
            Tbb = Tbb & " " & C(43).ToString


        End If


        XLSPitcherStatsConstructorGm = Tbb
        Exit Function

    End Function


End Module
