' Reconciles the league XML in [Global].xmlBB with the stats file named in SSFile. One routine
' handles pitching splits and season totals, and another handles per-position fielding strings.
' Both follow the same order. First, each player's tilde-delimited XML stats are copied into
' Single arrays. Next, the file is read record by record into a slot array through StatsNumber,
' and the second record's TRUE flags choose which file columns replace snapshot values. Later
' records are matched to players, and the merged strings are then written back and saved with
' SaveBBFile. Players are addressed by 1-based PLAYER position, so index x means the same player
' in every pass.
Imports System.Xml

Partial Public Class frmDataImporter
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Imports pitching data. A column's file value replaces or is split into the snapshot only
    ''' when that column's flag on record 2 reads TRUE, and every other value keeps what the XML
    ''' already held.
    ''' </summary>
    Private Sub BRefPitch()
        ' Slots 1 and 2 are compared as last and first name, and slot 750 as the bref id. Slots
        ' 771 to 795 hold the 25 pitching values, or the 25 flags on record 2.
        Dim BatterName(800) As String
        Dim x As Short
        Dim y As Short
        Dim z As Short
        Dim PlayerNum As Short
        Dim PitchingRow As XmlElement
        Dim LHBRow As XmlElement
        Dim RHBRow As XmlElement
        ' RSnapShot and LSnapShot hold 81 values per player from the two split strings. PSnapShot
        ' holds the 25 matched file values at indexes 1 to 25. All three start at zero.
        Dim RSnapShot(,) As Single
        Dim LSnapShot(,) As Single
        Dim PSnapShot(,) As Single
        ' Only an exact "TRUE" after UCase enables a column, and any other text leaves it off.
        Dim BeardMode(80) As String

        ReDim RSnapShot([Global].PlayerLast, 80)
        ReDim LSnapShot([Global].PlayerLast, 80)
        ReDim PSnapShot([Global].PlayerLast, 80)

        Dim ErrorMsg As String = "Players not found:" & vbNewLine

        ' Exits without touching anything when no real file was chosen, meaning SSFile is empty,
        ' Nothing or still a filter pattern.
        If SSFile = "*.APC" Or SSFile = "" Or SSFile = Nothing Then
            Exit Sub
        ElseIf SSFile = "" Or SSFile = "*.CSV" Then
            Exit Sub
        End If

        ProgressBar1.Maximum = Records

        ProgressBar2.Maximum = 8

        txtNameless.Text = ErrorMsg
        lblProgress.Text = "Reconciling Stats"

        ProgressBar1.Maximum = [Global].PlayerLast
        For x = 1 To [Global].PlayerLast
            Application.DoEvents()

            ProgressBar1.Value = x

            ' Every player needs both split nodes, because the results are used without a null
            ' check.
            LHBRow = [Global].xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]/PITCH/STATSvsLHB")
            RHBRow = [Global].xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]/PITCH/STATSvsRHB")

            For y = 0 To 80
                ' The STATSvsLHB string feeds RSnapShot and STATSvsRHB feeds LSnapShot. The
                ' write-back keeps this pairing, so each string returns to its own node. Val turns
                ' non-numeric text into 0.
                RSnapShot(x, y) = Val(TildaParser(LHBRow.InnerText.Trim, 80, y))
                LSnapShot(x, y) = Val(TildaParser(RHBRow.InnerText.Trim, 80, y))
            Next y
        Next x

        ProgressBar1.Value = 0
        ProgressBar1.Maximum = Records

        ' If the open fails, the snapshots are dropped and neither the XML nor the saved file
        ' changes.
        SSNum = FreeFile()
        Try
            FileOpen(SSNum, SSFile, OpenMode.Input)
        Catch
            MsgBox("Could not open file.")
            Exit Sub
        End Try

        x = 0
        y = 0
        Do Until EOF(SSNum)
            Application.DoEvents()

            x = 0

            ' Resetting every slot to "0" keeps values from leaking out of the previous record. It
            ' also means that unmapped slots read "0", which the bref test treats as "no id".
            For x = 0 To 800
                BatterName(x) = "0"
            Next x

            y = y + 1

            ' The counter wraps to keep ProgressBar1.Value within its maximum. If the file has
            ' more than Records rows, wrapped rows are treated as rows 1 and 2 again.
            If y > Records Then
                y = 1
            End If

            ProgressBar1.Value = y
            lblCount.Text = y.ToString

            ' Reads StatsCount fields per record, with StatsNumber(x) giving the slot for the x-th
            ' field.
            For x = 1 To StatsCount
                Input(SSNum, BatterName(StatsNumber(x)))
            Next x

            If y = 2 Then
                For z = 1 To 25
                    BeardMode(z) = UCase(BatterName(770 + z))
                Next z
            End If

            PlayerNum = 0
            ' Records 1 and 2 are never matched to players.
            If y > 2 Then
                For x = 1 To [Global].PlayerLast
                    PitchingRow = [Global].xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]")

                    ErrorMsg = PitchingRow.GetAttribute("retro").Trim
                    ErrorMsg = PitchingRow.GetAttribute("last").Trim
                    ErrorMsg = PitchingRow.GetAttribute("first").Trim

                    ' A nonzero bref id matches directly, or else last and first name must both
                    ' match ignoring case. The first matching player in document order wins.
                    If (BatterName(750) <> "0" And BatterName(750) = PitchingRow.GetAttribute("bref")) Or (UCase(BatterName(1)) = UCase(PitchingRow.GetAttribute("last").Trim) And UCase(BatterName(2)) = UCase(PitchingRow.GetAttribute("first").Trim)) Then
                        PlayerNum = x
                        Exit For
                    End If
                Next x

                If PlayerNum <> 0 Then
                    ' The id is stored even when the record carried none, which sets the attribute
                    ' to "0".
                    PitchingRow.SetAttribute("bref", BatterName(750))

                    For z = 1 To 25
                        ' A second record for the same player overwrites the first one's values.
                        PSnapShot(PlayerNum, z) = Val(BatterName(770 + z))
                    Next z
                Else
                    ' Unmatched names are appended under the "Players not found" heading.
                    txtNameless.Text &= BatterName(1) & ", " & BatterName(2) & vbNewLine

                End If 'Player Check
            End If 'Not row 1 or 2
        Loop
        FileClose(SSNum)

        ProgressBar1.Maximum = [Global].PlayerLast
        For x = 1 To [Global].PlayerLast
            Application.DoEvents()

            ProgressBar1.Value = x

            ' Flags 1 to 7 overwrite RSnapShot slots, so flag 4 sends file value 4 to slot 26,
            ' which becomes the G attribute. Players without a matched record have PSnapShot
            ' zeros, so they get 0 in every flagged slot.
            If BeardMode(1) = "TRUE" Then RSnapShot(x, 21) = PSnapShot(x, 1)
            If BeardMode(2) = "TRUE" Then RSnapShot(x, 22) = PSnapShot(x, 2)
            If BeardMode(3) = "TRUE" Then RSnapShot(x, 23) = PSnapShot(x, 3)
            If BeardMode(4) = "TRUE" Then RSnapShot(x, 26) = PSnapShot(x, 4)
            If BeardMode(5) = "TRUE" Then RSnapShot(x, 19) = PSnapShot(x, 5)
            If BeardMode(6) = "TRUE" Then RSnapShot(x, 28) = PSnapShot(x, 6)
            If BeardMode(7) = "TRUE" Then RSnapShot(x, 29) = PSnapShot(x, 7)

            PitchingRow = [Global].xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]/STATS")

            ' G, GS, W, L and SV always come from RSnapShot, whether or not their flags were set.
            PitchingRow.SetAttribute("G", RSnapShot(x, 26).ToString)
            PitchingRow.SetAttribute("GS", RSnapShot(x, 19).ToString)
            PitchingRow.SetAttribute("W", RSnapShot(x, 21).ToString)
            PitchingRow.SetAttribute("L", RSnapShot(x, 22).ToString)
            PitchingRow.SetAttribute("SV", RSnapShot(x, 23).ToString)

            ' IP changes only when flag 8 is set. Otherwise the existing attribute stays.
            If BeardMode(8) = "TRUE" Then PitchingRow.SetAttribute("IP", PSnapShot(x, 8).ToString)

            ' SplitBRefINT is called once with "L" and once with "R", and each result is added to
            ' that side. The "R" call runs after the "L" sum is added, so it receives the updated
            ' RSnapShot value.
            If BeardMode(9) = "TRUE" Then RSnapShot(x, 5) += SplitBRefINT(PSnapShot(x, 9), RSnapShot(x, 5), LSnapShot(x, 5), "L")
            If BeardMode(9) = "TRUE" Then LSnapShot(x, 5) += SplitBRefINT(PSnapShot(x, 9), RSnapShot(x, 5), LSnapShot(x, 5), "R")
            If BeardMode(10) = "TRUE" Then RSnapShot(x, 31) = PSnapShot(x, 10)
            If BeardMode(11) = "TRUE" Then RSnapShot(x, 1) += SplitBRefINT(PSnapShot(x, 11), RSnapShot(x, 1), LSnapShot(x, 1), "L")
            If BeardMode(11) = "TRUE" Then LSnapShot(x, 1) += SplitBRefINT(PSnapShot(x, 11), RSnapShot(x, 1), LSnapShot(x, 1), "R")
            If BeardMode(12) = "TRUE" Then RSnapShot(x, 2) += SplitBRefINT(PSnapShot(x, 12), RSnapShot(x, 2), LSnapShot(x, 2), "L")
            If BeardMode(12) = "TRUE" Then LSnapShot(x, 2) += SplitBRefINT(PSnapShot(x, 12), RSnapShot(x, 2), LSnapShot(x, 2), "R")
            If BeardMode(13) = "TRUE" Then RSnapShot(x, 3) += SplitBRefINT(PSnapShot(x, 13), RSnapShot(x, 3), LSnapShot(x, 3), "L")
            If BeardMode(13) = "TRUE" Then LSnapShot(x, 3) += SplitBRefINT(PSnapShot(x, 13), RSnapShot(x, 3), LSnapShot(x, 3), "R")
            If BeardMode(14) = "TRUE" Then RSnapShot(x, 4) += SplitBRefINT(PSnapShot(x, 14), RSnapShot(x, 4), LSnapShot(x, 4), "L")
            If BeardMode(14) = "TRUE" Then LSnapShot(x, 4) += SplitBRefINT(PSnapShot(x, 14), RSnapShot(x, 4), LSnapShot(x, 4), "R")
            If BeardMode(17) = "TRUE" Then RSnapShot(x, 8) += SplitBRefINT(PSnapShot(x, 17), RSnapShot(x, 8), LSnapShot(x, 8), "L")
            If BeardMode(17) = "TRUE" Then LSnapShot(x, 8) += SplitBRefINT(PSnapShot(x, 17), RSnapShot(x, 8), LSnapShot(x, 8), "R")

            If BeardMode(18) = "TRUE" Then RSnapShot(x, 9) += SplitBRefINT(PSnapShot(x, 18), RSnapShot(x, 9), LSnapShot(x, 9), "L")
            If BeardMode(18) = "TRUE" Then LSnapShot(x, 9) += SplitBRefINT(PSnapShot(x, 18), RSnapShot(x, 9), LSnapShot(x, 9), "R")

            ' These flags overwrite only RSnapShot slots and leave LSnapShot unchanged.
            If BeardMode(15) = "TRUE" Then RSnapShot(x, 6) = PSnapShot(x, 15)
            If BeardMode(16) = "TRUE" Then RSnapShot(x, 12) = PSnapShot(x, 16)
            If BeardMode(19) = "TRUE" Then RSnapShot(x, 11) = PSnapShot(x, 19)
            If BeardMode(20) = "TRUE" Then RSnapShot(x, 10) = PSnapShot(x, 20)
            If BeardMode(21) = "TRUE" Then RSnapShot(x, 13) = PSnapShot(x, 21)
            If BeardMode(22) = "TRUE" Then RSnapShot(x, 14) = PSnapShot(x, 22)
            If BeardMode(23) = "TRUE" Then RSnapShot(x, 18) = PSnapShot(x, 23)

            If BeardMode(24) = "TRUE" Then RSnapShot(x, 76) = PSnapShot(x, 24)
            If BeardMode(25) = "TRUE" Then RSnapShot(x, 77) = PSnapShot(x, 25)
        Next

        ProgressBar1.Maximum = [Global].PlayerLast
        For x = 1 To [Global].PlayerLast
            Application.DoEvents()

            ProgressBar1.Value = x

            ' ErrorMsg is reused here as the buffer for the outgoing string.
            ErrorMsg = ""

            For y = 0 To 80
                ' Builds 81 values, each followed by "~", including a trailing tilde.
                ErrorMsg += RSnapShot(x, y).ToString & "~"
            Next y

            LHBRow = [Global].xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]/PITCH/STATSvsLHB")
            LHBRow.InnerText = ErrorMsg

            ErrorMsg = ""

            For y = 0 To 80
                ErrorMsg += LSnapShot(x, y).ToString & "~"
            Next

            RHBRow = [Global].xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]/PITCH/STATSvsRHB")
            RHBRow.InnerText = ErrorMsg

        Next x
        ProgressBar1.Value = 0
        ' Saving happens only after the whole file was read and every player rewritten.
        SaveBBFile([Global].xmlBB, [Global].BBFile)
    End Sub

    ''' <summary>
    ''' Scales x by brf/rtr rounded to a whole number. For example, x=10, brf=25 and rtr=10 give
    ''' Int(2.5+0.5)=3 and a result of 30. When rtr is 0 or negative, Ratio stays 0 and the result
    ''' is 0.
    ''' </summary>
    Private Function PStatExtrapolator(ByVal x As Integer, brf As Single, rtr As Single) As Integer
        Dim Ratio As Double
        PStatExtrapolator = 0

        If rtr > 0 Then Ratio = Int((brf / rtr) + 0.5)

        PStatExtrapolator = x * Ratio
    End Function

    ''' <summary>
    ''' Runs the fielding import.
    ''' </summary>
    Private Sub tbBtnLahmanField_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbBtnLahmanField.Click
        BRefField()
    End Sub

    ''' <summary>
    ''' Imports fielding data into the nine per-position FIELD/STATS strings of each player. Flagged
    ''' file columns 1 to 10 replace snapshot slots, and two extra columns are copied without regard
    ''' to flags.
    ''' </summary>
    Private Sub BRefField()
        ' Slots 1 and 2 hold names, 130 the retro id and 750 the bref id. Slot 800 holds the
        ' position text, and slots 801 to 812 hold values, or flags on record 2.
        Dim BatterName(820) As String
        Dim x As Short
        Dim y As Short
        Dim z As Short
        Dim PlayerNum As Short
        Dim FieldingRow As XmlElement
        ' RSnapShot is indexed by player, position 1 to 9 and slot 0 to 40 from the XML. LSnapShot
        ' holds file values by player, position up to 12 and slot 1 to 12.
        Dim RSnapShot(,,) As Single
        Dim LSnapShot(,,) As Single

        Dim BeardMode(40) As String


        ReDim LSnapShot([Global].PlayerLast, 12, 40)
        ReDim RSnapShot([Global].PlayerLast, 9, 40)

        Dim ErrorMsg As String = "Players not found:" & vbNewLine
        Dim PitchMix As String = ""

        If SSFile = "*.APC" Or SSFile = "" Or SSFile = Nothing Then
            Exit Sub
        ElseIf SSFile = "" Or SSFile = "*.CSV" Then
            Exit Sub
        End If

        ProgressBar1.Maximum = Records

        ProgressBar2.Maximum = 8

        txtNameless.Text = ErrorMsg
        lblProgress.Text = "Reconciling Stats"

        ProgressBar1.Maximum = [Global].PlayerLast
        For x = 1 To [Global].PlayerLast
            Application.DoEvents()

            ProgressBar1.Value = x

            For y = 1 To 9
                ' Every player needs nine STATS children under FIELD, because the results are used
                ' without a null check.
                FieldingRow = [Global].xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]/FIELD/STATS[" & y & "]")

                For z = 0 To 40
                    RSnapShot(x, y, z) = Val(TildaParser(FieldingRow.InnerText.Trim, 40, z))
                Next z
            Next y
        Next x

        ProgressBar1.Value = 0
        ProgressBar1.Maximum = Records

        SSNum = FreeFile()
        Try
            FileOpen(SSNum, SSFile, OpenMode.Input)
        Catch
            MsgBox("Could not open file.")
            Exit Sub
        End Try

        x = 0
        y = 0

        Do Until EOF(SSNum)
            Application.DoEvents()

            x = 0

            For x = 0 To 820
                BatterName(x) = "0"
            Next x

            y = y + 1

            If y > Records Then
                y = 1
            End If

            ProgressBar1.Value = y
            lblCount.Text = y.ToString

            For x = 1 To StatsCount
                Input(SSNum, BatterName(StatsNumber(x)))
            Next x

            If y = 2 Then
                ' BeardMode(z) flags column 800+z, which lines up with LSnapShot slot z. Only
                ' flags 1 to 10 are used in the merge.
                For z = 0 To 12
                    BeardMode(z) = UCase(BatterName(800 + z))
                Next z
            End If

            PlayerNum = 0
            If y > 2 Then
                For x = 1 To [Global].PlayerLast
                    FieldingRow = [Global].xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]")

                    ErrorMsg = FieldingRow.GetAttribute("last").Trim & "~"
                    ErrorMsg += FieldingRow.GetAttribute("first").Trim & "~"
                    ErrorMsg += FieldingRow.GetAttribute("bref").Trim & "~"
                    ErrorMsg += FieldingRow.GetAttribute("retro").Trim & "~"

                    ErrorMsg = ErrorMsg

                    ' VB And binds tighter than Or, so this tests retro, then bref with a nonzero
                    ' id, then both names. An unmapped slot 130 stays "0", so the retro test then
                    ' matches only a player whose retro attribute is "0".
                    If BatterName(130) = FieldingRow.GetAttribute("retro").Trim Or BatterName(750) = FieldingRow.GetAttribute("bref").Trim And BatterName(750) <> "0" Or UCase(BatterName(1)) = UCase(FieldingRow.GetAttribute("last").Trim) And UCase(BatterName(2)) = UCase(FieldingRow.GetAttribute("first").Trim) Then
                        PlayerNum = x
                        Exit For
                    End If
                Next x

                If PlayerNum <> 0 Then
                    ' An existing bref id is replaced only when the file supplies one.
                    If BatterName(750) <> "0" Then
                        FieldingRow.SetAttribute("bref", BatterName(750))
                    End If

                    ErrorMsg = "pos=" & PosToNum(BatterName(800)).ToString & " "

                    For z = 1 To 12
                        ' PosToNum picks the position row. Records for different positions fill
                        ' separate rows, and a repeated position overwrites the earlier one.
                        LSnapShot(PlayerNum, PosToNum(BatterName(800)), z) = Val(BatterName(800 + z))
                        ErrorMsg += LSnapShot(PlayerNum, PosToNum(BatterName(800)), z).ToString & "~"
                    Next z

                    ErrorMsg = ErrorMsg
                Else
                    txtNameless.Text &= BatterName(1) & ", " & BatterName(2) & vbNewLine
                End If 'Player Check
            End If 'Not row 1 or 2
        Loop
        FileClose(SSNum)

        ProgressBar1.Maximum = [Global].PlayerLast
        For x = 1 To [Global].PlayerLast
            Application.DoEvents()

            ProgressBar1.Value = x
            ErrorMsg = PlayerList(x) & ": "
            PitchMix = PlayerList(x) & ": "

            For y = 1 To 9
                ErrorMsg &= vbNewLine & PosByNum(y) & "= "
                PitchMix &= vbNewLine & PosByNum(y) & "= "

                For z = 1 To 10

                    ErrorMsg &= LSnapShot(x, y, z).ToString & "~"
                    ' A flagged slot z copies the file value for position y, and unflagged slots
                    ' keep the XML value. Positions above 9 and file slots 11 and 12 are not
                    ' merged here.
                    If BeardMode(z) = "TRUE" Then RSnapShot(x, y, z) = LSnapShot(x, y, z)
                    PitchMix &= RSnapShot(x, y, z).ToString & "~"

                Next z

                ErrorMsg &= LSnapShot(x, y, 11) & "~" & LSnapShot(x, y, 12) & "~"
                PitchMix &= LSnapShot(x, y, 11) & "~" & LSnapShot(x, y, 12) & "~"

            Next

            ErrorMsg = ErrorMsg
            PitchMix = PitchMix

            ' These copies run whatever the flags say, and position 2's slot 11 goes to snapshot
            ' slot 39. Players with no matched record get 0 in these three slots.
            RSnapShot(x, 1, 11) = LSnapShot(x, 1, 11)
            RSnapShot(x, 2, 39) = LSnapShot(x, 2, 11)
            RSnapShot(x, 2, 12) = LSnapShot(x, 2, 12)
        Next x


        ProgressBar1.Maximum = [Global].PlayerLast
        For x = 1 To [Global].PlayerLast
            Application.DoEvents()

            ProgressBar1.Value = x
            PitchMix = PlayerList(x) & ": " & vbNewLine

            For y = 1 To 9
                ErrorMsg = ""

                PitchMix &= vbNewLine & PosByNum(y) & "= "
                ' Each position's string holds 41 tilde-terminated values and goes back to its own
                ' STATS node.
                For z = 0 To 40
                    ErrorMsg &= RSnapShot(x, y, z).ToString & "~"
                    PitchMix &= RSnapShot(x, y, z).ToString & "~"
                Next

                FieldingRow = [Global].xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]/FIELD/STATS[" & y & "]")
                FieldingRow.InnerText = ErrorMsg


                PitchMix = PitchMix
            Next

        Next x
        ProgressBar1.Value = 0
        ' Saving happens only after every player's nine position strings were rewritten.
        SaveBBFile([Global].xmlBB, [Global].BBFile)
    End Sub

    ''' <summary>
    ''' Runs the team import.
    ''' </summary>
    Private Sub tbBtnTeamImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbBtnTeamImport.Click
        UniversalTeamImport()
    End Sub

End Class
