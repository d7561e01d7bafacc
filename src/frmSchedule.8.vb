Partial Public Class frmSchedule
    Inherits Form

    ''' <summary>
    ''' Schedules the cross-division series inside each chosen league for one pass. The four
    ''' divisions of a league are paired in all six ways. For each pair, every team of one division
    ''' is matched with every team of the other through rotating rounds. timesThru is the pass
    ''' number: an odd pass puts the team of the lower division first in each call, and an even pass
    ''' puts the team of the higher division first. Two consecutive passes therefore give every
    ''' cross pairing once in each order. dTarget is ByRef and comes back advanced by direction.
    ''' Apart from the three arguments, the method reads only form state: chkLeague1, chkLeague2,
    ''' numSeriesLengthCnf, TeamInitials, CDTtotal and tmpCalendar.
    ''' </summary>
    Private Sub BuildCnfPolygon(ByRef dTarget As Int16, ByVal timesThru As Int16, ByVal NumberOfSeries As Int16)
        'This subroutine builds the actual schedule in the calendar

        'Conference DIVISION GAMES
        'Series lengths are 2, 3, 4, 5, 6, 7, 8, 9 and 10

        Dim direction As Int16
        ' tA to tJ each hold one entry per division, 1 to 8. tA holds the team number in slot 1 of
        ' that division, tB slot 2, and so on to tJ for slot 10; a blank slot holds 0. A bound of
        ' 8 gives indexes 0 to 8, which covers league 2 divisions once they are shifted to 5 to 8.
        ' The single As clause makes all of these arrays, and team1 and team2, Int16.
        Dim tA(8), tB(8), tC(8), tD(8), team1, team2 As Int16
        ' Ten slot arrays are needed because a division count of 10, the largest case below, reads
        ' every one of them. A smaller count reads only the first ones, from tA onward, and never
        ' looks at the rest.
        Dim tE(8), tF(8), tG(8), tH(8), tI(8), tJ(8) As Int16
        ' conf1 and conf2 are fixed from the league boxes before any loop runs, and dStartLocal is
        ' filled only after all 80 slot entries have been read. None of the three is assigned
        ' inside the season loop. Every call made in one pass therefore gets the same base day and
        ' the same season bounds. Between calls, only these can differ: the pair held in team1 and
        ' team2, the slot arrays read, and whatever value direction holds.
        Dim firstDivision, lastDivision, dStartLocal, conf1, conf2 As Int16
        Dim stc As String = ""

        'This subroutine just builds the actual schedule in the calendar
        If chkLeague1.Checked = True Then
            ' conf1 and conf2 are the bounds of the season loop. Both boxes checked gives 1 to 2,
            ' league 1 alone gives 1 to 1, and league 2 alone gives 2 to 2.
            conf1 = 1
        Else
            ' With league 1 unchecked the loop starts at season 2. If league 2 is also unchecked,
            ' the loop becomes 2 To 1 and its body never runs, so no series are built. dTarget is
            ' still advanced and the listing is still compiled.
            conf1 = 2
        End If
        ' The league 2 box is tested on its own, not as an ElseIf of the league 1 test, so both
        ' seasons can be selected together. In that case season 1 runs first, and every league 1
        ' pair for this pass reaches OrganizeSeriesCnf before any league 2 pair. Whatever value
        ' direction has after league 1's calls is the value league 2's calls start with.
        If chkLeague2.Checked = True Then
            ' With this value the loop reaches season 2, and CDTtotal is then read with a first
            ' index of 2. CDTtotal therefore needs a first dimension that reaches 2 whenever the
            ' league 2 box is checked.
            conf2 = 2
        Else
            ' With league 2 unchecked the loop ends at season 1, so CDTtotal is never read for
            ' season 2 and divisions 5 to 8 get no series.
            conf2 = 1
        End If

        'first and last division index of the chosen leagues
        If chkLeague1.Checked = True Then
            firstDivision = 1
        ElseIf chkLeague2.Checked = True Then
            firstDivision = 5
        End If
        If chkLeague1.Checked = True Then
            If chkLeague2.Checked = True Then
                lastDivision = 8
            Else
                lastDivision = 4
            End If
        ElseIf chkLeague2.Checked = True Then
            lastDivision = 8
        End If

        ' Each division owns a block of ten TeamInitials entries, and slot s of division d sits at
        ' s + (d - 1) * 10. Division 1 slot 1 is 1, division 3 slot 4 is 4 + 20 = 24, and division
        ' 8 slot 10 is 80, so TeamInitials must reach index 80. That index is also what gets
        ' stored as the team number.
        For counter = 1 To 8
            ' VB string comparison treats Nothing as equal to "", so a missing entry counts as
            ' blank and gives 0, the same as an empty one.
            If TeamInitials(1 + ((counter - 1) * 10)) <> "" Then
                ' Slot 1 of division d is 1 + (d - 1) * 10, so counter 1 gives 1, counter 4 gives
                ' 31, counter 5 gives 41 and counter 8 gives 71. The stored value is that same
                ' index, so any nonzero entry tells both its division and its slot. The division
                ' is (value - 1) \ 10 + 1, and the slot is value - (division - 1) * 10.
                tA(counter) = 1 + ((counter - 1) * 10)
            Else
                ' 0 marks an empty slot. It is not filtered out at this point; wherever that slot
                ' falls in a round, the zero is passed on to OrganizeSeriesCnf as a team argument.
                tA(counter) = 0
            End If
            ' For slot 2, counter 5 gives 2 + 40 = 42, the second team of division 5, which is
            ' league 2's first division. The element that is tested is also the number that is
            ' stored. So a TeamInitials string matters here only as blank or not blank, and its
            ' text never reaches the calls below.
            If TeamInitials(2 + ((counter - 1) * 10)) <> "" Then
                tB(counter) = 2 + ((counter - 1) * 10)
            Else
                tB(counter) = 0
            End If
            ' The ten slot tests differ only in the constant 1 to 10, and each constant matches
            ' the array's letter position, A = 1 up to J = 10. That match is what makes tC(d) the
            ' third team of division d in every pattern below. Changing one constant would give
            ' that array another slot's teams.
            If TeamInitials(3 + ((counter - 1) * 10)) <> "" Then
                tC(counter) = 3 + ((counter - 1) * 10)
            Else
                tC(counter) = 0
            End If
            ' tD is the last array the four-team pattern reads. Pairs whose larger count is 2 or 3
            ' never read it, so a filled slot 4 is collected here but takes no part in any call
            ' for them.
            If TeamInitials(4 + ((counter - 1) * 10)) <> "" Then
                tD(counter) = 4 + ((counter - 1) * 10)
            Else
                tD(counter) = 0
            End If
            ' tE is first read by the five-team pattern. For division 7 it holds 5 + 60 = 65 when
            ' that entry is filled.
            If TeamInitials(5 + ((counter - 1) * 10)) <> "" Then
                tE(counter) = 5 + ((counter - 1) * 10)
            Else
                tE(counter) = 0
            End If
            ' tF is read only when the larger count of the pair is 6 or more. Division 2 slot 6 is
            ' 16 and division 6 slot 6 is 56.
            If TeamInitials(6 + ((counter - 1) * 10)) <> "" Then
                tF(counter) = 6 + ((counter - 1) * 10)
            Else
                tF(counter) = 0
            End If
            ' tG appears only in the patterns for seven to ten teams. For division 8 its value
            ' would be 7 + 70 = 77.
            If TeamInitials(7 + ((counter - 1) * 10)) <> "" Then
                tG(counter) = 7 + ((counter - 1) * 10)
            Else
                tG(counter) = 0
            End If
            ' tH is used from eight teams upward, giving 18 for division 2 and 68 for division 7.
            If TeamInitials(8 + ((counter - 1) * 10)) <> "" Then
                tH(counter) = 8 + ((counter - 1) * 10)
            Else
                tH(counter) = 0
            End If
            ' tI is read only by the nine- and ten-team patterns. Division 4 slot 9 is 9 + 30 =
            ' 39.
            If TeamInitials(9 + ((counter - 1) * 10)) <> "" Then
                tI(counter) = 9 + ((counter - 1) * 10)
            Else
                tI(counter) = 0
            End If
            ' Slot 10 is read for every division, even when the division's count is smaller, so
            ' all 80 entries are looked at on every call.
            If TeamInitials(10 + ((counter - 1) * 10)) <> "" Then
                ' This is the highest index the loop reads: counter 8 gives 10 + 70 = 80.
                tJ(counter) = 10 + ((counter - 1) * 10)
            Else
                ' The smallest team number this loop can store is 1, so the 0 written for a blank
                ' slot can never be mistaken for a real team number.
                tJ(counter) = 0
            End If
        Next

        ' The start day is copied once, before any series is built, so every call in this pass
        ' works from the same base. dTarget itself changes only after both loops have finished.
        dStartLocal = dTarget
        ' Season 1 is league 1, divisions 1 to 4, and season 2 is league 2, divisions 5 to 8.
        ' CDTtotal is indexed by season and by the division number 1 to 4 within that league.
        For season = conf1 To conf2
            ' The six kinds cover every unordered pair of the four divisions in a league: 1-2,
            ' 1-3, 1-4, 2-3, 2-4 and 3-4. Each pair is built once per pass in that order, and the
            ' lower division is always team1.
            For gamekind = 1 To 6
                ' Resetting to 0 stops a skipped kind from reusing the previous kind's divisions.
                ' After the season 2 shift those can be 5 to 8, which CDTtotal takes only as 1 to
                ' 4.
                team1 = 0
                team2 = 0
                ' The six cases fix the pair by gamekind alone, and their order is the order in
                ' which pairs go to OrganizeSeriesCnf. Reordering the cases would change the order
                ' of the calls, but not the set of pairs built in a pass.
                Select Case gamekind
                    ' A kind is chosen only when both of its divisions have a count above zero;
                    ' otherwise team1 and team2 stay 0. The same rule holds for each of the six
                    ' kinds below.
                    Case Is = 1
                        'Conference Games, Division Games:
                        If CDTtotal(season, 1) > 0 And CDTtotal(season, 2) > 0 Then
                            ' In season 1 the slot 1 numbers of this pair are 1 and 11. In season
                            ' 2 the shift below turns the pair into divisions 5 and 6, whose slot
                            ' 1 numbers are 41 and 51.
                            team1 = 1
                            team2 = 2
                        End If
                    ' Case Is = 2 matches the same single value as Case 2. Each of the six cases
                    ' tests one exact gamekind.
                    Case Is = 2
                        'Conference Games, Division Games:
                        If CDTtotal(season, 1) > 0 And CDTtotal(season, 3) > 0 Then
                            ' Pair 1-3 skips division 2. In season 1, slot 2 of these divisions
                            ' gives the numbers 2 and 22.
                            team1 = 1
                            team2 = 3
                        End If
                    Case Is = 3
                        'Conference Games, Division Games:
                        If CDTtotal(season, 1) > 0 And CDTtotal(season, 4) > 0 Then
                            ' Pair 1-4 joins the league's outer divisions. In season 2 it becomes
                            ' 5 and 8, whose slot 1 numbers are 41 and 71.
                            team1 = 1
                            team2 = 4
                        End If
                    Case Is = 4
                        'Conference Games, Division Games:
                        If CDTtotal(season, 2) > 0 And CDTtotal(season, 3) > 0 Then
                            ' Pair 2-3 becomes 6 and 7 in season 2, so tA gives 51 and 61 for it.
                            team1 = 2
                            team2 = 3
                        End If
                    Case Is = 5
                        'Conference Games, Division Games:
                        If CDTtotal(season, 2) > 0 And CDTtotal(season, 4) > 0 Then
                            ' Pair 2-4 becomes 6 and 8 in season 2. For example, tD(6) is 54 and
                            ' tD(8) is 74 when both entries are filled.
                            team1 = 2
                            team2 = 4
                        End If
                    ' This is the last pair. Once it is done, each division with a positive count
                    ' has met every other positive division of its league exactly once in this
                    ' pass.
                    Case Is = 6
                        'Conference Games, Division Games:
                        If CDTtotal(season, 3) > 0 And CDTtotal(season, 4) > 0 Then
                            ' For pair 3-4 in season 1, the slot 1 numbers are 21 and 31, and slot
                            ' 10 gives 30 and 40.
                            team1 = 3
                            team2 = 4
                        End If
                End Select
                ' These reads must come before the season 2 shift below, because CDTtotal takes
                ' the division number 1 to 4 within the league while the slot arrays take 1 to 8.
                ' When the kind was skipped, team1 and team2 are 0 here, so CDTtotal must accept
                ' column 0.
                Dim series1 As Int16 = CDTtotal(season, team1)
                ' The number of slots paired comes from the larger of series1 and series2, so the
                ' smaller division's slots past its count are read as blank slots.
                Dim series2 As Int16 = CDTtotal(season, team2)
                ' This catches the kinds left at 0 above. A pair whose counts are not both
                ' positive gets no series in this pass.
                If series1 > 0 And series2 > 0 Then
                    ' Season 2 moves both divisions up by 4 so that they index league 2's entries
                    ' in the slot arrays. For example, pair 1-3 becomes 5-7 and pair 3-4 becomes
                    ' 7-8. Both values then stay within the arrays' bound of 8.
                    If season = 2 Then
                        'shift teams 1 and 2 to 5 and 6
                        team1 = team1 + 4
                        ' Adding 4 to both keeps team1 below team2. So in season 2, too, the lower
                        ' division is the team1 side and comes first in odd passes. Both values
                        ' lie between 5 and 8, which is inside the arrays' bound.
                        team2 = team2 + 4
                    End If
                    'direction is whether we build forward or backward
                    Select Case Math.Max(series1, series2)
                        ' The larger count selects the pattern. Every case makes its count squared calls per
                        ' pass: 4 for two teams, 9 for three, up to 100 for ten. A count of 1, or
                        ' any value outside 2 to 10, matches no case, so that pair gets nothing
                        ' even though the test above passed.
                        Case Is = 2
                            ' Pass parity picks which division's team comes first in each call. VB
                            ' Mod keeps the sign of timesThru, so 0 and every negative value take
                            ' the even branch.
                            If timesThru Mod 2 = 1 Then
                                ' The two-team pattern differs from the larger ones because each
                                ' pass builds a single round in both orders. Odd passes match same
                                ' slots, A with A and B with B, first with the team1 side first.
                                ' Every call in this method passes numSeriesLengthCnf.Value as the
                                ' length, whatever the division size.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team1), tA(team2))
                                ' For season 1 pair 1-2 with all slots filled, this odd pass sends
                                ' (1, 11), (2, 12), (11, 1) and (12, 2), in that order.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team1), tB(team2))

                                ' These are the same two pairings with the team2 side first, so an
                                ' odd pass alone gives each same-slot pair both orders. Each team
                                ' takes part in two series per pass.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team2), tA(team1))
                                ' Four calls are made here whether or not any of the four numbers
                                ' is 0. A blank slot does not reduce the call count.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team2), tB(team1))

                            ElseIf timesThru <= NumberOfSeries Then
                                ' Even passes match crossed slots, A with B and B with A, again in
                                ' both orders. Over an odd and an even pass, each team therefore
                                ' meets both teams of the other division, once in each order. Even
                                ' passes are built only while timesThru does not exceed
                                ' NumberOfSeries; odd passes have no such limit. For example, with
                                ' NumberOfSeries 3, pass 4 builds nothing here but pass 5 builds
                                ' as usual.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team1), tB(team2))
                                ' For the same pair 1-2, the even pass sends (1, 12), (2, 11),
                                ' (11, 2) and (12, 1). Together with the odd pass, each of the
                                ' four cross pairings has then appeared once with each of its
                                ' teams first.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team1), tA(team2))

                                ' These are the two crossed pairings above with their sides
                                ' reversed.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team2), tB(team1))
                                ' This is the fourth call of the even pass. So the two-team
                                ' pattern makes eight calls over an odd and an even pass, one for
                                ' each of 2 × 2 pairings in two orders.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team2), tA(team1))
                            End If
                        ' From three teams upward, a pass has one round per slot. In the round
                        ' with offset k, slot i of team1's division meets slot i + k of team2's
                        ' division, wrapping past the last slot. Within a round each slot then
                        ' appears exactly once on each side, so no team is booked twice in one
                        ' round. Over the n rounds, each team meets every team of the other
                        ' division once. Changing any single argument breaks both of these
                        ' properties.
                        Case Is = 3
                            ' timesThru 3 gives 3 Mod 2 = 1 and takes this branch. timesThru 4
                            ' gives 0 and takes the branch below, but only when NumberOfSeries is
                            ' at least 4.
                            If timesThru Mod 2 = 1 Then
                                ' This is the offset 0 round, in which same slots meet. Every call
                                ' here and below passes dStartLocal + direction + 1 as the start.
                                ' dStartLocal does not change in this method, and direction starts
                                ' at 0 and is never assigned here, so the calls differ in where
                                ' they begin only through their order and through whatever the
                                ' calls do with direction.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team1), tA(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team1), tB(team2))
                                ' For season 1 pair 1-2 with three filled slots in each division,
                                ' this round sends (1, 11), (2, 12) and (3, 13).
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team1), tC(team2))

                                ' This is the offset 1 round: A meets B, B meets C, and C wraps
                                ' round to A.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team1), tB(team2))
                                ' In the same example the offset 1 round sends (1, 12), (2, 13)
                                ' and (3, 11). The last of these is the wrap from C to A.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team1), tC(team2))
                                ' tC(2) is 23 or 0 depending only on whether TeamInitials(23) is
                                ' blank. CDTtotal plays no part in it, so a division whose count
                                ' is 2 can still take part through its third slot.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team1), tA(team2))

                                ' This is the offset 2 round: A meets C, B wraps to A, and C wraps
                                ' to B. After it, all 9 cross pairings have been made once with
                                ' the team1 side first.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team1), tC(team2))
                                ' In the example the offset 2 round sends (1, 13), (2, 11) and (3,
                                ' 12). With it, all nine cross pairings of the 3 × 3 block have
                                ' appeared once.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team1), tA(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team1), tB(team2))

                            ElseIf timesThru <= NumberOfSeries Then
                                ' In the even pass the team2 side comes first. This group holds
                                ' the odd pass's offset 1 pairings, that is C with A, A with B and
                                ' B with C counted from team1, with the sides swapped.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team2), tC(team1))
                                ' In the same example this group sends (11, 3), (12, 1) and (13,
                                ' 2). Those are the odd pass's (3, 11), (1, 12) and (2, 13)
                                ' reversed.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team2), tA(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team2), tB(team1))

                                ' The same-slot pairs follow, with the team2 side first.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team2), tA(team1))
                                ' In the example these calls send (11, 1), (12, 2) and (13, 3),
                                ' the reverse of the odd pass's offset 0 round.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team2), tB(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team2), tC(team1))

                                ' This group holds the odd pass's offset 2 pairings with the sides
                                ' swapped. For three teams the even pass opens with the offset 1
                                ' pairings instead of the same-slot ones, unlike every larger
                                ' case.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team2), tB(team1))
                                ' Here the example gives (11, 2), (12, 3) and (13, 1). Those are
                                ' the odd pass's offset 2 round, (1, 13), (2, 11) and (3, 12),
                                ' reversed.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team2), tC(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team2), tA(team1))
                            End If
                        ' Four teams give four rounds of four, which is 16 calls per pass for each
                        ' division pair. With all six pairs in both leagues, one pass makes 192
                        ' calls.
                        Case Is = 4
                            If timesThru Mod 2 = 1 Then
                                ' Take season 2 pair 1-4, which is divisions 5 and 8 after the
                                ' shift. With all slots filled, this same-slot round sends (41,
                                ' 71), (42, 72), (43, 73) and (44, 74).
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team1), tA(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team1), tB(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team1), tC(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team1), tD(team2))

                                ' This is the offset 1 round, where D wraps to A.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team1), tB(team2))
                                ' In that example the offset 1 round sends (41, 72), (42, 73),
                                ' (43, 74) and (44, 71). Each team1 slot meets the team2 slot one
                                ' letter further on.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team1), tC(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team1), tD(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team1), tA(team2))

                                ' This is the offset 2 round: each slot meets the slot two further
                                ' on, and C and D wrap to A and B.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team1), tC(team2))
                                ' In the example the offset 2 round sends (41, 73), (42, 74), (43,
                                ' 71) and (44, 72).
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team1), tD(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team1), tA(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team1), tB(team2))

                                ' This is the offset 3 round, the last one: A meets D and the
                                ' other three wrap. Each team has now met all four teams of the
                                ' other division once.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team1), tD(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team1), tA(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team1), tB(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team1), tC(team2))

                            ElseIf timesThru <= NumberOfSeries Then
                                ' The even pass starts with the same-slot round, team2 side first.
                                ' Its rounds are counted from team2: the round where team2's slot
                                ' i meets team1's slot i + k holds the pairings of the odd pass's
                                ' offset n - k round. For four teams the even pass therefore
                                ' replays the odd rounds in the order 0, 3, 2, 1.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team2), tA(team1))
                                ' In the season 2 example these same-slot calls send (72, 42) and
                                ' its neighbours, with team2's number always first.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team2), tB(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team2), tC(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team2), tD(team1))

                                ' Counted from team2 this is offset 1. A of team2 with B of team1
                                ' is the same pairing as B with A in the odd pass's offset 3
                                ' round, only reversed.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team2), tB(team1))
                                ' With the example pair, this group sends (71, 42), (72, 43), (73,
                                ' 44) and (74, 41). The odd pass's offset 3 round held (42, 71),
                                ' (43, 72), (44, 73) and (41, 74).
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team2), tC(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team2), tD(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team2), tA(team1))

                                ' Offset 2 is its own mirror for four teams: these are exactly the
                                ' odd pass's offset 2 pairings, reversed.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team2), tC(team1))
                                ' For the example pair this gives (72, 44) and (74, 42), among
                                ' others. Both of them reverse pairings from the odd pass's offset
                                ' 2 round.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team2), tD(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team2), tA(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team2), tB(team1))

                                ' This last group is offset 3 counted from team2. It holds the odd
                                ' pass's offset 1 pairings reversed: (71, 44), (72, 41), (73, 42)
                                ' and (74, 43) for the example pair.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team2), tD(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team2), tA(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team2), tB(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team2), tC(team1))
                            End If
                        ' Five teams give five rounds of five, which is 25 calls per pass for each
                        ' pair. Each team plays five series per pass, one in each round.
                        Case Is = 5
                            If timesThru Mod 2 = 1 Then
                                ' Take season 1 pair 2-3, which is kind 4. With five filled slots
                                ' each, this round sends (11, 21) through (15, 25).
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team1), tA(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team1), tB(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team1), tC(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team1), tD(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team1), tE(team2))

                                ' The offset 1 round begins here. In each of its five calls the
                                ' team2 slot is one letter after the team1 slot.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team1), tB(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team1), tC(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team1), tD(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team1), tE(team2))
                                ' This is the wrap in the offset 1 round: E, the last slot, meets
                                ' A.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team1), tA(team2))

                                ' The offset 2 round begins here. A meets C, and by the end of
                                ' this round each team1 slot has met three of the five team2
                                ' slots.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team1), tC(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team1), tD(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team1), tE(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team1), tA(team2))
                                ' The offset 2 round ends with D and E wrapping to A and B.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team1), tB(team2))

                                ' In the pair 2-3 example the offset 3 round sends (11, 24), (12,
                                ' 25), (13, 21), (14, 22) and (15, 23).
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team1), tD(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team1), tE(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team1), tA(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team1), tB(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team1), tC(team2))

                                ' This is the offset 4 round, the last one: A meets E and
                                ' everything else wraps.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team1), tE(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team1), tA(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team1), tB(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team1), tC(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team1), tD(team2))

                            ElseIf timesThru <= NumberOfSeries Then
                                ' In the even pass the sides are swapped. Its rounds replay the
                                ' odd pass's offsets in the order 0, 4, 3, 2, 1, so the same-slot
                                ' pairs are met first in both passes.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team2), tA(team1))
                                ' After the first five even calls, the same-slot pairs of pair 2-3
                                ' have been sent as (21, 11) through (25, 15).
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team2), tB(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team2), tC(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team2), tD(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team2), tE(team1))

                                ' Counted from team2 this is offset 1, the odd pass's offset 4
                                ' pairings reversed. E of team2 wraps to A of team1.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team2), tB(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team2), tC(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team2), tD(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team2), tE(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team2), tA(team1))

                                ' Counted from team2 this is offset 2, which holds the odd pass's
                                ' offset 3 pairings reversed. For pair 2-3 it sends (21, 13), (22,
                                ' 14), (23, 15), (24, 11) and (25, 12).
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team2), tC(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team2), tD(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team2), tE(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team2), tA(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team2), tB(team1))

                                ' Counted from team2 this is offset 3. It holds the odd pass's
                                ' offset 2 pairings reversed, for example (21, 14), the reverse of
                                ' (14, 21).
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team2), tD(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team2), tE(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team2), tA(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team2), tB(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team2), tC(team1))

                                ' Counted from team2 this is offset 4, the last group of the even
                                ' pass. It holds the odd pass's offset 1 pairings reversed, so
                                ' (21, 15) here answers (15, 21) there.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team2), tE(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team2), tA(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team2), tB(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team2), tC(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team2), tD(team1))
                            End If
                        ' Six teams give six rounds of six, which is 36 calls per pass for each
                        ' pair. With all six division pairs filled in both leagues, one pass makes
                        ' 432 calls.
                        Case Is = 6
                            ' The six-team branch follows the same parity rule as the smaller
                            ' ones. Only an odd timesThru reaches the next 36 calls.
                            If timesThru Mod 2 = 1 Then
                                ' Take season 2 pair 3-4, which is divisions 7 and 8. Here the
                                ' same-slot round sends (61, 71) up to (66, 76).
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team1), tA(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team1), tB(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team1), tC(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team1), tD(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team1), tE(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tF(team1), tF(team2))

                                ' The offset 1 round begins here. Its six calls pair each team1
                                ' slot with the next team2 slot.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team1), tB(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team1), tC(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team1), tD(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team1), tE(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team1), tF(team2))
                                ' In the offset 1 round F wraps to A. The same one-slot shift
                                ' applies to every round that follows.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tF(team1), tA(team2))

                                ' The offset 2 round begins here. Each team1 slot meets the team2
                                ' slot two letters on, and E and F wrap to A and B.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team1), tC(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team1), tD(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team1), tE(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team1), tF(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team1), tA(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tF(team1), tB(team2))

                                ' In the offset 3 round each pairing's mirror is also offset 3, so
                                ' the even pass's offset 3 round holds these same pairings
                                ' reversed.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team1), tD(team2))
                                ' In the season 2 example the offset 3 round sends (62, 75) here
                                ' and (65, 72) three calls later. Each is the reverse of the
                                ' other's mirror position, which is why this round maps onto
                                ' itself.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team1), tE(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team1), tF(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team1), tA(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team1), tB(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tF(team1), tC(team2))

                                ' The offset 4 round begins here: A meets E, and C to F wrap to A
                                ' to D. After it, each team1 slot has met five of the six team2
                                ' slots.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team1), tE(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team1), tF(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team1), tA(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team1), tB(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team1), tC(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tF(team1), tD(team2))

                                ' This is the offset 5 round, the last one: A meets F, and each
                                ' team has now met all six teams of the other division.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team1), tF(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team1), tA(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team1), tB(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team1), tC(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team1), tD(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tF(team1), tE(team2))

                            ElseIf timesThru <= NumberOfSeries Then
                                ' The even pass, team2 side first, replays the odd rounds in the
                                ' order 0, 5, 4, 3, 2, 1.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team2), tA(team1))
                                ' With the season 2 example, the even pass opens with (71, 61) and
                                ' these next five calls continue the same-slot pairs with team2
                                ' first.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team2), tB(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team2), tC(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team2), tD(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team2), tE(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tF(team2), tF(team1))

                                ' Counted from team2 this is offset 1. It holds the odd pass's
                                ' offset 5 pairings reversed, so (71, 62) here answers (62, 71)
                                ' there.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team2), tB(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team2), tC(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team2), tD(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team2), tE(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team2), tF(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tF(team2), tA(team1))

                                ' Counted from team2 this is offset 2, which holds the odd pass's
                                ' offset 4 pairings reversed.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team2), tC(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team2), tD(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team2), tE(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team2), tF(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team2), tA(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tF(team2), tB(team1))

                                ' Counted from team2 this is offset 3, which holds the odd pass's
                                ' offset 3 pairings reversed. For the example pair it sends (71,
                                ' 64), answering (64, 71).
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team2), tD(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team2), tE(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team2), tF(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team2), tA(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team2), tB(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tF(team2), tC(team1))

                                ' Counted from team2 this is offset 4, which holds the odd pass's
                                ' offset 2 pairings reversed.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team2), tE(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team2), tF(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team2), tA(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team2), tB(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team2), tC(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tF(team2), tD(team1))

                                ' Counted from team2 this is offset 5, the last group, which holds
                                ' the odd pass's offset 1 pairings reversed. After it, each of the
                                ' 36 cross pairings has been sent with the team2 side first.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team2), tF(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team2), tA(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team2), tB(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team2), tC(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team2), tD(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tF(team2), tE(team1))
                            End If
                        ' Seven teams give seven rounds of seven, which is 49 calls per pass for
                        ' each pair.
                        Case Is = 7
                            ' Seven is odd, so no round of this pattern is its own mirror. The odd
                            ' pass's offset k round is reversed by the even pass's group counted
                            ' from team2 as 7 - k.
                            If timesThru Mod 2 = 1 Then
                                ' Take season 1 pair 1-2. With seven filled slots each, the
                                ' same-slot round sends (1, 11) through (7, 17).
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team1), tA(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team1), tB(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team1), tC(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team1), tD(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team1), tE(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tF(team1), tF(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tG(team1), tG(team2))

                                ' The offset 1 round begins here. For pair 1-2 it sends (1, 12) up
                                ' to (6, 17), and the round closes with (7, 11).
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team1), tB(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team1), tC(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team1), tD(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team1), tE(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team1), tF(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tF(team1), tG(team2))
                                ' This is the wrap in the offset 1 round: G, the seventh slot,
                                ' meets A.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tG(team1), tA(team2))

                                ' The offset 2 round begins here. For pair 1-2 it runs from (1,
                                ' 13) to (5, 17), then F and G wrap to give (6, 11) and (7, 12).
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team1), tC(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team1), tD(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team1), tE(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team1), tF(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team1), tG(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tF(team1), tA(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tG(team1), tB(team2))

                                ' The offset 3 round begins here: A meets D, and E, F and G wrap
                                ' to A, B and C. Its mirror is the even pass's group counted from
                                ' team2 as offset 4.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team1), tD(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team1), tE(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team1), tF(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team1), tG(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team1), tA(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tF(team1), tB(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tG(team1), tC(team2))

                                ' The offset 4 round begins here: A meets E. For pair 1-2 its
                                ' fourth call is (4, 11), the first wrap in the round.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team1), tE(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team1), tF(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team1), tG(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team1), tA(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team1), tB(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tF(team1), tC(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tG(team1), tD(team2))

                                ' The offset 5 round begins here, with A meeting F. After it, each
                                ' team1 slot has met six of the seven team2 slots, and only offset
                                ' 6 remains.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team1), tF(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team1), tG(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team1), tA(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team1), tB(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team1), tC(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tF(team1), tD(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tG(team1), tE(team2))

                                ' This is the offset 6 round, the last one: A meets G. Every cross
                                ' pairing of the two divisions has now appeared once with the
                                ' team1 side first.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team1), tG(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team1), tA(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team1), tB(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team1), tC(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team1), tD(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tF(team1), tE(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tG(team1), tF(team2))

                            ElseIf timesThru <= NumberOfSeries Then
                                ' The even pass, team2 side first, replays the odd rounds in the
                                ' order 0, 6, 5, 4, 3, 2, 1.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team2), tA(team1))
                                ' For season 1 pair 1-2, these same-slot calls continue from (12,
                                ' 2) to (17, 7), with team2 first.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team2), tB(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team2), tC(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team2), tD(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team2), tE(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tF(team2), tF(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tG(team2), tG(team1))

                                ' Counted from team2 this is offset 1. It holds the odd pass's
                                ' offset 6 pairings reversed, for example (11, 2) for the odd
                                ' pass's (2, 11).
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team2), tB(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team2), tC(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team2), tD(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team2), tE(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team2), tF(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tF(team2), tG(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tG(team2), tA(team1))

                                ' Counted from team2 this is offset 2, which holds the odd pass's
                                ' offset 5 pairings reversed.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team2), tC(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team2), tD(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team2), tE(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team2), tF(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team2), tG(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tF(team2), tA(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tG(team2), tB(team1))

                                ' Counted from team2 this is offset 3, which holds the odd pass's
                                ' offset 4 pairings reversed.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team2), tD(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team2), tE(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team2), tF(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team2), tG(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team2), tA(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tF(team2), tB(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tG(team2), tC(team1))

                                ' Counted from team2 this is offset 4, which holds the odd pass's
                                ' offset 3 pairings reversed. For pair 1-2 it starts with (11, 5),
                                ' the reverse of (5, 11).
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team2), tE(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team2), tF(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team2), tG(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team2), tA(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team2), tB(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tF(team2), tC(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tG(team2), tD(team1))

                                ' Counted from team2 this is offset 5, which holds the odd pass's
                                ' offset 2 pairings reversed.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team2), tF(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team2), tG(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team2), tA(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team2), tB(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team2), tC(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tF(team2), tD(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tG(team2), tE(team1))

                                ' Counted from team2 this is offset 6, the last group. It holds
                                ' the odd pass's offset 1 pairings reversed, so for pair 1-2 it
                                ' begins with (11, 7), the reverse of (7, 11).
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team2), tG(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team2), tA(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team2), tB(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team2), tC(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team2), tD(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tF(team2), tE(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tG(team2), tF(team1))
                            End If
                        ' Eight teams give eight rounds of eight, which is 64 calls per pass for
                        ' each pair, and each team plays eight series per pass.
                        Case Is = 8
                            ' The eight-team branch makes 64 calls when the pass is odd and 64
                            ' when the even-pass limit allows, and none otherwise.
                            If timesThru Mod 2 = 1 Then
                                ' Take season 2 pair 2-4, which is divisions 6 and 8. Here the
                                ' same-slot round sends (51, 71) through (58, 78).
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team1), tA(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team1), tB(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team1), tC(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team1), tD(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team1), tE(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tF(team1), tF(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tG(team1), tG(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tH(team1), tH(team2))

                                ' The offset 1 round begins here, with each team1 slot meeting the
                                ' next team2 slot.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team1), tB(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team1), tC(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team1), tD(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team1), tE(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team1), tF(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tF(team1), tG(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tG(team1), tH(team2))
                                ' In the offset 1 round H wraps to A.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tH(team1), tA(team2))

                                ' The offset 2 round begins here. For the example pair it starts
                                ' with (51, 73), and G and H wrap to give (57, 71) and (58, 72).
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team1), tC(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team1), tD(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team1), tE(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team1), tF(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team1), tG(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tF(team1), tH(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tG(team1), tA(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tH(team1), tB(team2))

                                ' The offset 3 round begins here. A meets D, and F, G and H wrap
                                ' to A, B and C.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team1), tD(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team1), tE(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team1), tF(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team1), tG(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team1), tH(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tF(team1), tA(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tG(team1), tB(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tH(team1), tC(team2))

                                ' The offset 4 round begins here. Since 8 - 4 = 4, this round is
                                ' its own mirror, and the even pass's group counted from team2 as
                                ' offset 4 holds these same pairings reversed.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team1), tE(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team1), tF(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team1), tG(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team1), tH(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team1), tA(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tF(team1), tB(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tG(team1), tC(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tH(team1), tD(team2))

                                ' The offset 5 round begins here. For the example pair its first
                                ' call is (51, 76), and from D onward the team2 slot wraps.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team1), tF(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team1), tG(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team1), tH(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team1), tA(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team1), tB(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tF(team1), tC(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tG(team1), tD(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tH(team1), tE(team2))

                                ' The offset 6 round begins here, with A meeting G. After it, only
                                ' the offset 7 round remains for each team1 slot.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team1), tG(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team1), tH(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team1), tA(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team1), tB(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team1), tC(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tF(team1), tD(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tG(team1), tE(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tH(team1), tF(team2))

                                ' This is the offset 7 round, the last one: A meets H and the
                                ' remaining slots wrap.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team1), tH(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team1), tA(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team1), tB(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team1), tC(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team1), tD(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tF(team1), tE(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tG(team1), tF(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tH(team1), tG(team2))

                            ElseIf timesThru <= NumberOfSeries Then
                                ' The even pass, team2 side first, replays the odd rounds in the
                                ' order 0, 7, 6, 5, 4, 3, 2, 1.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team2), tA(team1))
                                ' In the season 2 example these same-slot calls run from (72, 52)
                                ' to (78, 58), with the team2 number first.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team2), tB(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team2), tC(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team2), tD(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team2), tE(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tF(team2), tF(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tG(team2), tG(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tH(team2), tH(team1))

                                ' Counted from team2 this is offset 1, which holds the odd pass's
                                ' offset 7 pairings reversed.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team2), tB(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team2), tC(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team2), tD(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team2), tE(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team2), tF(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tF(team2), tG(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tG(team2), tH(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tH(team2), tA(team1))

                                ' Counted from team2 this is offset 2, which holds the odd pass's
                                ' offset 6 pairings reversed.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team2), tC(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team2), tD(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team2), tE(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team2), tF(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team2), tG(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tF(team2), tH(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tG(team2), tA(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tH(team2), tB(team1))

                                ' Counted from team2 this is offset 3, which holds the odd pass's
                                ' offset 5 pairings reversed.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team2), tD(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team2), tE(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team2), tF(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team2), tG(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team2), tH(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tF(team2), tA(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tG(team2), tB(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tH(team2), tC(team1))

                                ' Counted from team2 this is offset 4, the mirror of the odd
                                ' pass's own offset 4 round. For the example pair it opens with
                                ' (71, 55), answering (55, 71).
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team2), tE(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team2), tF(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team2), tG(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team2), tH(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team2), tA(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tF(team2), tB(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tG(team2), tC(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tH(team2), tD(team1))

                                ' Counted from team2 this is offset 5, which holds the odd pass's
                                ' offset 3 pairings reversed.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team2), tF(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team2), tG(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team2), tH(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team2), tA(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team2), tB(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tF(team2), tC(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tG(team2), tD(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tH(team2), tE(team1))

                                ' Counted from team2 this is offset 6, which holds the odd pass's
                                ' offset 2 pairings reversed.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team2), tG(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team2), tH(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team2), tA(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team2), tB(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team2), tC(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tF(team2), tD(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tG(team2), tE(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tH(team2), tF(team1))

                                ' Counted from team2 this is offset 7, the last group, which holds
                                ' the odd pass's offset 1 pairings reversed. After it, all 64
                                ' pairings of the pair have been sent with team2 first.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team2), tH(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team2), tA(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team2), tB(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team2), tC(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team2), tD(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tF(team2), tE(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tG(team2), tF(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tH(team2), tG(team1))
                            End If
                        ' Nine teams give nine rounds of nine, which is 81 calls per pass for each
                        ' pair.
                        Case Is = 9
                            ' The nine-team branch is used when the larger count is 9. Both the
                            ' odd and the even pass then make 81 calls for the pair.
                            If timesThru Mod 2 = 1 Then
                                ' Take season 1 pair 3-4, which is kind 6. With nine filled slots
                                ' each, this round sends (21, 31) through (29, 39).
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team1), tA(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team1), tB(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team1), tC(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team1), tD(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team1), tE(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tF(team1), tF(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tG(team1), tG(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tH(team1), tH(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tI(team1), tI(team2))

                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team1), tB(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team1), tC(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team1), tD(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team1), tE(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team1), tF(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tF(team1), tG(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tG(team1), tH(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tH(team1), tI(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tI(team1), tA(team2))

                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team1), tC(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team1), tD(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team1), tE(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team1), tF(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team1), tG(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tF(team1), tH(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tG(team1), tI(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tH(team1), tA(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tI(team1), tB(team2))

                                ' The offset 3 round begins here. For pair 3-4 it starts with (21,
                                ' 34).
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team1), tD(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team1), tE(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team1), tF(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team1), tG(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team1), tH(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tF(team1), tI(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tG(team1), tA(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tH(team1), tB(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tI(team1), tC(team2))

                                ' The offset 4 round begins here, with A meeting E. For nine teams
                                ' its mirror is offset 5, which comes next.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team1), tE(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team1), tF(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team1), tG(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team1), tH(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team1), tI(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tF(team1), tA(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tG(team1), tB(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tH(team1), tC(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tI(team1), tD(team2))

                                ' The offset 5 round begins here. Its pairings are reversed in the
                                ' even pass's group counted from team2 as offset 4.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team1), tF(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team1), tG(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team1), tH(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team1), tI(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team1), tA(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tF(team1), tB(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tG(team1), tC(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tH(team1), tD(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tI(team1), tE(team2))

                                ' The offset 6 round begins here. For pair 3-4 it opens with (21,
                                ' 37), and from D onward the team2 slot wraps.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team1), tG(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team1), tH(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team1), tI(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team1), tA(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team1), tB(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tF(team1), tC(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tG(team1), tD(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tH(team1), tE(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tI(team1), tF(team2))

                                ' The offset 7 round begins here, with A meeting H. Two rounds
                                ' remain after it for each team1 slot.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team1), tH(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team1), tI(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team1), tA(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team1), tB(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team1), tC(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tF(team1), tD(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tG(team1), tE(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tH(team1), tF(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tI(team1), tG(team2))

                                ' This is the offset 8 round, the last one: A meets I.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team1), tI(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team1), tA(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team1), tB(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team1), tC(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team1), tD(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tF(team1), tE(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tG(team1), tF(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tH(team1), tG(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tI(team1), tH(team2))

                            ElseIf timesThru <= NumberOfSeries Then
                                ' The even pass, team2 side first, replays the odd rounds in the
                                ' order 0, 8, 7, 6, 5, 4, 3, 2, 1.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team2), tA(team1))
                                ' For pair 3-4, these same-slot calls continue from (32, 22) to
                                ' (39, 29).
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team2), tB(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team2), tC(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team2), tD(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team2), tE(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tF(team2), tF(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tG(team2), tG(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tH(team2), tH(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tI(team2), tI(team1))

                                ' Counted from team2 this is offset 1, which holds the odd pass's
                                ' offset 8 pairings reversed.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team2), tB(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team2), tC(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team2), tD(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team2), tE(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team2), tF(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tF(team2), tG(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tG(team2), tH(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tH(team2), tI(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tI(team2), tA(team1))

                                ' Counted from team2 this is offset 2, which holds the odd pass's
                                ' offset 7 pairings reversed.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team2), tC(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team2), tD(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team2), tE(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team2), tF(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team2), tG(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tF(team2), tH(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tG(team2), tI(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tH(team2), tA(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tI(team2), tB(team1))

                                ' Counted from team2 this is offset 3, which holds the odd pass's
                                ' offset 6 pairings reversed.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team2), tD(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team2), tE(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team2), tF(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team2), tG(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team2), tH(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tF(team2), tI(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tG(team2), tA(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tH(team2), tB(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tI(team2), tC(team1))

                                ' Counted from team2 this is offset 4, which holds the odd pass's
                                ' offset 5 pairings reversed. For pair 3-4 it begins with (31,
                                ' 25), answering (25, 31).
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team2), tE(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team2), tF(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team2), tG(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team2), tH(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team2), tI(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tF(team2), tA(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tG(team2), tB(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tH(team2), tC(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tI(team2), tD(team1))

                                ' Counted from team2 this is offset 5, which holds the odd pass's
                                ' offset 4 pairings reversed.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team2), tF(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team2), tG(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team2), tH(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team2), tI(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team2), tA(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tF(team2), tB(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tG(team2), tC(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tH(team2), tD(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tI(team2), tE(team1))

                                ' Counted from team2 this is offset 6, which holds the odd pass's
                                ' offset 3 pairings reversed.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team2), tG(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team2), tH(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team2), tI(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team2), tA(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team2), tB(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tF(team2), tC(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tG(team2), tD(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tH(team2), tE(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tI(team2), tF(team1))

                                ' Counted from team2 this is offset 7, which holds the odd pass's
                                ' offset 2 pairings reversed.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team2), tH(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team2), tI(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team2), tA(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team2), tB(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team2), tC(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tF(team2), tD(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tG(team2), tE(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tH(team2), tF(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tI(team2), tG(team1))

                                ' Counted from team2 this is offset 8, the last group, which holds
                                ' the odd pass's offset 1 pairings reversed. For pair 3-4 it
                                ' begins with (31, 29).
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team2), tI(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team2), tA(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team2), tB(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team2), tC(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team2), tD(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tF(team2), tE(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tG(team2), tF(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tH(team2), tG(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tI(team2), tH(team1))
                            End If
                        ' Ten teams give ten rounds of ten, which is 100 calls per pass for each
                        ' pair. This is the only case that reads tJ, the tenth slot array.
                        Case Is = 10
                            ' The ten-team branch is the largest pattern. With six full pairs in
                            ' both leagues, one pass here would make 6 × 2 × 100 = 1200 calls.
                            If timesThru Mod 2 = 1 Then
                                ' Take season 2 pair 1-2, which is divisions 5 and 6. Here the
                                ' same-slot round sends (41, 51) through (50, 60). Slot J gives
                                ' tJ(5) = 50 and tJ(6) = 60.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team1), tA(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team1), tB(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team1), tC(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team1), tD(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team1), tE(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tF(team1), tF(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tG(team1), tG(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tH(team1), tH(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tI(team1), tI(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tJ(team1), tJ(team2))

                                ' The offset 1 round begins here, with each team1 slot meeting the
                                ' next team2 slot.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team1), tB(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team1), tC(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team1), tD(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team1), tE(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team1), tF(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tF(team1), tG(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tG(team1), tH(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tH(team1), tI(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tI(team1), tJ(team2))
                                ' In the offset 1 round J wraps to A.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tJ(team1), tA(team2))

                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team1), tC(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team1), tD(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team1), tE(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team1), tF(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team1), tG(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tF(team1), tH(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tG(team1), tI(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tH(team1), tJ(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tI(team1), tA(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tJ(team1), tB(team2))

                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team1), tD(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team1), tE(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team1), tF(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team1), tG(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team1), tH(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tF(team1), tI(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tG(team1), tJ(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tH(team1), tA(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tI(team1), tB(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tJ(team1), tC(team2))

                                ' The offset 4 round begins here. For the example pair it starts
                                ' with (41, 55).
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team1), tE(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team1), tF(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team1), tG(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team1), tH(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team1), tI(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tF(team1), tJ(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tG(team1), tA(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tH(team1), tB(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tI(team1), tC(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tJ(team1), tD(team2))

                                ' The offset 5 round begins here. Since 10 - 5 = 5, it is its own
                                ' mirror, and the even pass's group counted from team2 as offset 5
                                ' holds the same pairings reversed.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team1), tF(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team1), tG(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team1), tH(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team1), tI(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team1), tJ(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tF(team1), tA(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tG(team1), tB(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tH(team1), tC(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tI(team1), tD(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tJ(team1), tE(team2))

                                ' The offset 6 round begins here, with A meeting G. From E onward
                                ' the team2 slot wraps.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team1), tG(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team1), tH(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team1), tI(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team1), tJ(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team1), tA(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tF(team1), tB(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tG(team1), tC(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tH(team1), tD(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tI(team1), tE(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tJ(team1), tF(team2))

                                ' The offset 7 round begins here. For the example pair its first
                                ' call is (41, 58).
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team1), tH(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team1), tI(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team1), tJ(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team1), tA(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team1), tB(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tF(team1), tC(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tG(team1), tD(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tH(team1), tE(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tI(team1), tF(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tJ(team1), tG(team2))

                                ' The offset 8 round begins here. After it, only offset 9 remains,
                                ' and each team1 slot has met nine of the ten team2 slots.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team1), tI(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team1), tJ(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team1), tA(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team1), tB(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team1), tC(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tF(team1), tD(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tG(team1), tE(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tH(team1), tF(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tI(team1), tG(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tJ(team1), tH(team2))

                                ' This is the offset 9 round, the last one: A meets J. Each team
                                ' has now played ten series in this pass.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team1), tJ(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team1), tA(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team1), tB(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team1), tC(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team1), tD(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tF(team1), tE(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tG(team1), tF(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tH(team1), tG(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tI(team1), tH(team2))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tJ(team1), tI(team2))

                            ElseIf timesThru <= NumberOfSeries Then
                                ' The even pass, team2 side first, replays the odd rounds in the
                                ' order 0, 9, 8, 7, 6, 5, 4, 3, 2, 1.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team2), tA(team1))
                                ' For the example pair, these same-slot calls continue from (52,
                                ' 42) to (60, 50).
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team2), tB(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team2), tC(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team2), tD(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team2), tE(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tF(team2), tF(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tG(team2), tG(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tH(team2), tH(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tI(team2), tI(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tJ(team2), tJ(team1))

                                ' Counted from team2 this is offset 1, which holds the odd pass's
                                ' offset 9 pairings reversed.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team2), tB(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team2), tC(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team2), tD(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team2), tE(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team2), tF(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tF(team2), tG(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tG(team2), tH(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tH(team2), tI(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tI(team2), tJ(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tJ(team2), tA(team1))

                                ' Counted from team2 this is offset 2, which holds the odd pass's
                                ' offset 8 pairings reversed.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team2), tC(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team2), tD(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team2), tE(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team2), tF(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team2), tG(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tF(team2), tH(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tG(team2), tI(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tH(team2), tJ(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tI(team2), tA(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tJ(team2), tB(team1))

                                ' Counted from team2 this is offset 3, which holds the odd pass's
                                ' offset 7 pairings reversed.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team2), tD(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team2), tE(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team2), tF(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team2), tG(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team2), tH(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tF(team2), tI(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tG(team2), tJ(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tH(team2), tA(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tI(team2), tB(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tJ(team2), tC(team1))

                                ' Counted from team2 this is offset 4, which holds the odd pass's
                                ' offset 6 pairings reversed.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team2), tE(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team2), tF(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team2), tG(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team2), tH(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team2), tI(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tF(team2), tJ(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tG(team2), tA(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tH(team2), tB(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tI(team2), tC(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tJ(team2), tD(team1))

                                ' Counted from team2 this is offset 5, the mirror of the odd
                                ' pass's own offset 5 round. For the example pair it opens with
                                ' (51, 46), answering (46, 51).
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team2), tF(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team2), tG(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team2), tH(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team2), tI(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team2), tJ(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tF(team2), tA(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tG(team2), tB(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tH(team2), tC(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tI(team2), tD(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tJ(team2), tE(team1))

                                ' Counted from team2 this is offset 6, which holds the odd pass's
                                ' offset 4 pairings reversed.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team2), tG(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team2), tH(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team2), tI(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team2), tJ(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team2), tA(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tF(team2), tB(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tG(team2), tC(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tH(team2), tD(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tI(team2), tE(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tJ(team2), tF(team1))

                                ' Counted from team2 this is offset 7, which holds the odd pass's
                                ' offset 3 pairings reversed.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team2), tH(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team2), tI(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team2), tJ(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team2), tA(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team2), tB(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tF(team2), tC(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tG(team2), tD(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tH(team2), tE(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tI(team2), tF(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tJ(team2), tG(team1))

                                ' Counted from team2 this is offset 8, which holds the odd pass's
                                ' offset 2 pairings reversed.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team2), tI(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team2), tJ(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team2), tA(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team2), tB(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team2), tC(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tF(team2), tD(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tG(team2), tE(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tH(team2), tF(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tI(team2), tG(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tJ(team2), tH(team1))

                                ' Counted from team2 this is offset 9, the last group of the
                                ' method's last pattern. It holds the odd pass's offset 1 pairings
                                ' reversed, beginning with (51, 50) for the example pair.
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tA(team2), tJ(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tB(team2), tA(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tC(team2), tB(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tD(team2), tC(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tE(team2), tD(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tF(team2), tE(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tG(team2), tF(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tH(team2), tG(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tI(team2), tH(team1))
                                OrganizeSeriesCnf(direction, numSeriesLengthCnf.Value, dStartLocal + direction + 1, tJ(team2), tI(team1))
                            End If
                    End Select
                End If
            Next gamekind
        Next season
        ' dTarget is ByRef, so the caller gets the start moved by direction; for example, dTarget
        ' 40 with direction 6 returns 46. This method never assigns direction, so any value other
        ' than 0 at this point came through the calls it was passed to.
        dTarget = dTarget + direction
        'builds a text listing of the schedule
        stc = ""
        ' The listing walks days 1 to 365 and slots 1 to 50, so tmpCalendar must allow those
        ' bounds, with indexes 0 and 1 in its third dimension.
        For dayNum = 1 To 365
            ' The inner loop visits 365 × 50 = 18,250 slot positions. Each visit makes two
            ' tmpCalendar reads, because VB's And evaluates both sides. Walking day first and then
            ' slot is what puts each day's games on one line in slot order.
            For slot = 1 To 50
                ' A slot is listed only when both of its team numbers are nonzero; a slot with
                ' either side at 0 is left out.
                If (tmpCalendar(dayNum, slot, 0) <> 0) And (tmpCalendar(dayNum, slot, 1) <> 0) Then
                    ' The day number and "---" are written only when slot 1 itself holds a listed
                    ' game.
                    If slot = 1 Then stc = stc & CStr(dayNum) & "---"
                    ' Each game is written as the index 0 team, then "@", then the index 1 team,
                    ' then a comma, for example "12@37,".
                    stc = stc & tmpCalendar(dayNum, slot, 0).ToString & "@" & tmpCalendar(dayNum, slot, 1).ToString & ","
                End If
            Next slot
            ' A line break follows every day, whether or not it had games, so the text always has
            ' 365 lines.
            stc = stc & vbCrLf
        Next dayNum
    End Sub

End Class
