Option Explicit On

Partial Public Class frmSchedule
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds the interleague series for one pass, then lists the temporary calendar as text. Each
    ''' league 1 division slot (1 to 4) is paired with each league 2 division slot (5 to 8). For
    ''' every pairing where both divisions have a positive count, each scheduled team of one
    ''' division is matched once against each scheduled team of the other through OrganizeSeriesNon.
    ''' timesThru sets the argument order: odd passes put the league 1 team first and even passes
    ''' put the league 2 team first. Even passes run only while timesThru is at most NumberOfSeries.
    ''' dTarget is ByRef. Its value at entry is the base for every start day, and before the listing
    ''' is built it is moved on by Consecutive2, so the caller sees the new position.
    ''' </summary>
    Private Sub BuildNonPolygon(ByRef dTarget As Short, ByVal timesThru As Short, ByVal NumberOfSeries As Short)

        ' Each array holds one team position for division slots 1 to 8. ABNO is the first team of
        ' a slot, ABNT the second, then ABNTR, ABNTH, ABNF, ABNFI, ABNS, ABNSE, ABNE and ABNN for
        ' the third to tenth. An element holds a team number, or 0 when that position has no
        ' initials. Only elements 1 to 8 are filled by the loop below.
        Dim ABNO(8) As Short
        ' ABNT(s) is (s - 1) * 10 + 2 when that team has initials, so slot 1 gives 2, slot 4 gives
        ' 32 and slot 6 gives 52. Every round block from two teams upward reads it as position 2.
        Dim ABNT(8) As Short
        ' ABNTR holds position 3 of each slot, for example 13 for slot 2 and 63 for slot 7. Only
        ' the blocks for a larger count of 3 or more read it, so in the two-team block it is
        ' filled but never passed on.
        Dim ABNTR(8) As Short
        ' ABNTH holds position 4, for example 44 for slot 5 and 74 for slot 8. The four-team block
        ' is the first to read it, and there it closes each like-position round as the 4-4 call.
        Dim ABNTH(8) As Short
        ' ABNF holds position 5, for example 5 for slot 1 and 75 for slot 8. Only the blocks for
        ' five teams and up read it.
        Dim ABNF(8) As Short
        ' ABNFI holds position 6, for example 6 for slot 1 and 36 for slot 4. The six-team block
        ' is the smallest block that reads it.
        Dim ABNFI(8) As Short
        ' ABNS holds position 7, for example 57 for slot 6 and 17 for slot 2. It is read from the
        ' seven-team block upward.
        Dim ABNS(8) As Short
        ' ABNSE holds position 8, for example 38 for slot 4 and 68 for slot 7. It is read from the
        ' eight-team block upward.
        Dim ABNSE(8) As Short
        ' ABNE holds position 9, for example 19 for slot 2 and 59 for slot 6. Only the nine-team
        ' and ten-team blocks read it.
        Dim ABNE(8) As Short
        ' ABNN holds position 10, the last of each block of ten, so its values run 10, 20 and so
        ' on up to 80 for slot 8, the highest team number this method ever passes to
        ' OrganizeSeriesNon.
        Dim ABNN(8) As Short
        ' Consecutive2 is the first argument of every OrganizeSeriesNon call, is part of the start
        ' day of every call, and is the amount dTarget moves by at the end. This method never
        ' assigns it itself.
        Dim Consecutive2 As Short
        ' ABNT1 and ABNT2 receive the two division counts of the current pairing. Only ABNT1
        ' decides how many team positions are scheduled.
        Dim ABNT1 As Short
        ' ABNT2 feeds the Math.Max that picks the round block, so it decides the pattern whenever
        ' it is the larger count. With ABNT1 = 3 and ABNT2 = 5 the five-team block runs, and
        ' positions 4 and 5 of the league 1 slot are passed as whatever the team loop stored for
        ' them, a team number if those teams have initials and 0 if not.
        Dim ABNT2 As Short
        ' LeagTmp1 counts league 1 divisions 1 to 4 in the pairing loop and is reused as the day
        ' counter 1 to 365 in the listing loop. The listing loop sets it afresh, so the value 5
        ' left by the pairing loop never reaches the listing.
        Dim LeagTmp1 As Short
        ' LeagTmp2 counts league 2 divisions 1 to 4 in the pairing loop and is reused as the game
        ' slot counter 1 to 50 in the listing loop, where it also decides whether the day number
        ' is written.
        Dim LeagTmp2 As Short
        ' ANS1 is the league 1 division slot (1 to 4) and ANS2 the league 2 division slot (5 to 8)
        ' of the current pairing. They index the team position arrays.
        Dim ANS1 As Short, ANS2 As Short
        ' i is first the division slot counter of the team loop and then the base day. The team
        ' loop leaves it at 9, and that value is overwritten by dTarget before any
        ' OrganizeSeriesNon call reads it.
        Dim i As Short
        ' TmpStr collects the calendar listing and starts empty on every call.
        Dim TmpStr As String = ""

        ' Interleague play needs both leagues, so with either box unchecked nothing is queued, no
        ' listing is built and dTarget keeps its value.
        If chkLeague1.Checked = False Or chkLeague2.Checked = False Then Return
        ' Team numbers come in blocks of ten per division slot: slot s, position p is (s - 1) * 10
        ' + p. For example, slot 3 position 4 is 24, slot 5 spans 41 to 50 and slot 8 spans 71 to
        ' 80.
        For i = 1 To 8
            ' Presence is judged only by TeamInitials being non-empty. This is independent of the
            ' division counts read later, so a position inside a division's count can still come
            ' through as 0.
            If TeamInitials((i - 1) * 10 + 1) <> "" Then ABNO(i) = (i - 1) * 10 + 1 Else ABNO(i) = 0
            ' For i = 3 this reads TeamInitials(22) and stores 22 or 0 in ABNT(3). Under Visual
            ' Basic string comparison a Nothing entry compares equal to "", so a Nothing entry
            ' also stores 0.
            If TeamInitials((i - 1) * 10 + 2) <> "" Then ABNT(i) = (i - 1) * 10 + 2 Else ABNT(i) = 0
            ' For i = 6 this reads index 53, so ABNTR(6) becomes 53 when that team has initials
            ' and 0 otherwise.
            If TeamInitials((i - 1) * 10 + 3) <> "" Then ABNTR(i) = (i - 1) * 10 + 3 Else ABNTR(i) = 0
            ' For i = 1 this reads index 4 and for i = 8 it reads index 74; those are the lowest
            ' and highest indexes this line touches.
            If TeamInitials((i - 1) * 10 + 4) <> "" Then ABNTH(i) = (i - 1) * 10 + 4 Else ABNTH(i) = 0
            ' Slot 2 gives 15 and slot 5 gives 45. An empty entry leaves 0 in ABNF even when the
            ' division count says the division has five or more teams.
            If TeamInitials((i - 1) * 10 + 5) <> "" Then ABNF(i) = (i - 1) * 10 + 5 Else ABNF(i) = 0
            ' For i = 7 this reads index 66, so ABNFI(7) becomes 66 or 0.
            If TeamInitials((i - 1) * 10 + 6) <> "" Then ABNFI(i) = (i - 1) * 10 + 6 Else ABNFI(i) = 0
            ' For i = 4 this reads index 37, so ABNS(4) becomes 37 or 0.
            If TeamInitials((i - 1) * 10 + 7) <> "" Then ABNS(i) = (i - 1) * 10 + 7 Else ABNS(i) = 0
            ' For i = 5 this reads index 48, so ABNSE(5) becomes 48 or 0.
            If TeamInitials((i - 1) * 10 + 8) <> "" Then ABNSE(i) = (i - 1) * 10 + 8 Else ABNSE(i) = 0
            ' For i = 7 this reads index 69, so ABNE(7) becomes 69 or 0.
            If TeamInitials((i - 1) * 10 + 9) <> "" Then ABNE(i) = (i - 1) * 10 + 9 Else ABNE(i) = 0
            ' For i = 8 this reads TeamInitials(80), the highest index the method touches, so
            ' TeamInitials needs an upper bound of at least 80 or this line raises
            ' IndexOutOfRangeException on the last pass of the loop.
            If TeamInitials((i - 1) * 10 + 10) <> "" Then ABNN(i) = (i - 1) * 10 + 10 Else ABNN(i) = 0
        Next
        ' i is reused here as the base day now that the team loop is done. Every start day below
        ' is i + Consecutive2 + 1, one day past the position dTarget held on entry plus
        ' Consecutive2.
        i = dTarget
        ' Sixteen pairings in all. The league 1 slot is the outer loop, so all four pairings of
        ' slot 1 are queued before any pairing of slot 2.
        For LeagTmp1 = 1 To 4
            ' For each league 1 division the inner loop walks league 2 slots 5, 6, 7 and 8 in that
            ' order, so every call for slot 1 against slot 5 comes before any call for slot 1
            ' against slot 6. Swapping the loop nesting would change the sequence in which
            ' OrganizeSeriesNon receives the pairings, though not which pairings it receives.
            For LeagTmp2 = 1 To 4
                ' Both slots are cleared on every pass, so a pairing whose check fails leaves ANS1
                ' and ANS2 at 0 rather than at the previous pairing's slots.
                ANS1 = 0
                ' ABNT1 and ABNT2 are not cleared with the slots. Leftover counts from an earlier
                ' pairing never reach Math.Max, because the block below runs only when this pass
                ' set ANS1 and ANS2, and every branch that sets the two slots sets both counts in
                ' the same step.
                ANS2 = 0
                ' Every branch follows one mapping: ANS1 = LeagTmp1 and ANS2 = LeagTmp2 + 4.
                ' League 1 division d is slot d, and league 2 division d is slot d + 4. For
                ' example, LeagTmp1 = 2 and LeagTmp2 = 3 pair slot 2 (teams 11 to 20) with slot 7
                ' (teams 61 to 70).
                Select Case LeagTmp1
                    ' League 1 division 1 maps to slot 1, teams 1 to 10. Each of the four inner
                    ' cases tests CDTtotal(1, 1) again alongside one league 2 count.
                    Case 1
                        ' LeagTmp2 picks the league 2 division, and each inner case tests that
                        ' division's count as CDTtotal(2, LeagTmp2) with the matching slot
                        ' LeagTmp2 + 4.
                        Select Case LeagTmp2
                            ' Pairs slot 1 with slot 5, teams 1 to 10 against teams 41 to 50.
                            Case 1
                                ' CDTtotal(1, d) is read for league 1 division d and CDTtotal(2,
                                ' d) for league 2 division d. A pairing is taken only when both
                                ' are positive.
                                If CDTtotal(1, 1) > 0 And CDTtotal(2, 1) > 0 Then
                                    ' The slot numbers index the team arrays, so ABNO(ANS1) and
                                    ' ABNO(ANS2) below become 1 and 41 for this pairing when both
                                    ' teams have initials.
                                    ANS1 = 1
                                    ' ANS2 = 5 points every league 2 array read at the first
                                    ' division of league 2, so ABNT(ANS2) is 42 and ABNN(ANS2) is
                                    ' 50 for this pairing.
                                    ANS2 = 5
                                    ' With CDTtotal(1, 1) = 4 and CDTtotal(2, 1) = 4, Math.Max
                                    ' below gives 4 and this pairing makes 16 OrganizeSeriesNon
                                    ' calls on an odd pass.
                                    ABNT1 = CDTtotal(1, 1)
                                    ' A count of 6 here with ABNT1 = 4 lifts Math.Max to 6, so the
                                    ' six-team block runs for this pairing and reads positions 5
                                    ' and 6 of slot 1 as well.
                                    ABNT2 = CDTtotal(2, 1)
                                End If
                            ' Pairs slot 1 with slot 6, teams 1 to 10 against teams 51 to 60.
                            Case 2
                                ' If CDTtotal(1, 1) is 0 or negative, this test and the other
                                ' three tests for league 1 division 1 all fail, so slot 1 gets no
                                ' interleague calls on this pass at all.
                                If CDTtotal(1, 1) > 0 And CDTtotal(2, 2) > 0 Then
                                    ANS1 = 1
                                    ' ANS2 = 6 makes ABNO(ANS2) read team 51 and ABNE(ANS2) read
                                    ' team 59 in the blocks below.
                                    ANS2 = 6
                                    ' ABNT1 is the same CDTtotal(1, 1) value in all four inner
                                    ' cases of this outer case, so the league 1 side of the
                                    ' Math.Max is fixed for slot 1.
                                    ABNT1 = CDTtotal(1, 1)
                                    ABNT2 = CDTtotal(2, 2)
                                End If
                            ' Pairs slot 1 with slot 7, teams 1 to 10 against teams 61 to 70.
                            Case 3
                                If CDTtotal(1, 1) > 0 And CDTtotal(2, 3) > 0 Then
                                    ANS1 = 1
                                    ' With ANS2 = 7 a first call in any block passes team 1
                                    ' against team 61 when both have initials.
                                    ANS2 = 7
                                    ABNT1 = CDTtotal(1, 1)
                                    ABNT2 = CDTtotal(2, 3)
                                End If
                            ' Pairs slot 1 with slot 8, teams 1 to 10 against teams 71 to 80, the
                            ' last pairing for league 1 division 1.
                            Case 4
                                If CDTtotal(1, 1) > 0 And CDTtotal(2, 4) > 0 Then
                                    ANS1 = 1
                                    ANS2 = 8
                                    ABNT1 = CDTtotal(1, 1)
                                    ' ABNT2 is read only through Math.Max below. A league 2 count
                                    ' of 12 here selects no block at all, so the pairing adds
                                    ' nothing even though both counts passed the positive test.
                                    ABNT2 = CDTtotal(2, 4)
                                End If
                        End Select
                    ' League 1 division 2 is slot 2, teams 11 to 20. Its four pairings run only
                    ' after all four pairings of slot 1.
                    Case 2
                        Select Case LeagTmp2
                            Case 1
                                ' CDTtotal(2, 1) is the same count tested for league 1 division 1
                                ' above. A zero or negative value there blocks slot 5 from all
                                ' four league 1 divisions, so teams 41 to 50 get no calls on this
                                ' pass.
                                If CDTtotal(1, 2) > 0 And CDTtotal(2, 1) > 0 Then
                                    ANS1 = 2
                                    ANS2 = 5
                                    ' CDTtotal(1, 2) becomes ABNT1 for each of the four slot 2
                                    ' pairings, so a league 1 division 2 count of 3 gives at least
                                    ' the three-team block for each of them.
                                    ABNT1 = CDTtotal(1, 2)
                                    ABNT2 = CDTtotal(2, 1)
                                End If
                            ' Pairs slot 2 with slot 6. With both counts 2, the two-team block
                            ' passes 11 against 51, 12 against 52, 11 against 52 and 12 against 51
                            ' on an odd pass.
                            Case 2
                                If CDTtotal(1, 2) > 0 And CDTtotal(2, 2) > 0 Then
                                    ANS1 = 2
                                    ANS2 = 6
                                    ABNT1 = CDTtotal(1, 2)
                                    ABNT2 = CDTtotal(2, 2)
                                End If
                            ' Pairs slot 2 with slot 7. With both counts 7 the seven-team block
                            ' runs and makes 49 calls for this pairing on an odd pass.
                            Case 3
                                If CDTtotal(1, 2) > 0 And CDTtotal(2, 3) > 0 Then
                                    ANS1 = 2
                                    ANS2 = 7
                                    ABNT1 = CDTtotal(1, 2)
                                    ABNT2 = CDTtotal(2, 3)
                                End If
                            ' Pairs slot 2 with slot 8, teams 11 to 20 against teams 71 to 80.
                            Case 4
                                If CDTtotal(1, 2) > 0 And CDTtotal(2, 4) > 0 Then
                                    ANS1 = 2
                                    ANS2 = 8
                                    ABNT1 = CDTtotal(1, 2)
                                    ABNT2 = CDTtotal(2, 4)
                                End If
                        End Select
                    ' League 1 division 3 is slot 3, teams 21 to 30.
                    Case 3
                        Select Case LeagTmp2
                            Case 1
                                ' A pairing with counts 1 and 1 passes this test but Math.Max
                                ' gives 1, which matches no block, so slot 3 and slot 5 add
                                ' nothing.
                                If CDTtotal(1, 3) > 0 And CDTtotal(2, 1) > 0 Then
                                    ANS1 = 3
                                    ANS2 = 5
                                    ABNT1 = CDTtotal(1, 3)
                                    ABNT2 = CDTtotal(2, 1)
                                End If
                            Case 2
                                ' Pairs slot 3 with slot 6, teams 21 to 30 against teams 51 to 60.
                                If CDTtotal(1, 3) > 0 And CDTtotal(2, 2) > 0 Then
                                    ANS1 = 3
                                    ANS2 = 6
                                    ABNT1 = CDTtotal(1, 3)
                                    ABNT2 = CDTtotal(2, 2)
                                End If
                            Case 3
                                ' Pairs slot 3 with slot 7. With counts 4 and 2 the four-team
                                ' block runs, and league 2 positions 3 and 4, teams 63 and 64, are
                                ' passed as whatever the team loop stored.
                                If CDTtotal(1, 3) > 0 And CDTtotal(2, 3) > 0 Then
                                    ANS1 = 3
                                    ANS2 = 7
                                    ABNT1 = CDTtotal(1, 3)
                                    ABNT2 = CDTtotal(2, 3)
                                End If
                            Case 4
                                ' Pairs slot 3 with slot 8, teams 21 to 30 against teams 71 to 80.
                                If CDTtotal(1, 3) > 0 And CDTtotal(2, 4) > 0 Then
                                    ANS1 = 3
                                    ANS2 = 8
                                    ABNT1 = CDTtotal(1, 3)
                                    ABNT2 = CDTtotal(2, 4)
                                End If
                        End Select
                    ' League 1 division 4 is slot 4, teams 31 to 40. Its pairings are visited last
                    ' of all.
                    Case 4
                        Select Case LeagTmp2
                            Case 1
                                ' Pairs slot 4 with slot 5, teams 31 to 40 against teams 41 to 50.
                                If CDTtotal(1, 4) > 0 And CDTtotal(2, 1) > 0 Then
                                    ANS1 = 4
                                    ANS2 = 5
                                    ABNT1 = CDTtotal(1, 4)
                                    ABNT2 = CDTtotal(2, 1)
                                End If
                            Case 2
                                ' Pairs slot 4 with slot 6, teams 31 to 40 against teams 51 to 60.
                                If CDTtotal(1, 4) > 0 And CDTtotal(2, 2) > 0 Then
                                    ANS1 = 4
                                    ANS2 = 6
                                    ABNT1 = CDTtotal(1, 4)
                                    ABNT2 = CDTtotal(2, 2)
                                End If
                            Case 3
                                ' Pairs slot 4 with slot 7, teams 31 to 40 against teams 61 to 70.
                                If CDTtotal(1, 4) > 0 And CDTtotal(2, 3) > 0 Then
                                    ANS1 = 4
                                    ANS2 = 7
                                    ABNT1 = CDTtotal(1, 4)
                                    ABNT2 = CDTtotal(2, 3)
                                End If
                            Case 4
                                ' Slot 4 against slot 8 is the sixteenth and last pairing visited,
                                ' so its calls follow those of every other pairing on the same
                                ' pass.
                                If CDTtotal(1, 4) > 0 And CDTtotal(2, 4) > 0 Then
                                    ANS1 = 4
                                    ANS2 = 8
                                    ABNT1 = CDTtotal(1, 4)
                                    ' After this branch the outer Select Case ends, and ANS1 and
                                    ' ANS2 are either both set or both still 0, so the test below
                                    ' never sees only one of them set.
                                    ABNT2 = CDTtotal(2, 4)
                                End If
                        End Select
                End Select
                ' Only ABNT1 picks the pattern; ABNT2 just has to be positive. The pattern uses
                ' the first ABNT1 positions of both divisions. A league 2 division with more teams
                ' has its later positions left out, and with fewer teams its missing positions are
                ' passed as 0. Counts outside 2 to 10 match no case and add no series, so a
                ' one-team division gets none.
                If ANS1 > 0 And ANS2 > 0 Then
                    ' Every case follows one round pattern for n = ABNT1 teams. There are n rounds
                    ' of n calls, and round r pairs league 1 position k with league 2 position k +
                    ' r, wrapping past n back to 1. Each round uses every position of both
                    ' divisions exactly once, and the n rounds together cover all n * n pairings
                    ' once. For n = 3 the rounds are 1-1, 2-2, 3-3, then 1-2, 2-3, 3-1, then 1-3,
                    ' 2-1, 3-2. Reordering the calls inside a block breaks the grouping into
                    ' rounds.
                    Select Case Math.Max(ABNT1, ABNT2)
                        ' This block runs when Math.Max of the two counts is 2, so counts of 2 and
                        ' 2, 2 and 1, or 1 and 2 all land here. Two counts of 1 give 1, match no
                        ' case and add nothing for that pairing.
                        Case 2
                            ' Odd passes put the league 1 team first in every call. They are not
                            ' checked against NumberOfSeries, so every odd timesThru adds the full
                            ' set.
                            If timesThru Mod 2 = 1 Then
                                ' Two teams give 4 series per pass. The first round is 1-1, 2-2
                                ' and the second is 1-2, 2-1.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS1), ABNO(ANS2))
                                ' Consecutive2, numSeriesLengthNonCnf.Value and the start day are
                                ' evaluated again for each call, so a change to Consecutive2
                                ' between calls moves the start day of every later call. With ANS1
                                ' = 3 and ANS2 = 6 and both teams present, this call passes 22 and
                                ' 52.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS1), ABNT(ANS2))
                                ' Starts the crossed round. For ANS1 = 1 and ANS2 = 5 the teams
                                ' are 1 and 42, and for ANS1 = 4 and ANS2 = 8 they are 31 and 72.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS1), ABNT(ANS2))
                                ' After this call each of the two league 1 positions has met each
                                ' league 2 position once, four calls for this pairing on the pass.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS1), ABNO(ANS2))
                            Else
                                'Determine if the series is incomplete for this run, if not then add it
                                If timesThru <= NumberOfSeries Then
                                    ' Even passes put the league 2 team first, so each pairing of
                                    ' the odd pass comes back with the two teams in the other
                                    ' argument positions. With NumberOfSeries = 3, passes 1, 2 and
                                    ' 3 add series and pass 4 adds none.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS2), ABNO(ANS1))
                                    ' A position with no initials was stored as 0 and is passed
                                    ' here as it stands; no call in this method is skipped because
                                    ' one of its team arguments is 0.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS2), ABNT(ANS1))
                                    ' The remaining two calls are the crossed round, 1-2 and 2-1,
                                    ' with the league 2 team first.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS2), ABNT(ANS1))
                                    ' For ANS1 = 4 and ANS2 = 8 this passes 72 first and 31
                                    ' second, the reverse argument order of the odd pass's call
                                    ' that put 31 against 72.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS2), ABNO(ANS1))
                                End If
                            End If
                        ' Three teams give 9 series per pass in three rounds of three, using ABNO,
                        ' ABNT and ABNTR.
                        Case 3
                            ' This is the block for a larger count of 3. timesThru Mod 2 is 1 for
                            ' 1, 3, 5 and so on. Zero and even values go to Else, and so does a
                            ' negative odd value, since Visual Basic's Mod keeps the sign of the
                            ' dividend and gives -1.
                            If timesThru Mod 2 = 1 Then
                                ' First round, offset 0, pairs like positions. In the example used
                                ' through this block, ANS1 = 2 and ANS2 = 7 with all teams
                                ' present, this call passes 11 and 61.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS1), ABNO(ANS2))
                                ' The same round goes on with 12 against 62 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS1), ABNT(ANS2))
                                ' 13 against 63 completes the like-position round, so each of the
                                ' six teams has appeared exactly once so far.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS1), ABNTR(ANS2))
                                ' Second round: each league 1 position meets the next league 2
                                ' position, and the third meets the first.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS1), ABNT(ANS2))
                                ' In the example this passes 12 and 63, position 2 against the
                                ' next league 2 position.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS1), ABNTR(ANS2))
                                ' Wrap case: position 3 has no later league 2 position, so it
                                ' meets position 1, 13 against 61 in the example, closing the
                                ' offset one round.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS1), ABNO(ANS2))
                                ' Third round: an offset of two, which gives 1-3, 2-1, 3-2.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS1), ABNTR(ANS2))
                                ' Position 2 meets position 1 under offset two, here 12 against
                                ' 61.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS1), ABNO(ANS2))
                                ' Ninth and last call for three teams, 13 against 62 in the
                                ' example. After it every league 1 position has met every league 2
                                ' position once on this pass.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS1), ABNT(ANS2))
                            Else
                                'Determine if the series is incomplete for this run, if not then add it
                                If timesThru <= NumberOfSeries Then
                                    ' Same 9 pairings with the league 2 team first. Written as
                                    ' league 1 against league 2, the second group here is 2-1,
                                    ' 3-2, 1-3, which is the odd pass's third round. The last
                                    ' group is its second round, so the rounds come back in the
                                    ' order 0, 2, 1.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS2), ABNO(ANS1))
                                    ' Second call of the reversed like-position round, with the
                                    ' league 2 team first: 62 against 12 for ANS1 = 2 and ANS2 =
                                    ' 7.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS2), ABNT(ANS1))
                                    ' 63 against 13 ends the reversed like-position round of this
                                    ' pass.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS2), ABNTR(ANS1))
                                    ' Begins the offset two round in reverse argument order:
                                    ' league 2 position 1 against league 1 position 2, 61 against
                                    ' 12 in the example.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS2), ABNT(ANS1))
                                    ' League 2 position 2 against league 1 position 3, which is 62
                                    ' against 13 in the example.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS2), ABNTR(ANS1))
                                    ' Wraps back to league 1 position 1: 63 against 11 in the
                                    ' example.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS2), ABNO(ANS1))
                                    ' Begins the last round, offset one when read as league 1
                                    ' against league 2: league 2 position 1 against league 1
                                    ' position 3, 61 against 13 in the example.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS2), ABNTR(ANS1))
                                    ' 62 against 11 in the example, another wrap back to league 1
                                    ' position 1.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS2), ABNO(ANS1))
                                    ' Ninth call of the even pass. Over one odd and one even pass
                                    ' each of the nine pairings has been passed once with each
                                    ' team in the first team argument.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS2), ABNT(ANS1))
                                End If
                            End If
                        ' Four teams give 16 series per pass in four rounds of four, using ABNO to
                        ' ABNTH.
                        Case 4
                            ' This is the block for a larger count of 4. With every division count
                            ' 4, all 16 pairings land here and an odd pass makes 16 × 16 = 256
                            ' calls in total.
                            If timesThru Mod 2 = 1 Then
                                ' First call of the like-position round. In the example used
                                ' through this block, ANS1 = 1 and ANS2 = 5 with all teams
                                ' present, this passes 1 and 41.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS1), ABNO(ANS2))
                                ' 2 against 42 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS1), ABNT(ANS2))
                                ' 3 against 43 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS1), ABNTR(ANS2))
                                ' 4 against 44, the last like-position call; after it each of the
                                ' eight teams has appeared once.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS1), ABNTH(ANS2))
                                ' Offset one: 1-2, 2-3, 3-4, 4-1.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS1), ABNT(ANS2))
                                ' Offset one continues with 2 against 43 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS1), ABNTR(ANS2))
                                ' 3 against 44 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS1), ABNTH(ANS2))
                                ' Wrap: 4 against 41 closes offset one.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS1), ABNO(ANS2))
                                ' Offset two: 1-3, 2-4, 3-1, 4-2.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS1), ABNTR(ANS2))
                                ' Offset two: 2 against 44 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS1), ABNTH(ANS2))
                                ' 3 against 41, since offset two from position 3 wraps past 4 back
                                ' to position 1.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS1), ABNO(ANS2))
                                ' 4 against 42 closes offset two.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS1), ABNT(ANS2))
                                ' Offset three: 1-4, 2-1, 3-2, 4-3. This ends the full set of 16.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS1), ABNTH(ANS2))
                                ' Offset three: 2 against 41 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS1), ABNO(ANS2))
                                ' 3 against 42 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS1), ABNT(ANS2))
                                ' 4 against 43 ends the sixteen calls of the odd pass.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS1), ABNTR(ANS2))
                            Else
                                'Determine if the series is incomplete for this run, if not then add it
                                If timesThru <= NumberOfSeries Then
                                    ' Reverse argument order for all 16 pairings. As with three
                                    ' teams, the crossed rounds appear in the order 3, 2, 1 when
                                    ' read as league 1 against league 2.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS2), ABNO(ANS1))
                                    ' Reversed like-position round: 42 against 2 in the example.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS2), ABNT(ANS1))
                                    ' 43 against 3 in the example.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS2), ABNTR(ANS1))
                                    ' 44 against 4 ends the reversed like-position round.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS2), ABNTH(ANS1))
                                    ' Begins offset three in reverse argument order: league 2
                                    ' position 1 against league 1 position 2, 41 against 2 in the
                                    ' example.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS2), ABNT(ANS1))
                                    ' 42 against 3 in the example.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS2), ABNTR(ANS1))
                                    ' 43 against 4 in the example.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS2), ABNTH(ANS1))
                                    ' Wraps to 44 against 1 and closes this round.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS2), ABNO(ANS1))
                                    ' Begins offset two in reverse order: league 2 position 1
                                    ' against league 1 position 3, 41 against 3 in the example.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS2), ABNTR(ANS1))
                                    ' 42 against 4 in the example.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS2), ABNTH(ANS1))
                                    ' 43 against 1 in the example.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS2), ABNO(ANS1))
                                    ' 44 against 2 closes offset two.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS2), ABNT(ANS1))
                                    ' Begins offset one in reverse order: league 2 position 1
                                    ' against league 1 position 4, 41 against 4 in the example.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS2), ABNTH(ANS1))
                                    ' 42 against 1 in the example.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS2), ABNO(ANS1))
                                    ' 43 against 2 in the example.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS2), ABNT(ANS1))
                                    ' Sixteenth call. Each pairing was passed once on this pass,
                                    ' always with the league 2 team first.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS2), ABNTR(ANS1))
                                End If
                            End If
                        ' Five teams give 25 series per pass in five rounds of five, using ABNO to
                        ' ABNF.
                        Case 5
                            ' This is the block for a larger count of 5. A five-team league 1
                            ' division whose four league 2 partners also have five teams appears
                            ' in 4 × 25 = 100 calls per odd pass, and each of its teams in 20 of
                            ' them.
                            If timesThru Mod 2 = 1 Then
                                ' Like-position round. In the example used through this block,
                                ' ANS1 = 3 and ANS2 = 8 with all teams present, this passes 21 and
                                ' 71.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS1), ABNO(ANS2))
                                ' 22 against 72 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS1), ABNT(ANS2))
                                ' 23 against 73 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS1), ABNTR(ANS2))
                                ' 24 against 74 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS1), ABNTH(ANS2))
                                ' 25 against 75 ends the like-position round.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS1), ABNF(ANS2))
                                ' Rounds now start every five calls, at offsets 1, 2, 3 and 4.
                                ' Each wraps from the fifth position back to the first.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS1), ABNT(ANS2))
                                ' Offset one: 22 against 73 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS1), ABNTR(ANS2))
                                ' 23 against 74 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS1), ABNTH(ANS2))
                                ' 24 against 75 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS1), ABNF(ANS2))
                                ' Wrap: 25 against 71 closes offset one.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS1), ABNO(ANS2))
                                ' Offset two begins with 21 against 73 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS1), ABNTR(ANS2))
                                ' 22 against 74 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS1), ABNTH(ANS2))
                                ' 23 against 75 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS1), ABNF(ANS2))
                                ' 24 against 71 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS1), ABNO(ANS2))
                                ' 25 against 72 closes offset two.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS1), ABNT(ANS2))
                                ' Offset three begins with 21 against 74 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS1), ABNTH(ANS2))
                                ' 22 against 75 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS1), ABNF(ANS2))
                                ' 23 against 71 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS1), ABNO(ANS2))
                                ' 24 against 72 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS1), ABNT(ANS2))
                                ' 25 against 73 closes offset three.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS1), ABNTR(ANS2))
                                ' Offset four, the last round, begins with 21 against 75 in the
                                ' example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS1), ABNF(ANS2))
                                ' 22 against 71 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS1), ABNO(ANS2))
                                ' 23 against 72 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS1), ABNT(ANS2))
                                ' 24 against 73 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS1), ABNTR(ANS2))
                                ' 25 against 74, the twenty-fifth and last call of the odd pass.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS1), ABNTH(ANS2))
                            Else
                                'Determine if the series is incomplete for this run, if not then add it
                                If timesThru <= NumberOfSeries Then
                                    ' Reverse argument order for all 25 pairings, grouped in five
                                    ' rounds of five.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS2), ABNO(ANS1))
                                    ' Reversed like-position round continues with 72 against 22 in
                                    ' the example.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS2), ABNT(ANS1))
                                    ' 73 against 23 in the example.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS2), ABNTR(ANS1))
                                    ' 74 against 24 in the example.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS2), ABNTH(ANS1))
                                    ' 75 against 25 ends the reversed like-position round.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS2), ABNF(ANS1))
                                    ' Begins offset four in reverse argument order: league 2
                                    ' position 1 against league 1 position 2, 71 against 22 in the
                                    ' example.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS2), ABNT(ANS1))
                                    ' 72 against 23 in the example.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS2), ABNTR(ANS1))
                                    ' 73 against 24 in the example.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS2), ABNTH(ANS1))
                                    ' 74 against 25 in the example.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS2), ABNF(ANS1))
                                    ' 75 against 21 closes this round.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS2), ABNO(ANS1))
                                    ' Begins offset three in reverse order: 71 against 23 in the
                                    ' example.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS2), ABNTR(ANS1))
                                    ' 72 against 24 in the example.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS2), ABNTH(ANS1))
                                    ' 73 against 25 in the example.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS2), ABNF(ANS1))
                                    ' 74 against 21 in the example.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS2), ABNO(ANS1))
                                    ' 75 against 22 closes this round.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS2), ABNT(ANS1))
                                    ' Begins offset two in reverse order: 71 against 24 in the
                                    ' example.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS2), ABNTH(ANS1))
                                    ' 72 against 25 in the example.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS2), ABNF(ANS1))
                                    ' 73 against 21 in the example.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS2), ABNO(ANS1))
                                    ' 74 against 22 in the example.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS2), ABNT(ANS1))
                                    ' 75 against 23 closes this round.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS2), ABNTR(ANS1))
                                    ' Begins offset one in reverse order: league 2 position 1
                                    ' against league 1 position 5, 71 against 25 in the example.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS2), ABNF(ANS1))
                                    ' 72 against 21 in the example.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS2), ABNO(ANS1))
                                    ' 73 against 22 in the example.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS2), ABNT(ANS1))
                                    ' 74 against 23 in the example.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS2), ABNTR(ANS1))
                                    ' 75 against 24, the last of 25 calls on the even pass.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS2), ABNTH(ANS1))
                                End If
                            End If
                        ' Six teams give 36 series per pass in six rounds of six, using ABNO to
                        ' ABNFI.
                        Case 6
                            ' This is the block for a larger count of 6, 36 calls per pairing per
                            ' pass. With counts 6 and 3, league 2 positions 4 to 6 are passed as
                            ' whatever the team loop stored for that slot.
                            If timesThru Mod 2 = 1 Then
                                ' Like-position round. In the example used through this block,
                                ' ANS1 = 4 and ANS2 = 5 with all teams present, this passes 31 and
                                ' 41.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS1), ABNO(ANS2))
                                ' 32 against 42 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS1), ABNT(ANS2))
                                ' 33 against 43 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS1), ABNTR(ANS2))
                                ' 34 against 44 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS1), ABNTH(ANS2))
                                ' 35 against 45 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS1), ABNF(ANS2))
                                ' 36 against 46 ends the like-position round.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNFI(ANS1), ABNFI(ANS2))
                                ' Rounds of six follow at offsets 1 to 5. Each call keeps the
                                ' league 1 team first.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS1), ABNT(ANS2))
                                ' Offset one continues with 32 against 43 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS1), ABNTR(ANS2))
                                ' 33 against 44 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS1), ABNTH(ANS2))
                                ' 34 against 45 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS1), ABNF(ANS2))
                                ' 35 against 46 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS1), ABNFI(ANS2))
                                ' Wrap: 36 against 41 closes offset one.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNFI(ANS1), ABNO(ANS2))
                                ' Offset two begins with 31 against 43 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS1), ABNTR(ANS2))
                                ' 32 against 44 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS1), ABNTH(ANS2))
                                ' 33 against 45 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS1), ABNF(ANS2))
                                ' 34 against 46 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS1), ABNFI(ANS2))
                                ' 35 against 41 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS1), ABNO(ANS2))
                                ' 36 against 42 closes offset two.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNFI(ANS1), ABNT(ANS2))
                                ' Offset three begins with 31 against 44 in the example. With six
                                ' positions, offset three pairs 1 with 4 and 4 with 1; these are
                                ' separate calls because the two positions sit in different
                                ' leagues.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS1), ABNTH(ANS2))
                                ' 32 against 45 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS1), ABNF(ANS2))
                                ' 33 against 46 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS1), ABNFI(ANS2))
                                ' 34 against 41 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS1), ABNO(ANS2))
                                ' 35 against 42 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS1), ABNT(ANS2))
                                ' 36 against 43 closes offset three.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNFI(ANS1), ABNTR(ANS2))
                                ' Offset four begins with 31 against 45 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS1), ABNF(ANS2))
                                ' 32 against 46 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS1), ABNFI(ANS2))
                                ' 33 against 41 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS1), ABNO(ANS2))
                                ' 34 against 42 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS1), ABNT(ANS2))
                                ' 35 against 43 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS1), ABNTR(ANS2))
                                ' 36 against 44 closes offset four.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNFI(ANS1), ABNTH(ANS2))
                                ' Offset five, the last round, begins with 31 against 46 in the
                                ' example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS1), ABNFI(ANS2))
                                ' 32 against 41 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS1), ABNO(ANS2))
                                ' 33 against 42 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS1), ABNT(ANS2))
                                ' 34 against 43 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS1), ABNTR(ANS2))
                                ' 35 against 44 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS1), ABNTH(ANS2))
                                ' 36 against 45, the thirty-sixth and last call of the odd pass.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNFI(ANS1), ABNF(ANS2))
                            Else
                                'Determine if the series is incomplete for this run, if not then add it
                                If timesThru <= NumberOfSeries Then
                                    ' Reverse argument order for all 36 pairings, grouped in six
                                    ' rounds of six.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS2), ABNO(ANS1))
                                    ' Reversed like-position round continues with 42 against 32 in
                                    ' the example.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS2), ABNT(ANS1))
                                    ' 43 against 33 in the example.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS2), ABNTR(ANS1))
                                    ' 44 against 34 in the example.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS2), ABNTH(ANS1))
                                    ' 45 against 35 in the example.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS2), ABNF(ANS1))
                                    ' 46 against 36 ends the reversed like-position round.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNFI(ANS2), ABNFI(ANS1))
                                    ' Begins offset five in reverse argument order: league 2
                                    ' position 1 against league 1 position 2, 41 against 32 in the
                                    ' example.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS2), ABNT(ANS1))
                                    ' 42 against 33 in the example.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS2), ABNTR(ANS1))
                                    ' 43 against 34 in the example.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS2), ABNTH(ANS1))
                                    ' 44 against 35 in the example.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS2), ABNF(ANS1))
                                    ' 45 against 36 in the example.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS2), ABNFI(ANS1))
                                    ' 46 against 31 closes this round.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNFI(ANS2), ABNO(ANS1))
                                    ' Begins offset four in reverse order: 41 against 33 in the
                                    ' example.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS2), ABNTR(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS2), ABNTH(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS2), ABNF(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS2), ABNFI(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS2), ABNO(ANS1))
                                    ' 46 against 32 closes this round.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNFI(ANS2), ABNT(ANS1))
                                    ' Begins offset three in reverse order: 41 against 34 in the
                                    ' example.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS2), ABNTH(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS2), ABNF(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS2), ABNFI(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS2), ABNO(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS2), ABNT(ANS1))
                                    ' 46 against 33 closes this round.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNFI(ANS2), ABNTR(ANS1))
                                    ' Begins offset two in reverse order: 41 against 35 in the
                                    ' example.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS2), ABNF(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS2), ABNFI(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS2), ABNO(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS2), ABNT(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS2), ABNTR(ANS1))
                                    ' 46 against 34 closes this round.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNFI(ANS2), ABNTH(ANS1))
                                    ' Begins offset one in reverse order: league 2 position 1
                                    ' against league 1 position 6, 41 against 36 in the example.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS2), ABNFI(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS2), ABNO(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS2), ABNT(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS2), ABNTR(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS2), ABNTH(ANS1))
                                    ' 46 against 35, the last of 36 calls on the even pass.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNFI(ANS2), ABNF(ANS1))
                                End If
                            End If
                        ' Seven teams give 49 series per pass in seven rounds of seven, using ABNO
                        ' to ABNS.
                        Case 7
                            ' This is the block for a larger count of 7, 49 calls per pairing per
                            ' pass. With ABNT1 = 7 and ABNT2 = 4, positions 5 to 7 of the league 2
                            ' slot are still passed, as team numbers if they have initials and as
                            ' 0 if not.
                            If timesThru Mod 2 = 1 Then
                                ' Like-position round. In the example used through this block,
                                ' ANS1 = 2 and ANS2 = 6 with all teams present, this passes 11 and
                                ' 51.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS1), ABNO(ANS2))
                                ' 12 against 52 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS1), ABNT(ANS2))
                                ' 13 against 53 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS1), ABNTR(ANS2))
                                ' 14 against 54 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS1), ABNTH(ANS2))
                                ' 15 against 55 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS1), ABNF(ANS2))
                                ' 16 against 56 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNFI(ANS1), ABNFI(ANS2))
                                ' 17 against 57 ends the like-position round.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNS(ANS1), ABNS(ANS2))
                                ' Rounds of seven follow at offsets 1 to 6.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS1), ABNT(ANS2))
                                ' Offset one continues with 12 against 53 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS1), ABNTR(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS1), ABNTH(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS1), ABNF(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS1), ABNFI(ANS2))
                                ' 16 against 57 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNFI(ANS1), ABNS(ANS2))
                                ' Wrap: 17 against 51 closes offset one.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNS(ANS1), ABNO(ANS2))
                                ' Offset two begins with 11 against 53 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS1), ABNTR(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS1), ABNTH(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS1), ABNF(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS1), ABNFI(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS1), ABNS(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNFI(ANS1), ABNO(ANS2))
                                ' 17 against 52 closes offset two.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNS(ANS1), ABNT(ANS2))
                                ' Offset three begins with 11 against 54 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS1), ABNTH(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS1), ABNF(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS1), ABNFI(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS1), ABNS(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS1), ABNO(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNFI(ANS1), ABNT(ANS2))
                                ' 17 against 53 closes offset three.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNS(ANS1), ABNTR(ANS2))
                                ' Offset four begins with 11 against 55 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS1), ABNF(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS1), ABNFI(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS1), ABNS(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS1), ABNO(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS1), ABNT(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNFI(ANS1), ABNTR(ANS2))
                                ' 17 against 54 closes offset four.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNS(ANS1), ABNTH(ANS2))
                                ' Offset five begins with 11 against 56 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS1), ABNFI(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS1), ABNS(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS1), ABNO(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS1), ABNT(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS1), ABNTR(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNFI(ANS1), ABNTH(ANS2))
                                ' 17 against 55 closes offset five.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNS(ANS1), ABNF(ANS2))
                                ' Offset six, the last round, begins with 11 against 57 in the
                                ' example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS1), ABNS(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS1), ABNO(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS1), ABNT(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS1), ABNTR(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS1), ABNTH(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNFI(ANS1), ABNF(ANS2))
                                ' 17 against 56, the forty-ninth and last call of the odd pass.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNS(ANS1), ABNFI(ANS2))
                            Else
                                'Determine if the series is incomplete for this run, if not then add it
                                If timesThru <= NumberOfSeries Then
                                    ' Reverse argument order for all 49 pairings, grouped in seven
                                    ' rounds of seven.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS2), ABNO(ANS1))
                                    ' Reversed like-position round continues with 52 against 12 in
                                    ' the example.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS2), ABNT(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS2), ABNTR(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS2), ABNTH(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS2), ABNF(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNFI(ANS2), ABNFI(ANS1))
                                    ' 57 against 17 ends the reversed like-position round.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNS(ANS2), ABNS(ANS1))
                                    ' Begins offset six in reverse argument order: league 2
                                    ' position 1 against league 1 position 2, 51 against 12 in the
                                    ' example.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS2), ABNT(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS2), ABNTR(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS2), ABNTH(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS2), ABNF(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS2), ABNFI(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNFI(ANS2), ABNS(ANS1))
                                    ' 57 against 11 closes this round.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNS(ANS2), ABNO(ANS1))
                                    ' Begins offset five in reverse order: 51 against 13 in the
                                    ' example.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS2), ABNTR(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS2), ABNTH(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS2), ABNF(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS2), ABNFI(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS2), ABNS(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNFI(ANS2), ABNO(ANS1))
                                    ' 57 against 12 closes this round.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNS(ANS2), ABNT(ANS1))
                                    ' Begins offset four in reverse order: 51 against 14 in the
                                    ' example.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS2), ABNTH(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS2), ABNF(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS2), ABNFI(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS2), ABNS(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS2), ABNO(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNFI(ANS2), ABNT(ANS1))
                                    ' 57 against 13 closes this round.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNS(ANS2), ABNTR(ANS1))
                                    ' Begins offset three in reverse order: 51 against 15 in the
                                    ' example.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS2), ABNF(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS2), ABNFI(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS2), ABNS(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS2), ABNO(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS2), ABNT(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNFI(ANS2), ABNTR(ANS1))
                                    ' 57 against 14 closes this round.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNS(ANS2), ABNTH(ANS1))
                                    ' Begins offset two in reverse order: 51 against 16 in the
                                    ' example.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS2), ABNFI(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS2), ABNS(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS2), ABNO(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS2), ABNT(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS2), ABNTR(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNFI(ANS2), ABNTH(ANS1))
                                    ' 57 against 15 closes this round.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNS(ANS2), ABNF(ANS1))
                                    ' Begins offset one in reverse order: league 2 position 1
                                    ' against league 1 position 7, 51 against 17 in the example.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS2), ABNS(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS2), ABNO(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS2), ABNT(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS2), ABNTR(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS2), ABNTH(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNFI(ANS2), ABNF(ANS1))
                                    ' 57 against 16, the last of 49 calls on the even pass.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNS(ANS2), ABNFI(ANS1))
                                End If
                            End If
                        ' Eight teams give 64 series per pass in eight rounds of eight, using ABNO
                        ' to ABNSE.
                        Case 8
                            ' This is the block for a larger count of 8, 64 calls per pairing per
                            ' pass. Eight teams in every division would give 16 × 64 = 1024 calls
                            ' on an odd pass.
                            If timesThru Mod 2 = 1 Then
                                ' Like-position round. In the example used through this block,
                                ' ANS1 = 1 and ANS2 = 7 with all teams present, this passes 1 and
                                ' 61.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS1), ABNO(ANS2))
                                ' 2 against 62 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS1), ABNT(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS1), ABNTR(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS1), ABNTH(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS1), ABNF(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNFI(ANS1), ABNFI(ANS2))
                                ' 7 against 67 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNS(ANS1), ABNS(ANS2))
                                ' 8 against 68 ends the like-position round.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNSE(ANS1), ABNSE(ANS2))
                                ' Rounds of eight follow at offsets 1 to 7.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS1), ABNT(ANS2))
                                ' Offset one continues with 2 against 63 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS1), ABNTR(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS1), ABNTH(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS1), ABNF(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS1), ABNFI(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNFI(ANS1), ABNS(ANS2))
                                ' 7 against 68 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNS(ANS1), ABNSE(ANS2))
                                ' Wrap: 8 against 61 closes offset one.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNSE(ANS1), ABNO(ANS2))
                                ' Offset two begins with 1 against 63 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS1), ABNTR(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS1), ABNTH(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS1), ABNF(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS1), ABNFI(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS1), ABNS(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNFI(ANS1), ABNSE(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNS(ANS1), ABNO(ANS2))
                                ' 8 against 62 closes offset two.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNSE(ANS1), ABNT(ANS2))
                                ' Offset three begins with 1 against 64 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS1), ABNTH(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS1), ABNF(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS1), ABNFI(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS1), ABNS(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS1), ABNSE(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNFI(ANS1), ABNO(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNS(ANS1), ABNT(ANS2))
                                ' 8 against 63 closes offset three.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNSE(ANS1), ABNTR(ANS2))
                                ' Offset four begins with 1 against 65 in the example. With eight
                                ' positions it pairs 1 with 5 and later 5 with 1, two separate
                                ' calls because the positions sit in different leagues.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS1), ABNF(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS1), ABNFI(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS1), ABNS(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS1), ABNSE(ANS2))
                                ' 5 against 61 in the example, the mirror of the first call of
                                ' this round.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS1), ABNO(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNFI(ANS1), ABNT(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNS(ANS1), ABNTR(ANS2))
                                ' 8 against 64 closes offset four.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNSE(ANS1), ABNTH(ANS2))
                                ' Offset five begins with 1 against 66 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS1), ABNFI(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS1), ABNS(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS1), ABNSE(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS1), ABNO(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS1), ABNT(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNFI(ANS1), ABNTR(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNS(ANS1), ABNTH(ANS2))
                                ' 8 against 65 closes offset five.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNSE(ANS1), ABNF(ANS2))
                                ' Offset six begins with 1 against 67 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS1), ABNS(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS1), ABNSE(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS1), ABNO(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS1), ABNT(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS1), ABNTR(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNFI(ANS1), ABNTH(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNS(ANS1), ABNF(ANS2))
                                ' 8 against 66 closes offset six.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNSE(ANS1), ABNFI(ANS2))
                                ' Offset seven, the last round, begins with 1 against 68 in the
                                ' example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS1), ABNSE(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS1), ABNO(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS1), ABNT(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS1), ABNTR(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS1), ABNTH(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNFI(ANS1), ABNF(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNS(ANS1), ABNFI(ANS2))
                                ' 8 against 67, the sixty-fourth and last call of the odd pass.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNSE(ANS1), ABNS(ANS2))
                            Else
                                'Determine if the series is incomplete for this run, if not then add it
                                If timesThru <= NumberOfSeries Then
                                    ' Reverse argument order for all 64 pairings, grouped in eight
                                    ' rounds of eight.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS2), ABNO(ANS1))
                                    ' Reversed like-position round continues with 62 against 2 in
                                    ' the example.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS2), ABNT(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS2), ABNTR(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS2), ABNTH(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS2), ABNF(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNFI(ANS2), ABNFI(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNS(ANS2), ABNS(ANS1))
                                    ' 68 against 8 ends the reversed like-position round.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNSE(ANS2), ABNSE(ANS1))
                                    ' Begins offset seven in reverse argument order: league 2
                                    ' position 1 against league 1 position 2, 61 against 2 in the
                                    ' example.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS2), ABNT(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS2), ABNTR(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS2), ABNTH(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS2), ABNF(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS2), ABNFI(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNFI(ANS2), ABNS(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNS(ANS2), ABNSE(ANS1))
                                    ' 68 against 1 closes this round.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNSE(ANS2), ABNO(ANS1))
                                    ' Begins offset six in reverse order: 61 against 3 in the
                                    ' example.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS2), ABNTR(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS2), ABNTH(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS2), ABNF(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS2), ABNFI(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS2), ABNS(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNFI(ANS2), ABNSE(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNS(ANS2), ABNO(ANS1))
                                    ' 68 against 2 closes this round.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNSE(ANS2), ABNT(ANS1))
                                    ' Begins offset five in reverse order: 61 against 4 in the
                                    ' example.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS2), ABNTH(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS2), ABNF(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS2), ABNFI(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS2), ABNS(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS2), ABNSE(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNFI(ANS2), ABNO(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNS(ANS2), ABNT(ANS1))
                                    ' 68 against 3 closes this round.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNSE(ANS2), ABNTR(ANS1))
                                    ' Begins offset four in reverse order: 61 against 5 in the
                                    ' example.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS2), ABNF(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS2), ABNFI(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS2), ABNS(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS2), ABNSE(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS2), ABNO(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNFI(ANS2), ABNT(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNS(ANS2), ABNTR(ANS1))
                                    ' 68 against 4 closes this round.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNSE(ANS2), ABNTH(ANS1))
                                    ' Begins offset three in reverse order: 61 against 6 in the
                                    ' example.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS2), ABNFI(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS2), ABNS(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS2), ABNSE(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS2), ABNO(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS2), ABNT(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNFI(ANS2), ABNTR(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNS(ANS2), ABNTH(ANS1))
                                    ' 68 against 5 closes this round.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNSE(ANS2), ABNF(ANS1))
                                    ' Begins offset two in reverse order: 61 against 7 in the
                                    ' example.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS2), ABNS(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS2), ABNSE(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS2), ABNO(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS2), ABNT(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS2), ABNTR(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNFI(ANS2), ABNTH(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNS(ANS2), ABNF(ANS1))
                                    ' 68 against 6 closes this round.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNSE(ANS2), ABNFI(ANS1))
                                    ' Begins offset one in reverse order: league 2 position 1
                                    ' against league 1 position 8, 61 against 8 in the example.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS2), ABNSE(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS2), ABNO(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS2), ABNT(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS2), ABNTR(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS2), ABNTH(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNFI(ANS2), ABNF(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNS(ANS2), ABNFI(ANS1))
                                    ' 68 against 7, the last of 64 calls on the even pass.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNSE(ANS2), ABNS(ANS1))
                                End If
                            End If
                        ' Nine teams give 81 series per pass in nine rounds of nine, using ABNO to
                        ' ABNE.
                        Case 9
                            ' This is the block for a larger count of 9, 81 calls per pairing per
                            ' pass. With NumberOfSeries = 1, pass 1 makes these 81 calls and pass
                            ' 2 makes none, since 2 is above 1.
                            If timesThru Mod 2 = 1 Then
                                ' Like-position round. In the example used through this block,
                                ' ANS1 = 3 and ANS2 = 6 with all teams present, this passes 21 and
                                ' 51.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS1), ABNO(ANS2))
                                ' 22 against 52 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS1), ABNT(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS1), ABNTR(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS1), ABNTH(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS1), ABNF(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNFI(ANS1), ABNFI(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNS(ANS1), ABNS(ANS2))
                                ' 28 against 58 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNSE(ANS1), ABNSE(ANS2))
                                ' 29 against 59 ends the like-position round.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNE(ANS1), ABNE(ANS2))
                                ' Rounds of nine follow at offsets 1 to 8.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS1), ABNT(ANS2))
                                ' Offset one continues with 22 against 53 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS1), ABNTR(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS1), ABNTH(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS1), ABNF(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS1), ABNFI(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNFI(ANS1), ABNS(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNS(ANS1), ABNSE(ANS2))
                                ' 28 against 59 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNSE(ANS1), ABNE(ANS2))
                                ' Wrap: 29 against 51 closes offset one.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNE(ANS1), ABNO(ANS2))
                                ' Offset two begins with 21 against 53 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS1), ABNTR(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS1), ABNTH(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS1), ABNF(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS1), ABNFI(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS1), ABNS(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNFI(ANS1), ABNSE(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNS(ANS1), ABNE(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNSE(ANS1), ABNO(ANS2))
                                ' 29 against 52 closes offset two.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNE(ANS1), ABNT(ANS2))
                                ' Offset three begins with 21 against 54 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS1), ABNTH(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS1), ABNF(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS1), ABNFI(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS1), ABNS(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS1), ABNSE(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNFI(ANS1), ABNE(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNS(ANS1), ABNO(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNSE(ANS1), ABNT(ANS2))
                                ' 29 against 53 closes offset three.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNE(ANS1), ABNTR(ANS2))
                                ' Offset four begins with 21 against 55 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS1), ABNF(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS1), ABNFI(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS1), ABNS(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS1), ABNSE(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS1), ABNE(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNFI(ANS1), ABNO(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNS(ANS1), ABNT(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNSE(ANS1), ABNTR(ANS2))
                                ' 29 against 54 closes offset four.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNE(ANS1), ABNTH(ANS2))
                                ' Offset five begins with 21 against 56 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS1), ABNFI(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS1), ABNS(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS1), ABNSE(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS1), ABNE(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS1), ABNO(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNFI(ANS1), ABNT(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNS(ANS1), ABNTR(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNSE(ANS1), ABNTH(ANS2))
                                ' 29 against 55 closes offset five.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNE(ANS1), ABNF(ANS2))
                                ' Offset six begins with 21 against 57 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS1), ABNS(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS1), ABNSE(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS1), ABNE(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS1), ABNO(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS1), ABNT(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNFI(ANS1), ABNTR(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNS(ANS1), ABNTH(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNSE(ANS1), ABNF(ANS2))
                                ' 29 against 56 closes offset six.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNE(ANS1), ABNFI(ANS2))
                                ' Offset seven begins with 21 against 58 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS1), ABNSE(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS1), ABNE(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS1), ABNO(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS1), ABNT(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS1), ABNTR(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNFI(ANS1), ABNTH(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNS(ANS1), ABNF(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNSE(ANS1), ABNFI(ANS2))
                                ' 29 against 57 closes offset seven.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNE(ANS1), ABNS(ANS2))
                                ' Offset eight, the last round, begins with 21 against 59 in the
                                ' example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS1), ABNE(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS1), ABNO(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS1), ABNT(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS1), ABNTR(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS1), ABNTH(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNFI(ANS1), ABNF(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNS(ANS1), ABNFI(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNSE(ANS1), ABNS(ANS2))
                                ' 29 against 58, the eighty-first and last call of the odd pass.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNE(ANS1), ABNSE(ANS2))
                            Else
                                'Determine if the series is incomplete for this run, if not then add it
                                If timesThru <= NumberOfSeries Then
                                    ' Reverse argument order for all 81 pairings, grouped in nine
                                    ' rounds of nine.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS2), ABNO(ANS1))
                                    ' Reversed like-position round continues with 52 against 22 in
                                    ' the example.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS2), ABNT(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS2), ABNTR(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS2), ABNTH(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS2), ABNF(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNFI(ANS2), ABNFI(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNS(ANS2), ABNS(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNSE(ANS2), ABNSE(ANS1))
                                    ' 59 against 29 ends the reversed like-position round.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNE(ANS2), ABNE(ANS1))
                                    ' Begins offset eight in reverse argument order: league 2
                                    ' position 1 against league 1 position 2, 51 against 22 in the
                                    ' example.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS2), ABNT(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS2), ABNTR(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS2), ABNTH(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS2), ABNF(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS2), ABNFI(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNFI(ANS2), ABNS(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNS(ANS2), ABNSE(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNSE(ANS2), ABNE(ANS1))
                                    ' 59 against 21 closes this round.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNE(ANS2), ABNO(ANS1))
                                    ' Begins offset seven in reverse order: 51 against 23 in the
                                    ' example.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS2), ABNTR(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS2), ABNTH(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS2), ABNF(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS2), ABNFI(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS2), ABNS(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNFI(ANS2), ABNSE(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNS(ANS2), ABNE(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNSE(ANS2), ABNO(ANS1))
                                    ' 59 against 22 closes this round.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNE(ANS2), ABNT(ANS1))
                                    ' Begins offset six in reverse order: 51 against 24 in the
                                    ' example.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS2), ABNTH(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS2), ABNF(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS2), ABNFI(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS2), ABNS(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS2), ABNSE(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNFI(ANS2), ABNE(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNS(ANS2), ABNO(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNSE(ANS2), ABNT(ANS1))
                                    ' 59 against 23 closes this round.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNE(ANS2), ABNTR(ANS1))
                                    ' Begins offset five in reverse order: 51 against 25 in the
                                    ' example.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS2), ABNF(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS2), ABNFI(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS2), ABNS(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS2), ABNSE(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS2), ABNE(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNFI(ANS2), ABNO(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNS(ANS2), ABNT(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNSE(ANS2), ABNTR(ANS1))
                                    ' 59 against 24 closes this round.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNE(ANS2), ABNTH(ANS1))
                                    ' Begins offset four in reverse order: 51 against 26 in the
                                    ' example.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS2), ABNFI(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS2), ABNS(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS2), ABNSE(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS2), ABNE(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS2), ABNO(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNFI(ANS2), ABNT(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNS(ANS2), ABNTR(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNSE(ANS2), ABNTH(ANS1))
                                    ' 59 against 25 closes this round.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNE(ANS2), ABNF(ANS1))
                                    ' Begins offset three in reverse order: 51 against 27 in the
                                    ' example.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS2), ABNS(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS2), ABNSE(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS2), ABNE(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS2), ABNO(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS2), ABNT(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNFI(ANS2), ABNTR(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNS(ANS2), ABNTH(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNSE(ANS2), ABNF(ANS1))
                                    ' 59 against 26 closes this round.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNE(ANS2), ABNFI(ANS1))
                                    ' Begins offset two in reverse order: 51 against 28 in the
                                    ' example.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS2), ABNSE(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS2), ABNE(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS2), ABNO(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS2), ABNT(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS2), ABNTR(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNFI(ANS2), ABNTH(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNS(ANS2), ABNF(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNSE(ANS2), ABNFI(ANS1))
                                    ' 59 against 27 closes this round.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNE(ANS2), ABNS(ANS1))
                                    ' Begins offset one in reverse order: league 2 position 1
                                    ' against league 1 position 9, 51 against 29 in the example.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS2), ABNE(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS2), ABNO(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS2), ABNT(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS2), ABNTR(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS2), ABNTH(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNFI(ANS2), ABNF(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNS(ANS2), ABNFI(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNSE(ANS2), ABNS(ANS1))
                                    ' 59 against 28, the last of 81 calls on the even pass.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNE(ANS2), ABNSE(ANS1))
                                End If
                            End If
                        ' Ten teams give 100 series per pass in ten rounds of ten. This is the
                        ' only case that reaches ABNN, the tenth position, so ten is the most a
                        ' division can have scheduled here.
                        Case 10
                            ' This is the block for a larger count of 10, 100 calls per pairing
                            ' per pass. Ten teams in all eight divisions would give 16 × 100 =
                            ' 1600 calls on an odd pass, and the same again on each even pass up
                            ' to NumberOfSeries.
                            If timesThru Mod 2 = 1 Then
                                ' Like-position round. In the example used through this block,
                                ' ANS1 = 4 and ANS2 = 8 with all teams present, this passes 31 and
                                ' 71.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS1), ABNO(ANS2))
                                ' 32 against 72 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS1), ABNT(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS1), ABNTR(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS1), ABNTH(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS1), ABNF(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNFI(ANS1), ABNFI(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNS(ANS1), ABNS(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNSE(ANS1), ABNSE(ANS2))
                                ' 39 against 79 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNE(ANS1), ABNE(ANS2))
                                ' 40 against 80, the two highest positions, ends the like-position
                                ' round.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNN(ANS1), ABNN(ANS2))
                                ' Offset one: the first position meets the second, and so on, with
                                ' the tenth meeting the first.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS1), ABNT(ANS2))
                                ' Offset one continues with 32 against 73 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS1), ABNTR(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS1), ABNTH(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS1), ABNF(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS1), ABNFI(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNFI(ANS1), ABNS(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNS(ANS1), ABNSE(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNSE(ANS1), ABNE(ANS2))
                                ' 39 against 80 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNE(ANS1), ABNN(ANS2))
                                ' Wrap: 40 against 71 closes offset one.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNN(ANS1), ABNO(ANS2))
                                ' Offset two: 1-3 through 8-10, then 9-1 and 10-2.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS1), ABNTR(ANS2))
                                ' Offset two continues with 32 against 74 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS1), ABNTH(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS1), ABNF(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS1), ABNFI(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS1), ABNS(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNFI(ANS1), ABNSE(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNS(ANS1), ABNE(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNSE(ANS1), ABNN(ANS2))
                                ' 39 against 71 in the example, the first wrap of this round.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNE(ANS1), ABNO(ANS2))
                                ' 40 against 72 closes offset two.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNN(ANS1), ABNT(ANS2))
                                ' Offset three.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS1), ABNTH(ANS2))
                                ' Offset three continues with 32 against 75 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS1), ABNF(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS1), ABNFI(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS1), ABNS(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS1), ABNSE(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNFI(ANS1), ABNE(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNS(ANS1), ABNN(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNSE(ANS1), ABNO(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNE(ANS1), ABNT(ANS2))
                                ' 40 against 73 closes offset three.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNN(ANS1), ABNTR(ANS2))
                                ' Offset four.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS1), ABNF(ANS2))
                                ' Offset four continues with 32 against 76 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS1), ABNFI(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS1), ABNS(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS1), ABNSE(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS1), ABNE(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNFI(ANS1), ABNN(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNS(ANS1), ABNO(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNSE(ANS1), ABNT(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNE(ANS1), ABNTR(ANS2))
                                ' 40 against 74 closes offset four.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNN(ANS1), ABNTH(ANS2))
                                ' Offset five: 1-6 through 5-10, then 6-1 through 10-5.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS1), ABNFI(ANS2))
                                ' Offset five continues with 32 against 77 in the example. With
                                ' ten positions it pairs 1 with 6 and 6 with 1, two separate calls
                                ' because the positions sit in different leagues.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS1), ABNS(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS1), ABNSE(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS1), ABNE(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS1), ABNN(ANS2))
                                ' 36 against 71 in the example, the mirror of this round's first
                                ' call.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNFI(ANS1), ABNO(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNS(ANS1), ABNT(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNSE(ANS1), ABNTR(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNE(ANS1), ABNTH(ANS2))
                                ' 40 against 75 closes offset five.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNN(ANS1), ABNF(ANS2))
                                ' Offset six.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS1), ABNS(ANS2))
                                ' Offset six continues with 32 against 78 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS1), ABNSE(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS1), ABNE(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS1), ABNN(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS1), ABNO(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNFI(ANS1), ABNT(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNS(ANS1), ABNTR(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNSE(ANS1), ABNTH(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNE(ANS1), ABNF(ANS2))
                                ' 40 against 76 closes offset six.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNN(ANS1), ABNFI(ANS2))
                                ' Offset seven.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS1), ABNSE(ANS2))
                                ' Offset seven continues with 32 against 79 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS1), ABNE(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS1), ABNN(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS1), ABNO(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS1), ABNT(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNFI(ANS1), ABNTR(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNS(ANS1), ABNTH(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNSE(ANS1), ABNF(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNE(ANS1), ABNFI(ANS2))
                                ' 40 against 77 closes offset seven.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNN(ANS1), ABNS(ANS2))
                                ' Offset eight.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS1), ABNE(ANS2))
                                ' Offset eight continues with 32 against 80 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS1), ABNN(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS1), ABNO(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS1), ABNT(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS1), ABNTR(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNFI(ANS1), ABNTH(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNS(ANS1), ABNF(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNSE(ANS1), ABNFI(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNE(ANS1), ABNS(ANS2))
                                ' 40 against 78 closes offset eight.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNN(ANS1), ABNSE(ANS2))
                                ' Offset nine, the last round: 1-10, then each later position
                                ' meets the one before it.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS1), ABNN(ANS2))
                                ' Offset nine continues with 32 against 71 in the example.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS1), ABNO(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS1), ABNT(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS1), ABNTR(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS1), ABNTH(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNFI(ANS1), ABNF(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNS(ANS1), ABNFI(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNSE(ANS1), ABNS(ANS2))
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNE(ANS1), ABNSE(ANS2))
                                ' 40 against 79, the hundredth and last call of the odd pass.
                                OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNN(ANS1), ABNE(ANS2))
                            Else
                                'Determine if the series is incomplete for this run, if not then add it
                                If timesThru <= NumberOfSeries Then
                                    ' Reverse argument order for all 100 pairings, grouped in ten
                                    ' rounds of ten with the league 2 team first.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS2), ABNO(ANS1))
                                    ' Reversed like-position round continues with 72 against 32 in
                                    ' the example.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS2), ABNT(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS2), ABNTR(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS2), ABNTH(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS2), ABNF(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNFI(ANS2), ABNFI(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNS(ANS2), ABNS(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNSE(ANS2), ABNSE(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNE(ANS2), ABNE(ANS1))
                                    ' 80 against 40 ends the reversed like-position round.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNN(ANS2), ABNN(ANS1))
                                    ' Read as league 1 against league 2, this group is 2-1, 3-2
                                    ' through 1-10, which is the odd pass's offset nine round. The
                                    ' following groups step the offset down to one.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS2), ABNT(ANS1))
                                    ' 72 against 33 in the example, still within the reversed
                                    ' offset nine round.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS2), ABNTR(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS2), ABNTH(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS2), ABNF(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS2), ABNFI(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNFI(ANS2), ABNS(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNS(ANS2), ABNSE(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNSE(ANS2), ABNE(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNE(ANS2), ABNN(ANS1))
                                    ' 80 against 31 closes the reversed offset nine round.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNN(ANS2), ABNO(ANS1))
                                    ' Begins offset eight in reverse argument order: league 2
                                    ' position 1 against league 1 position 3, 71 against 33 in the
                                    ' example.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS2), ABNTR(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS2), ABNTH(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS2), ABNF(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS2), ABNFI(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS2), ABNS(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNFI(ANS2), ABNSE(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNS(ANS2), ABNE(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNSE(ANS2), ABNN(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNE(ANS2), ABNO(ANS1))
                                    ' 80 against 32 closes this round.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNN(ANS2), ABNT(ANS1))
                                    ' Begins offset seven in reverse order: 71 against 34 in the
                                    ' example.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS2), ABNTH(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS2), ABNF(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS2), ABNFI(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS2), ABNS(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS2), ABNSE(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNFI(ANS2), ABNE(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNS(ANS2), ABNN(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNSE(ANS2), ABNO(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNE(ANS2), ABNT(ANS1))
                                    ' 80 against 33 closes this round.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNN(ANS2), ABNTR(ANS1))
                                    ' Begins offset six in reverse order: 71 against 35 in the
                                    ' example.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS2), ABNF(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS2), ABNFI(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS2), ABNS(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS2), ABNSE(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS2), ABNE(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNFI(ANS2), ABNN(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNS(ANS2), ABNO(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNSE(ANS2), ABNT(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNE(ANS2), ABNTR(ANS1))
                                    ' 80 against 34 closes this round.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNN(ANS2), ABNTH(ANS1))
                                    ' Begins offset five in reverse order: 71 against 36 in the
                                    ' example.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS2), ABNFI(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS2), ABNS(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS2), ABNSE(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS2), ABNE(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS2), ABNN(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNFI(ANS2), ABNO(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNS(ANS2), ABNT(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNSE(ANS2), ABNTR(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNE(ANS2), ABNTH(ANS1))
                                    ' 80 against 35 closes this round.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNN(ANS2), ABNF(ANS1))
                                    ' Begins offset four in reverse order: 71 against 37 in the
                                    ' example.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS2), ABNS(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS2), ABNSE(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS2), ABNE(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS2), ABNN(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS2), ABNO(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNFI(ANS2), ABNT(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNS(ANS2), ABNTR(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNSE(ANS2), ABNTH(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNE(ANS2), ABNF(ANS1))
                                    ' 80 against 36 closes this round.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNN(ANS2), ABNFI(ANS1))
                                    ' Begins offset three in reverse order: 71 against 38 in the
                                    ' example.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS2), ABNSE(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS2), ABNE(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS2), ABNN(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS2), ABNO(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS2), ABNT(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNFI(ANS2), ABNTR(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNS(ANS2), ABNTH(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNSE(ANS2), ABNF(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNE(ANS2), ABNFI(ANS1))
                                    ' 80 against 37 closes this round.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNN(ANS2), ABNS(ANS1))
                                    ' Begins offset two in reverse order: 71 against 39 in the
                                    ' example.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS2), ABNE(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS2), ABNN(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS2), ABNO(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS2), ABNT(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS2), ABNTR(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNFI(ANS2), ABNTH(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNS(ANS2), ABNF(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNSE(ANS2), ABNFI(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNE(ANS2), ABNS(ANS1))
                                    ' 80 against 38 closes this round.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNN(ANS2), ABNSE(ANS1))
                                    ' Begins offset one in reverse order: league 2 position 1
                                    ' against league 1 position 10, 71 against 40 in the example.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNO(ANS2), ABNN(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNT(ANS2), ABNO(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTR(ANS2), ABNT(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNTH(ANS2), ABNTR(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNF(ANS2), ABNTH(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNFI(ANS2), ABNF(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNS(ANS2), ABNFI(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNSE(ANS2), ABNS(ANS1))
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNE(ANS2), ABNSE(ANS1))
                                    ' 80 against 39, the last of 100 calls on the even pass; every
                                    ' pairing of the two slots has now been passed once with the
                                    ' league 2 team first.
                                    OrganizeSeriesNon(Consecutive2, numSeriesLengthNonCnf.Value, i + Consecutive2 + 1, ABNN(ANS2), ABNE(ANS1))
                                End If
                            End If
                    End Select
                End If
            Next
        Next

        'Increment The Overall Counter
        dTarget = dTarget + Consecutive2

        ' The listing covers days 1 to 365 and game slots 1 to 50 of tmpCalendar. A slot counts
        ' only when both its entries are nonzero. Every day ends with vbCrLf even when it has no
        ' games, so the text always has 365 lines.
        TmpStr = ""

        'Loop Through The Calendar Days
        For LeagTmp1 = 1 To 365
            'Loop Through The Games Of The Day
            For LeagTmp2 = 1 To 50
                'If The Calendar Is Not Empty Then Process
                If tmpCalendar(LeagTmp1, LeagTmp2, 0) <> 0 And tmpCalendar(LeagTmp1, LeagTmp2, 1) <> 0 Then
                    'If It Is The First Game Of The Day Then Put The Day In
                    If LeagTmp2 = 1 Then
                        ' The day number is written only when game slot 1 of that day holds a
                        ' game. A day whose first filled slot comes later lists its games without
                        ' the number.
                        TmpStr = TmpStr & LeagTmp1.ToString & "---"
                    End If
                    ' Each game is written as entry 0, "@", entry 1 and a comma, so the last game
                    ' of a day keeps a trailing comma. For example, day 12 with two games could
                    ' read "12---3@45,24@61,".
                    TmpStr = TmpStr & tmpCalendar(LeagTmp1, LeagTmp2, 0).ToString & "@" & tmpCalendar(LeagTmp1, LeagTmp2, 1).ToString & ","
                End If
            Next
            'Make A Nice Space
            TmpStr = TmpStr & vbCrLf
        Next

        ' With only day 2 slot 1 filled, holding 5 and 47, TmpStr here is a bare vbCrLf for day 1,
        ' then "2---5@47," and vbCrLf for day 2, then 363 bare vbCrLf lines for days 3 to 365.
        TmpStr = TmpStr

    End Sub

End Class
