' Builds and edits the visitor team's batting lineup on the lineup form, drawing team and player
' data from the league XML held in xmlBB. ShowTeam reads the team's active players into the shared
' ListRosters and PosList arrays and fills the roster, split, fielding, pitching and hitting
' lists. The per-slot buttons then write player IDs into Lineup(1..9) and positions into
' Lineup(11..19) through InsertLineupInfo and DropDownPositions. After each edit or save ShowTeam
' runs again, so the "-►" lineup markers always come from the current Lineup contents. The form's
' Load handler must set Dressed before its first ShowTeam, because ShowTeam compares the
' active-player count against it.
Imports System.Xml

Partial Public Class frmLineups
    Inherits System.Windows.Forms.Form

    Public Sub ShowTeam(ByVal x As Short, ByVal lbl As Label, ByVal cbo As ComboBox)

        'PlayerList holds all player's Retrosheet IDs based on position in master
        'pos..... L or R   ....   pos 0R or the playerlistrecord position.....(marker pointer).........

        Dim i, j As Short

        Dim PitchersFound As Short
        Dim NewLine As String = ""
        Dim Players_String As String = ""
        Dim IsActive As String = ""
        Dim ans As Integer
        Dim XMLElement As XmlElement
        Dim Cancel As Boolean = False
        Dim p As String = ""

        ' A zero team record leaves every list and label as it was, because the exit happens
        ' before anything is cleared.
        If x = 0 Then Exit Sub  'current teamcurrentrecord

        Dim fcolor As Integer
        Dim bcolor As Integer

        ' Val turns the colour text into an integer, and FromWin32 reads it as a Win32 COLORREF
        ' (0x00BBGGRR), so a stored 255 shows as pure red.
        fcolor = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/FGKOLOR").InnerText.Trim)
        bcolor = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/BGKOLOR").InnerText.Trim)
        lbl.BackColor = System.Drawing.ColorTranslator.FromWin32(bcolor)
        lbl.ForeColor = System.Drawing.ColorTranslator.FromWin32(fcolor)
        lbl.Text = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/TEAMNAME").InnerText.Trim

        'Lookup If team has DH option in teamdata
        If xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]").Attributes("optionDH").InnerText.Trim = "Y" Then
            chkUseDH.Checked = True
        Else
            chkUseDH.Checked = False
        End If

        ' BeginUpdate stops List1 from redrawing while up to 100 rows go in; the matching
        ' EndUpdate comes after the player loop.
        List1.BeginUpdate()
        cbo.Items.Clear()
        ListBox1.Items.Clear() 'v
        List1.Items.Clear() 'v

        lstLineupsL.Items.Clear()
        lstLineupsR.Items.Clear()
        lstHittingL.Items.Clear()
        lstHittingR.Items.Clear()
        lstPitching.Items.Clear()
        lstPositionGms.Items.Clear()

        lblLineupL.Text = Space(12) & "1   2   3   4   5   6   7   8   9"
        lblLineupR.Text = Space(12) & "1   2   3   4   5   6   7   8   9"

        '//////////////////////////////////////////////////////
        'Should be made obsolete by switching to positional syntax in xml
        'but it had to be added for ties to the 2.1 xml
        '//////////////////////////////////////////////////////


        For i = 1 To 100
            ' ListRosters and PosList are shared with the slot buttons, so they are zeroed for all
            ' 100 rows first; otherwise a smaller team would keep stale IDs from the previously
            ' shown team.
            ListRosters(i) = 0
            For j = 0 To 9
                PosList(0, i, j) = 0 '0r
                PosList(1, i, j) = 0 '1l
            Next
        Next

        ' Index 0 is this caption, so combo index n corresponds to LINEUP[n] for n from 1 to 10.
        cbo.Items.Add("Preset Lineups")

        For i = 1 To 10 ' note. does not support other vrs at this time, 2.1 version only
            cbo.Items.Add(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/LINEUPS/LINEUP[" & i & "]").Attributes("name").InnerText.Trim)
        Next

        'v1
        For i = 1 To 100
            ' The PLAYER text is a record number into /LEAGUEDATA/PLAYERDATA. Only nonzero entries
            ' marked active="Y" are kept, and PitchersFound counts every kept player, pitcher or
            ' not.
            j = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/PLAYERS/PLAYER[" & i & "]").InnerText.Trim)
            IsActive = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/PLAYERS/PLAYER[" & i & "]").Attributes("active").InnerText.Trim

            If j <> 0 And IsActive = "Y" Then
                PitchersFound += 1

                '/////////////////////////////////////////////
                'create players_name (all in)
                '/////////////////////////////////////////////

                ListRosters(PitchersFound) = j
                ' ListRosters(n) and List1 row n-1 are filled in the same pass, so btnV1_Click can
                ' map List1.SelectedIndex + 1 back to a player ID.
                NewLine = Stuff.ExtractName(j)

                '////////////////////////////////////
                ' lineup
                '/////////////////////////////////////

                If Array.IndexOf(Lineup, j) > 0 And Array.IndexOf(Lineup, j) <= 10 Then NewLine = "-►" & NewLine

                ' IndexOf results 1 to 10 mean the player already holds a batting slot in Lineup,
                ' so his row gets the "-►" marker.
                List1.Items.Add(NewLine)

                '/////////////////////////////////////
                'create marker pos  (playerlistrecord)
                '/////////////////////////////////////

                Dim x2 As Short

                ' Column 0 holds the player ID, and columns 1 to 9 are set to 1 for each position
                ' where FindPos gives a positive rating.
                PosList(0, PitchersFound, 0) = j
                For x2 = 1 To 9

                    If Stuff.FindPos(j, CStr(x2)) > 0 Then
                        PosList(0, PitchersFound, x2) = 1
                    End If
                Next

                '/////////////////////////////////////////////
                'create players stats
                '/////////////////////////////////////////////

                Players_String = Stuff.ExtractLastName(j) & " "

                ' A positive rating at position 1 selects the pitching summary. Every other player
                ' gets the batting summary plus one "position-rating (G-games)" entry for each of
                ' positions 2 to 9 he can play.
                If Stuff.FindPos(j, "1") > 0 Then
                    XMLElement = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & j & "]/STATS")

                    Players_String = Players_String & "P-" & Stuff.FindPos(j, "1") & " "
                    Players_String = Players_String & "G-" & XMLElement.Attributes("G").InnerText.Trim & " "
                    Players_String = Players_String & "GS-" & XMLElement.Attributes("GS").InnerText.Trim & " "
                    Players_String = Players_String & "ERA-" & XMLElement.Attributes("ERA").InnerText.Trim & " "
                    Players_String = Players_String & "W-" & XMLElement.Attributes("W").InnerText.Trim & " "
                    Players_String = Players_String & "L-" & XMLElement.Attributes("L").InnerText.Trim & " "
                    Players_String = Players_String & "Sv-" & XMLElement.Attributes("SV").InnerText.Trim & " "
                Else

                    XMLElement = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & j & "]/STATS")

                    Players_String = Players_String & "G-" & XMLElement.Attributes("G").InnerText.Trim & " "
                    Players_String = Players_String & "AVG-" & XMLElement.Attributes("AVG").InnerText.Trim & " "
                    Players_String = Players_String & "DO-" & XMLElement.Attributes("DO").InnerText.Trim & " "
                    Players_String = Players_String & "TR-" & XMLElement.Attributes("TR").InnerText.Trim & " "
                    Players_String = Players_String & "HR-" & XMLElement.Attributes("HR").InnerText.Trim & " "
                    Players_String = Players_String & "RBI-" & XMLElement.Attributes("RBI").InnerText.Trim & " "
                    ' The line break and 20 spaces push the position entries onto an indented
                    ' second line of the same ListBox1 item.
                    Players_String = Players_String & "SB-" & XMLElement.Attributes("SB").InnerText.Trim & " " & vbCrLf & Space(20)


                    For x2 = 2 To 9
                        If Stuff.FindPos(j, x2.ToString) > 0 Then
                            Players_String = Players_String & Stuff.PosByNum(x2) & "-" & Stuff.FindPos(j, x2.ToString) & " (G-" & Stuff.TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & j & "]/FIELD/POS[" & x2 & "]").InnerText.Trim, 12, 1) & ")  "
                        End If
                    Next
                End If



                ListBox1.Items.Add(Players_String)

                '////////////////////////////////////
                ' lp/rp
                '/////////////////////////////////////


                NewLine = Stuff.ExtractLastName(j)

                If Array.IndexOf(Lineup, j) > 0 And Array.IndexOf(Lineup, j) <= 10 Then NewLine = "-►" & NewLine
                ' The name is cut to 12 characters and padded to 13, so the split columns line up.
                ' "Smith" gets 8 spaces; a marked name such as "-►Richardson" loses its last
                ' character.
                NewLine = Mid(NewLine, 1, 12)              '12 padded
                NewLine &= Space(13 - Len(NewLine))  '1 added
                Players_String = NewLine 'LP Splits + short name stem

                XMLElement = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & j & "]/HIT/STATSvsLHP")

                For X2 = 32 To 40   ' lh splits

                    ' Fields 32 to 40 give nine values, one for each of the "1 ... 9" header
                    ' columns. Each is padded to 4 characters, so each value must be 4 characters
                    ' or fewer, since Space rejects a negative count.
                    NewLine = NewLine & Stuff.TildaParser(XMLElement.InnerText.Trim, 0, X2) & Space(4 - Len(Stuff.TildaParser(XMLElement.InnerText.Trim, 0, X2)))

                Next

                lstLineupsL.Items.Add(NewLine)

                XMLElement = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & j & "]/HIT/STATSvsRHP")

                For X2 = 32 To 40  ' rh splits
                    ' Players_String already holds the padded name, so the right-handed split row
                    ' builds separately from the left-handed one in NewLine.
                    Players_String = Players_String & Stuff.TildaParser(XMLElement.InnerText.Trim, 0, X2) & Space(4 - Len(Stuff.TildaParser(XMLElement.InnerText.Trim, 0, X2)))
                Next

                lstLineupsR.Items.Add(Players_String)


                '////////////////////////////////////
                ' positiongms
                '/////////////////////////////////////

                '                               11 sp     p   c  1b  2b  3b  ss  lf  cf  rf
                lblPositionGms.Text = Space(12) & "P   C   1B  2B  3B  SS  LF  CF  RF"

                'mid (pos1-9)  stats       pos 1-9  (spaces)
                p = ""
                For X2 = 1 To 9
                    ' The first value from each of FIELD/STATS[1..9] fills one 4-wide column under
                    ' the P C 1B ... RF header set just above.
                    p += Stuff.TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & j & "]/FIELD/STATS[" & X2 & "]").InnerText.Trim, 0, 1)
                    p &= Space(4 - Len(Stuff.TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & j & "]/FIELD/STATS[" & X2 & "]").InnerText.Trim, 0, 1)))
                Next

                ' lastname padded(12)+1+numbers I+com=lastname
                p = Mid(Stuff.ExtractLastName(j), 1, 12) & Space(14 - Len(Mid(Stuff.ExtractLastName(j), 1, 12))) & p

                ' Names are cut to 12 and padded to 14, giving at least two spaces before the
                ' numbers in the fielding, pitching and hitting lists.
                lstPositionGms.Items.Add(p)

                '////////////////////////////////////
                ' pitching/sp
                '/////////////////////////////////////

                '                               11 sp     w   l   sv era   ip    g   gs   bb  so  h   hr
                lblPitching.Text = Space(12) & "W  L  Sv  ERA   IP   G  GS  BB  SO  H  HR"

                p = ""

                XMLElement = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & j & "]/STATS")

                ' Players with no innings pitched get a row holding only their name, which keeps
                ' lstPitching row-aligned with the other lists.
                If Val(XMLElement.GetAttribute("IP").Trim) > 0 Then
                    '  2 sp                  3 w   2 sp    3 L   2 sp     3 SV   2 sp   6 ERA   1sp  6 IP    1sp   2  G   2sp  3  gs  sp   4 bb  sp   4 so   1   4   1   4 hr
                    p = XMLElement.GetAttribute("W").Trim & Space(3 - Len(XMLElement.GetAttribute("W").Trim)) & XMLElement.GetAttribute("L").Trim & Space(3 - Len(XMLElement.GetAttribute("L").Trim)) & XMLElement.GetAttribute("SV").Trim & Space(3 - Len(XMLElement.GetAttribute("SV").Trim)) & XMLElement.GetAttribute("ERA").Trim & Space(6 - Len(XMLElement.GetAttribute("ERA").Trim)) & XMLElement.GetAttribute("IP").Trim & Space(6 - Len(XMLElement.GetAttribute("IP").Trim)) & XMLElement.GetAttribute("G").Trim & Space(3 - Len(XMLElement.GetAttribute("G").Trim)) & XMLElement.GetAttribute("GS").Trim & Space(3 - Len(XMLElement.GetAttribute("GS").Trim)) & XMLElement.GetAttribute("BBA").Trim & Space(4 - Len(XMLElement.GetAttribute("BBA").Trim)) & XMLElement.GetAttribute("SOA").Trim & Space(4 - Len(XMLElement.GetAttribute("SOA").Trim)) & XMLElement.GetAttribute("HA").Trim & Space(4 - Len(XMLElement.GetAttribute("HA").Trim)) & XMLElement.GetAttribute("HRA").Trim & Space(4 - Len(XMLElement.GetAttribute("HRA").Trim))
                Else
                    p = ""
                End If

                ' lastname padded(12)+1+numbers I+com=lastname
                p = Mid(Stuff.ExtractLastName(j), 1, 12) & Space(14 - Len(Mid(Stuff.ExtractLastName(j), 1, 12))) & p

                lstPitching.Items.Add(p)

                '////////////////////////////////////
                ' hitting/batters
                '///////////////////////////////////

                lblHittingL.Text = Space(12) & "Avg  AB  DO  TR  HR  RBI  SB"
                XMLElement = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & j & "]/HIT/STATSvsLHP")


                ' A zero in field 5, the value printed in the AB column, shows "----" instead of
                ' dividing by zero. Otherwise field 1 is divided by field 5: 30 over 100 formats
                ' as ".300".
                If Val(Stuff.TildaParser(XMLElement.InnerText.Trim, 0, 5)) = 0 Then
                    p = "----"
                Else
                    p = Format(Val(Stuff.TildaParser(XMLElement.InnerText.Trim, 0, 1)) / Val(Stuff.TildaParser(XMLElement.InnerText.Trim, 0, 5)), ".000")
                End If

                '                                   11 sp     bav            6  ab            2             3         3            3            7          7          8          9
                p = p & Space(3) & Stuff.TildaParser(XMLElement.InnerText.Trim, 0, 5) & Space(4 - Len(Stuff.TildaParser(XMLElement.InnerText.Trim, 0, 5))) & Stuff.TildaParser(XMLElement.InnerText.Trim, 0, 2) & Space(4 - Len(Stuff.TildaParser(XMLElement.InnerText.Trim, 0, 2))) & Stuff.TildaParser(XMLElement.InnerText.Trim, 0, 3) & Space(4 - Len(Stuff.TildaParser(XMLElement.InnerText.Trim, 0, 3))) & Stuff.TildaParser(XMLElement.InnerText.Trim, 0, 4) & Space(4 - Len(Stuff.TildaParser(XMLElement.InnerText.Trim, 0, 4))) & Stuff.TildaParser(XMLElement.InnerText.Trim, 0, 7) & Space(4 - Len(Stuff.TildaParser(XMLElement.InnerText.Trim, 0, 7))) & Stuff.TildaParser(XMLElement.InnerText.Trim, 0, 13)

                p = Mid(Stuff.ExtractLastName(j), 1, 12) & Space(14 - Len(Mid(Stuff.ExtractLastName(j), 1, 12))) & p

                lstHittingL.Items.Add(p)

                lblHittingR.Text = Space(14) & "Avg  AB  DO  TR  HR  RBI  CS"
                XMLElement = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & j & "]/HIT/STATSvsRHP")

                If Val(Stuff.TildaParser(XMLElement.InnerText.Trim, 0, 5)) = 0 Then
                    p = "----"
                Else
                    p = Format(Val(Stuff.TildaParser(XMLElement.InnerText.Trim, 0, 1)) / Val(Stuff.TildaParser(XMLElement.InnerText.Trim, 0, 5)), ".000")
                End If

                '                                   12 sp     bav            6  ab            2             3         3            3            7          7          8          9
                p = p & Space(3) & Stuff.TildaParser(XMLElement.InnerText.Trim, 0, 5) & Space(4 - Len(Stuff.TildaParser(XMLElement.InnerText.Trim, 0, 5))) & Stuff.TildaParser(XMLElement.InnerText.Trim, 0, 2) & Space(4 - Len(Stuff.TildaParser(XMLElement.InnerText.Trim, 0, 2))) & Stuff.TildaParser(XMLElement.InnerText.Trim, 0, 3) & Space(4 - Len(Stuff.TildaParser(XMLElement.InnerText.Trim, 0, 3))) & Stuff.TildaParser(XMLElement.InnerText.Trim, 0, 4) & Space(4 - Len(Stuff.TildaParser(XMLElement.InnerText.Trim, 0, 4))) & Stuff.TildaParser(XMLElement.InnerText.Trim, 0, 7) & Space(4 - Len(Stuff.TildaParser(XMLElement.InnerText.Trim, 0, 7))) & Stuff.TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & j & "]/HIT/STATSvsLHP").InnerText.Trim, 0, 14)
                p = Mid(Stuff.ExtractLastName(j), 1, 12) & Space(14 - Len(Mid(Stuff.ExtractLastName(j), 1, 12))) & p

                lstHittingR.Items.Add(p)

            End If
        Next
        cbo.Text = "Preset Lineups"

        List1.EndUpdate()


        ' The Dressed value comes from the team's optionDress attribute, read in the Load handler.
        ' Any count other than Dressed raises the OK/Cancel prompt.
        If PitchersFound < Dressed Then
            ans = MsgBox("This team only has only " & PitchersFound.ToString & " dressed players of a possible " & Dressed.ToString & ". Please visit the team management module to correct this issue.", MsgBoxStyle.OkCancel)
            ' MsgBox returns 1 for OK, so only an OK answer sets Cancel and enables Timer2.
            If ans = 1 Then Cancel = True Else Cancel = False
        ElseIf PitchersFound > Dressed Then
            ans = MsgBox("This team only has " & PitchersFound.ToString & " dressed players of a possible " & Dressed.ToString & ". Please visit the team management module to correct this issue.", MsgBoxStyle.OkCancel)
            If ans = 1 Then Cancel = True Else Cancel = False
        End If

        'DO NOT REMOVE.  STILL DEALING WITH PLAYERLIST VS PLAYERS LIST SETUP
        If Cancel = True Then Timer2.Enabled = True

    End Sub

    Private Sub frmLineups_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        Dim i As Short
        Dim TeamName As String = ""

        tbBtnSave.Enabled = True

        ' Dressed has to be read before ShowTeam runs, since ShowTeam compares its active-player
        ' count against it.
        Dressed = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]").Attributes("optionDress").InnerText.Trim)

        lblLeague.Text = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE").Attributes("name").InnerText.Trim

        ' The visitor label and preset combo are filled from the current team record.
        ShowTeam(TeamCurrentRecord, lblVisitor, cboPresetV)
        btnNull.PerformClick()

        'On Edit version.... cbo_presetviso... is just for picking a preset
        'the actual populated lineup cbo is, cbo_Pos2.........
        cboPresetV.Text = "Preset Lineups"

        ' Lineup(0..20) is zeroed after the first ShowTeam, so the markers drawn on load reflect
        ' whatever Lineup held before this point.
        For i = 0 To 20
            Lineup(i) = 0
        Next

        ' PlayerList is indexed by player record number from 1 to PlayerLast, and entry 0 holds
        ' "0".
        For i = 1 To PlayerLast
            PlayerList(i) = Stuff.ExtractRetro(i)
        Next
        PlayerList(0) = "0"


        ' Teams 1 to 80 are added in order, so combo item n-1 is TEAMDATA[n].
        For i = 1 To 80 'teamcount
            TeamName = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & i & "]/TEAMNAME").InnerText.Trim
            tbCboTeams.Items.Add(TeamName)
        Next

        ' TeamSaved starts True and is cleared by each slot assignment in btnV1_Click.
        LineupCurrentRecord = 1
        TeamSaved = True

    End Sub

    ''' <summary>
    ''' Writes the player's display name into the batting-slot label chosen by slot, from 1 to 9.
    ''' The name is two ExtractName2 results joined by ", ", and player ID 0 blanks the label. Slot
    ''' values outside 1 to 9 change nothing.
    ''' </summary>
    Private Sub LabelizePlayer(ByVal x As Short, ByVal VH As String, ByVal slot As Short)
        Dim Labelized As String = ""


        If x = 0 Then
            Labelized = ""
        Else
            Labelized = Stuff.ExtractName2(x, True, False, False, False, False, False) & ", " & Stuff.ExtractName2(x, False, True, False, False, False, False)
        End If

        If slot = 1 Then lblV1.Text = Labelized
        If slot = 2 Then lblV2.Text = Labelized
        If slot = 3 Then lblV3.Text = Labelized
        If slot = 4 Then lblV4.Text = Labelized
        If slot = 5 Then lblV5.Text = Labelized
        If slot = 6 Then lblV6.Text = Labelized
        If slot = 7 Then lblV7.Text = Labelized
        If slot = 8 Then lblV8.Text = Labelized
        If slot = 9 Then lblV9.Text = Labelized

    End Sub

    ''' <summary>
    ''' Records the player and position for a slot, then shows the position and its rating in that
    ''' slot's combo and rating label. Positions must be unique across the lineup: any entry in
    ''' Lineup(10..20) equal to Pos is zeroed first. For example, moving position 6 to slot 5 clears
    ''' Lineup(13) if slot 3 held it. Pos 0 clears no other slot and leaves the player's position at
    ''' 0.
    ''' </summary>
    Private Sub DropDownPositions(ByVal x As Short, ByVal VH As String, ByVal slot As Short, ByVal Pos As Short)
        Dim BatRating As String = ""
        Dim i As Short

        InsertLineupInfo(x, slot, Pos, VH)

        If x = 0 Then
            BatRating = ""
        ElseIf x <> 0 And Pos <> 0 And Pos <> 10 Then
            ' The rating shown is FindPos for that player and position; positions 0 and 10 show no
            ' rating.
            BatRating = Stuff.FindPos(x, CStr(Pos)).ToString
        Else
            BatRating = ""
        End If

        If Pos <> 0 Then
            For i = 10 To 20
                If Lineup(i) = Pos Then Lineup(i) = 0
            Next
        End If

        ' The position is written again after the clearing loop, because that loop may have just
        ' zeroed this same slot's entry.
        If x <> 0 Then Lineup(slot + 10) = Pos

        ' SelectedIndex is set straight from Pos, so each combo's item order must match the
        ' position numbers 0 to 10.
        If slot = 1 Then cboPosV1.SelectedIndex = Pos : lblRatV1.Text = BatRating
        If slot = 2 Then cboPosV2.SelectedIndex = Pos : lblRatV2.Text = BatRating
        If slot = 3 Then cboPosV3.SelectedIndex = Pos : lblRatV3.Text = BatRating
        If slot = 4 Then cboPosV4.SelectedIndex = Pos : lblRatV4.Text = BatRating
        If slot = 5 Then cboPosV5.SelectedIndex = Pos : lblRatV5.Text = BatRating
        If slot = 6 Then cboPosV6.SelectedIndex = Pos : lblRatV6.Text = BatRating
        If slot = 7 Then cboPosV7.SelectedIndex = Pos : lblRatV7.Text = BatRating
        If slot = 8 Then cboPosV8.SelectedIndex = Pos : lblRatV8.Text = BatRating
        If slot = 9 Then cboPosV9.SelectedIndex = Pos : lblRatV9.Text = BatRating

    End Sub

    ''' <summary>
    ''' Zero arguments are skipped, so passing 0 for x or pos leaves that part of the slot as it
    ''' was. Slot n's player goes to Lineup(n) and its position to Lineup(n + 10).
    ''' </summary>
    Private Sub InsertLineupInfo(ByVal x As Short, ByVal slot As Short, ByVal pos As Short, ByVal VH As String)

        If x <> 0 Then Lineup(slot) = x
        If pos <> 0 Then Lineup(slot + 10) = pos

    End Sub

    ''' <summary>
    ''' One handler serves all nine slot buttons, and each button's Tag holds its slot number from 1
    ''' to 9.
    ''' </summary>
    Private Sub btnV1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnV1.Click, btnV2.Click, btnV3.Click, btnV4.Click, btnV5.Click, btnV6.Click, btnV7.Click, btnV8.Click, btnV9.Click

        Dim PlayerID, slot As Short
        Dim z As Short

        ' SelectedIndex is -1 with nothing selected, which makes z zero and ends the handler.
        z = List1.SelectedIndex + 1
        If z <= 0 Then Exit Sub

        slot = Val(sender.tag)


        ' This relies on ListRosters having been filled in the same order as List1 during the last
        ' ShowTeam.
        PlayerID = ListRosters(z)
        LabelizePlayer(PlayerID, "V", slot)

        InsertLineupInfo(PlayerID, slot, 0, "V")

        ''''''''''''''''''''''''''''
        'display
        ''''''''''''''''''''''''''''

        DropDownPositions(PlayerID, "V", slot, 0)

        ' setting current player
        Lineup(Val(sender.tag)) = PlayerID
        ' The slot's position is reset to 0, so a newly placed player starts with no position
        ' until one is chosen.
        Lineup(Val(sender.tag) + 10) = 0

        ' ShowTeam is rerun after ShowField so the "-►" markers pick up the changed Lineup. This
        ' rebuilds List1 and clears its selection.
        ShowField()

        ShowTeam(TeamCurrentRecord, lblVisitor, cboPresetV)

        ' The lineup now differs from what was last saved.
        TeamSaved = False
    End Sub

    Private Sub tbBtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbBtnSave.Click

        ' A True result from ValidateLineup stops the save before anything is written.
        If ValidateLineup() Then Exit Sub

        SaveLineup(TeamCurrentRecord)

        ' The lists are rebuilt after saving so the roster markers and lineup display match the
        ' saved data.
        ShowTeam(TeamCurrentRecord, lblVisitor, cboPresetV)
        ShowLineup()

    End Sub

End Class
