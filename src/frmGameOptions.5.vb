' Prepares both sides of a game from the league XML held in xmlBB. Each side has a roster row in
' ListRosters: row 1 for Visitor, row 2 for Home. CheckEligible fills a row with active, healthy
' players and lists unavailable ones in that side's medical box. CheckEligibleSched and CheckCount
' read the row afterwards. CheckEligibleSched reconciles a scheduled lineup with the first Dressed
' roster entries, moving players between teams and swapping "active" flags, then compacts the row
' and saves the file. CheckCount tallies the row by main position, and ValidateLineup checks a
' lineup array before play.
Option Strict Off

Imports System.Xml
Partial Public Class frmGameOptions
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds ListRosters row VH from the team's PLAYERS list (VH 1 is the visitor, anything else
    ''' the home side). Players are packed from index 1 with no gaps, in list order, and the medical
    ''' box is rewritten from scratch.
    ''' </summary>
    Public Sub CheckEligible(ByVal VH As Short)

        Dim ActiveStat As String = ""
        Dim idnum As Short
        Dim Status As String
        Dim Player As Short
        Dim PlayersActive As Short = 0
        Dim Team As Short = 0
        Dim XMLCurrentToday As XmlElement
        Dim tb As TextBox

        Status = ""

        XMLCurrentToday = xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & SchedCurrentRecord & "]/GAME[" & SchedCurrentGame & "]")

        If VH = 1 Then
            Team = Visitor
            tb = txtMedicalV
        Else
            Team = Home
            tb = txtMedicalH
        End If

        tb.Clear()

        PlayersActive = 0

        ' Zero all 100 entries first so a shorter roster leaves no ids from an earlier call
        ' behind.
        For Player = 1 To 100
            ListRosters(VH, Player) = 0
        Next

        For Player = 1 To 100

            idnum = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Team & "]/PLAYERS/PLAYER[" & Player & "]").InnerText.Trim)
            ' A PLAYER node without an "active" attribute throws here, and zeroing idnum makes the
            ' loop skip that entry.
            Try
                ActiveStat = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Team & "]/PLAYERS/PLAYER[" & Player & "]").Attributes("active").InnerText.Trim
            Catch ex As Exception
                idnum = 0
            End Try

            If idnum <> 0 Then

                XMLCurrentToday = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & idnum & "]")
                ' Only players whose status1 is "N" and whose active flag is "Y" are added.
                ' PlayersActive is both the count and the next free index.
                If XMLCurrentToday.GetAttribute("status1").Trim = "N" And ActiveStat = "Y" Then
                    PlayersActive += 1
                    ListRosters(VH, PlayersActive) = idnum
                End If
                ' Active players with any other status are left off the roster and reported
                ' instead.
                If XMLCurrentToday.GetAttribute("status1").Trim <> "N" And ActiveStat = "Y" Then
                    Status = XMLCurrentToday.GetAttribute("status1")
                    ' The first letter picks the wording, for example "G3" becomes " for 3 more
                    ' games" and "S" becomes " for the season". Any other code is printed as
                    ' stored.
                    Select Case Mid(Status, 1, 1)
                        Case "S" 'season ending injury

                            Status = " for the season"

                        Case "G" 'scheduled to be out a number of games

                            Status = " for " & Mid(Status, 2) & " more games"

                    End Select
                    tb.Text = tb.Text & ExtractFirstName(idnum) & " " & ExtractLastName(idnum) & " out " & Status & vbNewLine

                End If

            End If

        Next

    End Sub
    ''' <summary>
    ''' Checks lineup lnup for team tm against the first Dressed entries of its ListRosters row.
    ''' Slots 1 to 10 hold player ids, and slot i+10 holds the position for slot i. Changes go to
    ''' the XML "active" flags, to lnup and to the roster row, and every change is logged in the
    ''' medical box. Lineup slots may be zeroed when no fix is found.
    ''' </summary>
    Private Sub CheckEligibleSched(ByVal tm As Short, ByVal lnup() As Short)

        Dim x As Short
        Dim XMLCurrentToday As XmlElement
        Dim found As Boolean = False
        Dim inlineup As Boolean = False
        Dim Ballpark As String = ""
        Dim i As Short
        Dim tmpstatus As String = ""
        Dim ID1 As Short = 0
        Dim slot As Short
        Dim pos As Short
        Dim checkid As Short
        Dim lastone As Short
        Dim ZZZCount As Short
        Dim tbmed As TextBox
        Dim rost As Short = 0

        XMLCurrentToday = xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & SchedCurrentRecord & "]/GAME[" & SchedCurrentGame & "]")

        If tm = Visitor Then
            rost = 1
            tbmed = txtMedicalV
        Else
            rost = 2
            tbmed = txtMedicalH
        End If

#Region "Check lineup valid"

        ' Works on a local copy so swaps can be tried before the row is rewritten at the end.
        Dim listroster(Dressed) As Short
        Dim listcount(Dressed) As Short

        For i = 1 To Dressed
            listroster(i) = ListRosters(rost, i)
        Next

        For i = 1 To Dressed
            listcount(i) = stuff.ExtractStatsUseage(listroster(i))
        Next

        ' Sorts only indices 1 to Dressed by usage ascending, with ids following their counts. The
        ' later searches take the first match, so the least-used eligible player is the one
        ' swapped out.
        System.Array.Sort(listcount, listroster, 1, CInt(Dressed))

        ' First pass handles lineup players not on team tm: a zero lookup result means they belong
        ' elsewhere.
        For i = 1 To 10
            If FindPlayer100(tm, lnup(i)) = 0 Then
                ' Scans other team numbers up to 80 and moves the player from the first team that
                ' holds him to tm. If that team is playing in this game, his entry is also cleared
                ' from its roster row.
                For x = 1 To 80
                    If x <> tm Then
                        checkid = stuff.FindPlayer100(x, lnup(i))
                        lastone = lnup(i)
                        If checkid > 0 Then
                            stuff.RemoveMan(x, checkid, lastone, tm)
                            stuff.RemoveManLineup(x, lastone)
                            Select Case x
                                Case Visitor
                                    For ID1 = 1 To Dressed
                                        If ListRosters(1, ID1) = lastone Then
                                            ListRosters(1, ID1) = 0
                                        End If
                                    Next
                                    'visitor is in game so update the lists
                                Case Home
                                    For ID1 = 1 To Dressed
                                        If ListRosters(2, ID1) = lastone Then
                                            ListRosters(2, ID1) = 0
                                        End If
                                    Next
                                    'home is in game so update the lists
                            End Select
                            tbmed.Text = tbmed.Text & ExtractFirstName(lastone) & " " & ExtractLastName(lastone) & " transferred to roster " & tmpstatus & vbNewLine
                            Exit For
                        End If
                    End If
                Next

                ' pos is the position the moved player fills in this lineup slot.
                ID1 = 0
                pos = lnup(i + 10)

                For x = 1 To Dressed
                    ' A candidate is any dressed player other than the moved one who is rated at
                    ' pos. For position code 10, any player without a position 1 rating qualifies.
                    If listroster(x) <> lastone And (FindPos(listroster(x), pos.ToString) > 0 Or (pos = 10 And FindPos(listroster(x), "1") = 0)) Then
                        inlineup = False
                        For slot = 1 To 10
                            If lnup(slot) = listroster(x) Then
                                inlineup = True
                            End If
                        Next
                        ' Only a player not already batting may give up his place. The moved
                        ' player becomes active, the candidate inactive, and the moved player
                        ' takes his roster spot.
                        If inlineup = False Then
                            XMLCurrentToday = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & tm & "]/PLAYERS/PLAYER[" & stuff.FindPlayer100(tm, lastone) & "]")
                            XMLCurrentToday.SetAttribute("active", "Y")
                            tbmed.Text = tbmed.Text & ExtractFirstName(lastone) & " " & ExtractLastName(lastone) & " made active for today's game " & tmpstatus & vbNewLine
                            XMLCurrentToday = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & tm & "]/PLAYERS/PLAYER[" & stuff.FindPlayer100(tm, listroster(x)) & "]")
                            XMLCurrentToday.SetAttribute("active", "N")
                            tbmed.Text = tbmed.Text & ExtractFirstName(listroster(x)) & " " & ExtractLastName(listroster(x)) & " made inactive for today's game " & tmpstatus & vbNewLine
                            listroster(x) = lastone
                            'now put on inactive roster
                            Exit For
                        End If

                    End If

                Next

            End If

        Next

        ' Second pass checks that every lineup player is now among the dressed players. lastone is
        ' -1 when found, else the missing id; a zero id matches an empty roster entry and is
        ' skipped.
        For i = 1 To 10

            lastone = 0
            For x = 1 To Dressed
                If lnup(i) = listroster(x) Then
                    lastone = -1
                    Exit For
                End If

            Next

            If lastone = 0 Then

                lastone = lnup(i)
                pos = lnup(i + 10)
                found = False

            End If

            ' A missing healthy player (status1 "N") is swapped in as above. Injured ones are
            ' simply dropped from the lineup.
            If lastone > 0 And pos <> 0 Then

                'find replacement player on roster
                'this could cause a problem as it always takes the first match

                If xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & lastone & "]").Attributes("status1").InnerText.Trim = "N" Then
                    For x = 1 To Val(Dressed)
                        If listroster(x) <> lastone And (FindPos(listroster(x), pos.ToString) > 0 Or (pos = 10 And FindPos(listroster(x), "1") = 0)) Then
                            inlineup = False
                            For slot = 1 To 10
                                If lnup(slot) = listroster(x) Then
                                    inlineup = True
                                End If
                            Next
                            If inlineup = False Then
                                XMLCurrentToday = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & tm & "]/PLAYERS/PLAYER[" & stuff.FindPlayer100(tm, lastone) & "]")
                                XMLCurrentToday.SetAttribute("active", "Y")
                                tbmed.Text = tbmed.Text & ExtractFirstName(lastone) & " " & ExtractLastName(lastone) & " made active for today's game " & tmpstatus & vbNewLine
                                XMLCurrentToday = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & tm & "]/PLAYERS/PLAYER[" & stuff.FindPlayer100(tm, listroster(x)) & "]")
                                XMLCurrentToday.SetAttribute("active", "N")
                                tbmed.Text = tbmed.Text & ExtractFirstName(listroster(x)) & " " & ExtractLastName(listroster(x)) & " made inactive for today's game " & tmpstatus & vbNewLine
                                listroster(x) = lastone
                                found = True
                                'now put on inactive roster
                                Exit For
                            End If

                        End If

                    Next

                    ' Fallback when no one at the slot's position is free: trade places with any
                    ' unused player rated at neither position 1 nor 2.
                    If found = False Then

                        For x = 1 To Val(Dressed)
                            If listroster(x) <> lastone And FindPos(listroster(x), "1") = 0 And FindPos(listroster(x), "2") = 0 Then
                                inlineup = False
                                For slot = 1 To 10
                                    If lnup(slot) = listroster(x) Then
                                        inlineup = True
                                    End If
                                Next
                                If inlineup = False Then
                                    XMLCurrentToday = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & tm & "]/PLAYERS/PLAYER[" & stuff.FindPlayer100(tm, lastone) & "]")
                                    XMLCurrentToday.SetAttribute("active", "Y")
                                    tbmed.Text = tbmed.Text & ExtractFirstName(lastone) & " " & ExtractLastName(lastone) & " made active for today's game " & tmpstatus & vbNewLine
                                    XMLCurrentToday = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & tm & "]/PLAYERS/PLAYER[" & stuff.FindPlayer100(tm, listroster(x)) & "]")
                                    XMLCurrentToday.SetAttribute("active", "N")
                                    tbmed.Text = tbmed.Text & ExtractFirstName(listroster(x)) & " " & ExtractLastName(listroster(x)) & " made inactive for today's game " & tmpstatus & vbNewLine
                                    listroster(x) = lastone
                                    found = True
                                    'now put on inactive roster
                                    Exit For
                                End If

                            End If

                        Next

                    End If

                    ' With no one to swap, clear both the player slot and its position so
                    ' ValidateLineup reports the gap.
                    If found = False Then

                        For slot = 1 To 10

                            If lnup(slot) = lastone Then
                                lnup(slot) = 0
                                lnup(slot + 10) = 0
                                Exit For

                            End If

                        Next

                    End If

                Else

                    For slot = 1 To 10

                        If lnup(slot) = lastone Then
                            lnup(slot) = 0
                            lnup(slot + 10) = 0
                            Exit For

                        End If

                    Next

                End If

            End If

        Next

#End Region


#Region "Check transfers"

        ' Lists team members who are left out of the dressed roster and carry a status other than
        ' "N" or "ZZZ". The heading is written once, before the first such player; "ZZZ" entries
        ' are only counted.
        For i = 1 To 100
            lastone = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & tm & "]/PLAYERS/PLAYER[" & i & "]").InnerText.Trim)
            If lastone <> 0 Then
                inlineup = False
                For x = 1 To Dressed
                    If lastone = listroster(x) Then
                        inlineup = True
                        Exit For
                    End If

                Next
                If inlineup = False Then 'player not on active roster checking for valid status
                    tmpstatus = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & lastone & "]").Attributes("status1").InnerText.Trim
                    If tmpstatus <> "N" And tmpstatus <> "ZZZ" Then 'player is listed as injured with transfer slot having active on OP roster
                        'this is someone left off inactive roster than shows on op rosters
                        ID1 += 1
                        If ID1 = 1 Then
                            tbmed.Text = tbmed.Text & "---Not on active roster---" & vbNewLine
                        End If
                        Select Case Mid(tmpstatus, 1, 1)
                            Case "S" 'season ending injury
                                tmpstatus = " for the season"
                            Case "G" 'scheduled to be out a number of games
                                tmpstatus = " for " & Mid(tmpstatus, 2) & " more games"
                        End Select
                        tbmed.Text = tbmed.Text & ExtractFirstName(lastone) & " " & ExtractLastName(lastone) & " out " & tmpstatus & vbNewLine
                        'now put message in text box
                    ElseIf tmpstatus = "ZZZ" Then
                        ZZZCount += 1
                    End If
                End If

            End If

        Next
#End Region

#Region "sort lines and save team"

        ' Sorts the whole array by id, index 0 included. Index 0 starts at zero and ids are
        ' positive, so a zero lands there and no id is pushed out of 1 to Dressed. For example
        ' {0,12,0,5} becomes {0,0,5,12}.
        Array.Sort(listroster)
        pos = 0

        ' Copies the nonzero ids back packed from index 1, then zeroes the rest up to Dressed.
        For i = 1 To Dressed
            If listroster(i) <> 0 Then
                pos += 1
                ListRosters(rost, pos) = listroster(i)
            End If
        Next

        For i = pos + 1 To Dressed
            ListRosters(rost, i) = 0
        Next

        ' Writes xmlBB to disk so the transfers and active-flag changes persist.
        stuff.SaveBBFile(xmlBB, BBFile)

#End Region

    End Sub
    ''' <summary>
    ''' Counts ListRosters row VH by each player's main position into PlayerCount(VH, 0 to 4): 0
    ''' total, 1 pitchers, 2 catchers, 3 infield, 4 outfield. It then shows the counts on that
    ''' side's labels.
    ''' </summary>
    Private Sub CheckCount(ByVal VH As Short)

        Dim X As Short
        Dim XX As Short
        Dim ID1 As Short
        Dim position(9) As Short
        Dim pos As Short

        For X = 0 To 4
            PlayerCount(VH, X) = 0
        Next

        If VH = 1 Then
            ID1 = Visitor
        Else
            ID1 = Home
        End If

        For X = 1 To 100
            XX = ListRosters(VH, X)
            If XX <> 0 Then
                ' Reset per player, because the sums below add into position(3) and position(7).
                Array.Clear(position, 0, 10)
                For pos = 1 To 9
                    If stuff.FindPos(XX, pos) > 0 Then
                        ' Reads field 12 of the tilde-separated POS entry, and only for positions
                        ' the player is rated at.
                        position(pos) = stuff.TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & XX & "]/FIELD/POS[" & pos & "]").InnerText.Trim, 12, 1)
                    End If

                    ' The order matters: position(3) is set on pass 3 before passes 4 to 6 add to
                    ' it, and position(7) before 8 and 9. This gives infield and outfield totals.
                    If pos = 4 Or pos = 5 Or pos = 6 Then position(3) += position(pos)
                    If pos = 8 Or pos = 9 Then position(7) += position(pos)

                Next

                ' Pitcher needs more than all fielding combined. Catcher or infield must strictly
                ' beat the other two groups, and ties fall to outfield. Example: C=10, IF=10, OF=0
                ' counts as outfield.
                If position(1) > position(2) + position(3) + position(7) Then
                    PlayerCount(VH, 0) += 1
                    PlayerCount(VH, 1) += 1
                ElseIf position(2) > position(3) And position(2) > position(7) Then ' catcher is the most used position
                    PlayerCount(VH, 0) += 1
                    PlayerCount(VH, 2) += 1
                ElseIf position(3) > position(2) And position(3) > position(7) Then 'infield is the most used position
                    PlayerCount(VH, 0) += 1
                    PlayerCount(VH, 3) += 1
                Else ' if all else fails put in outfield
                    PlayerCount(VH, 0) += 1
                    PlayerCount(VH, 4) += 1
                End If
            End If
        Next

        If VH = 1 Then
            lblVCountPitchers.Text = PlayerCount(VH, 1).ToString
            lblVCountCatchers.Text = PlayerCount(VH, 2).ToString
            lblVCountIF.Text = PlayerCount(VH, 3).ToString
            lblVCountOF.Text = PlayerCount(VH, 4).ToString
            lblVCountTotal.Text = PlayerCount(VH, 0).ToString
            ' Red flags a roster larger than the Dressed limit.
            If PlayerCount(VH, 0) > Dressed Then
                lblVCountTotal.BackColor = Color.Red
            Else
                lblVCountTotal.BackColor = Color.White
            End If
        Else
            lblHCountPitchers.Text = PlayerCount(VH, 1).ToString
            lblHCountCatchers.Text = PlayerCount(VH, 2).ToString
            lblHCountIF.Text = PlayerCount(VH, 3).ToString
            lblHCountOF.Text = PlayerCount(VH, 4).ToString
            lblHCountTotal.Text = PlayerCount(VH, 0).ToString
            If PlayerCount(VH, 0) > Dressed Then
                lblHCountTotal.BackColor = Color.Red
            Else
                lblHCountTotal.BackColor = Color.White
            End If
        End If

    End Sub
    ''' <summary>
    ''' Returns True when the lineup is invalid and writes the reason to txtMessage. It returns
    ''' False and clears the message when the lineup passes. Only the first problem found is
    ''' reported.
    ''' </summary>
    Private Function ValidateLineup(ByVal VH As Short, ByVal Lineup() As Short) As Boolean

        Dim A As Short
        Dim B As Short
        Dim tmp As Short
        Dim Field(10) As Boolean
        Dim RosterName As String

        If VH = 1 Then
            RosterName = lblVisitor.Text.Trim
        Else
            RosterName = lblHome.Text.Trim
        End If

        ' Compares every pair of batting slots, for example the same id in slots 3 and 7 gives
        ' "Slots 3 and 7". Zeros are excluded here and caught by the next check.
        For A = 1 To 9
            tmp = Lineup(A)
            For B = 1 To 9
                If Lineup(B) = tmp And B <> A And tmp <> 0 Then
                    txtMessage.Text = "Slots " & A.ToString & " and " & B.ToString & " have the same player for " & RosterName & ".  Please address and try again."
                    Return True
                End If
            Next
        Next

        For A = 1 To 9
            If Lineup(A) = 0 Then
                txtMessage.Text = "Slot " & A.ToString & " on " & RosterName & " is empty.  Please address and try again."
                Return True
            End If
        Next

        ' Indices 11 to 19 are positions for batting slots 1 to 9, so messages subtract 10.
        For A = 11 To 19
            tmp = Lineup(A)
            For B = 11 To 19
                If Lineup(B) = tmp And B <> A And tmp <> 0 Then
                    txtMessage.Text = "Slots " & (A - 10).ToString & " and " & (B - 10).ToString & " have two players in the same position for " & RosterName & ".  Please address and try again."
                    Return True
                End If
            Next
        Next

        For A = 11 To 19
            If Lineup(A) = 0 Then
                txtMessage.Text = "Slot " & (A - 10).ToString & " on " & RosterName & " has no fielding position.  Please address and try again."
                Return True
            End If
        Next

        ' Marks which position codes 1 to 10 are covered, and values outside that range are
        ' ignored.
        For A = 11 To 19
            If Lineup(A) >= 1 And Lineup(A) <= 10 Then
                Field(Lineup(A)) = True
            End If
        Next
        ' With a DH batting, the pitcher in slot 10 covers P.
        If Field(10) Then Field(1) = True

        ' Each of positions 1 to 9 must be covered by some batting slot.
        For A = 1 To 9
            If Field(A) = False Then
                txtMessage.Text = RosterName & " is missing " & PosByNum(A) & ".  Please address and try again."
                Return True
            End If
        Next

        ' When EditLineup is False, slot 10 must name a pitcher.
        If EditLineup = False Then
            If Lineup(10) = 0 Then
                txtMessage.Text = RosterName & " does not have a pitcher.  Please address and try again."
                Return True
            End If
            ' Without the DH, that pitcher's id must also appear among batting slots 1 to 9.
            If chkUseDH.Checked = False Then 'optional lineup forces pitcher to bat
                tmp = 0
                For A = 1 To 9
                    If Lineup(A) = Lineup(10) Then
                        tmp = A
                    End If
                Next
                If tmp = 0 Then
                    txtMessage.Text = RosterName & " does not have their pitcher announced in the batting lineup."
                    Return True
                End If
            End If
        End If

        txtMessage.Clear()
        ValidateLineup = False
    End Function

End Class
