' Fills an outcome table indexed by two-dice sums 2 to 12 with a code, so that the weighted share
' the code takes matches a target out of 36. The form also has a handler that generates every
' batter in the XML league data. Placer is the driver. It clears the code from the table and then
' runs greedy, chunked, random and ordered placement passes, returning as soon as a pass reaches
' the target, with the total it got in ChangeOutcomeDist. PlacerChunk splits the target into
' pieces, and PlacerDie lists slot combinations for one piece; both fill arrays that Placer
' allocates and reads back. FindTotalB measures an existing placement with the same weights.
Imports System.Xml

Partial Public Class frmPlayerEditor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds up the weights of the slots 2 to 12 of C that hold s. Each slot's weight is the number
    ''' of ways two six-sided dice can roll that sum, so a fully covered table totals 36. For
    ''' example, s in slots 7 and 3 gives 6 + 2 = 8. C needs at least 13 elements because slots are
    ''' addressed directly by dice sum. Being a ParamArray, it also accepts an existing Short array.
    ''' </summary>
    Private Function FindTotalB(ByVal s As Short, ByVal ParamArray C() As Short) As Short
        Dim i As Short
        Dim TotalB As Short
        Dim D As Short
        TotalB = 0
        For i = 2 To 12
            ' Weight runs from 1 at sums 2 and 12 up to 6 at sum 7. Placer repeats this same
            ' mapping in each of its passes, so the two must stay in step.
            Select Case i
                Case 2, 12
                    D = 1
                Case 3, 11
                    D = 2
                Case 4, 10
                    D = 3
                Case 5, 9
                    D = 4
                Case 6, 8
                    D = 5
                Case 7
                    D = 6
            End Select
            If C(i) = s Then TotalB = TotalB + D
        Next i
        Return TotalB
    End Function

    'begin code to update distribution based on total.
    Public Sub Placer(ByVal s As Short, ByVal x As Short, ByVal CC As String, ByVal Rpl As Short, ByVal C() As Short)
        ' Marks slots of C with code s until their weights total x. A slot counts as free when it
        ' holds 0 (Nothing) or the replaceable code Rpl; slots holding any other code are never
        ' overwritten. C is passed ByVal, but an array is a reference, so the caller sees every
        ' change.
        Dim TotalB As Short
        Dim i As Short
        Dim n As Short
        Dim D As Short
        Dim j As Short
        Dim k As Short
        ' Counts outer rounds, up to ten. It starts at 0 because VB locals are zero-initialised.
        Dim m As Short
        Dim die() As Short
        Dim chunk() As Short
        TotalB = 0
        j = 0
        ' die uses index 0 as a "combination present" flag and 1 to 5 for slot numbers. chunk uses
        ' indices 1 to 5, and index 0 stays unused.
        ReDim die(5)
        ReDim chunk(5)
        ' x above 36 is capped because all weights together make 36. A zero or negative target
        ' returns at once, leaving C and ChangeOutcomeDist untouched.
        If x <= 0 Then
            Exit Sub
        ElseIf x > 36 Then
            x = 36
        End If

        ' Removes any earlier placement of s so that TotalB can start from zero. Setting a Short
        ' slot to Nothing stores 0, which makes it free again.
        For i = 2 To 12 'Clear extra chances
            If C(i) = s Then C(i) = Nothing
        Next i

        ' TotalB and the s placements left by the previous round's sixth pass are not reset here.
        ' The first sweep of a later round therefore builds on them.
        Do
            m = m + 1
            'first attempt - place everything on open or replaceable entries
            D = 0
            ' n is turned into the centre-outward order 7, 6, 8, 5, 9, 4, 10, 3, 11, 2, 12, so the
            ' largest weights are tried first. With x = 8 and all slots free: 7 gives 6; 6 (5) and
            ' 8 (5) would overshoot; 5 (4), 9, 4 (3) and 10 overshoot too; 3 adds 2 to reach 8 and
            ' the loop stops.
            For n = 1 To 11
                If n = 1 Then i = 7
                If n = 2 Then i = 6
                If n = 3 Then i = 8
                If n = 4 Then i = 5
                If n = 5 Then i = 9
                If n = 6 Then i = 4
                If n = 7 Then i = 10
                If n = 8 Then i = 3
                If n = 9 Then i = 11
                If n = 10 Then i = 2
                If n = 11 Then i = 12
                Select Case i
                    Case 2, 12
                        D = 1
                    Case 3, 11
                        D = 2
                    Case 4, 10
                        D = 3
                    Case 5, 9
                        D = 4
                    Case 6, 8
                        D = 5
                    Case 7
                        D = 6
                End Select
                ' A slot is taken only when its weight still fits under x and the slot is free.
                ' Without the fit test, TotalB could pass the target.
                If (TotalB + D <= x) Then
                    If (C(i) = Rpl) Or (C(i) = Nothing) Then
                        C(i) = s
                        TotalB = TotalB + D
                        If TotalB = x Then Exit For
                    End If
                End If
            Next n
            ' Runs a second sweep from 12 down to 2 on top of the first sweep's placements, under
            ' the same fit and free-slot tests.
            For i = 12 To 2 Step -1
                Select Case i
                    Case 2, 12
                        D = 1
                    Case 3, 11
                        D = 2
                    Case 4, 10
                        D = 3
                    Case 5, 9
                        D = 4
                    Case 6, 8
                        D = 5
                    Case 7
                        D = 6
                End Select
                If (TotalB + D <= x) Then
                    If (C(i) = Rpl) Or (C(i) = Nothing) Then
                        C(i) = s
                        TotalB = TotalB + D
                        If TotalB = x Then Exit For
                    End If
                End If
            Next i
            If TotalB = x Then
                ChangeOutcomeDist = TotalB
                Exit Sub
            End If
            'second attempt - split the total into chunks and place them on preset die combinations
            j = 0
            Do
                j = j + 1
                For i = 2 To 12 'Clear extra chances
                    If C(i) = s Then C(i) = Nothing
                Next i
                TotalB = 0
                PlacerChunk(x, j, chunk)
                ' Pieces are walked from index 5 down, so the remainder piece (the last nonzero
                ' one) is placed before the full-size pieces. For chunks 6, 6, 2 the order is 2,
                ' 6, 6.
                For i = 5 To 1 Step -1
                    ' A zero piece jumps straight to the checks at ContinueSecond. Those checks
                    ' can still end the sub if no free slot fits.
                    If chunk(i) = 0 Then GoTo ContinueSecond
                    k = 0
                    ' k steps through PlacerDie's combinations for this piece until die(0) = 0
                    ' signals the list has run out. If none of them fits, the piece is left
                    ' unplaced.
                    Do
                        k = k + 1
                        PlacerDie(chunk(i), k, die)
                        ' Counts the slot numbers in die: n stops on the first zero, and
                        ' subtracting one gives the count. For example, die(1..3) = 2, 12, 0
                        ' leaves n = 3, then 2.
                        For n = 1 To 5
                            If die(n) = Nothing Then Exit For
                        Next n
                        n = n - 1
                        ' A combination is written only when every one of its slots is free, so a
                        ' piece is never half placed. TotalB grows by the piece value rather than
                        ' by re-adding the slot weights.
                        Select Case n
                            Case 1
                                If (C(die(1)) = Rpl) Or (C(die(1)) = Nothing) Then
                                    C(die(1)) = s
                                    TotalB = TotalB + chunk(i)
                                    GoTo ContinueSecond
                                End If
                            Case 2
                                If (C(die(1)) = Rpl Or C(die(1)) = Nothing) And (C(die(2)) = Rpl Or C(die(2)) = Nothing) Then
                                    C(die(1)) = s
                                    C(die(2)) = s
                                    TotalB = TotalB + chunk(i)
                                    GoTo ContinueSecond
                                End If
                            Case 3
                                If (C(die(1)) = Rpl Or C(die(1)) = Nothing) And (C(die(2)) = Rpl Or C(die(2)) = Nothing) And (C(die(3)) = Rpl Or C(die(3)) = Nothing) Then
                                    C(die(1)) = s
                                    C(die(2)) = s
                                    C(die(3)) = s
                                    TotalB = TotalB + chunk(i)
                                    GoTo ContinueSecond
                                End If
                            Case 4
                                If (C(die(1)) = Rpl Or C(die(1)) = Nothing) And (C(die(2)) = Rpl Or C(die(2)) = Nothing) And (C(die(3)) = Rpl Or C(die(3)) = Nothing) And (C(die(4)) = Rpl Or C(die(4)) = Nothing) Then
                                    C(die(1)) = s
                                    C(die(2)) = s
                                    C(die(3)) = s
                                    C(die(4)) = s
                                    TotalB = TotalB + chunk(i)
                                    GoTo ContinueSecond
                                End If
                        End Select
                    Loop Until die(0) = 0
