' Imports a delimited statistics report into the league XML held in xmlBB, replacing each player's
' split, fielding and season figures. RegularImport first zeroes every node from PLAYER[1] to
' PLAYER[PlayerLast]. It then reads the file row by row, places each row's fields into SS through
' the StatsNumber column map, and matches the row to a player by last and first name. A matched
' row writes some values straight to XML attributes and gathers the rest in three local integer
' tables, indexed by player, by hand or fielding position, and by stat slot. At end of file the
' tables are turned into "~"-separated strings in the HIT, PITCH and FIELD nodes, the document is
' saved with SaveBBFile, and then the input file is closed.
Imports System.IO
Imports System.Xml

Partial Public Class frmDataImporter
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the whole import in one pass. It refuses pattern or empty file names, opens SSFile, and
    ''' resets every existing player's split, fielding and season data. It then folds each matched
    ''' report row into the local tables, writes them back and saves. Because the reset happens
    ''' before any row is read, the import replaces earlier figures instead of adding to them.
    ''' ProgressBar1, ProgressBar2, lblCount, lblProgress, txtFoundLabels and txtNameless are
    ''' updated along the way.
    ''' </summary>
    Private Sub RegularImport()

        Dim Throws(PlayerLast), Bats(PlayerLast) As String

        ' Hitting splits per player. The first index is the PLAYER position 1..PlayerLast, so a
        ' PlayerLast above 3000 would fall out of range. The second index is 0 for STATSvsLHP and
        ' 1 for STATSvsRHP, and the third is a stat slot 0..80. Slots start at zero and are
        ' assigned only from rows that match the player.
        Dim HitStatOtherPitcher(3000, 1, 80) As Integer
        Dim HitStatOtherPitcherStr As String

        ' Pitching splits in the same shape; hand 0 is written to PITCH/STATSvsLHB and hand 1 to
        ' PITCH/STATSvsRHB at the end.
        Dim PitchStatOtherBatter(3000, 1, 80) As Integer

        ' Fielding totals per player and position. The second index 1..9 selects
        ' FIELD/STATS[1..9], in the order P, C, 1B, 2B, 3B, SS, LF, CF, RF used by the Select
        ' below, and only slots 0..40 are written out. Index 0 of the second dimension is never
        ' used.
        Dim HitStatOtherBatter(3000, 9, 80) As Integer
        Dim HitStatOtherBatterStr As String

        ' Holds one report row keyed by field number, not by column position; StatsNumber maps the
        ' file's columns onto these indexes.
        Dim SS(800) As String
        Dim StatStr As String = ""

        ' Scratch pair for building the two "~"-joined strings of one node pair.
        Dim sStatsvs(1) As String

        Dim IsCurrentPlayer As Boolean = False

        Dim px As XmlElement
        Dim pxHitterStats As XmlElement

        Dim nOuts As String

        ' Whole and fractional parts of the stored innings pitched and of this row's SS(26). They
        ' are zeroed for each candidate player, so the ERA formula sees only the figures taken in
        ' this row.
        Dim bIP_Whole As Single
        Dim nOuts_Whole As Single
        Dim bIP_Frac As Single
        Dim nOuts_Frac As Single
        Dim nTotal As Double

        Dim sTemp As String = ""
        Dim saveERA As String = ""

        Dim i, j, k As Integer

        ' Either test returns before the file is opened or the XML is touched, so a filter pattern
        ' or a blank name leaves all player data as it was.
        If SSFile = "*.APC" Or SSFile = "" Or SSFile = Nothing Then Exit Sub
        If SSFile = "" Or SSFile = "*.CSV" Then Exit Sub

        ' SSNum is held outside this method; it is closed only at the very end, after the XML has
        ' been saved.
        SSNum = FreeFile()

        ' A failed open shows a message and returns before the reset below, so the league data is
        ' left unchanged.
        Try
            FileOpen(SSNum, SSFile, OpenMode.Input, OpenAccess.Default, OpenShare.Default)
        Catch ac As Exception
            MsgBox("Could not open file.")
            Exit Sub
        End Try

        ' Records bounds ProgressBar1; the row counter below wraps at this value, so the bar's
        ' Value never exceeds its Maximum.
        ProgressBar1.Maximum = Records
        ProgressBar2.Maximum = 10

        ''''''''''''''
        ' Reset all data
        ''''''''''''''

        txtFoundLabels.Text = txtFoundLabels.Text + vbNewLine + "Setting Throwing Hand Info " + vbNewLine
        ' PLAYER[i] is a 1-based XPath position, so each node from PLAYER[1] to PLAYER[PlayerLast]
        ' must exist. px is used without a null check here and in every loop below.
        For i = 1 To PlayerLast
            px = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & i & "]")
            Throws(i) = px.GetAttribute("throws").Trim
            Bats(i) = px.GetAttribute("bats").Trim
        Next i

        ' StatStr ends up as the empty string, so the reset below blanks the FIELD/STATS nodes
        ' rather than filling them with zero tokens.
        StatStr = ""
        For j = 0 To 40
            StatStr = ""
        Next j

        ' Array.Clear leaves both entries Nothing, which concatenates as empty. Each string then
        ' gets 81 "0~" tokens, matching the slot range 0..80 that the write-back uses, e.g.
        ' "0~0~...~0~" with a trailing tilde.
        Array.Clear(sStatsvs, 0, 2)
        For j = 0 To 80
            sStatsvs(0) = sStatsvs(0) + "0~"
            sStatsvs(1) = sStatsvs(1) + "0~"
        Next j

        ' Reset pass: each player's four split strings become all zeros. Players absent from the
        ' report therefore keep zeroed splits, and the write-back later rewrites them from their
        ' all-zero table rows.
        For i = 1 To PlayerLast
            px = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & i & "]/PITCH/STATSvsLHB")
            px.InnerText = sStatsvs(0)
            px = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & i & "]/PITCH/STATSvsRHB")
            px.InnerText = sStatsvs(1)

            px = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & i & "]/HIT/STATSvsLHP")
            px.InnerText = sStatsvs(0)
            px = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & i & "]/HIT/STATSvsRHP")
            px.InnerText = sStatsvs(1)

            ' All nine fielding STATS children are blanked; they are refilled from
            ' HitStatOtherBatter after the file is read.
            For j = 1 To 9
                px = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & i & "]/FIELD/STATS[" & j & "]")
                px.InnerText = StatStr
            Next

            ' Season attributes on the STATS child are reset to "0". Matched rows later overwrite
            ' W, L, SV, G, GS, IP and ERA, while every other attribute listed here stays "0" in
            ' this method.
            px = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & i & "]/STATS")
            px.SetAttribute("ERA", "0")
            px.SetAttribute("G", "0")
            px.SetAttribute("GS", "0")
            px.SetAttribute("IP", "0")
            px.SetAttribute("W", "0")
            px.SetAttribute("L", "0")
            px.SetAttribute("SV", "0")
            px.SetAttribute("HA", "0")
            px.SetAttribute("BBA", "0")
            px.SetAttribute("SOA", "0")
            px.SetAttribute("HRA", "0")

            px.SetAttribute("AVG", "0")
            px.SetAttribute("OBP", "0")
            px.SetAttribute("SLG", "0")
            px.SetAttribute("OPS", "0")
            px.SetAttribute("AB", "0")
            px.SetAttribute("DO", "0")
            px.SetAttribute("TR", "0")
            px.SetAttribute("HR", "0")
            px.SetAttribute("RBI", "0")
            px.SetAttribute("SB", "0")
            px.SetAttribute("CS", "0")
            px.SetAttribute("BB", "0")
            px.SetAttribute("SO", "0")
        Next

        ''''''''''''''
        ' Iterate through report to save values
        ''''''''''''''
        txtFoundLabels.Text = txtFoundLabels.Text + vbNewLine + "Compiling Hitting/Pitching Data " + vbNewLine
        lblProgress.Text = "Hitting/Pitching"
        i = 0
        j = 0

        ' One iteration per report row until end of file; the first row read is skipped by the j
        ' test below.
        While Not EOF(SSNum)
            ' Lets the form repaint the progress bar and labels between rows.
            Application.DoEvents()
            ' Every field defaults to the text "0", which the guards below read as "not supplied".
            ' The reset is needed for each row, or values from the previous row would carry into
            ' the next. SS(145) and SS(146) default to empty instead.
            For i = 0 To 800
                SS(i) = "0"
            Next i
            SS(145) = ""
            SS(146) = ""

            ' j counts rows read; it wraps back to 1 once it passes Records, so it stays within
            ' the progress bar's range.
            j = j + 1
            If j > Records Then j = 1
            ProgressBar1.Value = j
            lblCount.Text = j.ToString + "/" + Records.ToString

            ' Input reads the next StatsCount delimited fields in order and places the n-th into
            ' SS(StatsNumber(n)); a field number not in that map keeps its "0". For example, if
            ' StatsNumber(1) = 1 and StatsNumber(2) = 2, the first two fields fill SS(1) and
            ' SS(2), which the name match below compares.
            For i = 1 To StatsCount
                Input(SSNum, SS(StatsNumber(i)))
            Next

            ' The row with j = 1 is still read, so the file position stays in step, but it is not
            ' matched to any player.
            If j <> 1 Then

                ' Linear scan of all players for this row; the Exit For after a match means the
                ' first player with a matching name takes the row.
                For i = 1 To PlayerLast

                    ' Per-candidate state is cleared before the name test, so a non-matching
                    ' player cannot leave IsCurrentPlayer True or carry innings parts into a later
                    ' player's ERA.
                    IsCurrentPlayer = False
                    bIP_Whole = 0
                    nOuts_Whole = 0
                    bIP_Frac = 0
                    nOuts_Frac = 0

                    ' Names match case-insensitively. SS(1) is compared with ExtractLastName(i)
                    ' and SS(2) with ExtractFirstName(i), and the row side is trimmed.
                    If UCase(ExtractLastName(i)) = UCase(SS(1).Trim) And _
                        UCase(ExtractFirstName(i)) = UCase(SS(2).Trim) Then

                        ' px is the PLAYER element for profile attributes. pxHitterStats is its
                        ' STATS child, which receives pitching totals such as W, IP and ERA.
                        px = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & i & "]")
                        pxHitterStats = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & i & "]/STATS")

                        IsCurrentPlayer = True

                        ' ********************************************************************************
                        ' START OF PITCHING STATS!
                        ' ********************************************************************************

                        ' If info was included in "Hitting/Pitching report"
                        If SS(405) <> "0" Then HitStatOtherPitcher(i, 0, 5) = Val(SS(405))
                        ' Columns 405–414 fill hand slot 0 and 415–424 fill hand slot 1 with one
                        ' pattern. Column offsets 5, 7, 8, 9 and 10 go to slots 5, 1, 2, 3 and 4;
                        ' offsets 11 and 12 go to slots 7 and 8; offset 13 goes to slot 17 and
                        ' offset 14 to slot 9. A guard compares text, so a field still holding its
                        ' reset "0" leaves the slot as it was, and a later row for the same player
                        ' overwrites only the slots it supplies.
                        If SS(407) <> "0" Then HitStatOtherPitcher(i, 0, 1) = Val(SS(407))
                        If SS(408) <> "0" Then HitStatOtherPitcher(i, 0, 2) = Val(SS(408))
                        If SS(409) <> "0" Then HitStatOtherPitcher(i, 0, 3) = Val(SS(409))
                        If SS(410) <> "0" Then HitStatOtherPitcher(i, 0, 4) = Val(SS(410))

                        If SS(411) <> "0" Then HitStatOtherPitcher(i, 0, 7) = Val(SS(411))
                        If SS(412) <> "0" Then HitStatOtherPitcher(i, 0, 8) = Val(SS(412))

                        If SS(413) <> "0" Then HitStatOtherPitcher(i, 0, 17) = Val(SS(413))
                        If SS(414) <> "0" Then HitStatOtherPitcher(i, 0, 9) = Val(SS(414))

                        ' Same layout as 405–414, shifted ten columns, into hand slot 1.
                        If SS(415) <> "0" Then HitStatOtherPitcher(i, 1, 5) = Val(SS(415))
                        If SS(417) <> "0" Then HitStatOtherPitcher(i, 1, 1) = Val(SS(417))
                        If SS(418) <> "0" Then HitStatOtherPitcher(i, 1, 2) = Val(SS(418))
                        If SS(419) <> "0" Then HitStatOtherPitcher(i, 1, 3) = Val(SS(419))
                        If SS(420) <> "0" Then HitStatOtherPitcher(i, 1, 4) = Val(SS(420))

                        If SS(421) <> "0" Then HitStatOtherPitcher(i, 1, 7) = Val(SS(421))
                        If SS(422) <> "0" Then HitStatOtherPitcher(i, 1, 8) = Val(SS(422))

                        If SS(423) <> "0" Then HitStatOtherPitcher(i, 1, 17) = Val(SS(423))
                        If SS(424) <> "0" Then HitStatOtherPitcher(i, 1, 9) = Val(SS(424))

                        ' If info was included in "pitch results by batter type report"
                        If SS(505) <> "0" Then PitchStatOtherBatter(i, 0, 5) = Val(SS(505))
                        ' The 5xx block uses the same offsets into PitchStatOtherBatter, except
                        ' that offset 13 lands in slot 11 instead of slot 17.
                        If SS(507) <> "0" Then PitchStatOtherBatter(i, 0, 1) = Val(SS(507))
                        If SS(508) <> "0" Then PitchStatOtherBatter(i, 0, 2) = Val(SS(508))
                        If SS(509) <> "0" Then PitchStatOtherBatter(i, 0, 3) = Val(SS(509))
                        If SS(510) <> "0" Then PitchStatOtherBatter(i, 0, 4) = Val(SS(510))

                        If SS(511) <> "0" Then PitchStatOtherBatter(i, 0, 7) = Val(SS(511))
                        If SS(512) <> "0" Then PitchStatOtherBatter(i, 0, 8) = Val(SS(512))

                        If SS(513) <> "0" Then PitchStatOtherBatter(i, 0, 11) = Val(SS(513))
                        If SS(514) <> "0" Then PitchStatOtherBatter(i, 0, 9) = Val(SS(514))

                        If SS(515) <> "0" Then PitchStatOtherBatter(i, 1, 5) = Val(SS(515))
                        If SS(517) <> "0" Then PitchStatOtherBatter(i, 1, 1) = Val(SS(517))
                        If SS(518) <> "0" Then PitchStatOtherBatter(i, 1, 2) = Val(SS(518))
                        If SS(519) <> "0" Then PitchStatOtherBatter(i, 1, 3) = Val(SS(519))
                        If SS(520) <> "0" Then PitchStatOtherBatter(i, 1, 4) = Val(SS(520))

                        If SS(521) <> "0" Then PitchStatOtherBatter(i, 1, 7) = Val(SS(521))
                        If SS(522) <> "0" Then PitchStatOtherBatter(i, 1, 8) = Val(SS(522))

                        If SS(523) <> "0" Then PitchStatOtherBatter(i, 1, 11) = Val(SS(523))
                        If SS(524) <> "0" Then PitchStatOtherBatter(i, 1, 9) = Val(SS(524))

                        ' SS(106) goes to slot 6 of hand 1 when either 5xx count column is
                        ' non-zero, and otherwise to slot 6 of hand 0 further down. For example,
                        ' SS(505) = "12" with SS(515) = "0" gives a sum of 12, so hand 1 gets
                        ' SS(106) and the later hand-0 assignment is skipped.
                        If Val(SS(505)) + Val(SS(515)) > 0 Then
                            PitchStatOtherBatter(i, 1, 6) = Val(SS(106))
                        End If

                        ' If info was included in "Hitting/Pitching report" (old)
                        If SS(4).Trim = "L" Or SS(4).Trim = "LHP" Then

                            ' SS(4) picks the hand slot for this single-hand layout: "L" or "LHP"
                            ' writes slot 0, and "R" or "RHP" writes slot 1. The column-to-slot
                            ' pattern is the one used by the 4xx block, without offset 13. Any
                            ' other value, including the reset "0", skips both branches, so these
                            ' columns are then ignored.
                            If SS(5) <> "0" Then HitStatOtherPitcher(i, 0, 5) = Val(SS(5))
                            If SS(7) <> "0" Then HitStatOtherPitcher(i, 0, 1) = Val(SS(7))
                            If SS(8) <> "0" Then HitStatOtherPitcher(i, 0, 2) = Val(SS(8))
                            If SS(9) <> "0" Then HitStatOtherPitcher(i, 0, 3) = Val(SS(9))
                            If SS(10) <> "0" Then HitStatOtherPitcher(i, 0, 4) = Val(SS(10))

                            If SS(11) <> "0" Then HitStatOtherPitcher(i, 0, 7) = Val(SS(11))
                            If SS(12) <> "0" Then HitStatOtherPitcher(i, 0, 8) = Val(SS(12))

                            If SS(14) <> "0" Then HitStatOtherPitcher(i, 0, 9) = Val(SS(14))

                            ' If info was included in "pitch results by batter type report" (old)
                            If SS(105) <> "0" Then PitchStatOtherBatter(i, 0, 5) = Val(SS(105))
                            ' The 1xx pitching columns use the 5xx pattern without offset 13;
                            ' SS(30) also lands in slot 13 of this hand.
                            If SS(107) <> "0" Then PitchStatOtherBatter(i, 0, 1) = Val(SS(107))
                            If SS(108) <> "0" Then PitchStatOtherBatter(i, 0, 2) = Val(SS(108))
                            If SS(109) <> "0" Then PitchStatOtherBatter(i, 0, 3) = Val(SS(109))
                            If SS(110) <> "0" Then PitchStatOtherBatter(i, 0, 4) = Val(SS(110))

                            If SS(111) <> "0" Then PitchStatOtherBatter(i, 0, 7) = Val(SS(111))
                            If SS(112) <> "0" Then PitchStatOtherBatter(i, 0, 8) = Val(SS(112))

                            If SS(114) <> "0" Then PitchStatOtherBatter(i, 0, 9) = Val(SS(114))
                            If SS(30) <> "0" Then PitchStatOtherBatter(i, 0, 13) = Val(SS(30))

                            ' This writes the pitcher fielding slot 8 for either hand. A "P" row
                            ' leaves it to the Select below, which overwrites or adds to it.
                            If SS(59) <> "0" And SS(53) <> "P" Then HitStatOtherBatter(i, 1, 8) = Val(SS(59))

                        ElseIf SS(4).Trim = "R" Or SS(4).Trim = "RHP" Then

                            ' Mirror of the left-handed branch, writing hand slot 1 of both
                            ' tables.
                            If SS(5) <> "0" Then HitStatOtherPitcher(i, 1, 5) = Val(SS(5))
                            If SS(7) <> "0" Then HitStatOtherPitcher(i, 1, 1) = Val(SS(7))
                            If SS(8) <> "0" Then HitStatOtherPitcher(i, 1, 2) = Val(SS(8))
                            If SS(9) <> "0" Then HitStatOtherPitcher(i, 1, 3) = Val(SS(9))
                            If SS(10) <> "0" Then HitStatOtherPitcher(i, 1, 4) = Val(SS(10))

                            If SS(11) <> "0" Then HitStatOtherPitcher(i, 1, 7) = Val(SS(11))
                            If SS(12) <> "0" Then HitStatOtherPitcher(i, 1, 8) = Val(SS(12))

                            If SS(14) <> "0" Then HitStatOtherPitcher(i, 1, 9) = Val(SS(14))

                            ' If info was included in "pitch results by batter type report" (old)
                            If SS(105) <> "0" Then PitchStatOtherBatter(i, 1, 5) = Val(SS(105))
                            If SS(107) <> "0" Then PitchStatOtherBatter(i, 1, 1) = Val(SS(107))
                            If SS(108) <> "0" Then PitchStatOtherBatter(i, 1, 2) = Val(SS(108))
                            If SS(109) <> "0" Then PitchStatOtherBatter(i, 1, 3) = Val(SS(109))
                            If SS(110) <> "0" Then PitchStatOtherBatter(i, 1, 4) = Val(SS(110))

                            If SS(111) <> "0" Then PitchStatOtherBatter(i, 1, 7) = Val(SS(111))
                            If SS(112) <> "0" Then PitchStatOtherBatter(i, 1, 8) = Val(SS(112))

                            If SS(114) <> "0" Then PitchStatOtherBatter(i, 1, 9) = Val(SS(114))
                            If SS(30) <> "0" Then PitchStatOtherBatter(i, 1, 13) = Val(SS(30))

                            If SS(59) <> "0" And SS(53) <> "P" Then HitStatOtherBatter(i, 1, 8) = Val(SS(59))

                        End If

                        ' Profile attributes are copied as raw text, and only when the column was
                        ' supplied; a missing column keeps the player's existing value.
                        If SS(70) <> "0" Then px.SetAttribute("age", SS(70))

                        ' A bats value of "S" is stored as "B"; any other text is stored
                        ' unchanged.
                        If SS(72) <> "0" Then
                            If SS(72) = "S" Then SS(72) = "B"
                            px.SetAttribute("bats", SS(72))
                        End If
                        If SS(74) <> "0" Then px.SetAttribute("season", SS(74))

                        ' A throws value of "B" or "S" is stored as "R"; any other value passes
                        ' through unchanged.
                        If SS(73) <> "0" Then
                            If SS(73) = "B" Or SS(73) = "S" Then SS(73) = "R"
                            px.SetAttribute("throws", SS(73))
                        End If

                        ' Slot 11 of hand 0 is the one pitch slot that accumulates. Val(SS(13)) is
                        ' added to whatever column 513 set and to the totals from earlier rows for
                        ' the same player.
                        PitchStatOtherBatter(i, 0, 11) = PitchStatOtherBatter(i, 0, 11) + Val(SS(13))

                        ' ADD DIFFERENT MLB TEAMS IDENTIFIED IN STATS/FIELDING SHEETS!
                        If SS(3) <> "0" Then

                            ' Only the MLB attribute is compared, case-insensitively. A different
                            ' team goes into the first empty slot of MLB2 and MLB3, and is dropped
                            ' when both are already filled.
                            If UCase(SS(3)) <> UCase(px.GetAttribute("MLB").Trim) Then
                                If Trim2(px.GetAttribute("MLB2").Trim) = "" Then
                                    px.SetAttribute("MLB2", UCase(SS(3)))
                                ElseIf Trim2(px.GetAttribute("MLB3").Trim) = "" Then
                                    px.SetAttribute("MLB3", UCase(SS(3)))
                                End If
                            End If
                        End If

                        ' League is copied as raw text when supplied.
                        If SS(32) <> "0" Then px.SetAttribute("league", SS(32))

                        ' Wins, losses and saves go into slots 21–23 only when supplied, but the
                        ' STATS attributes W, L and SV are set from the raw field every time. A
                        ' row lacking the column therefore writes "0", and the last matching row
                        ' decides the attribute.
                        If SS(124) <> "0" Then PitchStatOtherBatter(i, 0, 28) = Val(SS(124))
                        If SS(125) <> "0" Then PitchStatOtherBatter(i, 0, 29) = Val(SS(125))
                        If SS(126) <> "0" Then PitchStatOtherBatter(i, 0, 21) = Val(SS(126))
                        pxHitterStats.SetAttribute("W", SS(126))
                        If SS(127) <> "0" Then PitchStatOtherBatter(i, 0, 22) = Val(SS(127))
                        pxHitterStats.SetAttribute("L", SS(127))
                        If SS(128) <> "0" Then PitchStatOtherBatter(i, 0, 23) = Val(SS(128))
                        pxHitterStats.SetAttribute("SV", SS(128))

                        ' G and GS follow the same rule as W, L and SV: slots 26 and 19 are
                        ' guarded, but the attributes are always overwritten.
                        If SS(115) <> "0" Then PitchStatOtherBatter(i, 0, 26) = Val(SS(115))
                        pxHitterStats.SetAttribute("G", SS(115))
                        If SS(116) <> "0" Then PitchStatOtherBatter(i, 0, 19) = Val(SS(116))
                        pxHitterStats.SetAttribute("GS", SS(116))

                        ' SS(13) overwrites slot 17 of hand 0, which column 413 may have set
                        ' above; when both columns are present the later assignment wins.
                        If SS(13) <> "0" Then HitStatOtherPitcher(i, 0, 17) = Val(SS(13))
                        If SS(15) <> "0" Then HitStatOtherPitcher(i, 0, 15) = Val(SS(15))

                        If SS(6) <> "0" Then HitStatOtherPitcher(i, 0, 6) = Val(SS(6))
                        If SS(17) <> "0" Then HitStatOtherPitcher(i, 0, 10) = Val(SS(17))
                        If SS(18) <> "0" Then HitStatOtherPitcher(i, 0, 11) = Val(SS(18))
                        If SS(19) <> "0" Then HitStatOtherPitcher(i, 0, 12) = Val(SS(19))
                        If SS(20) <> "0" Then HitStatOtherPitcher(i, 0, 16) = Val(SS(20))
                        If SS(21) <> "0" Then HitStatOtherPitcher(i, 0, 13) = Val(SS(21))
                        If SS(22) <> "0" Then HitStatOtherPitcher(i, 0, 14) = Val(SS(22))

                        ' When SS(113) is supplied it replaces slot 11 outright. If column 513
                        ' gave 7 and SS(13) added 4, the slot holds 11, and SS(113) = "9" then
                        ' leaves 9.
                        If SS(113) <> "0" Then PitchStatOtherBatter(i, 0, 11) = Val(SS(113))
                        If SS(117) <> "0" Then PitchStatOtherBatter(i, 0, 10) = Val(SS(117))
                        If SS(120) <> "0" Then PitchStatOtherBatter(i, 0, 18) = Val(SS(120))
                        If SS(123) <> "0" Then PitchStatOtherBatter(i, 0, 78) = Val(SS(123))

                        ' This is the other half of the SS(106) choice made above; the two
                        ' conditions are exact opposites, so exactly one of the two hand slots
                        ' receives the value.
                        If Val(SS(505)) + Val(SS(515)) = 0 Then
                            PitchStatOtherBatter(i, 0, 6) = Val(SS(106))
                        End If

                        ' Columns 121 and 122 feed both pitch slots 15–16 and the pitcher fielding
                        ' slots 9–10. A "P" row in the Select below then replaces those fielding
                        ' slots with SS(60) and SS(61), or adds those values to them.
                        If SS(121) <> "0" Then PitchStatOtherBatter(i, 0, 15) = Val(SS(121))
                        If SS(122) <> "0" Then PitchStatOtherBatter(i, 0, 16) = Val(SS(122))
                        If SS(121) <> "0" Then HitStatOtherBatter(i, 1, 9) = Val(SS(121))
                        If SS(122) <> "0" Then HitStatOtherBatter(i, 1, 10) = Val(SS(122))

                        ' IP is kept in whole.outs form, where the single fraction digit counts
                        ' outs of a partial inning. The stored IP was reset to "0" at the start,
                        ' so this adds up only the SS(26) values of rows already imported for this
                        ' player.
                        If SS(26) <> "0" Then
                            bIP_Whole = Int(Val(pxHitterStats.Attributes("IP").InnerText.Trim))
                            bIP_Frac = CSng(Val(pxHitterStats.Attributes("IP").InnerText.Trim) - bIP_Whole)

                            ' This row's SS(26) is split the same way, into whole innings and a
                            ' fraction digit.
                            nOuts_Whole = CSng(Int(Val(SS(26))))
                            nOuts_Frac = CSng(Val(SS(26)) - nOuts_Whole)

                            ' Whole parts are added and each full three outs carries one inning.
                            ' Existing "5.2" plus "3.2" gives 5 + 3 + Int(0.4 / 0.3) = 9.
                            nTotal = bIP_Whole + nOuts_Whole + Int((bIP_Frac + nOuts_Frac) / 0.3)

                            ' Add the new stats
                            sTemp = nTotal.ToString
                            ' The fraction digit is the total outs mod 3. In the example (2 + 2)
                            ' Mod 3 = 1, giving "9.1"; "0" plus "6" gives "6.0". The stored value
                            ' always carries a "." and one digit.
                            sTemp = sTemp + "." + Format(((bIP_Frac * 10 + nOuts_Frac * 10) Mod 3), "0")
                            pxHitterStats.SetAttribute("IP", sTemp)

                        End If

                        ' Earned runs go into slot 12 of hand 0, and ERA is recomputed only when
                        ' this row supplies them.
                        If SS(28) <> "0" Then

                            PitchStatOtherBatter(i, 0, 12) = Val(SS(28))

                            ' This tests the IP attribute as updated above; when it is not
                            ' positive, ERA is set to an empty string rather than "0".
                            If Val(pxHitterStats.Attributes("IP").InnerText.Trim) > 0 Then
                                ' ERA = runs × 9 / innings, where each fraction digit counts as
                                ' 3.33 tenths. With SS(28) = "10" and the 5.2 + 3.2 case, the
                                ' divisor is 5 + 3 + 0.666 + 0.666 = 9.332, giving about 9.64,
                                ' stored as "9.64".
                                saveERA = Format((PitchStatOtherBatter(i, 0, 12) / _
                                (bIP_Whole + nOuts_Whole + bIP_Frac * 3.33 + nOuts_Frac * 3.33)) * 9, "0.00")
                            Else
                                saveERA = ""
                            End If
                            pxHitterStats.SetAttribute("ERA", saveERA)

                        End If

                        ' SS(30) is written to hand slot 0 for every row that supplies it, so a
                        ' right-handed row has it in both hand slots.
                        If SS(30) <> "0" Then PitchStatOtherBatter(i, 0, 13) = Val(SS(30))
                        If SS(31) <> "0" Then PitchStatOtherBatter(i, 0, 14) = Val(SS(31))

                        ' SS(53) chooses the fielding position row: P→1, C→2, 1B→3, 2B→4, 3B→5,
                        ' SS→6, LF→7, CF→8, RF→9; any other text, including "0", stores nothing.
                        ' Every case reads the same columns. Slots 1 and 2 come from SS(51) and
                        ' SS(52), slot 3 from SS(57), slot 4 from SS(54), slots 5–6 from
                        ' SS(55)–SS(56) and slot 7 from SS(58); where a case uses slots 8–11, they
                        ' come from SS(59)–SS(62).
                        Select Case SS(53)
                            Case "P"
                                ' SS(180) picks assign or add for each slot in this Select. While
                                ' it holds the reset "0" the row replaces the slot; otherwise the
                                ' row adds to it. Two "SS" rows with SS(51) of 40 and then 25, the
                                ' second with SS(180) = "1", leave slot 1 of position 6 at 65.
                                If SS(180) = "0" Then
                                    HitStatOtherBatter(i, 1, 1) = Val(SS(51))
                                Else
                                    HitStatOtherBatter(i, 1, 1) = HitStatOtherBatter(i, 1, 1) + Val(SS(51))
                                End If

                                If SS(180) = "0" Then
                                    HitStatOtherBatter(i, 1, 2) = Val(SS(52))
                                Else
                                    HitStatOtherBatter(i, 1, 2) = HitStatOtherBatter(i, 1, 2) + Val(SS(52))
                                End If

                                If SS(180) = "0" Then
                                    HitStatOtherBatter(i, 1, 3) = Val(SS(57))
                                Else
                                    HitStatOtherBatter(i, 1, 3) = HitStatOtherBatter(i, 1, 3) + Val(SS(57))
                                End If

                                If SS(180) = "0" Then
                                    HitStatOtherBatter(i, 1, 4) = Val(SS(54))
                                Else
                                    HitStatOtherBatter(i, 1, 4) = HitStatOtherBatter(i, 1, 4) + Val(SS(54))
                                End If

                                If SS(180) = "0" Then
                                    HitStatOtherBatter(i, 1, 5) = Val(SS(55))
                                Else
                                    HitStatOtherBatter(i, 1, 5) = HitStatOtherBatter(i, 1, 5) + Val(SS(55))
                                End If

                                If SS(180) = "0" Then
                                    HitStatOtherBatter(i, 1, 6) = Val(SS(56))
                                Else
                                    HitStatOtherBatter(i, 1, 6) = HitStatOtherBatter(i, 1, 6) + Val(SS(56))
                                End If

                                If SS(180) = "0" Then
                                    HitStatOtherBatter(i, 1, 7) = Val(SS(58))
                                Else
                                    HitStatOtherBatter(i, 1, 7) = HitStatOtherBatter(i, 1, 7) + Val(SS(58))
                                End If

                                If SS(180) = "0" Then
                                    HitStatOtherBatter(i, 1, 8) = Val(SS(59))
                                Else
                                    HitStatOtherBatter(i, 1, 8) = HitStatOtherBatter(i, 1, 8) + Val(SS(59))
                                End If

                                If SS(180) = "0" Then
                                    HitStatOtherBatter(i, 1, 9) = Val(SS(60))
                                Else
                                    HitStatOtherBatter(i, 1, 9) = HitStatOtherBatter(i, 1, 9) + Val(SS(60))
                                End If

                                If SS(180) = "0" Then
                                    HitStatOtherBatter(i, 1, 10) = Val(SS(61))
                                Else
                                    HitStatOtherBatter(i, 1, 10) = HitStatOtherBatter(i, 1, 10) + Val(SS(61))
                                End If

                                If SS(180) = "0" Then
                                    HitStatOtherBatter(i, 1, 11) = Val(SS(62))
                                Else
                                    HitStatOtherBatter(i, 1, 11) = HitStatOtherBatter(i, 1, 11) + Val(SS(62))
                                End If

                            ' The catcher row fills slots 1–10 and always clears slot 11.
                            Case "C"
                                If SS(180) = "0" Then
                                    HitStatOtherBatter(i, 2, 1) = Val(SS(51))
                                Else
                                    HitStatOtherBatter(i, 2, 1) = HitStatOtherBatter(i, 2, 1) + Val(SS(51))
                                End If

                                If SS(180) = "0" Then
                                    HitStatOtherBatter(i, 2, 2) = Val(SS(52))
                                Else
                                    HitStatOtherBatter(i, 2, 2) = HitStatOtherBatter(i, 2, 2) + Val(SS(52))
                                End If

                                If SS(180) = "0" Then
                                    HitStatOtherBatter(i, 2, 3) = Val(SS(57))
                                Else
                                    HitStatOtherBatter(i, 2, 3) = HitStatOtherBatter(i, 2, 3) + Val(SS(57))
                                End If

                                If SS(180) = "0" Then
                                    HitStatOtherBatter(i, 2, 4) = Val(SS(54))
                                Else
                                    HitStatOtherBatter(i, 2, 4) = HitStatOtherBatter(i, 2, 4) + Val(SS(54))
                                End If

                                If SS(180) = "0" Then
                                    HitStatOtherBatter(i, 2, 5) = Val(SS(55))
                                Else
                                    HitStatOtherBatter(i, 2, 5) = HitStatOtherBatter(i, 2, 5) + Val(SS(55))
                                End If

                                If SS(180) = "0" Then
                                    HitStatOtherBatter(i, 2, 6) = Val(SS(56))
                                Else
                                    HitStatOtherBatter(i, 2, 6) = HitStatOtherBatter(i, 2, 6) + Val(SS(56))
                                End If

                                If SS(180) = "0" Then
                                    HitStatOtherBatter(i, 2, 7) = Val(SS(58))
                                Else
                                    HitStatOtherBatter(i, 2, 7) = HitStatOtherBatter(i, 2, 7) + Val(SS(58))
                                End If

                                If SS(180) = "0" Then
                                    HitStatOtherBatter(i, 2, 8) = Val(SS(59))
                                Else
                                    HitStatOtherBatter(i, 2, 8) = HitStatOtherBatter(i, 2, 8) + Val(SS(59))
                                End If

                                If SS(180) = "0" Then
                                    HitStatOtherBatter(i, 2, 9) = Val(SS(60))
                                Else
                                    HitStatOtherBatter(i, 2, 9) = HitStatOtherBatter(i, 2, 9) + Val(SS(60))
                                End If

                                If SS(180) = "0" Then
                                    HitStatOtherBatter(i, 2, 10) = Val(SS(61))
                                Else
                                    HitStatOtherBatter(i, 2, 10) = HitStatOtherBatter(i, 2, 10) + Val(SS(61))
                                End If

                                HitStatOtherBatter(i, 2, 11) = 0

                            ' Each infield case (1B, 2B, 3B, SS) fills slots 1–7 and always zeroes
                            ' slots 8–11.
                            Case "1B"
                                If SS(180) = "0" Then
                                    HitStatOtherBatter(i, 3, 1) = Val(SS(51))
                                Else
                                    HitStatOtherBatter(i, 3, 1) = HitStatOtherBatter(i, 3, 1) + Val(SS(51))
                                End If

                                If SS(180) = "0" Then
                                    HitStatOtherBatter(i, 3, 2) = Val(SS(52))
                                Else
                                    HitStatOtherBatter(i, 3, 2) = HitStatOtherBatter(i, 3, 2) + Val(SS(52))
                                End If

                                If SS(180) = "0" Then
                                    HitStatOtherBatter(i, 3, 3) = Val(SS(57))
                                Else
                                    HitStatOtherBatter(i, 3, 3) = HitStatOtherBatter(i, 3, 3) + Val(SS(57))
                                End If

                                If SS(180) = "0" Then
                                    HitStatOtherBatter(i, 3, 4) = Val(SS(54))
                                Else
                                    HitStatOtherBatter(i, 3, 4) = HitStatOtherBatter(i, 3, 4) + Val(SS(54))
                                End If

                                If SS(180) = "0" Then
                                    HitStatOtherBatter(i, 3, 5) = Val(SS(55))
                                Else
                                    HitStatOtherBatter(i, 3, 5) = HitStatOtherBatter(i, 3, 5) + Val(SS(55))
                                End If

                                If SS(180) = "0" Then
                                    HitStatOtherBatter(i, 3, 6) = Val(SS(56))
                                Else
                                    HitStatOtherBatter(i, 3, 6) = HitStatOtherBatter(i, 3, 6) + Val(SS(56))
                                End If

                                If SS(180) = "0" Then
                                    HitStatOtherBatter(i, 3, 7) = Val(SS(58))
                                Else
                                    HitStatOtherBatter(i, 3, 7) = HitStatOtherBatter(i, 3, 7) + Val(SS(58))
                                End If

                                HitStatOtherBatter(i, 3, 8) = 0
                                HitStatOtherBatter(i, 3, 9) = 0
                                HitStatOtherBatter(i, 3, 10) = 0
                                HitStatOtherBatter(i, 3, 11) = 0

                            Case "2B"
                                If SS(180) = "0" Then
                                    HitStatOtherBatter(i, 4, 1) = Val(SS(51))
                                Else
                                    HitStatOtherBatter(i, 4, 1) = HitStatOtherBatter(i, 4, 1) + Val(SS(51))
                                End If

                                If SS(180) = "0" Then
                                    HitStatOtherBatter(i, 4, 2) = Val(SS(52))
                                Else
                                    HitStatOtherBatter(i, 4, 2) = HitStatOtherBatter(i, 4, 2) + Val(SS(52))
                                End If

                                If SS(180) = "0" Then
                                    HitStatOtherBatter(i, 4, 3) = Val(SS(57))
                                Else
                                    HitStatOtherBatter(i, 4, 3) = HitStatOtherBatter(i, 4, 3) + Val(SS(57))
                                End If

                                If SS(180) = "0" Then
                                    HitStatOtherBatter(i, 4, 4) = Val(SS(54))
                                Else
                                    HitStatOtherBatter(i, 4, 4) = HitStatOtherBatter(i, 4, 4) + Val(SS(54))
                                End If

                                If SS(180) = "0" Then
                                    HitStatOtherBatter(i, 4, 5) = Val(SS(55))
                                Else
                                    HitStatOtherBatter(i, 4, 5) = HitStatOtherBatter(i, 4, 5) + Val(SS(55))
                                End If

                                If SS(180) = "0" Then
                                    HitStatOtherBatter(i, 4, 6) = Val(SS(56))
                                Else
                                    HitStatOtherBatter(i, 4, 6) = HitStatOtherBatter(i, 4, 6) + Val(SS(56))
                                End If

                                If SS(180) = "0" Then
                                    HitStatOtherBatter(i, 4, 7) = Val(SS(58))
                                Else
                                    HitStatOtherBatter(i, 4, 7) = HitStatOtherBatter(i, 4, 7) + Val(SS(58))
                                End If

                                HitStatOtherBatter(i, 4, 8) = 0
                                HitStatOtherBatter(i, 4, 9) = 0
                                HitStatOtherBatter(i, 4, 10) = 0
                                HitStatOtherBatter(i, 4, 11) = 0
                            Case "3B"
                                If SS(180) = "0" Then
                                    HitStatOtherBatter(i, 5, 1) = Val(SS(51))
                                Else
                                    HitStatOtherBatter(i, 5, 1) = HitStatOtherBatter(i, 5, 1) + Val(SS(51))
                                End If

                                If SS(180) = "0" Then
                                    HitStatOtherBatter(i, 5, 2) = Val(SS(52))
                                Else
                                    HitStatOtherBatter(i, 5, 2) = HitStatOtherBatter(i, 5, 2) + Val(SS(52))
                                End If

                                If SS(180) = "0" Then
                                    HitStatOtherBatter(i, 5, 3) = Val(SS(57))
                                Else
                                    HitStatOtherBatter(i, 5, 3) = HitStatOtherBatter(i, 5, 3) + Val(SS(57))
                                End If

                                If SS(180) = "0" Then
                                    HitStatOtherBatter(i, 5, 4) = Val(SS(54))
                                Else
                                    HitStatOtherBatter(i, 5, 4) = HitStatOtherBatter(i, 5, 4) + Val(SS(54))
                                End If

                                If SS(180) = "0" Then
                                    HitStatOtherBatter(i, 5, 5) = Val(SS(55))
                                Else
                                    HitStatOtherBatter(i, 5, 5) = HitStatOtherBatter(i, 5, 5) + Val(SS(55))
                                End If

                                If SS(180) = "0" Then
                                    HitStatOtherBatter(i, 5, 6) = Val(SS(56))
                                Else
                                    HitStatOtherBatter(i, 5, 6) = HitStatOtherBatter(i, 5, 6) + Val(SS(56))
                                End If

                                If SS(180) = "0" Then
                                    HitStatOtherBatter(i, 5, 7) = Val(SS(58))
                                Else
                                    HitStatOtherBatter(i, 5, 7) = HitStatOtherBatter(i, 5, 7) + Val(SS(58))
                                End If

                                HitStatOtherBatter(i, 5, 8) = 0
                                HitStatOtherBatter(i, 5, 9) = 0
                                HitStatOtherBatter(i, 5, 10) = 0
                                HitStatOtherBatter(i, 5, 11) = 0

                            Case "SS"
                                If SS(180) = "0" Then
                                    HitStatOtherBatter(i, 6, 1) = Val(SS(51))
                                Else
                                    HitStatOtherBatter(i, 6, 1) = HitStatOtherBatter(i, 6, 1) + Val(SS(51))
                                End If

                                If SS(180) = "0" Then
                                    HitStatOtherBatter(i, 6, 2) = Val(SS(52))
                                Else
                                    HitStatOtherBatter(i, 6, 2) = HitStatOtherBatter(i, 6, 2) + Val(SS(52))
                                End If

                                If SS(180) = "0" Then
                                    HitStatOtherBatter(i, 6, 3) = Val(SS(57))
                                Else
                                    HitStatOtherBatter(i, 6, 3) = HitStatOtherBatter(i, 6, 3) + Val(SS(57))
                                End If

                                If SS(180) = "0" Then
                                    HitStatOtherBatter(i, 6, 4) = Val(SS(54))
                                Else
                                    HitStatOtherBatter(i, 6, 4) = HitStatOtherBatter(i, 6, 4) + Val(SS(54))
                                End If

                                If SS(180) = "0" Then
                                    HitStatOtherBatter(i, 6, 5) = Val(SS(55))
                                Else
                                    HitStatOtherBatter(i, 6, 5) = HitStatOtherBatter(i, 6, 5) + Val(SS(55))
                                End If

                                If SS(180) = "0" Then
                                    HitStatOtherBatter(i, 6, 6) = Val(SS(56))
                                Else
                                    HitStatOtherBatter(i, 6, 6) = HitStatOtherBatter(i, 6, 6) + Val(SS(56))
                                End If

                                If SS(180) = "0" Then
                                    HitStatOtherBatter(i, 6, 7) = Val(SS(58))
                                Else
                                    HitStatOtherBatter(i, 6, 7) = HitStatOtherBatter(i, 6, 7) + Val(SS(58))
                                End If

                                HitStatOtherBatter(i, 6, 8) = 0
                                HitStatOtherBatter(i, 6, 9) = 0
                                HitStatOtherBatter(i, 6, 10) = 0
                                HitStatOtherBatter(i, 6, 11) = 0

                            ' Each outfield case (LF, CF, RF) fills slots 1–7 and zeroes slots
                            ' 8–10, leaving slot 11 untouched.
                            Case "LF"
                                If SS(180) = "0" Then
                                    HitStatOtherBatter(i, 7, 1) = Val(SS(51))
                                Else
                                    HitStatOtherBatter(i, 7, 1) = HitStatOtherBatter(i, 7, 1) + Val(SS(51))
                                End If

                                If SS(180) = "0" Then
                                    HitStatOtherBatter(i, 7, 2) = Val(SS(52))
                                Else
                                    HitStatOtherBatter(i, 7, 2) = HitStatOtherBatter(i, 7, 2) + Val(SS(52))
                                End If

                                If SS(180) = "0" Then
                                    HitStatOtherBatter(i, 7, 3) = Val(SS(57))
                                Else
                                    HitStatOtherBatter(i, 7, 3) = HitStatOtherBatter(i, 7, 3) + Val(SS(57))
                                End If

                                If SS(180) = "0" Then
                                    HitStatOtherBatter(i, 7, 4) = Val(SS(54))
                                Else
                                    HitStatOtherBatter(i, 7, 4) = HitStatOtherBatter(i, 7, 4) + Val(SS(54))
                                End If

                                If SS(180) = "0" Then
                                    HitStatOtherBatter(i, 7, 5) = Val(SS(55))
                                Else
                                    HitStatOtherBatter(i, 7, 5) = HitStatOtherBatter(i, 7, 5) + Val(SS(55))
                                End If

                                If SS(180) = "0" Then
                                    HitStatOtherBatter(i, 7, 6) = Val(SS(56))
                                Else
                                    HitStatOtherBatter(i, 7, 6) = HitStatOtherBatter(i, 7, 6) + Val(SS(56))
                                End If

                                If SS(180) = "0" Then
                                    HitStatOtherBatter(i, 7, 7) = Val(SS(58))
                                Else
                                    HitStatOtherBatter(i, 7, 7) = HitStatOtherBatter(i, 7, 7) + Val(SS(58))
                                End If

                                HitStatOtherBatter(i, 7, 8) = 0
                                HitStatOtherBatter(i, 7, 9) = 0
                                HitStatOtherBatter(i, 7, 10) = 0

                            Case "CF"
                                If SS(180) = "0" Then
                                    HitStatOtherBatter(i, 8, 1) = Val(SS(51))
                                Else
                                    HitStatOtherBatter(i, 8, 1) = HitStatOtherBatter(i, 8, 1) + Val(SS(51))
                                End If

                                If SS(180) = "0" Then
                                    HitStatOtherBatter(i, 8, 2) = Val(SS(52))
                                Else
                                    HitStatOtherBatter(i, 8, 2) = HitStatOtherBatter(i, 8, 2) + Val(SS(52))
                                End If

                                If SS(180) = "0" Then
                                    HitStatOtherBatter(i, 8, 3) = Val(SS(57))
                                Else
                                    HitStatOtherBatter(i, 8, 3) = HitStatOtherBatter(i, 8, 3) + Val(SS(57))
                                End If

                                If SS(180) = "0" Then
                                    HitStatOtherBatter(i, 8, 4) = Val(SS(54))
                                Else
                                    HitStatOtherBatter(i, 8, 4) = HitStatOtherBatter(i, 8, 4) + Val(SS(54))
                                End If

                                If SS(180) = "0" Then
                                    HitStatOtherBatter(i, 8, 5) = Val(SS(55))
                                Else
                                    HitStatOtherBatter(i, 8, 5) = HitStatOtherBatter(i, 8, 5) + Val(SS(55))
                                End If

                                If SS(180) = "0" Then
                                    HitStatOtherBatter(i, 8, 6) = Val(SS(56))
                                Else
                                    HitStatOtherBatter(i, 8, 6) = HitStatOtherBatter(i, 8, 6) + Val(SS(56))
                                End If

                                If SS(180) = "0" Then
                                    HitStatOtherBatter(i, 8, 7) = Val(SS(58))
                                Else
                                    HitStatOtherBatter(i, 8, 7) = HitStatOtherBatter(i, 8, 7) + Val(SS(58))
                                End If

                                HitStatOtherBatter(i, 8, 8) = 0
                                HitStatOtherBatter(i, 8, 9) = 0
                                HitStatOtherBatter(i, 8, 10) = 0
                            Case "RF"
                                If SS(180) = "0" Then
                                    HitStatOtherBatter(i, 9, 1) = Val(SS(51))
                                Else
                                    HitStatOtherBatter(i, 9, 1) = HitStatOtherBatter(i, 9, 1) + Val(SS(51))
                                End If

                                If SS(180) = "0" Then
                                    HitStatOtherBatter(i, 9, 2) = Val(SS(52))
                                Else
                                    HitStatOtherBatter(i, 9, 2) = HitStatOtherBatter(i, 9, 2) + Val(SS(52))
                                End If

                                If SS(180) = "0" Then
                                    HitStatOtherBatter(i, 9, 3) = Val(SS(57))
                                Else
                                    HitStatOtherBatter(i, 9, 3) = HitStatOtherBatter(i, 9, 3) + Val(SS(57))
                                End If

                                If SS(180) = "0" Then
                                    HitStatOtherBatter(i, 9, 4) = Val(SS(54))
                                Else
                                    HitStatOtherBatter(i, 9, 4) = HitStatOtherBatter(i, 9, 4) + Val(SS(54))
                                End If

                                If SS(180) = "0" Then
                                    HitStatOtherBatter(i, 9, 5) = Val(SS(55))
                                Else
                                    HitStatOtherBatter(i, 9, 5) = HitStatOtherBatter(i, 9, 5) + Val(SS(55))
                                End If

                                If SS(180) = "0" Then
                                    HitStatOtherBatter(i, 9, 6) = Val(SS(56))
                                Else
                                    HitStatOtherBatter(i, 9, 6) = HitStatOtherBatter(i, 9, 6) + Val(SS(56))
                                End If

                                If SS(180) = "0" Then
                                    HitStatOtherBatter(i, 9, 7) = Val(SS(58))
                                Else
                                    HitStatOtherBatter(i, 9, 7) = HitStatOtherBatter(i, 9, 7) + Val(SS(58))
                                End If

                                HitStatOtherBatter(i, 9, 8) = 0
                                HitStatOtherBatter(i, 9, 9) = 0
                                HitStatOtherBatter(i, 9, 10) = 0
                        End Select

                        ' With the names blanked, the new-player test after the loop fails on its
                        ' name conditions as well as on IsCurrentPlayer being True.
                        SS(1) = ""
                        SS(2) = ""

                        ' Stops the scan, so a row is applied to one player only; a second player
                        ' with the same name never receives stats.
                        Exit For
                        ' ********************************************************************************
                        ' END OF PITCHING STATS!
                        ' ********************************************************************************
                    End If
                Next i

                ' An unmatched row creates a player only when the checkbox is ticked and both
                ' names are non-blank; that row's figures are not stored.
                If IsCurrentPlayer = False And chkAddNewPlayers.Checked = True _
                    And SS(1).Trim <> "" And SS(2).Trim <> "" Then
                    CreateNewPlayer()
                    ' The node at PlayerCurrentRecord is given the row's names and SS(3) as its
                    ' MLB team, keeping the casing as read.
                    px = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]")
                    px.SetAttribute("last", SS(1))
                    px.SetAttribute("first", SS(2))
                    px.SetAttribute("MLB", SS(3))
                    txtNameless.Text = txtNameless.Text + "Created new player: " + SS(1) + ", " + SS(2) + " (player's stats were not imported)" + vbNewLine
                End If

            End If
        End While

        ' ********************************************************************************
        ' MOVE EVERYTHING INTO AN XML VARIABLE AND WRITE TO FILE HERE!
        ' ********************************************************************************
        ' Store data back to the file
        For i = 1 To PlayerLast
            ' Write-back: each player's two hand rows become 81 "~"-terminated tokens, slot 0
            ' first. Slot 0 is never assigned in this method, so every string starts "0~"; a
            ' player whose only non-zero slot is slot 1 = 3 gets "0~3~0~...~0~".
            Array.Clear(sStatsvs, 0, 2)
            For j = 0 To 80
                sStatsvs(0) = sStatsvs(0) + HitStatOtherPitcher(i, 0, j).ToString + "~"
                sStatsvs(1) = sStatsvs(1) + HitStatOtherPitcher(i, 1, j).ToString + "~"
            Next j

            px = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & i & "]/HIT/STATSvsLHP")
            px.InnerText = sStatsvs(0)
            px = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & i & "]/HIT/STATSvsRHP")
            px.InnerText = sStatsvs(1)
        Next i

        ' The pitching splits are turned into strings the same way, hand 0 into STATSvsLHB and
        ' hand 1 into STATSvsRHB.
        For i = 1 To PlayerLast
            Array.Clear(sStatsvs, 0, 2)
            For j = 0 To 80
                sStatsvs(0) = sStatsvs(0) + PitchStatOtherBatter(i, 0, j).ToString + "~"
                sStatsvs(1) = sStatsvs(1) + PitchStatOtherBatter(i, 1, j).ToString + "~"
            Next j

            px = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & i & "]/PITCH/STATSvsLHB")
            px.InnerText = sStatsvs(0)
            px = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & i & "]/PITCH/STATSvsRHB")
            px.InnerText = sStatsvs(1)
        Next i

        ' Fielding rows k = 1..9 go to FIELD/STATS[k] as 41 tokens (slots 0..40); the Select above
        ' writes no slot above 11.
        For i = 1 To PlayerLast
            For k = 1 To 9
                StatStr = ""
                For j = 0 To 40
                    StatStr = StatStr + HitStatOtherBatter(i, k, j).ToString + "~"
                Next j

                px = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & i & "]/FIELD/STATS[" & k & "]")
                px.InnerText = StatStr
            Next k
        Next i

        ' Called once, after all three write-back loops, so the saved document holds the reset
        ' values and the imported values together.
        SaveBBFile(xmlBB, BBFile)

        ' FileClose takes an array of file numbers; the report file stays open until after the
        ' save.
        Dim fNum(0) As Integer
        fNum(0) = SSNum
        FileClose(fNum)

        ' Marks the first of ProgressBar2's ten steps.
        ProgressBar2.Value = 1
    End Sub

End Class
