' Builds the selected team's roster display from the league XML in xmlBB, tallies active players
' by main position, auto-selects players to reach position targets, and runs the scrolling,
' colour-coded player list. ShowTeam fills the checkable List2 and the parallel stats list
' ListBox2 for TeamCurrentRecord, storing player numbers in RosterNums and active flags in
' ActiveRoster, then calls CheckCount. CheckCount and CheckSuggest read List2 check marks, while
' CheckCountAuto and CheckSuggestAuto read ActiveRoster, so RosterNums and ActiveRoster must
' already be filled by ShowTeam. PlayerCount slots are 0 total, 1 position 1, 2 position 2, 3
' positions 3–6 and 4 positions 7–9.
Imports System.Xml

Partial Public Class frmDraft
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' typ picks the filter: 0 shows every player, 1 or 2 only those with that position, 3 those
    ''' whose summed counts for positions 3–6 exceed those for 7–9, and 7 the reverse; any other
    ''' value names no one.
    ''' </summary>
    Private Sub ShowTeam(ByVal typ As Short)
        Dim Blanks, i, j, q, Spaces, TR, FG, Dup, CatcherCount, FieldCount As Short
        Dim fgcolor, bgcolor As Integer
        Dim pn As XmlElement
        Dim s1, s2, s3, sline As String
        Dim list1name As String = ""
        Dim pindex As Short
        Dim use As Boolean
        Dim Decision As String

        Dim PlayerStats As String = ""
        Dim strline As String = ""
        strline = ""
        s2 = ""
        s3 = ""
        Dim LastTopIndex As Short
        ' Saved before the lists are cleared and restored at the end, so rebuilding keeps the
        ' user's scroll position.
        LastTopIndex = CType(List2.TopIndex, Short)
        Decision = ""

        ' Reset here and recounted in the loop from each slot's active attribute, whatever the
        ' filter.
        ActiveTotal = 0
        ' A record below 1 means no team is selected, so the method returns before touching any
        ' control.
        If TeamCurrentRecord < 1 Then Exit Sub

        ' Colours are stored as Win32 integers (COLORREF, blue in the high byte), which is why
        ' ColorTranslator.FromWin32 converts them below.
        fgcolor = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/FGKOLOR").InnerText.Trim)
        bgcolor = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/BGKOLOR").InnerText.Trim)

        lblCurrentTeam.BackColor = ColorTranslator.FromWin32(bgcolor)
        lblCurrentTeam.ForeColor = ColorTranslator.FromWin32(fgcolor)
        lblTeam.BackColor = ColorTranslator.FromWin32(bgcolor)
        lblTeam.ForeColor = ColorTranslator.FromWin32(fgcolor)
        lblTeam.Text = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/TEAMNAME").InnerText.Trim
        ' A blank team name exits before the lists are cleared, so they keep their previous
        ' contents.
        If lblTeam.Text.Trim = "" Then Exit Sub
        lblCurrentTeam.Text = lblTeam.Text

        List2.BeginUpdate()
        ListBox2.BeginUpdate()

        List2.Items.Clear()
        ListBox2.Items.Clear()
        ' Clears slots 0–99; slot 100 is still overwritten because the loop assigns every slot
        ' from 1 to 100.
        Array.Clear(RosterNums, 0, 100)

        For Blanks = 1 To 100

            use = False
            ActiveRoster(Blanks) = "N"
            ' Blanks is the 1-based roster slot used as the XPath position; an empty slot gives
            ' Val 0, so q = 0 and the slot adds no row to either list.
            q = CType(Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/PLAYERS/PLAYER[" & Blanks & "]").InnerText.Trim), Short)
            RosterNums(Blanks) = q
            If q <> 0 Then

                ' Reset for each player because cases 3 and 7 add up counts across several
                ' positions.
                CatcherCount = 0
                FieldCount = 0

                Select Case typ                             'type of list to create 
                    Case 0
                        use = True
                    Case 1
                        i = FindPos(q, "1")
                        If i > 0 Then use = True
                    Case 2
                        i = FindPos(q, "2")
                        If i > 0 Then use = True
                    Case 3

                        For j = 3 To 6
                            i = FindPos(q, j.ToString)
                            If i > 0 Then
                                ' TildaParser(..., 12, 1) yields the per-position count that the
                                ' stats line later labels G-; for example 40 at position 3 against
                                ' 25 at position 7 puts the player in filter 3 and not 7, and a
                                ' tie puts him in neither.
                                FieldCount += Val(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & q & "]/FIELD/POS[" & j & "]").InnerText.Trim, 12, 1))
                            End If
                        Next
                        For j = 7 To 9
                            i = FindPos(q, j.ToString)
                            If i > 0 Then
                                CatcherCount += Val(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & q & "]/FIELD/POS[" & j & "]").InnerText.Trim, 12, 1))
                            End If
                        Next

                        If FieldCount > CatcherCount Then use = True

                    Case 7
                        For j = 3 To 6
                            i = FindPos(q, j.ToString)
                            If i > 0 Then
                                FieldCount += Val(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & q & "]/FIELD/POS[" & j & "]").InnerText.Trim, 12, 1))
                            End If
                        Next
                        For j = 7 To 9
                            i = FindPos(q, j.ToString)
                            If i > 0 Then
                                CatcherCount += Val(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & q & "]/FIELD/POS[" & j & "]").InnerText.Trim, 12, 1))
                            End If
                        Next
                        If CatcherCount > FieldCount Then use = True
                End Select

                ' Str adds a leading space to positive numbers, so slot 5 becomes " 5  " and slot
                ' 12 " 12 "; this text is replaced below whenever the player passes the filter.
                If Blanks < 10 Then
                    Decision = Str(Blanks) & "  "
                Else
                    Decision = Str(Blanks) & " "
                End If

                If use = True Then
                    Decision = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & q & "]").Attributes("last").InnerText.Trim & ", " & xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & q & "]").Attributes("first").InnerText.Trim

                    ' Truncating to 19 and padding to 20 characters lines up the position columns;
                    ' an 11-character name gets 9 spaces.
                    If Len(Decision) > 19 Then Decision = Mid(Decision, 1, 19)
                    Decision &= Space(20 - Len(Decision))
                    ' Copied before the position tags are appended, so the stats list starts with
                    ' the padded name alone.
                    list1name = Decision

                    ' FindPos returns a positive value when the player has that position, and the
                    ' value is shown after the abbreviation, for example "P-1 ".
                    For i = 1 To 9
                        pindex = FindPos(q, i.ToString)
                        If pindex > 0 Then
                            Decision &= PosByNum(i) & "-" & pindex.ToString & " "
                        End If
                    Next
                    ' Players listed at position 1 get pitching stats; everyone else gets batting
                    ' stats plus a second line of per-position counts.
                    If FindPos(q, "1") > 0 Then
                        pn = CType(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & q & "]/STATS"), XmlElement)
                        list1name &= "G-" & pn.Attributes("G").InnerText.Trim & " "
                        list1name &= "GS-" & pn.Attributes("GS").InnerText.Trim & " "
                        list1name &= "ERA-" & pn.Attributes("ERA").InnerText.Trim & " "
                        list1name &= "W-" & pn.Attributes("W").InnerText.Trim & " "
                        list1name &= "L-" & pn.Attributes("L").InnerText.Trim & " "
                        list1name &= "Sv-" & pn.Attributes("SV").InnerText.Trim & " "
                    Else
                        pn = CType(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & q & "]/STATS"), XmlElement)
                        list1name &= "G-" & pn.Attributes("G").InnerText.Trim & " "
                        list1name &= "AVG-" & pn.Attributes("AVG").InnerText.Trim & " "
                        list1name &= "DO-" & pn.Attributes("DO").InnerText.Trim & " "
                        list1name &= "TR-" & pn.Attributes("TR").InnerText.Trim & " "
                        list1name &= "HR-" & pn.Attributes("HR").InnerText.Trim & " "
                        list1name &= "RBI-" & pn.Attributes("RBI").InnerText.Trim & " "
                        ' The line break and 20 spaces start the position counts under the stats
                        ' column, past the padded name.
                        list1name &= "SB-" & pn.Attributes("SB").InnerText.Trim & " " & vbCrLf & Space(20)
                        For pindex = 2 To 9
                            If FindPos(q, pindex.ToString) > 0 Then
                                list1name &= PosByNum(pindex) & "-" & FindPos(q, pindex.ToString) & " (G-" & TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & q & "]/FIELD/POS[" & pindex & "]").InnerText.Trim, 12, 1) & ")" & "  "
                            End If
                        Next
                    End If


                Else
                    ' Filtered-out players still get a row, with empty text, so List2 keeps one
                    ' row per occupied slot.
                    Decision = ""
                    list1name = ""

                End If

                ' The row index is the slot minus one, which is how CheckCount and CheckSuggest
                ' map check marks back to slots.
                List2.Items.Insert(Blanks - 1, Decision)
                ' Hidden rows are checked too when the active attribute is "Y", so ActiveTotal and
                ' ActiveRoster cover every active player.
                If xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/PLAYERS/PLAYER[" & Blanks & "]").Attributes("active").InnerText.Trim = "Y" Then
                    List2.SetItemChecked(Blanks - 1, True)
                    ActiveTotal += 1
                    ActiveRoster(Blanks) = "Y"
                End If
                ListBox2.Items.Add(list1name)

            End If
        Next Blanks

        ' Recounts positions from the check marks just set; UpdateActiveRoster is called only when
        ' no player on the team is active.
        CheckCount(TeamCurrentRecord)
        If ActiveTotal = 0 Then UpdateActiveRoster(TeamCurrentRecord)

        txtTeamInitials.Text = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/TEAMINITIALS").InnerText.Trim
        List2.TopIndex = CType(LastTopIndex, Integer)
        List2.EndUpdate()
        ListBox2.EndUpdate()

    End Sub
    ''' <summary>
    ''' Counts checked players in List2 by each player's main position, rewriting ActiveRoster from
    ''' the checks as it goes.
    ''' </summary>
    Private Sub CheckCount(ByVal Tm As Short)
        Dim wcounts(9) As Short
        Dim Blanks, q, i, y, High, HighNum As Short

        For Blanks = 0 To 4
            PlayerCount(Blanks) = 0
        Next

        For Blanks = 1 To List2.Items.Count
            ActiveRoster(Blanks) = "N"
            If List2.GetItemChecked(Blanks - 1) Then
                ActiveRoster(Blanks) = "Y"
                q = CType(Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/PLAYERS/PLAYER[" & Blanks & "]").InnerText.Trim), Short)
                If q <> 0 Then
                    For i = 1 To 9
                        wcounts(i) = 0
                        y = FindPos(q, i.ToString)
                        If y > 0 Then wcounts(i) = CType(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & q & "]/FIELD/POS[" & i & "]").InnerText.Trim, 12, 1), Short)
                    Next
                    ' The strict > keeps the lowest position number on ties, so counts of 10 at
                    ' positions 2 and 5 make position 2 the main one; a player with all counts
                    ' zero keeps HighNum 0 and falls into Case Else.
                    High = 0 : HighNum = 0
                    For i = 1 To 9
                        If wcounts(i) > High Then
                            High = wcounts(i)
                            HighNum = i
                        End If
                    Next

                    Select Case HighNum
                        Case 1
                            PlayerCount(0) += 1
                            PlayerCount(1) += 1
                        Case 2
                            PlayerCount(0) += 1
                            PlayerCount(2) += 1
                        Case 3 To 6
                            PlayerCount(0) += 1
                            PlayerCount(3) += 1
                        Case Else
                            PlayerCount(0) += 1
                            PlayerCount(4) += 1
                    End Select
                End If
            End If
        Next
        lblVCountPitchers.Text = PlayerCount(1).ToString
        lblVCountCatchers.Text = PlayerCount(2).ToString
        lblVCountIF.Text = PlayerCount(3).ToString
        lblVCountOF.Text = PlayerCount(4).ToString
        lblVCountTotal.Text = PlayerCount(0).ToString
        ' Replaces the notes text, whereas CheckCountAuto appends to it.
        If PlayerCount(0) > Dressed Then txtNotes.Text = "Team exceeds roster limit of " & Dressed.ToString.Trim & "." & vbCrLf
    End Sub


    ''' <summary>
    ''' Same tally as CheckCount, but taken from ActiveRoster flags over all 100 slots instead of
    ''' List2 check marks.
    ''' </summary>
    Private Sub CheckCountAuto(ByVal Tm As Short)
        Dim wcounts(9) As Short
        Dim q, i, y, High, HighNum As Short

        For q = 0 To 4
            PlayerCount(q) = 0
        Next

        For q = 1 To 100
            If ActiveRoster(q) = "Y" Then
                y = CType(Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/PLAYERS/PLAYER[" & q & "]").InnerText.Trim), Short)
                If y <> 0 Then
                    For i = 1 To 9
                        wcounts(i) = 0
                        Dim j As Short = FindPos(y, i.ToString)
                        If j > 0 Then wcounts(i) = CType(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & y & "]/FIELD/POS[" & i & "]").InnerText.Trim, 12, 1), Short)
                    Next
                    High = 0 : HighNum = 0
                    For i = 1 To 9

                        If wcounts(i) > High Then
                            High = wcounts(i)
                            HighNum = i
                        End If
                    Next

                    Select Case HighNum
                        Case 1
                            PlayerCount(0) += 1
                            PlayerCount(1) += 1
                            ' Continue For only moves on to the next slot, which the loop would do
                            ' anyway after End Select.
                            Continue For
                        Case 2
                            PlayerCount(0) += 1
                            PlayerCount(2) += 1
                            Continue For
                        Case 3, 4, 5, 6
                            PlayerCount(0) += 1
                            PlayerCount(3) += 1
                            Continue For
                        Case Else
                            PlayerCount(0) += 1
                            PlayerCount(4) += 1

                    End Select
                End If
            End If
        Next q

        lblVCountPitchers.Text = PlayerCount(1).ToString
        lblVCountCatchers.Text = PlayerCount(2).ToString
        lblVCountIF.Text = PlayerCount(3).ToString
        lblVCountOF.Text = PlayerCount(4).ToString
        lblVCountTotal.Text = PlayerCount(0).ToString
        ' Appends, so notes for several teams can build up in one text box, each with its initials
        ' and actual count.
        If PlayerCount(0) > Dressed Then txtNotes.Text &= TeamInitials(Tm) & " exceeds roster limit of " & Dressed.ToString.Trim & " (" & PlayerCount(0).ToString & ")" & vbCrLf
    End Sub
    ''' <summary>
    ''' Asks for 12 at position 1, 2 at position 2, 6 across positions 3–6 and 5 across positions
    ''' 7–9 for VH 1.
    ''' </summary>
    Private Sub btnSuggestV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim i As Integer
        CheckSuggest(1, 1, 12)
        CheckSuggest(1, 2, 2)
        CheckSuggest(1, 3, 6)
        CheckSuggest(1, 4, 5)
    End Sub
    ''' <summary>
    ''' Each pass checks the unchecked roster player with the highest single-position count in the
    ''' group for pos and adds one to PlayerCount(pos).
    ''' </summary>
    Private Sub CheckSuggest(ByVal VH As Short, ByVal pos As Short, ByVal trgt As Short)
        Dim Tm, j, startplr, field, subTotal As Short
        Dim gnum, gtemp As Short
        Dim startplayer, currentplayer, stopplayer, playercounter As Short
        Dim startposition, stopposition, currentposition, poslevel As Short
        If VH = 1 Then
            Tm = Visitor
        Else
            Tm = Home
        End If
        Select Case pos
            Case 1
                startposition = 1
                stopposition = 1
            Case 2
                startposition = 2
                stopposition = 2
            Case 3
                startposition = 3
                stopposition = 6
            Case 4
                startposition = 7
                stopposition = 9
        End Select
        ' Jumps to the test first, so nothing is picked when PlayerCount(pos) already meets trgt.
        GoTo NextPlayer
PlayerLoop:
        gnum = 0
        gtemp = 0
        subTotal = 0
        ' poslevel counts passes; the test at NextPlayer ends the loop after 101 passes, which
        ' bounds it when no candidate is left.
        poslevel += 1

        For q As Short = 1 To 100
            If RosterNums(q) <> 0 Then
                If Not List2.GetItemChecked(q - 1) Then
                    For j = startposition To stopposition
                        If FindPos(RosterNums(q), j) > 0 Then
                            gtemp = CType(Val(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & RosterNums(q) & "]/FIELD/POS[" & j & "]").InnerText.Trim, 12, 1)), Short)
                            ' subTotal starts at 0, so a player whose counts are all zero is never
                            ' picked; for equal counts the earlier slot wins.
                            If gtemp > subTotal Then
                                gnum = q
                                subTotal = gtemp
                            End If
                        End If
                    Next
                End If
            End If
        Next q
        If gnum <> 0 Then
            List2.SetItemChecked(gnum - 1, True)
            PlayerCount(pos) += 1
            ' After a pick the loop also ends once the pass count reaches trgt.
            If poslevel >= trgt Then Exit Sub
        End If
NextPlayer:
        If poslevel > 100 Then Exit Sub
        ' For example pos 2 with trgt 2 and PlayerCount(2) at 1 runs one pass, checks the best
        ' unchecked player at position 2, and stops at 2.
        If PlayerCount(pos) < trgt Then GoTo PlayerLoop
    End Sub
    ''' <summary>
    ''' Same selection as CheckSuggest but it marks ActiveRoster "Y" instead of checking List2 rows,
    ''' raises the total in PlayerCount(0), and stops as soon as PlayerCount(pos) reaches trgt; VH
    ''' does not affect it.
    ''' </summary>
    Private Sub CheckSuggestAuto(ByVal VH As Short, ByVal pos As Short, ByVal trgt As Short)
        Dim Tm, j, startplr, field, subTotal As Short
        Dim gnum, gtemp As Short
        Dim startplayer, currentplayer, stopplayer, playercounter As Short
        Dim startposition, stopposition, currentposition, poslevel As Short

        Select Case pos
            Case 1
                startposition = 1
                stopposition = 1
            Case 2
                startposition = 2
                stopposition = 2
            Case 3
                startposition = 3
                stopposition = 6
            Case 4
                startposition = 7
                stopposition = 9
        End Select
        GoTo NextPlayer