ContinueSecond:
                    ' Stops walking pieces once the target is reached exactly.
                    If TotalB = x Then Exit For
                    If TotalB < x Then 'check whether any open number still fits
                        ' Looks for any free slot whose weight would still fit. Running through to
                        ' k = 13 means there is none.
                        For k = 2 To 12 Step 1
                            Select Case k
                                Case 2, 12
                                    If (C(k) = Rpl Or C(k) = Nothing) Then If TotalB + 1 <= x Then Exit For
                                Case 3, 11
                                    If (C(k) = Rpl Or C(k) = Nothing) Then If TotalB + 2 <= x Then Exit For
                                Case 4, 10
                                    If (C(k) = Rpl Or C(k) = Nothing) Then If TotalB + 3 <= x Then Exit For
                                Case 5, 9
                                    If (C(k) = Rpl Or C(k) = Nothing) Then If TotalB + 4 <= x Then Exit For
                                Case 6, 8
                                    If (C(k) = Rpl Or C(k) = Nothing) Then If TotalB + 5 <= x Then Exit For
                                Case 7
                                    If (C(k) = Rpl Or C(k) = Nothing) Then If TotalB + 6 <= x Then Exit For
                                Case Else
                                    Exit Select
                            End Select
                        Next k
                        ' With no fitting free slot left, later passes have no room either, so the
                        ' sub ends here. ChangeOutcomeDist is written only when something was
                        ' placed.
                        If k = 13 Then
                            If TotalB > 0 Then
                                ChangeOutcomeDist = TotalB
                            End If
                            Exit Sub
                        End If
                    End If
                Next i
                If TotalB = x Then
                    ChangeOutcomeDist = TotalB
                    Exit Sub
                End If
            Loop Until j >= 3
            'third attempt - add high-probability plays if possible
            If TotalB < x Then
                For i = 12 To 2 Step -1
                    Select Case i
                        Case 2, 12
                            D = 1
                        Case 3, 11
                            D = 2
                        Case 4, 10
                            D = 3
                        Case 5, 9
                            D = 4
                        Case 6, 8
                            D = 5
                        Case 7
                            D = 6
                    End Select
                    If (TotalB + D <= x) Then
                        If (C(i) = Rpl) Or (C(i) = Nothing) Then
                            C(i) = s
                            TotalB = TotalB + D
                            If TotalB = x Then Exit For
                        End If
                    End If
                Next i
            End If
            If TotalB = x Then
                ChangeOutcomeDist = TotalB
                Exit Sub
            End If
            'fourth attempt - stop if no open entries are left
            If TotalB < x Then
                ' Fourth attempt: if no slot holds 0, the partial total is accepted. Slots holding
                ' Rpl do not stop this exit.
                For i = 2 To 12
                    If C(i) = Nothing Then Exit For
                Next i
                If i = 13 Then
                    ChangeOutcomeDist = TotalB
                    Exit Sub
                End If
            End If
            ' Codes of 50 and above accept any nonzero partial total at this point, skipping the
            ' random and final passes.
            If (TotalB <> 0 And s >= 50) Then
                ChangeOutcomeDist = TotalB
                Exit Sub
            End If
            'fifth attempt - use 'Rnd' to put pieces on seasonal-average distribution
            For i = 2 To 12 'Clear extra chances
                If C(i) = s Then C(i) = Nothing
            Next i
            TotalB = 0
            j = 0
            Do
                j = j + 1
                'generate a random number 2 through 12 that has the proper distribution
                i = CShort(Int(Rnd() * 6 + 1) + Int(Rnd() * 6 + 1))
                Select Case i
                    Case 2, 12
                        D = 1
                    Case 3, 11
                        D = 2
                    Case 4, 10
                        D = 3
                    Case 5, 9
                        D = 4
                    Case 6, 8
                        D = 5
                    Case 7
                        D = 6
                End Select
                If (TotalB + D <= x) Then
                    If (C(i) = Rpl) Or (C(i) = Nothing) Then
                        C(i) = s
                        TotalB = TotalB + D
                    End If
                End If
                ' After more than 100 rolls, s is removed from every slot (set to 0) and the loop
                ' ends. TotalB keeps its value.
                If TotalB > x Or j > 100 Then
                    For i = 2 To 12 'Clear extra chances
                        If C(i) = s Then C(i) = 0
                    Next i
                End If
            Loop Until TotalB = x Or j > 100
            If x = TotalB Then
                ChangeOutcomeDist = TotalB
                Exit Sub
            End If
            '6th (and final) attempt. Put pieces from 7 upward, then from 6 downward
            For i = 2 To 12 'Clear extra chances
                If C(i) = s Then C(i) = Nothing
            Next i
            TotalB = 0
            For i = 7 To 12 Step 1
                Select Case i
                    Case 2, 12
                        D = 1
                    Case 3, 11
                        D = 2
                    Case 4, 10
                        D = 3
                    Case 5, 9
                        D = 4
                    Case 6, 8
                        D = 5
                    Case 7
                        D = 6
                End Select
                If (TotalB + D <= x) Then
                    If (C(i) = Rpl) Or (C(i) = Nothing) Then
                        C(i) = s
                        TotalB = TotalB + D
                    End If
                End If
            Next i
            For i = 6 To 2 Step -1
                Select Case i
                    Case 2, 12
                        D = 1
                    Case 3, 11
                        D = 2
                    Case 4, 10
                        D = 3
                    Case 5, 9
                        D = 4
                    Case 6, 8
                        D = 5
                    Case 7
                        D = 6
                End Select
                If (TotalB + D <= x) Then
                    If (C(i) = Rpl) Or (C(i) = Nothing) Then
                        C(i) = s
                        TotalB = TotalB + D
                    End If
                End If
            Next i
            ' For codes above 60 that are not multiples of 10, rounds 9 and 10 raise x by one.
            ' Only the raise in round 9 reaches a further round, because the loop stops after
            ' round 10.
            If TotalB < x And s > 60 And s Mod 10 <> 0 And m > 8 Then
                x = x + 1
            End If
        Loop Until m >= 10
        ' After ten rounds, the sixth pass's total is recorded even when it is below x.
        ChangeOutcomeDist = TotalB
    End Sub

    ''' <summary>
    ''' Splits x into up to five pieces of size z, where z is 6, 5 or 4 for attempts 1 to 3. The
    ''' remainder goes into the next index and zeros follow. For example, x = 14 gives 6, 6, 2 on
    ''' attempt 1, 5, 5, 4 on attempt 2, and 4, 4, 4, 2 on attempt 3. chunk is filled in the
    ''' caller's array and must have indices 1 to 5.
    ''' </summary>
    Public Sub PlacerChunk(ByVal x As Short, ByVal attempt As Short, ByVal chunk() As Short)
        Dim z As Short
        z = 0
        ' Any other attempt leaves z at 0, which sends a positive x to the Case Else branch and
        ' puts it all in chunk(5).
        Select Case attempt
            Case 1
                z = 6
            Case 2
                z = 5
            Case 3
                z = 4
        End Select
        Select Case x
            Case Is <= z
                chunk(1) = x
                chunk(2) = 0
                chunk(3) = 0
                chunk(4) = 0
                chunk(5) = 0
            Case Is <= (z * 2)
                chunk(1) = z
                chunk(2) = x - z
                chunk(3) = 0
                chunk(4) = 0
                chunk(5) = 0
            Case Is <= (z * 3)
                chunk(1) = z
                chunk(2) = z
                chunk(3) = x - (z * 2)
                chunk(4) = 0
                chunk(5) = 0
            Case Is <= (z * 4)
                chunk(1) = z
                chunk(2) = z
                chunk(3) = z
                chunk(4) = x - (z * 3)
                chunk(5) = 0
            ' chunk(5) takes everything above 4z. For example, x = 36 on attempt 3 gives 4, 4, 4,
            ' 4, 20 before the cap below.
            Case Else
                chunk(1) = z
                chunk(2) = z
                chunk(3) = z
                chunk(4) = z
                chunk(5) = x - (z * 4)
        End Select
        ' Because of this cap, no piece is ever above 6, which is the largest weight PlacerDie
        ' handles. The x = 36 example ends as 4, 4, 4, 4, 6.
        If chunk(5) > 6 Then chunk(5) = 6
    End Sub

    ''' <summary>
    ''' Writes into die the attempt-th slot combination listed for a piece of weight x. For x from 1
    ''' to 6: die(0) = 1 marks an entry, die(1) onward hold dice sums up to the first zero, and
    ''' die(5) is set to 0. Combinations are ordered by how many slots they use, single slots first.
    ''' Past the end of a list all six entries are 0, which ends Placer's search. For other x the
    ''' array is left unchanged.
    ''' </summary>
    Public Sub PlacerDie(ByVal x As Short, ByVal attempt As Short, ByVal die() As Short)
        Select Case x
            ' Weight 1 exists only at sums 2 and 12.
            Case 1 'Die = 1
                Select Case attempt
                    Case 1
                        die(0) = 1
                        die(1) = 2
                        die(2) = 0
                        die(3) = 0
                        die(4) = 0
                        die(5) = 0
                    Case 2
                        die(0) = 1
                        die(1) = 12
                        die(2) = 0
                        die(3) = 0
                        die(4) = 0
                        die(5) = 0
                    Case Else
                        die(0) = 0
                        die(1) = 0
                        die(2) = 0
                        die(3) = 0
                        die(4) = 0
                        die(5) = 0
                End Select
            ' Weight 2 is a single 3 or 11, or the pair 2 and 12 (1 + 1).
            Case 2
                Select Case attempt
                    Case 1
                        die(0) = 1
                        die(1) = 3
                        die(2) = 0
                        die(3) = 0
                        die(4) = 0
                        die(5) = 0
                    Case 2
                        die(0) = 1
                        die(1) = 11
                        die(2) = 0
                        die(3) = 0
                        die(4) = 0
                        die(5) = 0
                    Case 3
                        die(0) = 1
                        die(1) = 2
                        die(2) = 12
                        die(3) = 0
                        die(4) = 0
                        die(5) = 0
                    Case Else
                        die(0) = 0
                        die(1) = 0
                        die(2) = 0
                        die(3) = 0
                        die(4) = 0
                        die(5) = 0
                End Select
            ' Weight 3 is a single 4 or 10, or one weight-1 slot paired with 3 or 11. For example,
            ' attempt 3 gives slots 2 and 3 (1 + 2).
            Case 3
                Select Case attempt
                    Case 1
                        die(0) = 1
                        die(1) = 4
                        die(2) = 0
                        die(3) = 0
                        die(4) = 0
                        die(5) = 0
                    Case 2
                        die(0) = 1
                        die(1) = 10
                        die(2) = 0
                        die(3) = 0
                        die(4) = 0
                        die(5) = 0
                    Case 3
                        die(0) = 1
                        die(1) = 2
                        die(2) = 3
                        die(3) = 0
                        die(4) = 0
                        die(5) = 0
                    Case 4
                        die(0) = 1
                        die(1) = 12
                        die(2) = 3
                        die(3) = 0
                        die(4) = 0
                        die(5) = 0
                    Case 5
                        die(0) = 1
                        die(1) = 2
                        die(2) = 11
                        die(3) = 0
                        die(4) = 0
                        die(5) = 0
                    Case 6
                        die(0) = 1
                        die(1) = 12
                        die(2) = 11
                        die(3) = 0
                        die(4) = 0
                        die(5) = 0
                    Case Else
                        die(0) = 0
                        die(1) = 0
                        die(2) = 0
                        die(3) = 0
                        die(4) = 0
                        die(5) = 0
                End Select
            ' Weight 4 starts with single 5 or 9, then pairs, then triples such as 2, 12 and 3 (1
            ' + 1 + 2).
            Case 4
                Select Case attempt
                    Case 1
                        die(0) = 1
                        die(1) = 5
                        die(2) = 0
                        die(3) = 0
                        die(4) = 0
                        die(5) = 0
                    Case 2
                        die(0) = 1
                        die(1) = 9
                        die(2) = 0
                        die(3) = 0
                        die(4) = 0
                        die(5) = 0
                    Case 3
                        die(0) = 1
                        die(1) = 2
                        die(2) = 10
                        die(3) = 0
                        die(4) = 0
                        die(5) = 0
                    Case 4
                        die(0) = 1
                        die(1) = 12
                        die(2) = 10
                        die(3) = 0
                        die(4) = 0
                        die(5) = 0
                    Case 5
                        die(0) = 1
                        die(1) = 2
                        die(2) = 4
                        die(3) = 0
                        die(4) = 0
                        die(5) = 0
                    Case 6
                        die(0) = 1
                        die(1) = 12
                        die(2) = 4
                        die(3) = 0
                        die(4) = 0
                        die(5) = 0
                    Case 7
                        die(0) = 1
                        die(1) = 2
                        die(2) = 10
                        die(3) = 0
                        die(4) = 0
                        die(5) = 0
                    Case 8
                        die(0) = 1
                        die(1) = 3
                        die(2) = 11
                        die(3) = 0
                        die(4) = 0
                        die(5) = 0
                    Case 9
                        die(0) = 1
                        die(1) = 2
                        die(2) = 12
                        die(3) = 3
                        die(4) = 0
                        die(5) = 0
                    Case 10
                        die(0) = 1
                        die(1) = 2
                        die(2) = 12
                        die(3) = 11
                        die(4) = 0
                        die(5) = 0
                    Case Else
                        die(0) = 0
                        die(1) = 0
                        die(2) = 0
                        die(3) = 0
                        die(4) = 0
                        die(5) = 0
                End Select
            ' Weight 5 starts with single 6 or 8, then pairs from attempt 3 and triples from
            ' attempt 11.
            Case 5
                Select Case attempt
                    Case 1
                        die(0) = 1
                        die(1) = 6
                        die(2) = 0
                        die(3) = 0
                        die(4) = 0
                        die(5) = 0
                    Case 2
                        die(0) = 1
                        die(1) = 8
                        die(2) = 0
                        die(3) = 0
                        die(4) = 0
                        die(5) = 0
                    Case 3
                        die(0) = 1
                        die(1) = 2
                        die(2) = 5
                        die(3) = 0
                        die(4) = 0
                        die(5) = 0
                    Case 4
                        die(0) = 1
                        die(1) = 12
                        die(2) = 5
                        die(3) = 0
                        die(4) = 0
                        die(5) = 0
                    Case 5
                        die(0) = 1
                        die(1) = 2
                        die(2) = 9
                        die(3) = 0
                        die(4) = 0
                        die(5) = 0
                    Case 6
                        die(0) = 1
                        die(1) = 12
                        die(2) = 9
                        die(3) = 0
                        die(4) = 0
                        die(5) = 0
                    Case 7
                        die(0) = 1
                        die(1) = 3
                        die(2) = 4
                        die(3) = 0
                        die(4) = 0
                        die(5) = 0
                    Case 8
                        die(0) = 1
                        die(1) = 11
                        die(2) = 4
                        die(3) = 0
                        die(4) = 0
                        die(5) = 0
                    Case 9
                        die(0) = 1
                        die(1) = 3
                        die(2) = 10
                        die(3) = 0
                        die(4) = 0
                        die(5) = 0
                    Case 10
                        die(0) = 1
                        die(1) = 11
                        die(2) = 10
                        die(3) = 0
                        die(4) = 0
                        die(5) = 0
                    Case 11
                        die(0) = 1
                        die(1) = 2
                        die(2) = 3
                        die(3) = 11
                        die(4) = 0
                        die(5) = 0
                    Case 12
                        die(0) = 1
                        die(1) = 12
                        die(2) = 3
                        die(3) = 11
                        die(4) = 0
                        die(5) = 0
                    Case 13
                        die(0) = 1
                        die(1) = 2
                        die(2) = 12
                        die(3) = 4
                        die(4) = 0
                        die(5) = 0
                    Case 14
                        die(0) = 1
                        die(1) = 2
                        die(2) = 12
                        die(3) = 10
                        die(4) = 0
                        die(5) = 0
                    Case Else
                        die(0) = 0
                        die(1) = 0
                        die(2) = 0
                        die(3) = 0
                        die(4) = 0
                        die(5) = 0
                End Select
            ' Weight 6 has a single entry, slot 7, followed by pairs from attempt 2 and triples
            ' from attempt 11; attempt 19 lists four slots.
            Case 6
                Select Case attempt
                    Case 1
                        die(0) = 1
                        die(1) = 7
                        die(2) = 0
                        die(3) = 0
                        die(4) = 0
                        die(5) = 0
                    Case 2
                        die(0) = 1
                        die(1) = 2
                        die(2) = 6
                        die(3) = 0
                        die(4) = 0
                        die(5) = 0
                    Case 3
                        die(0) = 1
                        die(1) = 2
                        die(2) = 8
                        die(3) = 0
                        die(4) = 0
                        die(5) = 0
                    Case 4
                        die(0) = 1
                        die(1) = 12
                        die(2) = 6
                        die(3) = 0
                        die(4) = 0
                        die(5) = 0
                    Case 5
                        die(0) = 1
                        die(1) = 12
                        die(2) = 8
                        die(3) = 0
                        die(4) = 0
                        die(5) = 0
                    Case 6
                        die(0) = 1
                        die(1) = 3
                        die(2) = 5
                        die(3) = 0
                        die(4) = 0
                        die(5) = 0
                    Case 7
                        die(0) = 1
                        die(1) = 3
                        die(2) = 9
                        die(3) = 0
                        die(4) = 0
                        die(5) = 0
                    Case 8
                        die(0) = 1
                        die(1) = 11
                        die(2) = 5
                        die(3) = 0
                        die(4) = 0
                        die(5) = 0
                    Case 9
                        die(0) = 1
                        die(1) = 11
                        die(2) = 9
                        die(3) = 0
                        die(4) = 0
                        die(5) = 0
                    Case 10
                        die(0) = 1
                        die(1) = 4
                        die(2) = 10
                        die(3) = 0
                        die(4) = 0
                        die(5) = 0
                    Case 11
                        die(0) = 1
                        die(1) = 2
                        die(2) = 3
                        die(3) = 10
                        die(4) = 0
                        die(5) = 0
                    Case 12
                        die(0) = 1
                        die(1) = 12
                        die(2) = 3
                        die(3) = 10
                        die(4) = 0
                        die(5) = 0
                    Case 13
                        die(0) = 1
                        die(1) = 2
                        die(2) = 3
                        die(3) = 4
                        die(4) = 0
                        die(5) = 0
                    Case 14
                        die(0) = 1
                        die(1) = 12
                        die(2) = 3
                        die(3) = 4
                        die(4) = 0
                        die(5) = 0
                    Case 15
                        die(0) = 1
                        die(1) = 2
                        die(2) = 11
                        die(3) = 10
                        die(4) = 0
                        die(5) = 0
                    Case 16
                        die(0) = 1
                        die(1) = 12
                        die(2) = 11
                        die(3) = 10
                        die(4) = 0
                        die(5) = 0
                    Case 17
                        die(0) = 1
                        die(1) = 2
                        die(2) = 12
                        die(3) = 5
                        die(4) = 0
                        die(5) = 0
                    Case 18
                        die(0) = 1
                        die(1) = 2
                        die(2) = 12
                        die(3) = 9
                        die(4) = 0
                        die(5) = 0
                    Case 19
                        die(0) = 1
                        die(1) = 2
                        die(2) = 12
                        die(3) = 3
                        die(4) = 10
                        die(5) = 0
                    Case Else
                        die(0) = 0
                        die(1) = 0
                        die(2) = 0
                        die(3) = 0
                        die(4) = 0
                        die(5) = 0
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Regenerates every player in turn after confirmation, with a progress bar and a wait cursor.
    ''' Each player is shown, their team initials are read from the XML and matched against
    ''' TeamInitials, and then the batter is calculated and generated. The data is saved only after
    ''' the whole loop completes.
    ''' </summary>
    Private Sub btnGenerateAllBatters_Click(sender As System.Object, e As System.EventArgs) Handles btnGenerateAllBatters.Click
        Dim m As Short
        Dim TempTeamInitials As String = ""
        Dim TeamNumber As Short = 0
        Dim A As Short
        Dim rootNode As XmlElement

        ' A is reused: first for the MsgBox result, later as the team search index.
        A = MsgBox("Are you sure you want to generate all hitters?", vbOKCancel, "Generate All")
        If A = vbCancel Then Exit Sub

        If chkIgnorePitcher.Checked = True Then
            ' Here the checkbox only triggers this extra confirmation.
            A = MsgBox("The ""chkIgnorePitcher"" checkbox is checked. Proceed?", vbOKCancel, "Generate All")
            If A = vbCancel Then Exit Sub
        End If

        ' Progress runs from 1 to PlayerLast, one step per player.
        ProgressBar1.Maximum = PlayerLast
        Cursor = Cursors.WaitCursor
        For m = 1 To PlayerLast
            ' Processes pending window messages so the form keeps repainting during the long loop.
            Application.DoEvents()
            ProgressBar1.Value = m
            ' PlayerCurrentRecord also serves as the 1-based XPath position in the next line, so
            ' record m is taken to be the m-th PLAYER element.
            PlayerCurrentRecord = m
            ShowPlayer(PlayerCurrentRecord)

            'get the team initials of the selected player
            TempTeamInitials = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]").Attributes("MLB").InnerText.Trim
            ' TeamNumber = 0 means "not found", and the check below relies on that.
            TeamNumber = 0

            'locate the cell in the file that contains the selected players'
            'team's initials.....if the selected player does not have initials
            'in his cell then this sub is exited
            If TempTeamInitials <> "" Then 'TeamInitials found
                ' TeamInitials is searched over indices 1 to 80, and the first match wins.
                For A = 1 To 80
                    If TeamInitials(A) = TempTeamInitials Then
                        TeamNumber = A
                        Exit For
                    End If
                Next A
            Else 'no TeamInitials found
                ' A player with blank initials stops the whole batch before the save step, so
                ' SaveBBFile is not reached by this handler.
                MsgBox("This player does not have a team designation.")
                ProgressBar1.Value = 0
                Cursor = Cursors.Default
                Exit Sub
            End If

            'now obtain index number of selected player's team....if the selected
            'player's team is not indexed then this sub is exited
            If TeamNumber = 0 Then
                ' Initials that match no entry also stop the batch before saving.
                MsgBox("Place all players on their original teams in the Team Management module.")
                ProgressBar1.Value = 0
                Cursor = Cursors.Default
                Exit Sub
            End If

            ' CalculateBatter runs before GenerateBatter for the player just shown.
            CalculateBatter()
            GenerateBatter()
        Next m
        ' Marks the player data with hit = "1" before writing the file.
        rootNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA")
        rootNode.SetAttribute("hit", "1")
        SaveBBFile(xmlBB, BBFile)
        ' Returns the form to the first player once the batch has been saved.
        PlayerCurrentRecord = 1
        ShowPlayer(PlayerCurrentRecord)
        ProgressBar1.Value = 0
        Cursor = Cursors.Default
    End Sub

End Class
