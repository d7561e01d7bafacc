Partial Public Class frmSchedule
    Inherits System.Windows.Forms.Form

#Region "Definging Days of the Week and How to Value Polygon Patters for Tournaments"
    ' This Defines the type of tournament being set up. Should be divisible by two
    Private Sub BuildDivPolygonEven(ByRef dTarget As Int16, ByVal timesThru As Int16, ByVal NumberOfSeries As Int16)
        'run through how many series are in the tournament
        Dim ctDay As Int16 = 0
        ' Each array has indexes 0 to 8. Index 0 is never filled and stays 0; only weeks 1 to 8
        ' get ids.
        Dim aa(8), ba(8), ca(8), da(8), ah(8), bh(8), ch(8), dh(8), ad(8), bd(8) As Int16
        ' Temp3 collects the text listing of tmpCalendar that the final loops build, one line per
        ' calendar day. Nothing in the scheduling part reads or writes it, so the listing reflects
        ' only what the calls below leave in tmpCalendar.
        Dim Temp3 As String = ""
        ' EarliestWeekNumber and LastWeekNumber bound the week loop below. With neither league
        ' checked both stay 0, so that loop still runs once, with GameDayIndex 0, where every id
        ' array holds 0 and CDTtotal(1, 0) is the value read.
        Dim EarliestWeekNumber As Int16
        ' LastWeekNumber is inclusive because the week loop visits it, so a value of 4 schedules
        ' week 4 and stops before the first week of league 2.
        Dim LastWeekNumber As Int16
        ' Weeks 1 to 4 belong to league 1 and weeks 5 to 8 to league 2. League 1 alone gives weeks
        ' 1 to 4, league 2 alone gives 5 to 8, and both give 1 to 8. When neither box is checked,
        ' both bounds keep their default of 0.
        If chkLeague1.Checked Then
            ' League 1 is tested first, so with both boxes checked the range starts at week 1 and
            ' the start of 5 below is never taken.
            EarliestWeekNumber = 1
        ElseIf chkLeague2.Checked Then
            ' Reached only when league 1 is unchecked. League 2 starts at week 5 because weeks 1
            ' to 4 belong to league 1.
            EarliestWeekNumber = 5
        End If
        ' A checked league 2 always extends the range to week 8, whether or not league 1 is also
        ' checked.
        If chkLeague1.Checked Then
            If chkLeague2.Checked Then
                ' Both leagues give one range of eight weeks visited in order, so every league 1
                ' week is scheduled before any league 2 week within one call.
                LastWeekNumber = 8
            Else
                ' With league 1 alone, row 2 of CDTtotal is never read.
                LastWeekNumber = 4
            End If
        ElseIf chkLeague2.Checked Then
            ' With league 2 alone the loop visits weeks 5 to 8, so only row 2 of CDTtotal is read,
            ' at columns 1 to 4.
            LastWeekNumber = 8
        End If
        ' GameDayIndex serves two loops. First it fills the id arrays for all eight weeks, then it
        ' walks only the weeks chosen above.
        Dim GameDayIndex As Int16
        ' Ids are filled for all eight weeks whatever the league boxes say, so a week's ids depend
        ' only on its number. For example, week 5 always gets aa = 41 through bd = 50, even when
        ' only league 1 is scheduled.
        For GameDayIndex = 1 To 8
            ' Week w, slot k gets id (w-1)*10 + k, so week 3 runs from aa = 21 through bd = 30.
            ' The blocks of ten never overlap, so no id is shared between two weeks. A table for
            ' size N only uses the first N slots: 4 uses aa to da, 6 adds ah and bh, 8 adds ch and
            ' dh, and 10 adds ad and bd.
            aa(GameDayIndex) = ((GameDayIndex - 1) * 10) + 1
            ba(GameDayIndex) = ((GameDayIndex - 1) * 10) + 2
            ca(GameDayIndex) = ((GameDayIndex - 1) * 10) + 3
            da(GameDayIndex) = ((GameDayIndex - 1) * 10) + 4
            ah(GameDayIndex) = ((GameDayIndex - 1) * 10) + 5
            bh(GameDayIndex) = ((GameDayIndex - 1) * 10) + 6
            ch(GameDayIndex) = ((GameDayIndex - 1) * 10) + 7
            ' dh is the last id a size-8 table uses, (w-1)*10 + 8. A size-8 week therefore leaves
            ' ids +9 and +10 of its block unused.
            dh(GameDayIndex) = ((GameDayIndex - 1) * 10) + 8
            ad(GameDayIndex) = ((GameDayIndex - 1) * 10) + 9
            ' bd takes the last id of each block, w*10, so week 8 ends at 80, the largest id any
            ' call in this method can receive.
            bd(GameDayIndex) = ((GameDayIndex - 1) * 10) + 10
        Next GameDayIndex
        ' dday is set once from dTarget and never changed afterwards. Each call's date is dday
        ' plus the value ctDay holds at that call, so every date passed on is an offset from the
        ' caller's starting date.
        Dim dday As Int16 'This is the date that we are currently on.
        ' SeriesMatchup holds the division size read from CDTtotal for the current week. The
        ' Select below uses it only to choose a table and never passes it to a call.
        Dim SeriesMatchup As Int16
        ' GameNumber is used only by the listing, as the game-slot index into tmpCalendar, from 1
        ' to 50.
        Dim GameNumber As Int16
        ' dday keeps the starting date for every call, and the caller's dTarget is left unchanged
        ' until the very end of the method.
        dday = dTarget
        ' Weeks are visited in increasing order, and this method never resets ctDay between them.
        ' Whatever value ctDay carries out of one week's calls is what the next week's first call
        ' receives, both as its first argument and inside its date.
        For GameDayIndex = EarliestWeekNumber To LastWeekNumber
            ' Weeks 5 to 8 read row 2 of CDTtotal with the column brought back into 1 to 4, so
            ' week 6 reads CDTtotal(2, 2).
            If GameDayIndex <= 4 Then
                ' For weeks 1 to 4 the column is the week number itself, so week 3 reads
                ' CDTtotal(1, 3).
                SeriesMatchup = CDTtotal(1, GameDayIndex)
            Else
                ' Because of this mapping the two leagues can hold different sizes at the same
                ' column. For example, CDTtotal(1, 2) = 4 and CDTtotal(2, 2) = 6 would give week 2
                ' four teams and week 6 six.
                SeriesMatchup = CDTtotal(2, GameDayIndex - 4)
            End If
            ' The value read from CDTtotal picks the pairing table by division size. Any size
            ' without a Case (odd, zero or above 10) schedules nothing for that week. Each table
            ' makes N*(N-1)/2 calls: 2 teams make 1, 4 make 6, 6 make 15, 8 make 28 and 10 make
            ' 45.
            Select Case SeriesMatchup
                ' Two teams make one pairing, ids (w-1)*10+1 and +2. Week 1 passes 1 and 2, and
                ' week 5 passes 41 and 42.
                Case 2
                    ' Odd passes always use the first table of pairings. Even passes use the
                    ' second table only while timesThru <= NumberOfSeries, so an even pass beyond
                    ' that schedules nothing for the week. An odd pass never looks at
                    ' NumberOfSeries.
                    If timesThru Mod 2 = 1 Then
                        ' look to see if is a even thru or odd thru. If odd thru
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, aa(GameDayIndex), ba(GameDayIndex))
                    ElseIf timesThru <= NumberOfSeries Then
                        ' For sizes 2 to 8 the even table holds exactly the pairs of the odd table
                        ' with the two ids in reverse order, e.g. (aa, ba) on odd passes becomes
                        ' (ba, aa) here. Only the order of the calls differs, so keep the two
                        ' tables mirrored when editing either one.
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ba(GameDayIndex), aa(GameDayIndex))
                    End If

                ' Four teams in three rounds of two calls. Within each consecutive pair of calls
                ' the four ids all differ, so each team appears once per round. Over the six calls
                ' every pair of aa, ba, ca and da meets exactly once.
                Case 4
                    ' VB's Mod keeps the sign of timesThru, so a negative odd value gives -1, not
                    ' 1, and takes the even branch, as 0 does. Only a positive odd timesThru
                    ' reaches the first table.
                    If timesThru Mod 2 = 1 Then
                        ' The series length is read from numSeriesLengthDiv again for each call.
                        ' Convert.ToInt16 rounds its Decimal value to the nearest whole number,
                        ' with halves going to even, and throws OverflowException outside the
                        ' Int16 range. For week 3 the first round passes (21, 22) and then (24,
                        ' 23).
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, aa(GameDayIndex), ba(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, da(GameDayIndex), ca(GameDayIndex))
                        ' Round two of the odd table. Like every round here, it opens with the
                        ' call that contains aa.
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, aa(GameDayIndex), ca(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ba(GameDayIndex), da(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, da(GameDayIndex), aa(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ba(GameDayIndex), ca(GameDayIndex))
                    ElseIf timesThru <= NumberOfSeries Then
                        ' The even table plays the odd rounds reversed, starting from odd round 3:
                        ' (aa, da), (ca, ba) mirror (da, aa), (ba, ca), and then rounds 1 and 2
                        ' follow. One odd pass and one allowed even pass together give each pair
                        ' once in each argument order.
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, aa(GameDayIndex), da(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ca(GameDayIndex), ba(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ba(GameDayIndex), aa(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ca(GameDayIndex), da(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ca(GameDayIndex), aa(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, da(GameDayIndex), ba(GameDayIndex))
                    End If
                ' Six teams, aa to bh, in five rounds of three calls. Each block of three
                ' consecutive calls uses all six ids once, and the 15 calls cover every pair
                ' exactly once.
                Case 6
                    If timesThru Mod 2 = 1 Then
                        ' For week 2 the first round passes (11, 12), (16, 13) and (14, 15). Each
                        ' round opens with aa's call, and aa alternates between first and second
                        ' argument from one round to the next.
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, aa(GameDayIndex), ba(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, bh(GameDayIndex), ca(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, da(GameDayIndex), ah(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ah(GameDayIndex), aa(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, da(GameDayIndex), bh(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ca(GameDayIndex), ba(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, aa(GameDayIndex), ca(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ba(GameDayIndex), da(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, bh(GameDayIndex), ah(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, bh(GameDayIndex), aa(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ba(GameDayIndex), ah(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ca(GameDayIndex), da(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, aa(GameDayIndex), da(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ah(GameDayIndex), ca(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, bh(GameDayIndex), ba(GameDayIndex))
                    ElseIf timesThru <= NumberOfSeries Then
                        ' The even rounds start from odd round 4 reversed, so (aa, bh), (ah, ba),
                        ' (da, ca) mirror (bh, aa), (ba, ah), (ca, da). They then wrap through odd
                        ' rounds 5, 1, 2 and 3 in that order.
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, aa(GameDayIndex), bh(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ah(GameDayIndex), ba(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, da(GameDayIndex), ca(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, da(GameDayIndex), aa(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ca(GameDayIndex), ah(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ba(GameDayIndex), bh(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ba(GameDayIndex), aa(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ca(GameDayIndex), bh(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ah(GameDayIndex), da(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, aa(GameDayIndex), ah(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, bh(GameDayIndex), da(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ba(GameDayIndex), ca(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ca(GameDayIndex), aa(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, da(GameDayIndex), ba(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ah(GameDayIndex), bh(GameDayIndex))
                    End If

                ' Eight teams, aa to dh, in seven rounds of four calls. Each block of four
                ' consecutive calls names all eight ids once, and aa appears in every round,
                ' meeting ba, ch, ah, ca, dh, bh and da once each.
                Case 8
                    If timesThru Mod 2 = 1 Then
                        ' For week 1 the first round passes (1, 2), (8, 3), (7, 4) and (6, 5),
                        ' covering ids 1 to 8 once.
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, aa(GameDayIndex), ba(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, dh(GameDayIndex), ca(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ch(GameDayIndex), da(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, bh(GameDayIndex), ah(GameDayIndex))
                        ' Round two opens here. The first call of every round in this table
                        ' contains aa.
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ch(GameDayIndex), aa(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, bh(GameDayIndex), dh(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ah(GameDayIndex), ba(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, da(GameDayIndex), ca(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, aa(GameDayIndex), ah(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, da(GameDayIndex), bh(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ca(GameDayIndex), ch(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ba(GameDayIndex), dh(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ca(GameDayIndex), aa(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ba(GameDayIndex), da(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, dh(GameDayIndex), ah(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ch(GameDayIndex), bh(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, dh(GameDayIndex), aa(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ba(GameDayIndex), ch(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ca(GameDayIndex), bh(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, da(GameDayIndex), ah(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, aa(GameDayIndex), bh(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ch(GameDayIndex), ah(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, dh(GameDayIndex), da(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ba(GameDayIndex), ca(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, da(GameDayIndex), aa(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ah(GameDayIndex), ca(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, bh(GameDayIndex), ba(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ch(GameDayIndex), dh(GameDayIndex))
                    ElseIf timesThru <= NumberOfSeries Then
                        ' The even rounds start from odd round 5 reversed, e.g. (aa, dh) mirrors
                        ' (dh, aa). They then wrap through odd rounds 6, 7, 1, 2, 3 and 4, each
                        ' reversed call for call.
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, aa(GameDayIndex), dh(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ch(GameDayIndex), ba(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, bh(GameDayIndex), ca(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ah(GameDayIndex), da(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, bh(GameDayIndex), aa(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ah(GameDayIndex), ch(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, da(GameDayIndex), dh(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ca(GameDayIndex), ba(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, aa(GameDayIndex), da(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ca(GameDayIndex), ah(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ba(GameDayIndex), bh(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, dh(GameDayIndex), ch(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ba(GameDayIndex), aa(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ca(GameDayIndex), dh(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, da(GameDayIndex), ch(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ah(GameDayIndex), bh(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, aa(GameDayIndex), ch(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, dh(GameDayIndex), bh(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ba(GameDayIndex), ah(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ca(GameDayIndex), da(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ah(GameDayIndex), aa(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, bh(GameDayIndex), da(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ch(GameDayIndex), ca(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, dh(GameDayIndex), ba(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, aa(GameDayIndex), ca(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, da(GameDayIndex), ba(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ah(GameDayIndex), dh(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, bh(GameDayIndex), ch(GameDayIndex))
                    End If
                ' Ten teams in nine rounds of five calls. Each block of five consecutive calls
                ' uses all ten ids once, so no team is passed twice within a round. aa meets ba,
                ' ad, ch, ah, ca, bd, dh, bh and da once each across the rounds.
                Case 10
                    If timesThru Mod 2 = 1 Then
                        ' For week 8 this round passes (71, 72), (80, 73), (79, 74), (78, 75) and
                        ' (77, 76), so ids 71 to 80 each appear once.
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, aa(GameDayIndex), ba(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, bd(GameDayIndex), ca(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ad(GameDayIndex), da(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, dh(GameDayIndex), ah(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ch(GameDayIndex), bh(GameDayIndex))
                        ' Round two opens here. Each round's first call contains aa, with aa first
                        ' in odd-numbered rounds and second in even-numbered ones, so the odd pass
                        ' gives aa five first places and four second places.
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ad(GameDayIndex), aa(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, dh(GameDayIndex), bd(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ch(GameDayIndex), ba(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, bh(GameDayIndex), ca(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ah(GameDayIndex), da(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, aa(GameDayIndex), ch(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, bh(GameDayIndex), dh(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ah(GameDayIndex), ad(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, da(GameDayIndex), bd(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ca(GameDayIndex), ba(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ah(GameDayIndex), aa(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, da(GameDayIndex), bh(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ca(GameDayIndex), ch(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ba(GameDayIndex), dh(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, bd(GameDayIndex), ad(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, aa(GameDayIndex), ca(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ba(GameDayIndex), da(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, bd(GameDayIndex), ah(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ad(GameDayIndex), bh(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, dh(GameDayIndex), ch(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, bd(GameDayIndex), aa(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ba(GameDayIndex), ad(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ca(GameDayIndex), dh(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, da(GameDayIndex), ch(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ah(GameDayIndex), bh(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, aa(GameDayIndex), dh(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ad(GameDayIndex), ch(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, bd(GameDayIndex), bh(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ba(GameDayIndex), ah(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ca(GameDayIndex), da(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, bh(GameDayIndex), aa(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ch(GameDayIndex), ah(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, dh(GameDayIndex), da(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ad(GameDayIndex), ca(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, bd(GameDayIndex), ba(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, aa(GameDayIndex), da(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ah(GameDayIndex), ca(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, bh(GameDayIndex), ba(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ch(GameDayIndex), bd(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, dh(GameDayIndex), ad(GameDayIndex))

                    ElseIf timesThru <= NumberOfSeries Then
                        ' This table also mirrors the odd one call for call, e.g. odd (bd, aa)
                        ' becomes (aa, bd) here. Its rounds start from odd round 6 and wrap
                        ' through rounds 7, 8, 9 and then 1 to 5.
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, aa(GameDayIndex), bd(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ad(GameDayIndex), ba(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, dh(GameDayIndex), ca(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ch(GameDayIndex), da(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, bh(GameDayIndex), ah(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, dh(GameDayIndex), aa(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ch(GameDayIndex), ad(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, bh(GameDayIndex), bd(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ah(GameDayIndex), ba(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, da(GameDayIndex), ca(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, aa(GameDayIndex), bh(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ah(GameDayIndex), ch(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, da(GameDayIndex), dh(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ca(GameDayIndex), ad(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ba(GameDayIndex), bd(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, da(GameDayIndex), aa(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ca(GameDayIndex), ah(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ba(GameDayIndex), bh(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, bd(GameDayIndex), ch(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ad(GameDayIndex), dh(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ba(GameDayIndex), aa(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ca(GameDayIndex), bd(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, da(GameDayIndex), ad(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ah(GameDayIndex), dh(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, bh(GameDayIndex), ch(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, aa(GameDayIndex), ad(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, bd(GameDayIndex), dh(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ba(GameDayIndex), ch(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ca(GameDayIndex), bh(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, da(GameDayIndex), ah(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ch(GameDayIndex), aa(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, dh(GameDayIndex), bh(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ad(GameDayIndex), ah(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, bd(GameDayIndex), da(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ba(GameDayIndex), ca(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, aa(GameDayIndex), ah(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, bh(GameDayIndex), da(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ch(GameDayIndex), ca(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, dh(GameDayIndex), ba(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ad(GameDayIndex), bd(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ca(GameDayIndex), aa(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, da(GameDayIndex), ba(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ah(GameDayIndex), bd(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, bh(GameDayIndex), ad(GameDayIndex))
                        OrganizeSeriesDiv(ctDay, System.Convert.ToInt16(numSeriesLengthDiv.Value), dday + ctDay, ch(GameDayIndex), dh(GameDayIndex))
                    End If

            End Select
        Next GameDayIndex
        ' dTarget is the only value handed back to the caller, and it must be updated here, before
        ' ctDay is reused below as the day counter. After the day loop ctDay is always 366, so
        ' moving this line past the loop would add 366 instead of the value ctDay holds after the
        ' scheduling calls.
        dTarget = dTarget + ctDay
        ' Temp3 is local, so the listing is rebuilt from the empty string on every call and never
        ' carries text from an earlier call.
        Temp3 = ""
        ' The listing walks days 1 to 365 and game slots 1 to 50, reading positions 0 and 1 of
        ' each slot, so tmpCalendar must allow all of those indexes. It reads tmpCalendar as it
        ' stands after every scheduling call above.
        For ctDay = 1 To 365
            ' Slots are scanned in order 1 to 50 for each day, so a day's games appear in slot
            ' order. A day with no slot holding two non-zero ids contributes only its line break.
            For GameNumber = 1 To 50
                ' A slot is printed only when both ids are non-zero, so an entry with just one
                ' team filled in is left out of the text.
                If Not tmpCalendar(ctDay, GameNumber, 0) = 0 And Not tmpCalendar(ctDay, GameNumber, 1) = 0 Then
                    ' The day label is written only when game slot 1 is filled. Games in later
                    ' slots of a day whose slot 1 is empty are printed with no day label in front
                    ' of them.
                    If GameNumber = 1 Then
                        ' The label is ctDay, the calendar index, not a date built from dday, so
                        ' the listing numbers its days 1 to 365 whatever dTarget was.
                        Temp3 = Temp3 & ctDay.ToString & "---"
                    End If
                    ' For example, day 12 holding 21 and 22 in slot 1 and 24 and 23 in slot 2
                    ' gives "12---21@22,24@23,". The trailing comma is kept.
                    Temp3 = Temp3 & tmpCalendar(ctDay, GameNumber, 0).ToString & "@" & tmpCalendar(ctDay, GameNumber, 1).ToString & ","
                End If
            Next GameNumber
            ' Every day ends with a line break even when it has no games, so the text always has
            ' 365 lines.
            Temp3 = Temp3 & vbCrLf
        Next ctDay
        ' At this point Temp3 holds the whole listing, 365 lines that each end in vbCrLf.
        Temp3 = Temp3

    End Sub
#End Region
End Class