PlayerLoop:
        gnum = 0
        gtemp = 0
        subTotal = 0
        poslevel += 1

        For q As Short = 1 To 100
            If RosterNums(q) <> 0 Then
                ' Only slots flagged "N" are candidates, so a slot picked in an earlier pass is
                ' not picked again.
                If ActiveRoster(q) = "N" Then
                    For j = startposition To stopposition
                        If FindPos(RosterNums(q), j.ToString) > 0 Then
                            gtemp = CType(Val(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & RosterNums(q) & "]/FIELD/POS[" & j & "]").InnerText.Trim, 12, 1)), Short)
                            If gtemp > subTotal Then
                                gnum = q
                                subTotal = gtemp
                            End If
                        End If
                    Next
                End If
            End If
        Next q
        If gnum <> 0 Then
            ActiveRoster(gnum) = "Y"
            PlayerCount(pos) += 1
            PlayerCount(0) += 1
            If PlayerCount(pos) >= trgt Then Exit Sub
        End If
NextPlayer:
        If poslevel > 100 Then Exit Sub
        If PlayerCount(pos) < trgt Then GoTo PlayerLoop
    End Sub
    Private Sub List1_Click(sender As Object, e As EventArgs) Handles List1.Click
        ' With no selection SelectedIndex is -1, so a StartPlayerList of 0 gives a sum below 1 and
        ' the click is ignored.
        If StartPlayerList + List1.SelectedIndex + 1 < 1 Then Exit Sub
        ' Rows are offset by the first record shown, so with StartPlayerList 40 the fourth row
        ' (index 3) selects record 43.
        PlayerCurrentRecord = CType(List1.SelectedIndex + StartPlayerList, Short)
    End Sub
    ''' <summary>
    ''' Owner-drawn rows are tinted by the first PosList test that matches, in the order position 1,
    ''' position 2, positions 3–6, positions 7–9; a row matching none keeps the default background.
    ''' </summary>
    Private Sub List1_DrawItem(sender As Object, e As DrawItemEventArgs) Handles List1.DrawItem
        e.DrawBackground()
        ' DrawItem can fire with index -1 for an empty list, so only the background is drawn.
        If e.Index < 0 Then Exit Sub
        If PosList(e.Index + 1, 1) > 0 Then
            e.Graphics.FillRectangle(Brushes.PowderBlue, e.Bounds)
        ElseIf PosList(e.Index + 1, 2) > 0 Then
            e.Graphics.FillRectangle(Brushes.LightGoldenrodYellow, e.Bounds)
        ElseIf PosList(e.Index + 1, 3) > 0 Or PosList(e.Index + 1, 4) > 0 Or PosList(e.Index + 1, 5) > 0 Or PosList(e.Index + 1, 6) > 0 Then
            e.Graphics.FillRectangle(Brushes.LightPink, e.Bounds)
        ElseIf PosList(e.Index + 1, 7) > 0 Or PosList(e.Index + 1, 8) > 0 Or PosList(e.Index + 1, 9) > 0 Then
            e.Graphics.FillRectangle(Brushes.LightGreen, e.Bounds)
        End If
        e.Graphics.DrawString(List1.Items(e.Index).ToString, e.Font, Brushes.Black, New PointF(e.Bounds.X, e.Bounds.Y))
        ' A selected row is painted over in full, hiding the position tint behind white text.
        If (e.State And DrawItemState.Selected) = DrawItemState.Selected Then
            e.Graphics.FillRectangle(Brushes.SteelBlue, e.Bounds)
            e.Graphics.DrawString(List1.Items(e.Index).ToString, e.Font, Brushes.White, New PointF(e.Bounds.X, e.Bounds.Y))
        End If
        e.DrawFocusRectangle()
    End Sub 'List1_DrawItem
    Private Sub cboAutoDraftPos_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboPos.SelectedIndexChanged
        ' Changing the position choice rebuilds the player list from the current start record.
        ShowPlayers()
    End Sub
    Private Sub VScroll1_Scroll(sender As Object, e As ScrollEventArgs) Handles VScroll1.Scroll
        ' The scroll bar's value is used directly as the first player record shown.
        StartPlayerList = CType(VScroll1.Value, Short)
        ShowPlayers()
    End Sub

    Private Sub btnA_Click(sender As Object, e As EventArgs) Handles btnZ.Click, btnA.Click, btnN.Click, btnY.Click, btnB.Click, btnX.Click, btnC.Click, btnW.Click, btnE.Click, btnF.Click, btnV.Click, btnG.Click, btnH.Click, btnU.Click, btnI.Click, btnJ.Click, btnT.Click, btnKL.Click, btnL.Click, btnS.Click, btnM.Click, btnR.Click, btnO.Click, btnQ.Click, btnPL.Click, btnD.Click
        ' Each letter button's Tag holds its place in the alphabet, clamped to 1–26 before
        ' AlphaOrder turns it into the first player record for that letter.
        StartPlayerList = CType(Val(sender.Tag), Short)
        If StartPlayerList < 1 Then StartPlayerList = 1
        If StartPlayerList > 26 Then StartPlayerList = 26
        StartPlayerList = AlphaOrder(StartPlayerList)
        If StartPlayerList < 1 Then StartPlayerList = 1
        ' The record from AlphaOrder is clamped again so that a value of 0 or one past PlayerLast
        ' still yields a valid start.
        If StartPlayerList > PlayerLast Then StartPlayerList = PlayerLast
        ShowPlayers()
    End Sub

End Class
