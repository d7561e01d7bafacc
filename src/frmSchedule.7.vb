Partial Public Class frmSchedule
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lays out the within-division series for every selected division whose team count is odd (3,
    ''' 5, 7 or 9). It then writes the calendar as text. Each division gets one full single round
    ''' robin per call, so every pair of its teams meets exactly once. That gives 3, 10, 21 or 36
    ''' series for 3, 5, 7 or 9 teams. Which fixed list is used depends on timesThru Mod 6 and on
    ''' whether the division number t is odd or even. dTarget is ByRef, and the caller gets it back
    ''' advanced by the final mDT.
    ''' </summary>
    Private Sub BuildDivPolygonOdd(ByRef dTarget As Short, ByVal timesThru As Short, ByVal NumberOfSeries As Short)
        ' t serves two loops in turn: it first indexes the slot tables from 1 to 8, then walks the
        ' selected division range. The second For sets its own start, so the value left by the
        ' first loop does not matter.
        Dim t As Short
        ' highc is the inclusive upper bound of the main loop. Like any Short declared with Dim,
        ' it starts at 0 until a branch below assigns it.
        Dim highc As Short

        ' lowt is the first division the main loop visits. It is taken from the first checked
        ' league box, so league 1 wins when both are checked.
        Dim lowt As Short
        ' Each Xk table holds the team id for slot k of each division, indexed by division 1 to 8.
        ' Each array is declared with upper bound 8, so index 0 exists but is never filled and
        ' stays 0.
        Dim X1(8), X2(8), X3(8), X4(8), X5(8), X6(8), X7(8), X8(8), X9(8), X10(8) As Short
        ' mDT is the running offset, counted from td, that is passed to every OrganizeSeriesDiv
        ' call. It is never reset between divisions, so whatever value it holds after one division
        ' is where the next division starts.
        Dim mDT As Short
        ' mDTS collects the text dump of tmpCalendar, one line per day of the year.
        Dim mDTS As String
        ' Y indexes the 50 slots of a single day during the text dump. Scheduling never uses it.
        Dim Y As Short

        ' td is a copy of the incoming dTarget. dTarget itself is not touched until after the
        ' loop, so every call in this method measures its start from the same base.
        Dim td As Short
        ' ro is read as the division's team count. Each branch below uses exactly slots X1 to Xro.
        Dim ro As Short

        ' The offset has to start at zero so the first series of the first selected division
        ' begins at td itself.
        mDT = 0
        mDTS = ""
        'get boundaries of leagues
        If Me.chkLeague1.Checked = True Then
            ' League 1 owns divisions 1 to 4. When both boxes are checked this branch wins and the
            ' loop starts at division 1.
            lowt = 1
        ElseIf Me.chkLeague2.Checked = True Then
            ' League 2 owns divisions 5 to 8. This applies only when league 1 is unchecked.
            lowt = 5
        End If
        ' The upper bound is 4 for league 1 alone and 8 whenever league 2 is checked. If neither
        ' box is checked, lowt and highc both stay 0, and the loop below runs once with t = 0.
        If Me.chkLeague1.Checked = True Then
            ' This inner test chooses between 4 and 8 only when league 1 is checked. League 2 on
            ' its own is handled by the Else branch.
            If Me.chkLeague2.Checked = True Then
                ' Both leagues are selected, so the loop covers divisions 1 to 8.
                highc = 8
            Else
                ' Only league 1 is selected, so the loop stops after division 4.
                highc = 4
            End If
        Else
            ' Reaching this test means league 1 is unchecked, so league 2 alone decides the bound.
            ' With neither box checked, no branch here assigns highc.
            If Me.chkLeague2.Checked = True Then
                ' Only league 2 is selected. Combined with lowt = 5, the loop covers divisions 5
                ' to 8.
                highc = 8
            End If
        End If

        'create ?? (1 to 8) tables per div
        For t = 1 To 8
            ' Team ids carry the division in the tens digit. Slot k of division t is (t - 1) * 10
            ' + k. For example, X3(2) = 13, X4(6) = 54, and division 8 spans ids 71 to 80.
            X1(t) = (t - 1) * 10 + 1
            ' Every table uses the same formula with its own slot number, so X2(1) = 2 and X2(8) =
            ' 72.
            X2(t) = (t - 1) * 10 + 2
            ' Slot 3 is the highest slot the three-team lists read, so X1 to X3 are the only
            ' tables those lists use.
            X3(t) = (t - 1) * 10 + 3
            X4(t) = (t - 1) * 10 + 4
            ' Slots 4 and 5 are first read by the five-team lists, and the seven- and nine-team
            ' lists read them too.
            X5(t) = (t - 1) * 10 + 5
            X6(t) = (t - 1) * 10 + 6
            ' Slots 6 and 7 appear only in the seven- and nine-team lists.
            X7(t) = (t - 1) * 10 + 7
            ' Slot 8 is read only by the nine-team lists.
            X8(t) = (t - 1) * 10 + 8
            ' Slot 9 is the last slot any list reads, and only the nine-team branch uses it.
            X9(t) = (t - 1) * 10 + 9
            ' Slot 10 closes each division's block of ten ids, so the ids of neighbouring
            ' divisions never overlap. For example, X10(1) = 10 and X1(2) = 11.
            X10(t) = (t - 1) * 10 + 10
        Next t

        ' The start day for the whole method is fixed here. The day each series gets is td plus
        ' the value of mDT at the moment of that call.
        td = dTarget 'this is the start of league ?? 
        ' The division number t runs over the whole range, so t = 5 is the first division of
        ' league 2. Odd and even below refer to this overall number, not to the position within a
        ' league.
        For t = lowt To highc
            ' Divisions 1 to 4 read row 1 of CDTtotal, and divisions 5 to 8 read row 2 with the
            ' index shifted down by 4. For example, t = 7 reads CDTtotal(2, 3).
            If t <= 4 Then
                ' Row 1, column t holds the team count for divisions 1 to 4. When neither league
                ' box is checked, t is 0 and this reads column 0 of row 1.
                ro = CDTtotal(1, t)
            Else
                ' Subtracting 4 maps divisions 5 to 8 onto columns 1 to 4 of row 2, so t = 5 reads
                ' CDTtotal(2, 1).
                ro = CDTtotal(2, t - 4)
            End If

            ' Only 3, 5, 7 and 9 have a branch. For any other value, including even counts,
            ' nothing is scheduled for this division and mDT carries over unchanged to the next
            ' one.
            Select Case ro
                ' Three teams give one series per round, with one team idle each round. Every list
                ' here covers pairs (1,2), (1,3) and (2,3) once each. Each team is first in one of
                ' its two series and second in the other.
                Case 3
                    ' Mod 6 splits the passes into the groups {1,2}, {3,4} and {5,0}, and the
                    ' pattern repeats every six passes. A negative timesThru gives a negative
                    ' remainder, which matches no case, so nothing is scheduled.
                    Select Case timesThru Mod 6
                        ' For three teams, the orientation in passes 1 and 2 depends on the pass
                        ' alone and is the same for odd and even divisions.
                        Case 1, 2
                            ' This inner Select repeats the outer expression. The outer case has
                            ' already narrowed the remainder to 1 or 2, so exactly one inner case
                            ' runs.
                            Select Case timesThru Mod 6
                                ' This is list A: (3,2), (2,1), (1,3). Every later odd-pass list
                                ' for three teams uses these same orientations.
                                Case 1
                                    ' numSeriesLengthDiv.Value is a Decimal. Convert.ToInt16
                                    ' rounds it to the nearest whole number and throws if it falls
                                    ' outside the Short range. It is read fresh on every call.
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X2(t))
                                    ' For division 2 (ids 11 to 13), list A passes (13, 12), (12,
                                    ' 11) and (11, 13). Each id appears in exactly two of the
                                    ' three calls.
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X1(t))
                                    ' Convert.ToInt16 rounds a halfway Decimal to the even
                                    ' neighbour, so a length of 2.5 becomes 2 and 3.5 becomes 4.
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X3(t))
                                ' This is list B, which is list A with every pair reversed: (2,3),
                                ' (1,2), (3,1). Passes 1 and 2 together therefore give each pair
                                ' once in each order.
                                Case 2
                                    ' For division 5 (ids 41 to 43), list B passes (42, 43), (41,
                                    ' 42) and (43, 41). This mirrors what pass 1 gives the same
                                    ' division.
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X3(t))
                                    ' In list B, team 2 is first in (2, 3) and second in (1, 2),
                                    ' the reverse of its roles in list A.
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X2(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X1(t))
                            End Select

                        ' In passes 3 and 4, odd divisions repeat the list of pass 1 or pass 2.
                        ' Even divisions keep the same orientations but start one or two series
                        ' later in the cycle.
                        Case 3, 4
                            ' As above, exactly one inner case matches, because the outer case has
                            ' already narrowed the remainder to 3 or 4.
                            Select Case timesThru Mod 6
                                ' Pass 3 uses the orientations of list A.
                                Case 3 'not complete
                                    ' t Mod 2 is 1 for divisions 1, 3, 5 and 7 and 0 for 2, 4, 6
                                    ' and 8. Because t is never negative in this loop, these two
                                    ' cases cover every division it visits.
                                    Select Case t Mod 2
                                        ' This is list A unchanged.
                                        Case 1
                                            ' For division 7 (ids 61 to 63), this gives (63, 62),
                                            ' (62, 61) and (61, 63), the same as pass 1.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X2(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X1(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X3(t))
                                        ' This is list A started at its third series, (1,3), then
                                        ' (3,2), (2,1). The pairings and orientations match the
                                        ' odd case, but the first series differs.
                                        Case 0
                                            ' For division 4 (ids 31 to 33), the pass opens with
                                            ' (31, 33). An odd division in the same pass opens
                                            ' with its slot 3 against its slot 2 instead.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X3(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X2(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X1(t))
                                    End Select

                                ' Pass 4 uses the orientations of list B.
                                Case 4
                                    ' The parity split works as in pass 3: odd divisions take list
                                    ' B unchanged, and even divisions take it rotated.
                                    Select Case t Mod 2
                                        ' This is list B unchanged.
                                        Case 1
                                            ' For division 3 (ids 21 to 23), this is (22, 23),
                                            ' (21, 22) and (23, 21).
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X3(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X2(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X1(t))
                                        ' This is list B started at its third series, (3,1), then
                                        ' (2,3), (1,2).
                                        Case 0
                                            ' For division 6 (ids 51 to 53), the pass opens with
                                            ' (53, 51) and ends with (51, 52).
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X1(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X3(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X2(t))
                                    End Select
                            End Select

                        ' For three teams, pass 5 reuses the orientations of list A and a pass
                        ' with remainder 0 (6, 12, ...) reuses list B. This keeps the rule that
                        ' odd passes use A and even passes use B.
                        Case 0, 5
                            ' The inner Select again narrows the shared outer group, {5, 0}, to a
                            ' single pass.
                            Select Case timesThru Mod 6
                                ' Pass 5 follows list A.
                                Case 5
                                    ' Odd divisions get the plain list, and even divisions get it
                                    ' started one series later than in the plain list.
                                    Select Case t Mod 2
                                        ' This is list A unchanged.
                                        Case 1
                                            ' For odd divisions, pass 5 repeats passes 1 and 3
                                            ' exactly. For division 1, the ids are (3, 2), (2, 1)
                                            ' and (1, 3).
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X2(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X1(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X3(t))
                                        ' This is list A started at its second series, (2,1), then
                                        ' (1,3), (3,2).
                                        Case 0
                                            ' For division 8 (ids 71 to 73), pass 5 opens with
                                            ' (72, 71). From pass 3 to pass 5, the even start
                                            ' moves from the third series of list A to the second.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X1(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X3(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X2(t))
                                    End Select
                                ' A remainder of 0 covers passes 6, 12, 18 and so on, and follows
                                ' list B.
                                Case 0 'ok
                                    ' The parity test picks between list B unchanged and list B
                                    ' rotated, for passes whose number is a multiple of 6.
                                    Select Case t Mod 2
                                        ' This is list B unchanged.
                                        Case 1
                                            ' For division 5, a pass with remainder 0, such as
                                            ' pass 6, gives (42, 43), (41, 42) and (43, 41), the
                                            ' same calls as pass 2.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X3(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X2(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X1(t))
                                        ' This is list B started at its second series, (1,2), then
                                        ' (3,1), (2,3).
                                        Case 0
                                            ' For division 2 (ids 11 to 13), this opens with (11,
                                            ' 12). Passes 4 and 6 both use the orientations of
                                            ' list B, yet they start even divisions on different
                                            ' pairs: (3, 1) in pass 4 and (1, 2) here.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X2(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X1(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X3(t))
                                    End Select

                            End Select

                    End Select

                ' Five teams give ten series in five rounds of two, with one team idle per round.
                ' Rounds are the consecutive pairs of calls: (5,2) (4,3) with slot 1 idle, then
                ' (4,1) (3,2) with slot 5 idle, and so on. Within any round no team appears twice,
                ' as long as whole pairs of calls are kept together. Each team is first in two of
                ' its four series.
                Case 5
                    ' A pass number with remainder 3 or 4 goes to the middle group, and one with 5
                    ' or 0 to the last. Passes 7 and 8 land back in this first group.
                    Select Case timesThru Mod 6
                        ' In passes 1 and 2 the same list is used in both passes. Only the parity
                        ' of the division number changes the orientation.
                        Case 1, 2
                            ' In passes 1 and 2 only division parity matters, so timesThru 1 and
                            ' timesThru 2 produce the same ten calls for a given division.
                            Select Case t Mod 2
                                ' This is the base list for odd divisions. The same ten calls in
                                ' the same order are used for odd divisions in every pass, 1
                                ' through 6.
                                Case 1
                                    ' In round 1 for division 1, the ids are (5, 2) and (4, 3),
                                    ' and team 1 has no series in this round.
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X2(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X3(t))
                                    ' Round 2 begins here. For division 3 it passes (24, 21) and
                                    ' (23, 22), with 25 idle. Team 24 closes round 1 and opens
                                    ' round 2, so it is in two consecutive calls.
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X1(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X2(t))
                                    ' Round 3 idles slot 4. For division 5 its calls are (43, 45)
                                    ' and (42, 41).
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X5(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X1(t))
                                    ' Round 4 idles slot 3. For division 7 its calls are (62, 64)
                                    ' and (61, 65).
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X4(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X5(t))
                                    ' Round 5 idles slot 2. Across the five rounds the idle slot
                                    ' runs 1, 5, 4, 3, 2, so every team sits out exactly once.
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X3(t))
                                    ' This call completes all ten pairs. Slot 5, for example, is
                                    ' first in (5, 2) and (5, 4) and second in (3, 5) and (1, 5).
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X4(t))
                                ' This is the odd list with every pair reversed, in the same
                                ' order. In any given pass 1 or 2, odd and even divisions
                                ' therefore have opposite orientations for each slot pairing.
                                Case 0
                                    ' In reversed round 1 for division 2 (ids 11 to 15), the calls
                                    ' pass (12, 15) and (13, 14), with 11 idle.
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X5(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X4(t))
                                    ' Reversed round 2 idles slot 5. For division 4 its calls are
                                    ' (31, 34) and (32, 33).
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X4(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X3(t))
                                    ' Reversed round 3 idles slot 4. For division 6 its calls are
                                    ' (55, 53) and (51, 52).
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X3(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X2(t))
                                    ' Reversed round 4 idles slot 3. For division 8 its calls are
                                    ' (74, 72) and (75, 71).
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X2(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X1(t))
                                    ' Reversed round 5, (3, 1) and (4, 5), idles slot 2. Pass 3
                                    ' opens even divisions with exactly this round.
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X1(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X5(t))
                            End Select

                        ' In passes 3 and 4, odd divisions still get the base list. Even divisions
                        ' get the reversed list rotated by whole rounds, so each round stays
                        ' intact.
                        Case 3, 4
                            ' The inner Select splits the shared group into pass 3 and pass 4.
                            ' Only the even-division lists differ between them.
                            Select Case timesThru Mod 6
                                ' Remainder 3 covers passes 3, 9, 15 and so on.
                                Case 3 ' OK
                                    ' Odd divisions ignore the pass number here. Only even
                                    ' divisions get a shifted start.
                                    Select Case t Mod 2
                                        ' This is identical to the odd list of passes 1 and 2.
                                        Case 1
                                            ' Division 5 (ids 41 to 45) gets the same calls it
                                            ' gets in passes 1 and 2, opening with (45, 42) and
                                            ' (44, 43).
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X2(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X3(t))
                                            ' Odd round 2 idles slot 5. The even list in this pass
                                            ' opens with a round that idles slot 2 instead.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X1(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X2(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X5(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X1(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X4(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X5(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X3(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X4(t))
                                        ' This is the reversed list started at its fifth round,
                                        ' (3,1) (4,5), followed by rounds 1 to 4. The pairs and
                                        ' orientations are the same as in pass 1, but the order is
                                        ' shifted.
                                        Case 0
                                            ' Reversed round 5 comes first, so for division 2 the
                                            ' pass opens with (13, 11) and (14, 15), with team 12
                                            ' idle.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X1(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X5(t))
                                            ' Reversed round 1 follows: (2, 5) and (3, 4), with
                                            ' slot 1 idle. Whole rounds come in the order 5, 1, 2,
                                            ' 3, 4.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X5(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X4(t))
                                            ' Reversed round 2, (1, 4) and (2, 3), idles slot 5.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X4(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X3(t))
                                            ' In reversed round 3 for division 4, the calls are
                                            ' (35, 33) and (31, 32), with 34 idle.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X3(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X2(t))
                                            ' Reversed round 4 ends the pass and idles slot 3.
                                            ' Slot 2 was the one idle in the opening round.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X2(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X1(t))
                                    End Select

                                ' Remainder 4 covers passes 4, 10, 16 and so on.
                                Case 4 ' OK
                                    ' As in pass 3, only the even branch changes.
                                    Select Case t Mod 2
                                        ' This is again the same odd list.
                                        Case 1
                                            ' Division 7 (ids 61 to 65) opens with (65, 62) and
                                            ' (64, 63), as it does in every pass.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X2(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X3(t))
                                            ' Round 2 for division 7 is (64, 61) and (63, 62),
                                            ' with 65 idle. At the same position in the list, an
                                            ' even division in this pass plays reversed round 5,
                                            ' which idles slot 2.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X1(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X2(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X5(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X1(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X4(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X5(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X3(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X4(t))
                                        ' This is the reversed list started at its fourth round,
                                        ' (4,2) (5,1), then rounds 5, 1, 2 and 3.
                                        Case 0
                                            ' Reversed round 4 opens the pass. For division 6 this
                                            ' is (54, 52) and (55, 51), with 53 idle.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X2(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X1(t))
                                            ' Reversed round 5, (3, 1) and (4, 5), idles slot 2.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X1(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X5(t))
                                            ' Reversed round 1 idles slot 1. The rounds run 4, 5,
                                            ' 1, 2, 3, one round earlier than in pass 3.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X5(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X4(t))
                                            ' Reversed round 2 idles slot 5.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X4(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X3(t))
                                            ' Reversed round 3 closes the pass and idles slot 4.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X3(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X2(t))
                                    End Select
                            End Select

                        ' For five teams, passes 5 and 6 continue the even-division rotation. Each
                        ' pass starts one round earlier than the pass before.
                        Case 0, 5
                            ' The inner Select separates pass 5 from passes whose number is a
                            ' multiple of 6.
                            Select Case timesThru Mod 6
                                ' Remainder 5 covers passes 5, 11, 17 and so on. Even divisions
                                ' open at reversed round 3.
                                Case 5
                                    ' Odd divisions take the unrotated base list, and even
                                    ' divisions take the rotated reversed list.
                                    Select Case t Mod 2
                                        Case 1
                                            ' The odd divisions still follow the same base list.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X2(t))
                                            ' With the call above, division 1 plays (5, 2) and (4,
                                            ' 3) in round 1, and team 1 waits until round 2.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X3(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X1(t))
                                            ' Odd round 2 sits at the same position as reversed
                                            ' round 4 in the even list of this pass.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X2(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X5(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X1(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X4(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X5(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X3(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X4(t))
                                        Case 0
                                            ' This is the reversed list started at its third
                                            ' round, (5,3) (1,2), then rounds 4, 5, 1 and 2.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X3(t))
                                            ' For division 8 (ids 71 to 75), the opening round is
                                            ' (75, 73) and (71, 72), with 74 idle.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X2(t))
                                            ' Reversed round 4 idles slot 3.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X2(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X1(t))
                                            ' Reversed round 5 idles slot 2.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X1(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X5(t))
                                            ' Reversed round 1 idles slot 1.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X5(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X4(t))
                                            ' Reversed round 2 closes the pass and idles slot 5.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X4(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X3(t))
                                    End Select
                                ' Any multiple of 6 lands here, and so does a timesThru of 0.
                                Case 0 ' OK
                                    ' The same parity rule applies: odd divisions are unchanged,
                                    ' and even divisions are rotated.
                                    Select Case t Mod 2
                                        Case 1
                                            ' The odd divisions still follow the same base list.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X2(t))
                                            ' With the call above, division 3 opens with (25, 22)
                                            ' and (24, 23), with 21 idle.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X3(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X1(t))
                                            ' Odd round 2 sits at the same position as reversed
                                            ' round 3, the second pair of calls in the even list
                                            ' of this pass.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X2(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X5(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X1(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X4(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X5(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X3(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X4(t))
                                        Case 0
                                            ' This is the reversed list started at its second
                                            ' round, (1,4) (2,3), and ending with round 1. Over
                                            ' passes 3 to 6 the even start round steps 5, 4, 3, 2.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X4(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X3(t))
                                            ' Reversed round 3 idles slot 4.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X3(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X2(t))
                                            ' Reversed round 4 idles slot 3.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X2(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X1(t))
                                            ' Reversed round 5 idles slot 2.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X1(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X5(t))
                                            ' Reversed round 1 closes the pass, so slot 1 is idle
                                            ' in the last round rather than the first.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X5(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X4(t))
                                    End Select
                            End Select

                    End Select

                ' Seven teams give 21 series in seven rounds of three, with one team idle per
                ' round. The first round is (7,2) (6,3) (5,4) with slot 1 idle, and the next is
                ' (6,1) (5,2) (4,3) with slot 7 idle. Any reordering must move whole groups of
                ' three consecutive calls to keep each round free of repeats. Each team is first
                ' in three of its six series.
                Case 7
                    ' The pairing of remainders into three groups mirrors the three- and five-team
                    ' branches, so pass 7 behaves like pass 1.
                    Select Case timesThru Mod 6
                        ' In passes 1 and 2 the same list is used in both passes. Division parity
                        ' alone decides the orientation.
                        Case 1, 2
                            ' Odd divisions take the base list, and even divisions take it with
                            ' every pair reversed.
                            Select Case t Mod 2
                                Case 1
                                    ' This is the base list for odd divisions. The same 21 calls
                                    ' in this order are used for odd divisions in every pass.
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X7(t), X2(t))
                                    ' With the call above, round 1 for division 3 (ids 21 to 27)
                                    ' is (27, 22), (26, 23) and (25, 24), with 21 idle.
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X6(t), X3(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X4(t))
                                    ' Round 2 for division 5 is (46, 41), (45, 42) and (44, 43),
                                    ' with 47 idle.
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X6(t), X1(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X2(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X3(t))
                                    ' Round 3 idles slot 6. For division 7 it is (65, 67), (64,
                                    ' 61) and (63, 62).
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X7(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X1(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X2(t))
                                    ' Round 4, (4, 6), (3, 7) and (2, 1), idles slot 5.
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X6(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X7(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X1(t))
                                    ' Round 5, (3, 5), (2, 6) and (1, 7), idles slot 4.
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X5(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X6(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X7(t))
                                    ' Round 6, (2, 4), (1, 5) and (7, 6), idles slot 3.
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X4(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X5(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X7(t), X6(t))
                                    ' Round 7, (1, 3), (7, 4) and (6, 5), idles slot 2. Over the
                                    ' seven rounds the idle slot runs 1, 7, 6, 5, 4, 3, 2.
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X3(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X7(t), X4(t))
                                    ' Slot 6 is first in (6, 3), (6, 1) and (6, 5) and second in
                                    ' (4, 6), (2, 6) and (7, 6), which is the three-and-three
                                    ' split.
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X6(t), X5(t))
                                Case 0
                                    ' This is the base list with each pair reversed and the order
                                    ' kept. Rotations of this reversed list are used for even
                                    ' divisions in passes 3 to 6.
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X7(t))
                                    ' With the call above, reversed round 1 for division 2 is (12,
                                    ' 17), (13, 16) and (14, 15), with 11 idle.
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X6(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X5(t))
                                    ' Reversed round 2 idles slot 7. For division 4 it is (31,
                                    ' 36), (32, 35) and (33, 34).
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X6(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X5(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X4(t))
                                    ' Reversed round 3, (7, 5), (1, 4) and (2, 3), idles slot 6.
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X7(t), X5(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X4(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X3(t))
                                    ' Reversed round 4 idles slot 5. For division 6 it is (56,
                                    ' 54), (57, 53) and (51, 52).
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X6(t), X4(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X7(t), X3(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X2(t))
                                    ' Reversed round 5, (5, 3), (6, 2) and (7, 1), idles slot 4.
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X3(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X6(t), X2(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X7(t), X1(t))
                                    ' Reversed round 6 idles slot 3. For division 8 it is (74,
                                    ' 72), (75, 71) and (76, 77).
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X2(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X1(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X6(t), X7(t))
                                    ' Reversed round 7, (3, 1), (4, 7) and (5, 6), idles slot 2
                                    ' and ends the list.
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X1(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X7(t))
                                    ' By the end of the list, slot 1 has been first in (1, 6), (1,
                                    ' 4) and (1, 2) and second in (7, 1), (5, 1) and (3, 1).
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X6(t))
                            End Select

                        ' In passes 3 and 4, odd divisions repeat the base list. Even divisions
                        ' get the reversed list rotated forward by whole rounds. For seven teams
                        ' the rotation runs in the opposite direction to the five-team rotation.
                        Case 3, 4
                            ' The inner Select picks pass 3 or pass 4. The odd lists in both are
                            ' identical.
                            Select Case timesThru Mod 6
                                ' Remainder 3 covers passes 3, 9, 15 and so on.
                                Case 3 ' ok
                                    ' Only the even branch differs from passes 1 and 2.
                                    Select Case t Mod 2
                                        Case 1
                                            ' This is the unchanged odd base list.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X7(t), X2(t))
                                            ' With the call above, round 1 for division 1 is (7,
                                            ' 2), (6, 3) and (5, 4), with team 1 idle.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X6(t), X3(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X4(t))
                                            ' Odd round 2 sits where an even division in this pass
                                            ' plays reversed round 3, which idles slot 6.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X6(t), X1(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X2(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X3(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X7(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X1(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X2(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X6(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X7(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X1(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X5(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X6(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X7(t))
                                            ' Round 6 for division 3 is (22, 24), (21, 25) and
                                            ' (27, 26), with 23 idle.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X4(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X5(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X7(t), X6(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X3(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X7(t), X4(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X6(t), X5(t))
                                        Case 0
                                            ' This is the reversed list started at its second
                                            ' round, (1,6) (2,5) (3,4), and ending with round 1,
                                            ' (2,7) (3,6) (4,5).
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X6(t))
                                            ' With the call above, division 8 opens pass 3 with
                                            ' (71, 76), (72, 75) and (73, 74), with team 77 idle.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X5(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X4(t))
                                            ' Reversed round 3 idles slot 6. The rounds follow in
                                            ' the order 2, 3, 4, 5, 6, 7, 1.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X7(t), X5(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X4(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X3(t))
                                            ' Reversed round 4 idles slot 5.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X6(t), X4(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X7(t), X3(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X2(t))
                                            ' Reversed round 5 idles slot 4.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X3(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X6(t), X2(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X7(t), X1(t))
                                            ' Reversed round 6 idles slot 3.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X2(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X1(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X6(t), X7(t))
                                            ' Reversed round 7 idles slot 2.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X1(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X7(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X6(t))
                                            ' Reversed round 1 closes the pass, so slot 1 is idle
                                            ' in the last round instead of the first.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X7(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X6(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X5(t))
                                    End Select
                                ' Remainder 4 covers passes 4, 10, 16 and so on.
                                Case 4 ' OK
                                    ' Odd divisions again take the base list unchanged.
                                    Select Case t Mod 2
                                        Case 1
                                            ' This is the unchanged odd base list.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X7(t), X2(t))
                                            ' With the call above, division 5 (ids 41 to 47) opens
                                            ' with (47, 42), (46, 43) and (45, 44), with 41 idle.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X6(t), X3(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X4(t))
                                            ' Odd round 2 sits where an even division in pass 4
                                            ' plays reversed round 4, which idles slot 5.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X6(t), X1(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X2(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X3(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X7(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X1(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X2(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X6(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X7(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X1(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X5(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X6(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X7(t))
                                            ' Round 6 for division 7 is (62, 64), (61, 65) and
                                            ' (67, 66), with 63 idle.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X4(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X5(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X7(t), X6(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X3(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X7(t), X4(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X6(t), X5(t))
                                        Case 0
                                            ' This is the reversed list started at its third
                                            ' round, (7,5) (1,4) (2,3), then rounds 4 to 7, 1 and
                                            ' 2.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X7(t), X5(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X4(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X3(t))
                                            ' Reversed round 4 idles slot 5.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X6(t), X4(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X7(t), X3(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X2(t))
                                            ' Reversed round 5 idles slot 4.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X3(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X6(t), X2(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X7(t), X1(t))
                                            ' Reversed round 6 idles slot 3.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X2(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X1(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X6(t), X7(t))
                                            ' Reversed round 7 idles slot 2.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X1(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X7(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X6(t))
                                            ' Reversed round 1 idles slot 1.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X7(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X6(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X5(t))
                                            ' Reversed round 2 ends the pass, so slot 7 is idle in
                                            ' this last round.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X6(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X5(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X4(t))
                                    End Select
                            End Select
                        ' For seven teams, passes 5 and 6 keep moving the even start forward one
                        ' round per pass.
                        Case 0, 5
                            ' The inner Select separates pass 5 from passes whose number is a
                            ' multiple of 6.
                            Select Case timesThru Mod 6
                                ' Remainder 5 covers passes 5, 11, 17 and so on.
                                Case 5
                                    ' As before, only the even list is rotated.
                                    Select Case t Mod 2
                                        Case 1
                                            ' This is the unchanged odd base list.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X7(t), X2(t))
                                            ' With the call above, division 7 opens with (67, 62),
                                            ' (66, 63) and (65, 64), with 61 idle.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X6(t), X3(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X4(t))
                                            ' Odd round 2 sits where an even division in pass 5
                                            ' plays reversed round 5, which idles slot 4.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X6(t), X1(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X2(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X3(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X7(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X1(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X2(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X6(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X7(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X1(t))
                                            ' Round 5 for division 1 is (3, 5), (2, 6) and (1, 7),
                                            ' with 4 idle.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X5(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X6(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X7(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X4(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X5(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X7(t), X6(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X3(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X7(t), X4(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X6(t), X5(t))
                                        Case 0
                                            ' This is the reversed list started at its fourth
                                            ' round, (6,4) (7,3) (1,2), and ending with round 3.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X6(t), X4(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X7(t), X3(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X2(t))
                                            ' Reversed round 5 idles slot 4.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X3(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X6(t), X2(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X7(t), X1(t))
                                            ' Reversed round 6 idles slot 3.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X2(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X1(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X6(t), X7(t))
                                            ' Reversed round 7 idles slot 2.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X1(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X7(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X6(t))
                                            ' Reversed round 1 idles slot 1.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X7(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X6(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X5(t))
                                            ' Reversed round 2 idles slot 7.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X6(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X5(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X4(t))
                                            ' Reversed round 3 ends the pass and idles slot 6.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X7(t), X5(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X4(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X3(t))
                                    End Select
                                ' A multiple of 6, or a timesThru of 0, lands here.
                                Case 0
                                    ' Odd divisions stay on the base list, and even divisions open
                                    ' at reversed round 5.
                                    Select Case t Mod 2
                                        Case 1
                                            ' This is the unchanged odd base list.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X7(t), X2(t))
                                            ' With the call above, division 3 (ids 21 to 27) opens
                                            ' this pass with (27, 22), (26, 23) and (25, 24), with
                                            ' 21 idle.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X6(t), X3(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X4(t))
                                            ' Odd round 2 sits where an even division in this pass
                                            ' plays reversed round 6, which idles slot 3.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X6(t), X1(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X2(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X3(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X7(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X1(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X2(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X6(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X7(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X1(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X5(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X6(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X7(t))
                                            ' Round 6 for division 5 is (42, 44), (41, 45) and
                                            ' (47, 46), with 43 idle.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X4(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X5(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X7(t), X6(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X3(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X7(t), X4(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X6(t), X5(t))
                                        Case 0
                                            ' This is the reversed list started at its fifth
                                            ' round, (5,3) (6,2) (7,1). Over passes 3 to 6 the
                                            ' even start round steps 2, 3, 4, 5.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X3(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X6(t), X2(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X7(t), X1(t))
                                            ' Reversed round 6 idles slot 3.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X2(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X1(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X6(t), X7(t))
                                            ' Reversed round 7 idles slot 2.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X1(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X7(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X6(t))
                                            ' Reversed round 1 idles slot 1.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X7(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X6(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X5(t))
                                            ' Reversed round 2 idles slot 7.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X6(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X5(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X4(t))
                                            ' Reversed round 3 idles slot 6.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X7(t), X5(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X4(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X3(t))
                                            ' Reversed round 4 ends the pass and idles slot 5.
                                            ' Pass 7 falls back into the first group and uses the
                                            ' unrotated reversed list again.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X6(t), X4(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X7(t), X3(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X2(t))
                                    End Select
                            End Select


                    End Select

                ' Nine teams give 36 series in nine rounds of four, with one team idle per round.
                ' The first round is (9,2) (8,3) (7,4) (6,5) with slot 1 idle, and the second is
                ' (8,1) (7,2) (6,3) (5,4) with slot 9 idle. Keep groups of four consecutive calls
                ' together when reordering. Each team is first in four of its eight series.
                Case 9
                    ' Nine-team divisions are grouped by pass like the other sizes. Within each
                    ' group, odd divisions always take the base list.
                    Select Case timesThru Mod 6
                        ' In passes 1 and 2 the same list is used in both passes. Odd and even
                        ' divisions differ only in orientation.
                        Case 1, 2
                            ' Odd divisions take the base list, and even divisions take the same
                            ' order with every pair reversed.
                            Select Case t Mod 2
                                Case 1
                                    ' This is the base list for odd divisions, used unchanged in
                                    ' every pass.
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X9(t), X2(t))
                                    ' With the call above, round 1 for division 1 is (9, 2), (8,
                                    ' 3), (7, 4) and (6, 5), with team 1 idle.
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X8(t), X3(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X7(t), X4(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X6(t), X5(t))
                                    ' Round 2 for division 3 (ids 21 to 29) is (28, 21), (27, 22),
                                    ' (26, 23) and (25, 24), with 29 idle.
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X8(t), X1(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X7(t), X2(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X6(t), X3(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X4(t))
                                    ' Round 3, (7, 9), (6, 1), (5, 2) and (4, 3), idles slot 8.
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X7(t), X9(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X6(t), X1(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X2(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X3(t))
                                    ' Round 4 idles slot 7. For division 5 it is (46, 48), (45,
                                    ' 49), (44, 41) and (43, 42).
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X6(t), X8(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X9(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X1(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X2(t))
                                    ' Round 5, (5, 7), (4, 8), (3, 9) and (2, 1), idles slot 6.
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X7(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X8(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X9(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X1(t))
                                    ' Round 6 idles slot 5. For division 7 it is (64, 66), (63,
                                    ' 67), (62, 68) and (61, 69).
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X6(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X7(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X8(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X9(t))
                                    ' Round 7, (3, 5), (2, 6), (1, 7) and (9, 8), idles slot 4.
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X5(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X6(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X7(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X9(t), X8(t))
                                    ' Round 8, (2, 4), (1, 5), (9, 6) and (8, 7), idles slot 3.
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X4(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X5(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X9(t), X6(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X8(t), X7(t))
                                    ' Round 9, (1, 3), (9, 4), (8, 5) and (7, 6), idles slot 2.
                                    ' The idle slot runs 1, 9, 8, 7, 6, 5, 4, 3, 2, so each team
                                    ' sits out once.
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X3(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X9(t), X4(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X8(t), X5(t))
                                    ' Slot 9 is first in (9, 2), (9, 8), (9, 6) and (9, 4) and
                                    ' second in (7, 9), (5, 9), (3, 9) and (1, 9).
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X7(t), X6(t))
                                Case 0 'ok
                                    ' This is the base list with every pair reversed, in the same
                                    ' order. Later even-division lists are whole-round rotations
                                    ' of it.
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X9(t))
                                    ' With the call above, reversed round 1 for division 2 (ids 11
                                    ' to 19) is (12, 19), (13, 18), (14, 17) and (15, 16), with 11
                                    ' idle.
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X8(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X7(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X6(t))
                                    ' Reversed round 2 idles slot 9. For division 4 it is (31,
                                    ' 38), (32, 37), (33, 36) and (34, 35).
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X8(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X7(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X6(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X5(t))
                                    ' Reversed round 3, (9, 7), (1, 6), (2, 5) and (3, 4), idles
                                    ' slot 8.
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X9(t), X7(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X6(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X5(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X4(t))
                                    ' Reversed round 4 idles slot 7. For division 6 it is (58,
                                    ' 56), (59, 55), (51, 54) and (52, 53).
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X8(t), X6(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X9(t), X5(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X4(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X3(t))
                                    ' Reversed round 5, (7, 5), (8, 4), (9, 3) and (1, 2), idles
                                    ' slot 6.
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X7(t), X5(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X8(t), X4(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X9(t), X3(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X2(t))
                                    ' Reversed round 6 idles slot 5. For division 8 it is (76,
                                    ' 74), (77, 73), (78, 72) and (79, 71).
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X6(t), X4(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X7(t), X3(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X8(t), X2(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X9(t), X1(t))
                                    ' Reversed round 7, (5, 3), (6, 2), (7, 1) and (8, 9), idles
                                    ' slot 4.
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X3(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X6(t), X2(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X7(t), X1(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X8(t), X9(t))
                                    ' Reversed round 8, (4, 2), (5, 1), (6, 9) and (7, 8), idles
                                    ' slot 3.
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X2(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X1(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X6(t), X9(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X7(t), X8(t))
                                    ' Reversed round 9, (3, 1), (4, 9), (5, 8) and (6, 7), idles
                                    ' slot 2.
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X1(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X9(t))
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X8(t))
                                    ' Each of the 36 pairs of slots 1 to 9 appears once in this
                                    ' list, as in the base list, with first and second swapped.
                                    OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X6(t), X7(t))
                            End Select
                        ' In passes 3 and 4, odd divisions keep the base list. Even divisions get
                        ' the reversed list rotated forward by whole rounds, in the same direction
                        ' as for seven teams.
                        Case 3, 4
                            ' The inner Select picks pass 3 or pass 4. The odd lists in both are
                            ' the base list.
                            Select Case timesThru Mod 6
                                ' Remainder 3 covers passes 3, 9, 15 and so on.
                                Case 3 ' ok
                                    ' Only the even branch is rotated here.
                                    Select Case t Mod 2
                                        Case 1
                                            ' This is the unchanged odd base list.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X9(t), X2(t))
                                            ' With the call above, division 7 (ids 61 to 69) opens
                                            ' with (69, 62), (68, 63), (67, 64) and (66, 65), with
                                            ' 61 idle.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X8(t), X3(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X7(t), X4(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X6(t), X5(t))
                                            ' Odd round 2 sits where an even division in pass 3
                                            ' plays reversed round 3, which idles slot 8.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X8(t), X1(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X7(t), X2(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X6(t), X3(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X4(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X7(t), X9(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X6(t), X1(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X2(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X3(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X6(t), X8(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X9(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X1(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X2(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X7(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X8(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X9(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X1(t))
                                            ' Round 6 for division 1 is (4, 6), (3, 7), (2, 8) and
                                            ' (1, 9), with 5 idle.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X6(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X7(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X8(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X9(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X5(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X6(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X7(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X9(t), X8(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X4(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X5(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X9(t), X6(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X8(t), X7(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X3(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X9(t), X4(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X8(t), X5(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X7(t), X6(t))
                                        Case 0
                                            ' This is the reversed list started at its second
                                            ' round, (1,8) (2,7) (3,6) (4,5), and ending with
                                            ' round 1, (2,9) (3,8) (4,7) (5,6).
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X8(t))
                                            ' With the call above, division 2 opens pass 3 with
                                            ' (11, 18), (12, 17), (13, 16) and (14, 15), with 19
                                            ' idle.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X7(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X6(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X5(t))
                                            ' Reversed round 3 idles slot 8. The rounds follow
                                            ' from 2 to 9 and then 1.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X9(t), X7(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X6(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X5(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X4(t))
                                            ' Reversed round 4 idles slot 7.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X8(t), X6(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X9(t), X5(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X4(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X3(t))
                                            ' Reversed round 5 idles slot 6.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X7(t), X5(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X8(t), X4(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X9(t), X3(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X2(t))
                                            ' Reversed round 6 idles slot 5.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X6(t), X4(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X7(t), X3(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X8(t), X2(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X9(t), X1(t))
                                            ' Reversed round 7 idles slot 4.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X3(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X6(t), X2(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X7(t), X1(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X8(t), X9(t))
                                            ' Reversed round 8 idles slot 3.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X2(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X1(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X6(t), X9(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X7(t), X8(t))
                                            ' Reversed round 9 idles slot 2.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X1(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X9(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X8(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X6(t), X7(t))
                                            ' Reversed round 1 ends the pass, so team 1 is idle in
                                            ' the last round here rather than the first.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X9(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X8(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X7(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X6(t))
                                    End Select
                                ' Remainder 4 covers passes 4, 10, 16 and so on.
                                Case 4 ' ok
                                    ' Odd divisions keep the base list.
                                    Select Case t Mod 2
                                        Case 1
                                            ' This is the unchanged odd base list.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X9(t), X2(t))
                                            ' With the call above, division 3 opens with (29, 22),
                                            ' (28, 23), (27, 24) and (26, 25), with 21 idle.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X8(t), X3(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X7(t), X4(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X6(t), X5(t))
                                            ' Odd round 2 sits where an even division in pass 4
                                            ' plays reversed round 4, which idles slot 7.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X8(t), X1(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X7(t), X2(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X6(t), X3(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X4(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X7(t), X9(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X6(t), X1(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X2(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X3(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X6(t), X8(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X9(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X1(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X2(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X7(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X8(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X9(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X1(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X6(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X7(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X8(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X9(t))
                                            ' Round 7 for division 5 is (43, 45), (42, 46), (41,
                                            ' 47) and (49, 48), with 44 idle.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X5(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X6(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X7(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X9(t), X8(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X4(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X5(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X9(t), X6(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X8(t), X7(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X3(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X9(t), X4(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X8(t), X5(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X7(t), X6(t))
                                        Case 0
                                            ' This is the reversed list started at its third
                                            ' round, (9,7) (1,6) (2,5) (3,4), and ending with
                                            ' round 2.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X9(t), X7(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X6(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X5(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X4(t))
                                            ' Reversed round 4 idles slot 7.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X8(t), X6(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X9(t), X5(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X4(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X3(t))
                                            ' Reversed round 5 idles slot 6.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X7(t), X5(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X8(t), X4(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X9(t), X3(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X2(t))
                                            ' Reversed round 6 idles slot 5.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X6(t), X4(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X7(t), X3(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X8(t), X2(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X9(t), X1(t))
                                            ' Reversed round 7 idles slot 4.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X3(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X6(t), X2(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X7(t), X1(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X8(t), X9(t))
                                            ' Reversed round 8 idles slot 3.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X2(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X1(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X6(t), X9(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X7(t), X8(t))
                                            ' Reversed round 9 idles slot 2.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X1(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X9(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X8(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X6(t), X7(t))
                                            ' Reversed round 1 idles slot 1.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X9(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X8(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X7(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X6(t))
                                            ' Reversed round 2 ends the pass and idles slot 9.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X8(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X7(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X6(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X5(t))
                                    End Select
                            End Select

                        ' For nine teams, passes 5 and 6 move the even start forward one more
                        ' round each.
                        Case 0, 5
                            ' The inner Select separates pass 5 from passes whose number is a
                            ' multiple of 6.
                            Select Case timesThru Mod 6
                                ' Remainder 5 covers passes 5, 11, 17 and so on.
                                Case 5
                                    ' Only the even list is rotated.
                                    Select Case t Mod 2
                                        Case 1
                                            ' This is the unchanged odd base list.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X9(t), X2(t))
                                            ' With the call above, division 5 opens with (49, 42),
                                            ' (48, 43), (47, 44) and (46, 45), with 41 idle.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X8(t), X3(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X7(t), X4(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X6(t), X5(t))
                                            ' Odd round 2 sits where an even division in pass 5
                                            ' plays reversed round 5, which idles slot 6.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X8(t), X1(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X7(t), X2(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X6(t), X3(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X4(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X7(t), X9(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X6(t), X1(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X2(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X3(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X6(t), X8(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X9(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X1(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X2(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X7(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X8(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X9(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X1(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X6(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X7(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X8(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X9(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X5(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X6(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X7(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X9(t), X8(t))
                                            ' Round 8 for division 7 is (62, 64), (61, 65), (69,
                                            ' 66) and (68, 67), with 63 idle.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X4(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X5(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X9(t), X6(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X8(t), X7(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X3(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X9(t), X4(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X8(t), X5(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X7(t), X6(t))
                                        Case 0
                                            ' This is the reversed list started at its fourth
                                            ' round, (8,6) (9,5) (1,4) (2,3), and ending with
                                            ' round 3.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X8(t), X6(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X9(t), X5(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X4(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X3(t))
                                            ' Reversed round 5 idles slot 6.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X7(t), X5(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X8(t), X4(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X9(t), X3(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X2(t))
                                            ' Reversed round 6 idles slot 5.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X6(t), X4(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X7(t), X3(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X8(t), X2(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X9(t), X1(t))
                                            ' Reversed round 7 idles slot 4.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X3(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X6(t), X2(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X7(t), X1(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X8(t), X9(t))
                                            ' Reversed round 8 idles slot 3.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X2(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X1(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X6(t), X9(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X7(t), X8(t))
                                            ' Reversed round 9 idles slot 2.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X1(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X9(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X8(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X6(t), X7(t))
                                            ' Reversed round 1 idles slot 1.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X9(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X8(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X7(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X6(t))
                                            ' Reversed round 2 idles slot 9.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X8(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X7(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X6(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X5(t))
                                            ' Reversed round 3 ends the pass and idles slot 8.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X9(t), X7(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X6(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X5(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X4(t))
                                    End Select
                                ' A multiple of 6, or a timesThru of 0, lands here.
                                Case 0
                                    ' Odd divisions stay on the base list, and even divisions open
                                    ' at reversed round 5.
                                    Select Case t Mod 2
                                        Case 1
                                            ' This is the unchanged odd base list.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X9(t), X2(t))
                                            ' With the call above, division 1 opens with (9, 2),
                                            ' (8, 3), (7, 4) and (6, 5), exactly as in every other
                                            ' pass.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X8(t), X3(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X7(t), X4(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X6(t), X5(t))
                                            ' Odd round 2 sits where an even division in this pass
                                            ' plays reversed round 6, which idles slot 5.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X8(t), X1(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X7(t), X2(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X6(t), X3(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X4(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X7(t), X9(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X6(t), X1(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X2(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X3(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X6(t), X8(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X9(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X1(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X2(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X7(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X8(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X9(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X1(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X6(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X7(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X8(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X9(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X5(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X6(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X7(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X9(t), X8(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X4(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X5(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X9(t), X6(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X8(t), X7(t))
                                            ' Round 9 for division 3 is (21, 23), (29, 24), (28,
                                            ' 25) and (27, 26), with 22 idle.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X3(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X9(t), X4(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X8(t), X5(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X7(t), X6(t))
                                        Case 0
                                            ' This is the reversed list started at its fifth
                                            ' round, (7,5) (8,4) (9,3) (1,2). Over passes 3 to 6
                                            ' the even start round steps 2, 3, 4, 5.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X7(t), X5(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X8(t), X4(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X9(t), X3(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X2(t))
                                            ' Reversed round 6 idles slot 5.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X6(t), X4(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X7(t), X3(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X8(t), X2(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X9(t), X1(t))
                                            ' Reversed round 7 idles slot 4.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X3(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X6(t), X2(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X7(t), X1(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X8(t), X9(t))
                                            ' Reversed round 8 idles slot 3.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X2(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X1(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X6(t), X9(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X7(t), X8(t))
                                            ' Reversed round 9 idles slot 2.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X1(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X9(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X8(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X6(t), X7(t))
                                            ' Reversed round 1 idles slot 1.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X9(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X8(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X7(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X5(t), X6(t))
                                            ' Reversed round 2 idles slot 9.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X8(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X7(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X6(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X4(t), X5(t))
                                            ' Reversed round 3 idles slot 8.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X9(t), X7(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X6(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X5(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X3(t), X4(t))
                                            ' Reversed round 4 ends the pass and idles slot 7.
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X8(t), X6(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X9(t), X5(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X1(t), X4(t))
                                            OrganizeSeriesDiv(mDT, Convert.ToInt16(Me.numSeriesLengthDiv.Value), td + mDT, X2(t), X3(t))
                                    End Select
                            End Select
                    End Select
            End Select

            ro = ro
        Next t
        ' This must come before the dump loop, because that loop reuses mDT as its day counter and
        ' leaves it at 366. The caller receives the start plus the final offset. For example, if
        ' dTarget came in as 10 and mDT ended at 40, the caller gets 50.
        dTarget = dTarget + mDT
        ' The scheduling loop never writes mDTS, so the text is still empty when the dump begins.
        mDTS = ""
        ' The dump covers days 1 to 365 and up to 50 slots per day. Each day produces one line,
        ' including days with no entries.
        For mDT = 1 To 365
            ' Y starts at 1, so index 0 of the second dimension is never read. Both halves of the
            ' test below are always evaluated, because And does not short-circuit.
            For Y = 1 To 50
                ' A slot counts only if both of its values are nonzero. A slot with either value
                ' zero is skipped and treated as empty.
                If (tmpCalendar(mDT, Y, 0) <> 0 And tmpCalendar(mDT, Y, 1) <> 0) Then
                    ' The day label is written only when slot 1 of that day is filled. If slot 1
                    ' is empty but a later slot is filled, that day's entries appear on the line
                    ' without a label.
                    If Y = 1 Then
                        ' mDT is the loop's day counter here, not the scheduling offset, so the
                        ' label is the day number itself, such as "365---" for the last day.
                        mDTS = mDTS + mDT.ToString + "---"
                    End If
                    ' Entries are written as value 0, "@", value 1, followed by a comma. For
                    ' example, a day 12 holding (5, 3) and (14, 12) gives "12---5@3,14@12,".
                    mDTS = mDTS + tmpCalendar(mDT, Y, 0).ToString + "@" + tmpCalendar(mDT, Y, 1).ToString + ","
                End If
            Next Y
            ' The newline is added after every day, so the text always has 365 lines and line n is
            ' day n.
            mDTS = mDTS + vbNewLine
        Next mDT

        mDTS = mDTS
    End Sub
End Class
