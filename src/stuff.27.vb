' Helpers over the league XML held in xmlBB. They split and replace text, weight the fields of a
' tilde-separated list, turn three flags and a score difference into codes, repair each team's
' defensive lineup, and move players between rosters. Lineup arrays keep player IDs in slots 1 to
' 10 and each slot's position code at the same index plus 10. When position code 1 is missing from
' a lineup, XXAutoFixDefense calls XXAutoFindPitcher, which uses the counts from XXCountPitchers,
' and then hands its choice to XXAutoPitcherChange. For roster moves, RemoveMan clears the old
' row, re-sorts and calls AddMan for the new team before saving the file; AddMan does not save on
' its own.
Option Strict Off
Option Explicit On

Module stuff

    ''' <summary>
    ''' Returns line x of a carriage-return separated string; sets fin when the end of the string is reached.
    ''' </summary>
    Public Function PBPSplitter(ByVal p As String, ByVal x As String, ByRef fin As Boolean) As String
        ' Scans p for Chr(13). z1 ends as the first character of the wanted line and ST as the
        ' carriage return that closes it, so the returned text keeps that trailing carriage
        ' return. Example: for p = "ab" & CR & "cd" & CR and x = "2", the loop stops at z = 6 with
        ' z1 = 4 and ST = 6, giving "cd" & CR, and fin = True because ST reached Len(p).
        Dim z, ct, z1, ST As Short
        Dim result As String = Nothing
        ST = 0
        ct = 0
        For z = 1 To Len(p)
            If Mid(p, z, 1) = Chr(13) Then
                ct = ct + 1
                z1 = ST + 1
                ST = z
                ' x must convert to a number, since CDbl is applied to it here and in every check
                ' below.
                If ct = CDbl(x) Then Exit For
            End If
        Next z
        ' This is only true when no Exit For happened. The text after the last carriage return
        ' becomes the candidate, so a final line without a trailing carriage return is still
        ' returned: for "ab" & CR & "cd" and x = "2", z1 = 4 and ST = 5 give "cd".
        If z > Len(p) Then
            z1 = ST + 1
            ST = Len(p)
        End If
        If ST >= Len(p) Then fin = True
        If CDbl(x) = 1 And ct = 0 Then
            result = "FINISHED"
            fin = True
        ElseIf CDbl(x) > 1 And ct = 0 Then
            result = ""
        ElseIf z1 = 1 And ST = 1 And Len(p) > 1 Then
            result = Mid(p, z1, ST - z1)
        ElseIf z1 = 0 Or z1 >= Len(p) Or CDbl(x) > ct + 1 Or ST - z1 <= 0 Then
            fin = True
            result = "FINISHED"
        Else
            result = Mid(p, z1, ST - z1 + 1)
        End If
        PBPSplitter = result
    End Function

    ''' <summary>
    ''' Replaces each occurrence of c in p with n, one at a time. Every pass searches again from
    ''' position 1, so text produced by an earlier replacement is searched too: for p = "a,,b", c =
    ''' "," and n = ";" the passes give "a;,b" and then "a;;b".
    ''' </summary>
    Public Function PBPStripper(ByVal p As String, ByVal c As String, ByVal n As String) As String
        Dim z As Short
        Dim A, B As String

        Do
            z = InStr(1, p, c)
            If z <> 0 Then
                A = Mid(p, 1, z - 1)
                A = A & n
                ' B is the remainder of p after the matched c: it starts at z + Len(c) and runs to
                ' the end of p.
                B = Mid(p, z + Len(c), Len(p) - (z + Len(c) - 1))
                p = A & B
            End If
        Loop Until z = 0

        PBPStripper = p
    End Function


    ''' <summary>
    ''' Splits s2 on "~" and, for each of fields 2 to 12 that equals s, adds that field's weight.
    ''' Fields 0 and 1 are ignored, and s2 must yield at least 13 fields or subs(12) is out of
    ''' range. Weights rise by one from 1 at field 2 to 6 at field 7, then fall back to 1 at field
    ''' 12, so the total lies between 0 and 36. Example: s matching fields 6, 7 and 8 gives 5 + 6 +
    ''' 5 = 16.
    ''' </summary>
    Public Function FindTotal(ByVal s As String, ByVal s2 As String) As Short
        Dim z, x, si As Short
        Dim subs() As String
        Dim sep() As String
        ReDim sep(0)

        sep(0) = "~"
        subs = s2.Split(sep, StringSplitOptions.None)

        z = 0
        For x = 2 To 12
            Select Case x
                Case 2, 12
                    si = 1
                Case 3, 11
                    si = 2
                Case 4, 10
                    si = 3
                Case 5, 9
                    si = 4
                Case 6, 8
                    si = 5
                Case 7
                    si = 6
            End Select
            If subs(x) = s Then
                z = z + si
            End If
        Next x

        FindTotal = z
    End Function

    ''' <summary>
    ''' Builds a three-character code from C(1), C(2) and C(3) in that order, "1" for any nonzero
    ''' value and "0" for zero; C(0) is not read. The final Else is the only remaining case, all
    ''' three nonzero. For C(1) = 5, C(2) = 0 and C(3) = 2 the result is "101".
    ''' </summary>
    Public Function SituationRunners(ByVal C() As Short) As String

        If C(1) = 0 And C(2) = 0 And C(3) = 0 Then

            SituationRunners = "000"

        ElseIf C(1) <> 0 And C(2) = 0 And C(3) = 0 Then

            SituationRunners = "100"

        ElseIf C(1) = 0 And C(2) <> 0 And C(3) = 0 Then

            SituationRunners = "010"

        ElseIf C(1) = 0 And C(2) = 0 And C(3) <> 0 Then

            SituationRunners = "001"

        ElseIf C(1) <> 0 And C(2) <> 0 And C(3) = 0 Then

            SituationRunners = "110"

        ElseIf C(1) <> 0 And C(2) = 0 And C(3) <> 0 Then

            SituationRunners = "101"

        ElseIf C(1) = 0 And C(2) <> 0 And C(3) <> 0 Then

            SituationRunners = "011"

        Else

            SituationRunners = "111"

        End If

    End Function

    ''' <summary>
    ''' Takes the score difference from the side named by VH: visitor minus home for "V", home minus
    ''' visitor for any other value. It maps 0 to 0, 1 to 1, 2 or 3 to 2, 4 or more to 3, -1 to 4,
    ''' -2 or -3 to 5, and -4 or below to 6. For sV = 2 and sH = 7, "H" gives 5 and code 3, while
    ''' "V" gives -5 and code 6.
    ''' </summary>
    Public Function SituationScore(ByVal VH As String, ByVal sV As Short, ByVal sH As Short) As Short
        Dim score As Short
        If VH = "V" Then score = sV - sH Else score = sH - sV
        Select Case score
            Case 0
                SituationScore = 0
            Case 1
                SituationScore = 1
            Case 2, 3
                SituationScore = 2
            ' This is tested before the negative cases, so Case Else only receives differences of
            ' -4 or less.
            Case Is >= 4
                SituationScore = 3
            Case -1
                SituationScore = 4
            Case -2, -3
                SituationScore = 5
            Case Else
                SituationScore = 6
        End Select
    End Function

    ''' <summary>
    ''' Uses the same perspective rule as SituationScore but returns the raw difference, not a code.
    ''' </summary>
    Public Function SituationScore2(ByVal VH As String, ByVal sV As Short, ByVal sH As Short) As Short
        Dim score As Short
        If VH = "V" Then score = sV - sH Else score = sH - sV
        SituationScore2 = score
    End Function

    ''' <summary>
    ''' Handles the visiting team first (rel = 1), then the home team. Every pass reloads tmpLineup,
    ''' the bench and the bullpen from the globals. A team is repeated until every position code
    ''' from 1 to bnchStart is present or the pass counter q exceeds 10. q is not reset between
    ''' teams, so passes spent on the visitors reduce those left for the home team.
    ''' </summary>
    Public Sub XXAutoFixDefense()
        'Checks all players in the lineup and fixes it if necessary
        Dim clp(100) As Short
        Dim cbp(100) As Short
        Dim relher As Short
        Dim tmpLineup(20) As Short
        Dim q, rel As Short
        Dim check(11) As Boolean
        Dim dupe As Short = 0
        Dim bnchStart As Short
        Dim needNewPos As Short
        Dim relqHr(1) As Short
        Dim bDone As Boolean = False
        Dim flag As Boolean = False
        Dim evenxx As Boolean = False
        Dim tm As String = ""
        Dim tmp As Short
        Dim reltmp As Short
        Dim tmpQ As Short
        Dim i, j As Short

        Dim elm As Xml.XmlElement
        elm = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Home & "]")
        ' The home team's optionDH attribute decides, for both teams, whether 10 or 9 position
        ' entries are checked.
        If elm.GetAttribute("optionDH") = "Y" Then evenxx = True Else evenxx = False

        If evenxx Then
            bnchStart = 10
        Else
            bnchStart = 9
        End If

        rel = 1
        Do
            q = q + 1

            ' check is indexed by position code, so entries in slots 11 to 10 + bnchStart must lie
            ' between 0 and 11. All 12 flags are cleared at the start of each pass.
            Array.Clear(check, 0, 12)

            relher = 0
            needNewPos = 0
            bDone = False

            If rel = 1 Then
                tm = "V"
                tmpLineup = VLineup
                clp = VBench
                cbp = VBullpen
            Else
                tm = "H"
                tmpLineup = HLineup
                clp = HBench
                cbp = HBullpen
            End If

            ' find a playerless position except DH
            For i = 11 To 20
                ' relher is the first slot, counted 1 to 10, whose position code is 0 or 11; for
                ' example code 0 at index 14 gives relher = 4.
                If tmpLineup(i) = 0 Or tmpLineup(i) = 11 Then
                    relher = i - 10
                    Exit For
                End If
            Next i

            'check for duplicate positions
            For i = 11 To 10 + bnchStart
                ' A repeated code is kept in dupe, and if several codes repeat, the last one seen
                ' is kept. dupe is not reset between passes.
                If check(tmpLineup(i)) Then
                    dupe = tmpLineup(i)
                Else
                    check(tmpLineup(i)) = True
                End If
            Next i

            flag = True
            ' Searching downward makes needNewPos the highest missing code. For example, with
            ' bnchStart = 9 and code 9 absent, needNewPos = 9. flag stays True only when codes 1
            ' to bnchStart are all present, which ends work on the team.
            For i = bnchStart To 1 Step -1
                If check(i) = False Then
                    'check for missing positions (on bench)
                    needNewPos = i
                    flag = False
                    Exit For
                End If
            Next i

            ' An open slot exists and a code is missing. Code 1 is filled by a pitcher change; any
            ' other code is filled with a bench player or by reusing the slot's current player.
            If relher > 0 And flag = False Then
                reltmp = tmpLineup(relher)
                If needNewPos = 1 Then
                    Call XXAutoPitcherChange(tm, XXAutoFindPitcher(tm, cbp))
                ElseIf reltmp = 0 Then
                    'find a top defender
                    tmp = FindTopDefender(clp, needNewPos.ToString)
                    ' FindTopDefender returns 0 when no bench player fits the code. The call with
                    ' "0" then takes any bench player, and the slot is left unchanged if that also
                    ' returns 0.
                    If tmp <> 0 Then
                        tmpLineup(relher) = tmp : tmpLineup(relher + 10) = needNewPos : tmpQ = -1
                    Else 'no one can play that pos, just choose someone
                        tmp = FindTopDefender(clp, "0")
                        If tmp <> 0 Then tmpLineup(relher) = tmp : tmpLineup(relher + 10) = needNewPos
                    End If
                ElseIf FindPos(reltmp, needNewPos.ToString) > 0 Then
                    'relieving player can play
                    tmpLineup(relher + 10) = needNewPos
                Else 'relieving player can not play the needed position
                    'can someone play needed position and relieving player play empty position
                    For i = 2 To 9
                        ' Tries a trade for codes 2 to 9 only. If this slot's player can play code
                        ' i, and another slot holding i has a player who can play the missing
                        ' code, that slot takes the missing code and this slot takes i.
                        If FindPos(reltmp, i.ToString) > 0 Then
                            tmpQ = i
                            For j = 11 To 20
                                'Can the player playing the needed position play the relieving position?
                                If tmpLineup(j) = tmpQ And j - 10 <> relher AndAlso FindPos(tmpLineup(j - 10), needNewPos.ToString) > 0 Then
                                    bDone = True : tmpLineup(j) = needNewPos : tmpLineup(relher + 10) = tmpQ : Exit For
                                End If
                            Next j
                            If bDone Then Exit For
                        End If
                    Next i
                    ' Without a trade, a bench player who can play the missing code replaces the
                    ' slot's player. Failing that, the current player is kept and given the
                    ' missing code anyway.
                    If Not bDone Then
                        tmp = FindTopDefender(clp, needNewPos.ToString)
                        If tmp <> 0 Then
                            tmpLineup(relher) = tmp : tmpLineup(relher + 10) = needNewPos : bDone = True
                        End If
                        If Not bDone Then
                            tmpLineup(relher) = reltmp : tmpLineup(relher + 10) = needNewPos
                        End If
                    End If
                End If
            ElseIf relher = 0 And flag = False Then
                tmpQ = 0
                ' With no open slot, slot 10 must hold someone FindPos accepts for code 1.
                ' Otherwise the first player in slots 1 to 9 who qualifies is copied into slot 10.
                If FindPos(tmpLineup(10), "1") = 0 Then
                    For i = 1 To 9
                        If FindPos(tmpLineup(i), "1") > 0 Then
                            tmpLineup(10) = tmpLineup(i) : Exit For
                        End If
                    Next i
                End If
                ' This is tried only in the first three passes. relqHr collects the first two
                ' slots among 1 to 9 that share the duplicated code. The missing code goes to the
                ' first of them whose player can play it, or to the first slot if neither can.
                If dupe > 0 And q < 4 Then
                    'Multiple OPS.
                    j = -1
                    For i = 1 To 9
                        If tmpLineup(10 + i) = dupe Then
                            j = j + 1
                            relqHr(j) = i
                        End If
                        If j >= 1 Then Exit For
                    Next i
                    If FindPos(tmpLineup(relqHr(0)), needNewPos.ToString) > 0 Then
                        tmpLineup(relqHr(0) + 10) = needNewPos : tmpQ = -1
                    ElseIf FindPos(tmpLineup(relqHr(1)), needNewPos.ToString) > 0 Then
                        tmpLineup(relqHr(1) + 10) = needNewPos : tmpQ = -1
                    Else
                        tmpLineup(relqHr(0) + 10) = needNewPos : tmpQ = -1
                    End If
                Else
                    'search for anyone that can play the position and set them accordingly
                    tmp = FindTopDefender(clp, needNewPos.ToString)
                    If tmp <> 0 And relher > 0 Then
                        tmpLineup(relher) = tmp : tmpLineup(relher + 10) = needNewPos : tmpQ = -1
                    End If
                End If
                ' When nothing above set tmpQ to -1, the bench is scanned. For each bench player,
                ' tmpQ becomes the first code from 2 to 9 they can play, and the first lineup slot
                ' whose player can play the missing code is switched to that code.
                If tmpQ = 0 Then
                    'see if we can move someone on the bench into lineup spot
                    For i = 1 To 100
                        reltmp = clp(i)
                        If reltmp > 0 Then
                            For j = 2 To 9
                                If FindPos(reltmp, j.ToString) > 0 Then
                                    'see if we can play this postion
                                    tmpQ = j : Exit For
                                End If
                            Next j
                            For j = 1 To 9
                                If FindPos(tmpLineup(j), needNewPos.ToString) > 0 Then
                                    ' Yes - make the move
                                    tmpLineup(j + 10) = needNewPos : If relher > 0 Then tmpLineup(relher + 10) = tmpQ
                                    Exit For
                                End If
                            Next j
                        End If
                    Next i
                End If
            End If

            ' A team is done when no code is missing or after the eleventh pass overall; the loop
            ' exits after the second team.
            If flag Or q > 10 Then
                rel = rel + 1
                If rel > 2 Then Exit Do
            End If
        Loop
    End Sub

    ''' <summary>
    ''' Returns 0 when nothing fits, which XXAutoPitcherChange treats as no change. Candidates
    ''' exclude the starter and must have GS above 0. The first rested one in bullpen order wins; a
    ''' lightly used one is taken only when no rested one exists.
    ''' </summary>
    Public Function XXAutoFindPitcher(ByVal VH As String, ByRef Bullpen() As Short) As Short
        'returns player ID of suggested pitcher to use based on: Bullpen fatigue, time rested and
        'whether that pitcher has started prior. A starter should be used unless others are fatigued.
        Dim starter As Short
        Dim pf(100) As Short
        Dim fat(4) As Short
        Dim p As Short
        Dim p100 As Short
        Dim q As Short
        Dim k As Short
        Dim mypitcher As Xml.XmlElement
        Dim tmp As Short
        Dim Tm As Short
        If VH = "V" Then
            Tm = Visitor
        Else
            Tm = Home
        End If
        ' starter is the ID in the eleventh ROTATION/PITCHER entry; that pitcher is never
        ' returned.
        starter = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/ROTATION/PITCHER[11]").InnerText.Trim)
        ' fat is freshly declared, so its counts start at zero. k stays 0 unless at least one
        ' bullpen pitcher is rested or lightly used, and only then are rotation members checked.
        Call XXCountPitchers(Tm, Bullpen, fat)

        'Get pitch count for each pitcher
        If fat(1) + fat(2) > 0 Then k = 5

        For p = 1 To 100
            tmp = Bullpen(p)
            If tmp <> 0 Then p100 = FindPlayer100(Tm, tmp)
            If p100 <> 0 Then
                'Make sure player is not also a rotation member.
                For q = 1 To k
                    ' A bullpen entry matching one of the first k rotation pitchers is set to 0 in
                    ' the caller's array, so it is skipped here and stays removed after the call.
                    If tmp = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/ROTATION/PITCHER[" & q & "]").InnerText.Trim) Then
                        Bullpen(p) = 0
                    End If
                Next q
            End If

            tmp = Bullpen(p)
            If tmp <> 0 Then p100 = FindPlayer100(Tm, tmp)
            If p100 <> 0 Then

                mypitcher = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/PLAYERS/PLAYER[" & p100 & "]")

                ' Pitch-count fatigue of 0 gives 1. Up to 40% of the player's pitchCountRelief
                ' gives 10, and anything more gives 100; the starter is forced to 100. Example:
                ' pitchCountRelief 30 sets the limit at 12, so 10 pitches give 10 and 15 give 100.
                pf(p) = Val(UpdateFatigue(Tm, tmp, schedCurrentRecord, "pitches"))
                Select Case pf(p)
                    Case 0 : pf(p) = 1
                    Case Is <= Val(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & tmp & "]/PITCH").Attributes("pitchCountRelief").InnerText.Trim) * 0.4 : pf(p) = 10
                    Case Else : pf(p) = 100
                End Select
                If tmp = starter Then pf(p) = 100
            Else
                ' Once p is past 20 and p100 is 0, the rest of the bullpen is not scanned.
                If p > 20 Then Exit For ' speed up
            End If
        Next p

        'Pass 1
        For p = 1 To 100
            ' Pass 1 accepts only pf = 1 and pass 2 only pf = 10, so a pitcher at 100 is never
            ' returned.
            tmp = Bullpen(p)
            If tmp > 0 And tmp <> starter Then
                mypitcher = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & tmp & "]/STATS")
                If Val(mypitcher.Attributes("GS").InnerText.Trim) > 0 Then
                    If pf(p) = 1 Then Return tmp
                End If
            End If
        Next p
        'Pass 2
        For p = 1 To 100
            tmp = Bullpen(p)
            If tmp > 0 And tmp <> starter Then
                mypitcher = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & tmp & "]/STATS")
                If Val(mypitcher.Attributes("GS").InnerText.Trim) > 0 Then
                    If pf(p) = 10 Then Return tmp
                End If
            End If
        Next p

        Return 0

    End Function
    ''' <summary>
    ''' Puts X into every slot from 1 to 10 that holds slot 10's current player and sets each such
    ''' slot's position code to 1. If that player also appears in a batting slot, both entries
    ''' change. X of 0 or below leaves the lineup alone.
    ''' </summary>
    Public Sub XXAutoPitcherChange(ByVal VH As String, ByVal X As Short)
        If X <= 0 Then Exit Sub
        Dim e, b, c As Short
        Dim z As Short
        c = 10
        If VH = "V" Then z = 1 : b = VLineup(c) Else z = 2 : b = HLineup(c)

        c = X

        For e = 1 To 10
            If VH = "V" Then
                If VLineup(e) = b Then VLineup(e) = c : VLineup(e + 10) = 1
            Else
                If HLineup(e) = b Then HLineup(e) = c : HLineup(e + 10) = 1
            End If
        Next e

    End Sub
    ''' <summary>
    ''' Adds to fat rather than resetting it, so the caller must pass zeroed counts; fat(0) is
    ''' overwritten with each pitcher's fatigue value and serves only as scratch. The bucket rule
    ''' matches XXAutoFindPitcher's.
    ''' </summary>
    Public Sub XXCountPitchers(ByVal Tm As Short, ByVal Bullpen() As Short, ByRef fat() As Short)
        'Counts the pitchers in the bullpen by fatigue: fat(1) rested, fat(2) lightly used,
        'fat(3) tired and fat(4) all pitchers counted.
        Dim tmp, p100, x As Short
        Dim tmpX As Boolean = False
        Dim mypitcher As Xml.XmlElement

        For x = 1 To 100
            tmp = Bullpen(x)
            If tmp <> 0 Then
                p100 = FindPlayer100(Tm, tmp)
            Else
                p100 = 0 ' no RP
            End If
            If p100 <> 0 Then

                mypitcher = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/PLAYERS/PLAYER[" & p100 & "]")

                'Calculate pitcher fatigue
                fat(0) = Val(UpdateFatigue(Tm, tmp, schedCurrentRecord, "pitches"))
                fat(4) += 1
                Select Case fat(0)
                    Case 0 : fat(1) += 1
                    Case Is <= Val(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & tmp & "]/PITCH").Attributes("pitchCountRelief").InnerText.Trim) * 0.4 : fat(2) += 1
                    Case Else : fat(3) += 1
                End Select
            Else
                ' An empty bullpen entry past index 20 ends the count.
                If x > 20 Then Exit For
            End If
        Next x

    End Sub
    ''' <summary>
    ''' x is the row cleared in team tm's roster, and p is the player ID handed to AddMan for newTm;
    ''' the code does not compare the two.
    ''' </summary>
    Public Sub RemoveMan(ByVal tm As Short, ByVal x As Short, ByVal p As Short, ByVal newTm As Short)
        Dim p100, currentTm As Short
        Dim tmpFatigue(2) As String
        Dim mypitcher As Xml.XmlElement
        currentTm = TeamCurrentRecord
        mypitcher = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & tm & "]/PLAYERS/PLAYER[" & x & "]")
        p100 = Val(mypitcher.InnerText.Trim)
        ' The three fatigue values are read before the row is zeroed and passed on in the order
        ' AddMan expects in tmpFatigue(0) to (2).
        tmpFatigue(0) = mypitcher.Attributes("fatigue").InnerText.Trim
        tmpFatigue(1) = mypitcher.Attributes("lastplayed").InnerText.Trim
        tmpFatigue(2) = mypitcher.Attributes("sfatigue").InnerText.Trim
        mypitcher.InnerText = "0"
        mypitcher.SetAttribute("retro", "")
        mypitcher.SetAttribute("active", "N")
        mypitcher.SetAttribute("fatigue", "0")
        mypitcher.SetAttribute("lastplayed", "0")
        mypitcher.SetAttribute("sfatigue", "0")
        ' SortRoster runs with TeamCurrentRecord set to tm, and the previous team is restored
        ' right after.
        TeamCurrentRecord = tm
        SortRoster()
        TeamCurrentRecord = currentTm
        AddMan(newTm, p, tmpFatigue)
        ' The save follows AddMan. If newTm's roster is full, AddMan only shows a message, so the
        ' file is saved with the player gone from tm and not added to newTm.
        SaveBBFile(xmlBB, BBFile)
    End Sub
    ''' <summary>
    ''' Clears player p from slots 1 to 9 of lineups 1 to 10 for team tm, zeroing both the ID and
    ''' the pos attribute, then saves the league file.
    ''' </summary>
    Public Sub RemoveManLineup(ByVal tm As Short, ByVal p As Short)
        Dim i, q As Short
        For i = 1 To 10
            For q = 1 To 9
                If p = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & tm & "]/LINEUPS/LINEUP[" & i & "]/SLOT[" & q & "]").InnerText.Trim) Then
                    Dim mybatter As Xml.XmlElement
                    mybatter = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & tm & "]/LINEUPS/LINEUP[" & i & "]/SLOT[" & q & "]")
                    mybatter.InnerText = 0
                    mybatter.SetAttribute("pos", 0)
                End If
            Next q
        Next i
        SaveBBFile(xmlBB, BBFile)
    End Sub
    ''' <summary>
    ''' Writes player p into the first roster row of team tm whose value is 0, together with the
    ''' carried fatigue values. p = 0 does nothing.
    ''' </summary>
    Public Sub AddMan(ByVal tm As Short, ByVal p As Short, ByVal tmpFatigue() As String)
        Dim first As Short
        Dim mystat As Xml.XmlElement
        Dim Currentteam, cSlot As Short
        Dim retro As String
        Currentteam = TeamCurrentRecord

        If p = 0 Then Exit Sub

        For first = 1 To 100
            If Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & tm & "]/PLAYERS/PLAYER[" & first & "]").InnerText.Trim) = 0 Then Exit For
        Next first

        ' The search leaves first at 101 when all 100 rows are taken, which triggers the message.
        cSlot = first
        If cSlot = 0 Or cSlot = 101 Then
            MsgBox("Roster already contains 100 players.")
            Exit Sub
        End If
        ' The retro attribute is copied from the player's PLAYERDATA entry to the roster row,
        ' status1 becomes N, and the STATS entry takes the team's initials.
        mystat = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]")
        retro = mystat.Attributes("retro").InnerText.Trim
        mystat.SetAttribute("status1", "N")
        mystat = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & p & "]")
        mystat.SetAttribute("team", TeamInitials(tm))
        mystat = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & tm & "]/PLAYERS/PLAYER[" & cSlot & "]")
        mystat.InnerText = p
        mystat.SetAttribute("retro", retro)
        mystat.SetAttribute("active", "Y")
        mystat.SetAttribute("fatigue", tmpFatigue(0))
        mystat.SetAttribute("lastplayed", tmpFatigue(1))
        mystat.SetAttribute("sfatigue", tmpFatigue(2))
        ' Sets TeamCurrentRecord to tm around SortRoster and restores it afterwards, as RemoveMan
        ' does.
        TeamCurrentRecord = tm
        SortRoster()
        TeamCurrentRecord = Currentteam
    End Sub
End Module
